' Builds a text listing of every file under a chosen folder, recursing through its subfolders, and
' can save that listing to a file. The user picks a drive and walks folders in FolderLys, with
' UndoLys as the back history, or takes a folder from a save dialog. ButCreate_Click then calls
' the recursive DoRoute, which adds one line per file to FileLys and keeps counts, a byte total
' and an error list in form-level fields. Folders whose path contains an ExcludeLys entry are
' skipped; that list is read from Exclude.Lys at load and grows by hand or whenever a folder
' raises an error during a run. Several methods reuse the form-level counter i, the flag vV and
' file number 1 within a single call.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Working folder at start-up with a trailing backslash; Exclude.Lys is read and written here.
    ''' </summary>
    Dim MP As String = CurDir() + "\"

    ''' <summary>
    ''' Folder the save dialog opens in; ButGetPath replaces it with the last folder chosen.
    ''' </summary>
    Dim PrevMP As String = MP  'Prev MP
    ''' <summary>
    ''' Loop counter shared by many methods, including DoRoute's exclusion loops; each of those
    ''' loops finishes before a recursive call reuses it.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Loop counter of DoRoute's error handler, kept apart from the shared i.
    ''' </summary>
    Dim ii As Integer = 0
    ''' <summary>
    ''' Match flag: 5 means no match was found, 8 means one was; each check sets it to 5 first
    ''' because other methods and recursive calls leave it changed.
    ''' </summary>
    Dim vV As Byte = 5
    Dim TelLys As Integer = 0
    Dim MyString As String = "*.*"
    ''' <summary>
    ''' Per-run counts of folders entered, files listed and errors caught; ButCreate_Click resets
    ''' all three.
    ''' </summary>
    Dim TELFolder As Integer = 0
    Dim TELFile As Integer = 0
    Dim TELerr As Integer = 0
    Dim DoSTOP As Boolean = False
    Dim ImIn As Integer = 0
    ''' <summary>
    ''' Counts DoRoute calls that exit after a cancel; reset for each run and shown in TexPath.
    ''' </summary>
    Dim ImBusy As Integer = 0
    Dim aKK As String
    Dim aKK2 As String
    Dim IsFolder As Boolean = False
    ''' <summary>
    ''' Sum of the listed files' lengths in bytes for the current run.
    ''' </summary>
    Dim STotal As Double = 0
    Dim SDate As Date
    ''' <summary>
    ''' Number of runs since start, shown in the title bar.
    ''' </summary>
    Dim SCreate As Integer = 0
    Dim DURtime As Integer = 0




    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SDate = Now
        SaveFileDialog.InitialDirectory = PrevMP
        ' Fills ExcludeLys with one item per line of Exclude.Lys; IFiles creates the file first if
        ' it does not exist.
        IFiles(MP + "Exclude.Lys", ExcludeLys, True, True)
        Getalles()
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Keeps FileLys filling the client area below PanTop.
        FileLys.Height = ClientSize.Height - PanTop.Height
        FileLys.Width = ClientSize.Width
    End Sub

''' <summary>
''' Refills DriveLys with each drive's root name, such as "C:\", which later code treats as the
''' first three characters of a path.
''' </summary>
Public Sub Getalles()

        Dim allDrives() As IO.DriveInfo = IO.DriveInfo.GetDrives()

        DriveLys.Items.Clear()
        For Each drive As IO.DriveInfo In allDrives
            DriveLys.Items.Add(drive.Name)
        Next

    End Sub

    Private Sub TexPath_TextChanged(sender As Object, e As EventArgs) Handles TexPath.TextChanged
        ' The listing button is only offered while a start path is present.
        If Len(TexPath.Text) > 0 Then
            ButCreate.Visible = True
        Else
            ButCreate.Visible = False
        End If
    End Sub

    Private Sub LabSTOP_Click(sender As Object, e As EventArgs) Handles LabSTOP.Click
        ' Only sets the flag; the running DoRoute sees it at its next call, and that click can be
        ' handled because DoRoute yields with Application.DoEvents between folders.
        DoSTOP = True
    End Sub

    Private Sub LabErr_Click(sender As Object, e As EventArgs) Handles LabErr.Click
        ' Toggles the error list that DoRoute fills, bringing it over the other controls when
        ' shown.
        If DirLys.Visible = True Then
            DirLys.Visible = False
        Else
            DirLys.Visible = True
            DirLys.BringToFront()
        End If
    End Sub

    Private Sub DriveLys_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DriveLys.SelectedIndexChanged
        ' Choosing a drive restarts browsing: the back history is cleared and FolderLys lists the
        ' drive's top folders.
        UndoLys.Items.Clear()
        FolderLys.Items.Clear()
        TexPath.Text = DriveLys.Text
        ButCreate.Visible = True

        ' A drive that cannot be read jumps to L0, leaving FolderLys empty while TexPath still
        ' shows the drive.
        On Error GoTo L0
        Dim folderNames As String() = Directory.GetDirectories(DriveLys.Text)
        For Each folderName As String In folderNames
            FolderLys.Items.Add(folderName)
        Next
L0:
    End Sub

    Private Sub ExT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ExT.SelectedIndexChanged

    End Sub

    Private Sub ButRefresh_Click(sender As Object, e As EventArgs) Handles ButRefresh.Click
        Getalles()
    End Sub

    Private Sub ButExclude_Click(sender As Object, e As EventArgs) Handles ButExclude.Click
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        DURtime = DURtime + 1

    End Sub

    Private Sub LabExcludeClear_Click(sender As Object, e As EventArgs) Handles LabExcludeClear.Click
        ExcludeLys.Items.Clear()
        ' Opening in Output mode and closing at once empties Exclude.Lys, so the cleared list
        ' stays cleared on the next start.
        FileOpen(2, MP + "Exclude.Lys", OpenMode.Output)
        FileClose(2)
    End Sub

    Private Sub ButExclude_MouseDown(sender As Object, e As MouseEventArgs) Handles ButExclude.MouseDown

        If e.Button = MouseButtons.Left Then

            ' A drive root such as "C:\" leaves no entry to store, and an empty entry would match
            ' every path.
            If Len(TexPath.Text) <= 3 Then Exit Sub
            ' Entries are stored without the drive root: "C:\Windows\Temp" becomes "Windows\Temp",
            ' which DoRoute then matches on any drive. An entry already present, compared
            ' case-insensitively, is not added again.
            vV = 5
            For i = 0 To ExcludeLys.Items.Count - 1
                aKK = ExcludeLys.Items(i)
                If UCase(IRight(TexPath.Text, Len(TexPath.Text) - 3)) = UCase(aKK) Then
                    vV = 8
                    Exit For
                End If
            Next
            If vV = 5 Then
                ExcludeLys.Items.Add(IRight(TexPath.Text, Len(TexPath.Text) - 3))
                ExcludeLys.Refresh()
                ' Appending keeps Exclude.Lys in step with the list so the new entry survives a
                ' restart.
                FileOpen(1, MP + "Exclude.Lys", OpenMode.Append)
                Print(1, IRight(TexPath.Text, Len(TexPath.Text) - 3) & vbNewLine)
                FileClose(1)
            End If
        ElseIf e.Button = MouseButtons.Right Then
            ' A right click opens the exclude panel instead.
            GroupExclude.Visible = True
        End If
    End Sub

    Private Sub ButSave_Click(sender As Object, e As EventArgs) Handles ButSave.Click
        ' Rio1 selects overwrite; otherwise the listing goes after whatever TexDest already holds.
        If Rio1.Checked = True Then FileOpen(1, TexDest.Text, OpenMode.Output) Else FileOpen(1, TexDest.Text, OpenMode.Append)
        For i = 0 To FileLys.Items.Count - 1
            Print(1, FileLys.Items.Item(i) & vbNewLine)
        Next
        FileClose(1)
        LabDone.Visible = True

    End Sub

    Private Sub TexDest_TextChanged(sender As Object, e As EventArgs) Handles TexDest.TextChanged
        If TexDest.Text <> "" Then
            ButSave.Visible = True
        Else
            ButSave.Visible = False
        End If

    End Sub

    Private Sub ButExclude_X_Click(sender As Object, e As EventArgs) Handles ButExclude_X.Click
        GroupExclude.Visible = False
    End Sub

    ''' <summary>
    ''' FolderLys works as a browser: picking a folder pushes it onto UndoLys and opens it, and
    ''' "..." steps back. With UndoLys holding C:\A and C:\A\B, "..." sets TexPath to C:\A, drops
    ''' C:\A\B and lists C:\A; with one entry left it returns to the drive's top folders.
    ''' </summary>
    Private Sub FolderLys_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FolderLys.SelectedIndexChanged
        FolderLys.BringToFront()
        If FolderLys.SelectedItem.ToString = "..." Then
            ' This local i hides the form field, so the shared counter is left alone.
            Dim i As Integer = UndoLys.Items.Count - 1
            If i > 0 Then TexPath.Text = UndoLys.Items(i - 1)
            If i = 0 Then
                FolderLys.Items.Clear()
                UndoLys.Items.Clear()
                Dim folderNames2 As String() = Directory.GetDirectories(DriveLys.Text)
                For Each folderName As String In folderNames2
                    FolderLys.Items.Add(folderName)
                Next
                TexPath.Text = DriveLys.Text
                TexPath.BringToFront()
                Exit Sub
            End If

            ' With an empty history i is -1, nothing is removed and the current TexPath is listed
            ' again.
            If i > -1 Then
                UndoLys.Items.RemoveAt(i)
            End If
        Else
            UndoLys.Items.Add(FolderLys.Text)
            TexPath.Text = FolderLys.Text
        End If

        FolderLys.Items.Clear()
        FolderLys.Items.Add("...")
        ' A folder that cannot be read jumps to L0, leaving only "..." so the user can still go
        ' back.
        On Error GoTo L0
        Dim folderNames As String() = Directory.GetDirectories(TexPath.Text)
        For Each folderName As String In folderNames
            FolderLys.Items.Add(folderName)
        Next
