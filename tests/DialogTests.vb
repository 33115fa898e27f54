''' <summary>
''' Answers the modal dialogs that Form1 opens through the Answer timer and checks where each answer
''' ends up. An answer of "" accepts the text the dialog shows. The extension prompt keeps asking
''' until it gets a blank answer.
''' </summary>
Public Class DialogTests
    <Fact>
    Sub DialogChoosesListFileAndPath()
        Dim work As String = NewDir()
        Using form As Form1 = Open(work), answers As Timer = Answer("", "")
            Ctl(Of Button)(form, "ButOpenDialog").PerformClick()
            ' Accepting the save dialog as shown gives empty.txt in the working directory.
            Assert.Equal(work & "\empty.txt", Ctl(Of TextBox)(form, "TexDest").Text)
            Assert.True(Ctl(Of Button)(form, "ButSave").Visible)
            Ctl(Of Button)(form, "ButGetPath").PerformClick()
            Assert.Equal(work, Ctl(Of TextBox)(form, "TexPath").Text)
        End Using
    End Sub

    <Fact>
    Sub RightClickOnExtensionsAddsEachNewOneUntilBlank()
        ' "TXT" repeats "txt" in another case and is not added; "" ends the prompts, and the list
        ' ends up sorted.
        Using form As Form1 = Open(NewDir()), answers As Timer = Answer("txt", "TXT", "log", "")
            Dim ext As CheckedListBox = Ctl(Of CheckedListBox)(form, "ExT")
            MouseDown(ext, MouseButtons.Right)
            Assert.Equal({"log", "txt"}, Items(ext))
        End Using
    End Sub
End Class
