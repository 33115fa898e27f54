''' <summary>
''' Calls Form1's public helpers directly rather than through its controls. IFiles saves and loads
''' lists and single values, GetFiles fills FileLys with a folder's files, and IStrip, ILeft, IRight
''' and IMid cut strings.
''' </summary>
Public Class PublicCallsTests
    <Fact>
    Sub IFilesSaveWithNewOverwritesAndWithoutAppends()
        Dim file As String = Path.Combine(NewDir(), "list.txt")
        IO.File.WriteAllText(file, "old" & vbNewLine)
        Using form As Form1 = Open(NewDir())
            Dim list As New ListBox()
            list.Items.AddRange({"x", "y"})
            ' With XNewTrue_AppendFalse set to True the file is replaced, so "old" is gone;
            ' without it, the next call adds its lines after those already there.
            form.IFiles(file, list, True, XSave:=True, XNewTrue_AppendFalse:=True)
            Assert.Equal({"x", "y"}, IO.File.ReadAllLines(file))
            form.IFiles(file, list, True, XSave:=True)
            Assert.Equal({"x", "y", "x", "y"}, IO.File.ReadAllLines(file))
            ' With the third argument False, a single string is saved as one line.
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
            ' Only the first line reaches value, and the file keeps both lines, so the load runs
            ' before any save that the flags ask for.
            form.IFiles(file, value, False, True, True, True)
            Assert.Equal("first", value)
            Assert.Equal({"first", "second"}, IO.File.ReadAllLines(file))
        End Using
    End Sub

    <Fact>
    Sub GetFilesShowsFolderFilesByName()
        Dim root As String = MakeTree()
        Using form As Form1 = Open(NewDir())
            form.GetFiles(root)
            Dim list As ListBox = Ctl(Of ListBox)(form, "FileLys")
            ' The items are FileInfoEx, whose ToString gives the bare file name. The names are
            ' sorted because the listing order is not fixed, and files in sub do not appear.
            Dim names = list.Items.Cast(Of Object).Select(Function(x) list.GetItemText(x)).OrderBy(Function(n) n)
            Assert.Equal({"a.txt", "b.log"}, names)
        End Using
    End Sub

    <Fact>
    Sub StringHelpersKeepPathAndReturnNothingForNegativeLength()
        Using form As Form1 = Open(NewDir())
            ' IStrip keeps everything up to and including the last backslash; a name with no
            ' backslash comes back whole.
            Assert.Equal("C:\a\", form.IStrip("C:\a\b.txt"))
            Assert.Equal("b.txt", form.IStrip("b.txt"))
            ' A negative length gives Nothing instead of an exception.
            Assert.Null(form.ILeft("abc", -1))
            Assert.Null(form.IRight("abc", -1))
            Assert.Null(form.IMid("abc", 1, -1))
        End Using
    End Sub
End Class