L0:

        TexPath.BringToFront()
        ButCreate.Visible = True
    End Sub

    ''' <summary>
    ''' Handles two buttons, told apart by the sender's Name: ButOpenDialog sets the save target,
    ''' ButGetPath takes the chosen file's folder as the start path.
    ''' </summary>
    Private Sub ButOpenDialog_Click(sender As Object, e As EventArgs) Handles ButGetPath.Click, ButOpenDialog.Click
        SaveFileDialog.InitialDirectory = PrevMP
        SaveFileDialog.FileName = "empty"
        If SaveFileDialog.ShowDialog() = DialogResult.Cancel Then Exit Sub
        If sender.Name = "ButOpenDialog" Then
            TexDest.Text = SaveFileDialog.FileName
        ElseIf sender.Name = "ButGetPath" Then
            ' Scans back to the last backslash: for D:\Music\list.txt the drive becomes "D:\" and
            ' TexPath "D:\Music".
            For i = Len(SaveFileDialog.FileName) To 1 Step -1
                If IMid(SaveFileDialog.FileName, i, 1) = "\" Then
                    DriveLys.Text = ILeft(SaveFileDialog.FileName, 3)
                    Application.DoEvents()
                    ' Assigned after the drive so the drive's selection handler, which puts the
                    ' bare drive into TexPath, does not have the last word.
                    TexPath.Text = ILeft(SaveFileDialog.FileName, i - 1)
                    PrevMP = TexPath.Text
                    Exit For
                End If

            Next
        End If
    End Sub

    Private Sub ButCreate_Click(sender As Object, e As EventArgs) Handles ButCreate.Click

        ' TexPath_Click restores this path.
        LabFo2.Tag = TexPath.Text  'Remember last createfolder
        PanSTOP.Visible = True
        PanSTOP.BringToFront()
        DoSTOP = False
        DirLys.Items.Clear()
        FileLys.Items.Clear()
        TELFile = 0
        TELFolder = 0
        TELerr = 0
        ImBusy = 0
        STotal = 0
        SDate = Now
        SCreate = SCreate + 1
        LabErr.Text = ""
        Me.Text = "FolderFile List"

        Dim sw As New Stopwatch()

        sw.Start()
        FileLys.Items.Add("Main Path: " + TexPath.Text)
        FileLys.Items.Add("----------------------------")
        ' DoRoute fills FileLys, the counters and DirLys; the summary lines below read them only
        ' after it returns.
        DoRoute(TexPath.Text, TexExt.Text)
        FileLys.Items.Add("================================")
        FileLys.Items.Add("Folders: " & TELFolder)
        FileLys.Items.Add("Files: " & TELFile)
        ' With "##,##0", 1234567 shows as "1,234,567" and a total of 0 as "0".
        FileLys.Items.Add("File Size Total: " + Format(STotal, "##,##0"))
        FileLys.Items.Add("-------")
        sw.Stop()
        Dim ts As TimeSpan = sw.Elapsed
        ' Hours is only the hour component; Milliseconds / 10 gives hundredths, so 456 ms becomes
        ' 45.6 and prints as 46.
        Dim elapsedTime As String = String.Format("{0:00}:{1:00}:{2:00}.{3:00}",
                                          ts.Hours, ts.Minutes, ts.Seconds,
                                          ts.Milliseconds / 10)
        ' SDate is the time this run started.
        FileLys.Items.Add(SDate & "- Stopwatch (H:M:S.ms): " + elapsedTime)
        FileLys.Items.Add("-------")

        FileLys.Items.Add("Error List: ( " & TELerr & " )")

        For i = 0 To DirLys.Items.Count - 1 'Copy RunTime Errorlist to Main File
            FileLys.Items.Add(DirLys.Items.Item(i))
        Next
        FileLys.Items.Add("")
        Me.Text = "FolderFile List - DONE!!  (" & SCreate & ")"
        PanSTOP.Visible = False

    End Sub

    ''' <summary>
    ''' Binds FileLys to the folder's files, showing each Name. While a DataSource is set, Items
    ''' cannot be added to or cleared, and the listing code here works through Items.
    ''' </summary>
    Public Sub GetFiles(ByVal folderPath As String)
        Dim directory As New DirectoryInfo(folderPath)
        Dim files() As FileInfo = directory.GetFiles()

        With FileLys
            .DisplayMember = "Name"
            .ValueMember = "FullName"
            .DataSource = files
        End With
    End Sub

    ''' <summary>
    ''' Lists one folder and recurses into each subfolder that is not excluded. Files come before
    ''' subfolders because the subfolder loop reassigns strPath2, which the file loop uses as the
    ''' folder part of each line. Any error jumps to L2, which logs it, excludes the folder and
    ''' resumes after the failing statement.
    ''' </summary>
    Private Sub DoRoute(ByVal strPath As String, ByVal strPattern As String)
        ImIn = ImIn + 1
        Dim strPath2 As String = strPath

        On Error GoTo L2
        ' After a cancel, this call and every pending call beneath it in the recursion exit here,
        ' each adding one to ImBusy; the loop leaves on its first pass, so DoSTOP stays set until
        ' ButCreate_Click clears it.
        If DoSTOP = True Then
            PanSTOP.Visible = False
            For ImIn = 0 To ImIn
                ImBusy = ImBusy + 1
                TexPath.Text = "Busy cancelling the process.... " & ImBusy
                Exit Sub
            Next
            DoSTOP = False
            Exit Sub
        End If


        vV = 5
        ' Drive roots are never excluded. Matching is a case-insensitive substring test: the entry
        ' "WINDOWS" skips C:\Windows and also D:\Old\Windows\Fonts.
        If Len(strPath) > 3 Then
            For i = 0 To ExcludeLys.Items.Count - 1
                aKK = UCase(ExcludeLys.Items.Item(i))
                If UCase(strPath).Contains(aKK) Then
                    vV = 8
                    Exit For
                End If
            Next
        End If

        If vV = 5 Then
            Dim dirs() As String = Directory.GetDirectories(strPath)
            Dim files() As String = Directory.GetFiles(strPath, strPattern)
            ' A folder that cannot be listed leaves these empty, so the loops below are skipped.
            If dirs Is Nothing Then dirs = {}
            If files Is Nothing Then files = {}

            Dim objFileInfo As FileInfoEx = Nothing
            For Each Filename As String In files
                ' The same check runs for every file, since strPath2 still equals strPath here.
                vV = 5
                If Len(strPath2) > 3 Then
                    For i = 0 To ExcludeLys.Items.Count - 1
                        aKK2 = UCase(ExcludeLys.Items.Item(i))
                        If UCase(strPath2).Contains(aKK2) Then
                            vV = 8
                            Exit For
                        End If
                    Next
                End If
                If vV = 5 Then
                    objFileInfo = New FileInfoEx(Filename)
                    Dim LPath As String = strPath2
                    Dim Lfil = objFileInfo.ToString
                    Dim CRT As New FileInfo(LPath + "\" + Lfil)
                    ' Line shape: folder, a backslash and two spaces, the name text, the size with
                    ' thousands separators in brackets, then creation time after "C:" and last
                    ' access after "A:". A 2048-byte file shows [2,048].
                    Dim aCR = " [" & Format(CRT.Length, "##,##0") & "]-C:"
                    Dim aLW = CRT.CreationTime.ToString & " - A:" & CRT.LastAccessTime.ToString

                    STotal = STotal + CRT.Length

                    TELFile = TELFile + 1
                    FileLys.Items.Add(LPath + "\  " + Lfil + aCR + aLW)
                    LabFo2.Text = TELFile & " files"
                End If


            Next

            For Each dir As String In dirs
                strPath2 = dir
                ' Reset for each subfolder, since the recursive call below leaves vV and i
                ' changed.
                vV = 5
                If Len(strPath2) > 3 Then
                    For i = 0 To ExcludeLys.Items.Count - 1
                        aKK2 = UCase(ExcludeLys.Items.Item(i))
                        If UCase(strPath2).Contains(aKK2) Then
                            vV = 8
                            Exit For
                        End If
                    Next
                End If
                If vV = 5 Then
                    TELFolder = TELFolder + 1

                    DoRoute(dir, strPattern) 'Recursive Call

                    LabFo1.Text = TELFolder & " folders"

                    ' Lets the labels repaint and the STOP click be handled during a long run.
                    Application.DoEvents()
                End If
            Next
            ButSave.Visible = True
        End If
        Exit Sub
' Reached on any error in this call; strPath2 names the folder being processed, which is strPath
' in the file loop and the current subfolder in the subfolder loop.
L2:
        TELerr = TELerr + 1
        LabErr.Text = TELerr & " errors"

        Application.DoEvents()
        DirLys.Items.Add(ErrorToString)
        Me.Tag = strPath2  'TexPath's middle click shows the folder of the last error
        vV = 5

        ' Adds the failing folder, without its drive root, to the exclude list and Exclude.Lys
        ' unless an equal entry exists, so later runs skip it.
        If ExcludeLys.Items.Count - 1 >= 0 Then
            For ii = 0 To ExcludeLys.Items.Count - 1
                aKK = ExcludeLys.Items.Item(ii)
                If UCase(IRight(strPath2, Len(strPath2) - 3)) = UCase(aKK) Then
                    vV = 8
                    Exit For
                End If
            Next
        End If
        ' A failing drive root is not stored: its entry would be empty and match every path.
        If vV = 5 And Len(strPath2) > 3 Then
            ExcludeLys.Items.Add(IRight(strPath2, Len(strPath2) - 3))
            ExcludeLys.Refresh()
            FileOpen(1, MP + "Exclude.Lys", OpenMode.Append)
            Print(1, IRight(strPath2, Len(strPath2) - 3) + vbNewLine)
            FileClose(1)
        End If
        ' Continues with the statement after the one that failed; when a listing call failed, its
        ' array stays Nothing and is replaced by an empty one above.
        Resume Next


    End Sub

    ''' <summary>
    ''' Keeps everything up to and including the last backslash: "C:\A\b.txt" gives "C:\A\". A
    ''' string without a backslash comes back unchanged.
    ''' </summary>
    Public Function IStrip(Str As String) 'Strip path from filename
        Dim i As Integer = Len(Str)
        For i = i To 1 Step -1
            If IMid(Str, i, 1) = "\" Then Str = ILeft(Str, i) : Exit For
        Next
        Return Str
    End Function

    Private Sub ExT_MouseDown(sender As Object, e As MouseEventArgs) Handles ExT.MouseDown
        Dim KK As String
        ' A right click keeps asking for extensions until the answer is blank; one already listed,
        ' compared case-insensitively, is not added again, and the list is not saved.
        If e.Button = MouseButtons.Right Then
loop1:
            KK = InputBox("Type the extention to be added to the list. Leave field blank (empty) to exit", "Add a NEW extention", , ExT.Left, ExT.Height)
            If KK <> "" Then
                vV = 5
                For i = 0 To ExT.Items.Count - 1
                    Dim UKK As String = UCase(KK)
                    If UKK = UCase(ExT.Items.Item(i)) Then vV = 8 : Exit For
                Next
                If vV = 5 Then ExT.Items.Add(KK)
            Else
                GoTo loop2
            End If
            ExT.Refresh()
            GoTo loop1
        End If
loop2:
    End Sub

    Private Sub TexPath_Click(sender As Object, e As EventArgs) Handles TexPath.Click
        ' Each click replaces the text with the folder of the last listing run.
        TexPath.Text = LabFo2.Tag
    End Sub

    ''' <summary>
    ''' These wrappers swallow argument errors: a negative length, as Len(path) - 3 gives on a path
    ''' shorter than three characters, makes the call fail and the function returns Nothing instead.
    ''' </summary>
    Function ILeft(iStr As String, iPos As Integer)
        On Error Resume Next
        Return Microsoft.VisualBasic.Left(iStr, iPos)
    End Function
    Function IRight(iStr As String, iPos As Integer)
        On Error Resume Next
        Return Microsoft.VisualBasic.Right(iStr, iPos)
    End Function
    Function IMid(iStr As String, iStart As Integer, iPos As Integer)
        On Error Resume Next
        Return Microsoft.VisualBasic.Mid(iStr, iStart, iPos)
    End Function


    ''' <summary>
    ''' Loads or saves a list box's items, or a single string, through file number 1. Select Case
    ''' True takes the first true case, so loading wins over saving; saving appends unless
    ''' XNewTrue_AppendFalse asks for a fresh file. A list gets one item per line; a single value
    ''' takes only the first line.
    ''' </summary>
    Public Sub IFiles(XFile As String, ByRef XControl As Object, XIsList As Boolean, Optional XLoad As Boolean = False, Optional XSave As Boolean = False, Optional XNewTrue_AppendFalse As Boolean = False)
        If XLoad = False And XSave = False Then Exit Sub
        Select Case True
            Case XLoad
                ' Opening for Append creates the file if it is missing, so the Input open after it
                ' does not fail on a first start.
                FileOpen(1, XFile, OpenMode.Append) : FileClose(1)
                FileOpen(1, XFile, OpenMode.Input)
                If XIsList Then
                    Do Until EOF(1)
                        XControl.items.add(LineInput(1))
                    Loop
                Else
                    If Not XIsList Then
                        XControl = LineInput(1)
                    End If
                End If
                FileClose(1)
            Case XSave And Not XNewTrue_AppendFalse
                If Not XNewTrue_AppendFalse Then
                    FileOpen(1, XFile, OpenMode.Append)
                    If XIsList Then
                        For i = 0 To XControl.items.count - 1
                            Print(1, XControl.items(i) + vbNewLine)
                        Next
                    Else
                        If Not XIsList Then
                            Print(1, XControl + vbNewLine)
                        End If
                    End If
                End If
                FileClose(1)
            Case XNewTrue_AppendFalse
                FileOpen(1, XFile, OpenMode.Output)
                If XIsList Then
                    For i = 0 To XControl.items.count - 1
                        Print(1, XControl.items(i) + vbNewLine)
                    Next
                Else
                    If Not XIsList Then
                        Print(1, XControl + vbNewLine)
                    End If
                End If
                FileClose(1)
        End Select
    End Sub

    Private Sub TexPath_RightToLeftChanged(sender As Object, e As EventArgs) Handles TexPath.RightToLeftChanged

    End Sub

    Private Sub TexPath_MouseDown(sender As Object, e As MouseEventArgs) Handles TexPath.MouseDown
        ' Me.Tag is filled by DoRoute's error handler.
        If e.Button = MouseButtons.Middle Then TexPath.Text = Me.Tag
    End Sub

    Private Sub LabDone_MouseMove(sender As Object, e As MouseEventArgs) Handles LabDone.MouseMove
        ' The save notice hides as soon as the mouse moves over it.
        LabDone.Visible = False
    End Sub
End Class
