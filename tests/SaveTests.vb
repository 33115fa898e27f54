''' <summary>
''' Saves a created report to TexDest with ButSave and checks that the file is overwritten or added
''' to, as chosen by Rio2. It also checks when LabDone and the Save button are shown.
''' </summary>
Public Class SaveTests
    <Fact>
    Sub SaveWritesNewOrAddsList()
        Dim dest As String = Path.Combine(NewDir(), "list.txt")
        File.WriteAllText(dest, "old line" & vbNewLine)
        Using form As Form1 = Open(NewDir())
            CreateList(form, MakeTree())
            Dim lines As String() = Items(Ctl(Of ListBox)(form, "FileLys"))
            Dim texDest As TextBox = Ctl(Of TextBox)(form, "TexDest")
            Dim save As Button = Ctl(Of Button)(form, "ButSave")
            Dim done As Label = Ctl(Of Label)(form, "LabDone")
            texDest.Text = dest
            save.PerformClick()
            ' By default the report replaces "old line" and leaves exactly the report's lines.
            Assert.Equal(lines, File.ReadAllLines(dest))
            Assert.True(done.Visible)
            ' Moving the mouse over LabDone hides it.
            Raise(done, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
            Assert.False(done.Visible)

            Ctl(Of RadioButton)(form, "Rio2").Checked = True
            save.PerformClick()
            Assert.Equal(lines.Concat(lines), File.ReadAllLines(dest))

            texDest.Text = ""
            ' Emptying TexDest hides the Save button.
            Assert.False(save.Visible)
        End Using
    End Sub
End Class
