''' <summary>
''' Clicks TexPath after a run and checks that it brings back paths from that run: a plain click
''' gives the folder last listed, and a middle click gives the folder of the last error.
''' </summary>
Public Class TexPathTests
    <Fact>
    Sub ClickBringsBackPathOfLastRun()
        Dim root As String = MakeTree()
        Using form As Form1 = Open(NewDir())
            CreateList(form, root)
            Dim texPath As TextBox = Ctl(Of TextBox)(form, "TexPath")
            texPath.Text = "elsewhere"
            Click(texPath)
            Assert.Equal(root, texPath.Text)
        End Using
    End Sub

    <Fact>
    Sub MiddleClickShowsFolderOfLastError()
        Dim missing As String = Path.Combine(NewDir(), "missing")
        Using form As Form1 = Open(NewDir())
            ' The folder that does not exist fails to list, so it becomes the last error.
            CreateList(form, missing)
            Dim texPath As TextBox = Ctl(Of TextBox)(form, "TexPath")
            texPath.Text = "elsewhere"
            MouseDown(texPath, MouseButtons.Middle)
            Assert.Equal(missing, texPath.Text)
        End Using
    End Sub
End Class
