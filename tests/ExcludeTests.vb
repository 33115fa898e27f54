''' <summary>
''' Clicks ButExclude with different TexPath values and checks that ExcludeLys and Exclude.Lys keep
''' one drive-less entry per folder. It then shows, hides and clears the list.
''' </summary>
Public Class ExcludeTests
    <Fact>
    Sub ExcludeAddsPathOnceAndListIsShownHiddenAndCleared()
        Dim work As String = NewDir()
        Dim file As String = Path.Combine(work, "Exclude.Lys")
        Using form As Form1 = Open(work)
            Dim texPath As TextBox = Ctl(Of TextBox)(form, "TexPath")
            Dim exclude As Button = Ctl(Of Button)(form, "ButExclude")
            Dim list As ListBox = Ctl(Of ListBox)(form, "ExcludeLys")
            texPath.Text = "D:\Temp\Old"
            MouseDown(exclude, MouseButtons.Left)
            texPath.Text = "E:\TEMP\OLD"
            ' The same folder on another drive and in another case is a repeat, because entries
            ' drop the drive and are compared regardless of case.
            MouseDown(exclude, MouseButtons.Left)
            texPath.Text = ""
            ' An empty path adds nothing.
            MouseDown(exclude, MouseButtons.Left)
            ' A drive root has no folder part to store; an empty entry would match every path.
            texPath.Text = "D:\"
            MouseDown(exclude, MouseButtons.Left)
            Assert.Equal({"Temp\Old"}, Items(list))
            Assert.Equal({"Temp\Old"}, IO.File.ReadAllLines(file))

            Dim group As GroupBox = Ctl(Of GroupBox)(form, "GroupExclude")
            ' The right button shows GroupExclude instead of adding an entry; ButExclude_X hides
            ' it again.
            MouseDown(exclude, MouseButtons.Right)
            Assert.True(group.Visible)
            Ctl(Of Button)(form, "ButExclude_X").PerformClick()
            Assert.False(group.Visible)

            ' Clearing empties both the list and the file, which is kept as an empty file.
            Click(Ctl(Of Label)(form, "LabExcludeClear"))
            Assert.Empty(list.Items)
            Assert.Equal("", IO.File.ReadAllText(file))
        End Using
    End Sub
End Class
