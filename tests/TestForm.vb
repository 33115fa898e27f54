Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form1 as the program does, in a fresh working directory, and works its controls as a
''' user does.
''' </summary>
Module TestForm
    Function NewDir() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Creates and shows Form1 with workDir as the working directory.</summary>
    Function Open(workDir As String) As Form1
        Directory.SetCurrentDirectory(workDir)
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Function Ctl(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The items of a ListBox, ComboBox or CheckedListBox as text.</summary>
    Function Items(list As Control) As String()
        Return CType(CType(list, Object).Items, IEnumerable).Cast(Of Object).Select(Function(x) x.ToString()).ToArray()
    End Function

    ''' <summary>Chooses the item with this text, as a user picks it from the list.</summary>
    Sub Pick(list As ComboBox, text As String)
        list.SelectedIndex = list.Items.IndexOf(text)
    End Sub

    ''' <summary>Raises the control's Click, which has no public trigger on a Label or TextBox.</summary>
    Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Sub MouseDown(c As Control, button As MouseButtons)
        Raise(c, "OnMouseDown", New MouseEventArgs(button, 1, 1, 1, 0))
    End Sub

    Sub Raise(c As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Answers the modal dialogs that come up next, the SaveFileDialog or an InputBox, one answer
    ''' each: the answer is typed into the dialog's text box ("" leaves the box as shown) and its
    ''' AcceptButton clicked. A dialog after the last answer is closed unanswered.
    ''' </summary>
    Function Answer(ParamArray answers As String()) As Timer
        Dim queue As New Queue(Of String)(answers)
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If dialog Is Nothing Then Return
                If queue.Count = 0 Then dialog.Close() : Return
                Dim text As String = queue.Dequeue()
                If text <> "" Then dialog.Controls.OfType(Of TextBox).First().Text = text
                CType(dialog.AcceptButton, Button).PerformClick()
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>
    ''' A tree of two levels: a.txt (5 bytes) and b.log (3) at the top, sub\c.txt (1234) and
    ''' sub\deep\d.txt (2) below it.
    ''' </summary>
    Function MakeTree() As String
        Dim root As String = NewDir()
        Directory.CreateDirectory(Path.Combine(root, "sub", "deep"))
        File.WriteAllText(Path.Combine(root, "a.txt"), "hello")
        File.WriteAllText(Path.Combine(root, "b.log"), "abc")
        File.WriteAllText(Path.Combine(root, "sub", "c.txt"), New String("x"c, 1234))
        File.WriteAllText(Path.Combine(root, "sub", "deep", "d.txt"), "hi")
        Return root
    End Function

    ''' <summary>Sets TexPath and clicks Create, as a user runs a list.</summary>
    Sub CreateList(form As Form1, folder As String)
        Ctl(Of TextBox)(form, "TexPath").Text = folder
        Ctl(Of Button)(form, "ButCreate").PerformClick()
    End Sub
End Module
