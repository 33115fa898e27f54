Public Class CreateListTests
    <Fact>
    Sub CreateListsEachFileWithCountsAndTotal()
        Dim root As String = MakeTree()
        Using form As Form1 = Open(NewDir())
            CreateList(form, root)
            Dim lines As String() = Items(Ctl(Of ListBox)(form, "FileLys"))
            Assert.Contains(lines, Function(l) l.StartsWith(root & "\  a.txt [5]-C:"))
            Assert.Contains(lines, Function(l) l.StartsWith(root & "\  b.log [3]-C:"))
            Assert.Contains(lines, Function(l) l.StartsWith(Path.Combine(root, "sub") & "\  c.txt [1,234]-C:"))
            Assert.Contains(lines, Function(l) l.StartsWith(Path.Combine(root, "sub", "deep") & "\  d.txt [2]-C:"))
            Assert.Contains("Folders: 2", lines)
            Assert.Contains("Files: 4", lines)
            Assert.Contains("File Size Total: 1,244", lines)

            Ctl(Of TextBox)(form, "TexExt").Text = "*.txt"
            CreateList(form, root)
            lines = Items(Ctl(Of ListBox)(form, "FileLys"))
            Assert.DoesNotContain(lines, Function(l) l.Contains("b.log"))
            Assert.Contains("Files: 3", lines)
        End Using
    End Sub
End Class
