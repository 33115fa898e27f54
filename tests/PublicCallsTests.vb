Public Class PublicCallsTests
    <Fact>
    Sub IFilesSaveWithNewOverwritesAndWithoutAppends()
        Dim file As String = Path.Combine(NewDir(), "list.txt")
        IO.File.WriteAllText(file, "old" & vbNewLine)
        Using form As Form1 = Open(NewDir())
            Dim list As New ListBox()
            list.Items.AddRange({"x", "y"})
            form.IFiles(file, list, True, XSave:=True, XNewTrue_AppendFalse:=True)
            Assert.Equal({"x", "y"}, IO.File.ReadAllLines(file))
            form.IFiles(file, list, True, XSave:=True)
            Assert.Equal({"x", "y", "x", "y"}, IO.File.ReadAllLines(file))
            form.IFiles(file, "z", False, XSave:=True, XNewTrue_AppendFalse:=True)
            Assert.Equal({"z"}, IO.File.ReadAllLines(file))
        End Using
    End Sub

    <Fact>
    Sub IFilesLoadOfValueReachesCallerBeforeAnySave()
        Dim file As String = Path.Combine(NewDir(), "value.txt")
        IO.File.WriteAllLines(file, {"first", "second"})
        Using form As Form1 = Open(NewDir())
            Dim value As Object = Nothing
            form.IFiles(file, value, False, True, True, True)
            Assert.Equal("first", value)
            Assert.Equal({"first", "second"}, IO.File.ReadAllLines(file))
        End Using
    End Sub
End Class
