Public Class StartTests
    <Fact>
    Sub StartFillsDrivesAndReadsOrCreatesExcludeLys()
        Dim work As String = NewDir()
        File.WriteAllLines(Path.Combine(work, "Exclude.Lys"), {"Old\Stuff", "Backup"})
        Using form As Form1 = Open(work)
            Assert.NotEmpty(Ctl(Of ComboBox)(form, "DriveLys").Items)
            Assert.Equal({"Backup", "Old\Stuff"}, Items(Ctl(Of ListBox)(form, "ExcludeLys")))
        End Using

        Dim fresh As String = NewDir()
        Using form As Form1 = Open(fresh)
            Assert.True(File.Exists(Path.Combine(fresh, "Exclude.Lys")))
            Assert.Empty(Ctl(Of ListBox)(form, "ExcludeLys").Items)
        End Using
    End Sub
End Class
