''' <summary>
''' Runs Create through CreateList and reads the report in FileLys: one line per file with its
''' folder, name and byte count, then folder, file and size totals, a timestamp and an error list.
''' Further runs check the TexExt filter and the exclude list, which both skips folders and gains
''' those that fail. They also check that LabSTOP ends a run early and that LabErr shows and hides
''' DirLys.
''' </summary>
Public Class CreateListTests
    <Fact>
    Sub CreateListsEachFileWithCountsAndTotal()
        Dim root As String = MakeTree()
        Using form As Form1 = Open(NewDir())
            CreateList(form, root)
            Dim lines As String() = Items(Ctl(Of ListBox)(form, "FileLys"))
            ' A file line is its folder with a trailing backslash, two spaces, the name, the byte
            ' count in brackets and "-C:"; only this start is compared.
            Assert.Contains(lines, Function(l) l.StartsWith(root & "\  a.txt [5]-C:"))
            Assert.Contains(lines, Function(l) l.StartsWith(root & "\  b.log [3]-C:"))
            ' The 1234 bytes of c.txt are shown with a group separator as 1,234, so these lines
            ' rely on a culture that groups digits with commas.
            Assert.Contains(lines, Function(l) l.StartsWith(Path.Combine(root, "sub") & "\  c.txt [1,234]-C:"))
            Assert.Contains(lines, Function(l) l.StartsWith(Path.Combine(root, "sub", "deep") & "\  d.txt [2]-C:"))
            ' The folder count takes in sub and deep but not root itself; the total is 5 + 3 +
            ' 1234 + 2 = 1,244.
            Assert.Contains("Folders: 2", lines)
            Assert.Contains("Files: 4", lines)
            Assert.Contains("File Size Total: 1,244", lines)

            ' With *.txt in TexExt, b.log drops out and three files remain.
            Ctl(Of TextBox)(form, "TexExt").Text = "*.txt"
            CreateList(form, root)
            lines = Items(Ctl(Of ListBox)(form, "FileLys"))
            Assert.DoesNotContain(lines, Function(l) l.Contains("b.log"))
            Assert.Contains("Files: 3", lines)
        End Using
    End Sub

    <Fact>
    Sub ReportIsStampedWithThisRunAndShowsZeroTotal()
        Using form As Form1 = Open(NewDir())
            ' After a wait of more than a second, a stamp taken when the form opened would fall
            ' before started and fail the check below.
            Threading.Thread.Sleep(1100)
            ' Truncates Now to the whole second, so 12:00:05.730 becomes 12:00:05. A stamp printed
            ' to the second at 12:00:05 then still counts as not earlier.
            Dim started As Date = Now.AddTicks(-(Now.Ticks Mod TimeSpan.TicksPerSecond))
            ' A new empty folder has no files, so the size total must read 0.
            CreateList(form, NewDir())
            Dim lines As String() = Items(Ctl(Of ListBox)(form, "FileLys"))
            Assert.Contains("File Size Total: 0", lines)
            Dim stamp As String = lines.Single(Function(l) l.Contains("- Stopwatch"))
            Assert.True(Date.Parse(stamp.Substring(0, stamp.IndexOf("- Stopwatch"))) >= started, stamp)
        End Using
    End Sub

    <Fact>
    Sub FolderThatCannotBeListedIsCountedLoggedAndExcluded()
        Dim work As String = NewDir()
        ' The parent folder exists, but missing is never created, so listing it fails.
        Dim missing As String = Path.Combine(NewDir(), "missing")
        Using form As Form1 = Open(work)
            CreateList(form, missing)
            Dim lines As String() = Items(Ctl(Of ListBox)(form, "FileLys"))
            Dim errors As String() = Items(Ctl(Of ListBox)(form, "DirLys"))
            ' The failed folder gives two error lines in DirLys, and the same two follow the
            ' "Error List: ( 2 )" line in FileLys.
            Assert.Equal(2, errors.Length)
            Assert.Equal("2 errors", Ctl(Of Label)(form, "LabErr").Text)
            Assert.Equal(errors, lines.SkipWhile(Function(l) l <> "Error List: ( 2 )").Skip(1).Take(2))
            ' Substring(3) drops the drive part, such as "C:\". The entry is kept without it, both
            ' in ExcludeLys and in Exclude.Lys in the working directory.
            Assert.Equal({missing.Substring(3)}, Items(Ctl(Of ListBox)(form, "ExcludeLys")))
            Assert.Equal({missing.Substring(3)}, File.ReadAllLines(Path.Combine(work, "Exclude.Lys")))

            ' Now on the exclude list, the folder is skipped and this run has no errors.
            CreateList(form, missing)
            Assert.Contains("Error List: ( 0 )", Items(Ctl(Of ListBox)(form, "FileLys")))

            ' A root of three characters that cannot be listed, as a drive that is not ready, is
            ' logged but not stored as an (empty) exclude entry.
            CreateList(form, "zz9")
            Assert.Contains("Error List: ( 2 )", Items(Ctl(Of ListBox)(form, "FileLys")))
            Assert.Equal({missing.Substring(3)}, Items(Ctl(Of ListBox)(form, "ExcludeLys")))
            Assert.Equal({missing.Substring(3)}, File.ReadAllLines(Path.Combine(work, "Exclude.Lys")))
        End Using
    End Sub

    <Fact>
    Sub FolderOnExcludeListIsLeftOut()
        Dim root As String = MakeTree()
        Dim work As String = NewDir()
        ' The bare folder name "deep" is enough to leave out root\sub\deep.
        File.WriteAllLines(Path.Combine(work, "Exclude.Lys"), {"deep"})
        Using form As Form1 = Open(work)
            CreateList(form, root)
            Dim lines As String() = Items(Ctl(Of ListBox)(form, "FileLys"))
            ' Leaving out deep removes d.txt, so one folder and three files are counted.
            Assert.DoesNotContain(lines, Function(l) l.Contains("d.txt"))
            Assert.Contains("Folders: 1", lines)
            Assert.Contains("Files: 3", lines)
        End Using
    End Sub

    <Fact>
    Sub StopEndsRunEarly()
        Dim root As String = NewDir()
        ' Forty folders with one file each make the run long enough for the timer to fire during
        ' it.
        For i As Integer = 1 To 40
            Directory.CreateDirectory(Path.Combine(root, "f" & i))
            File.WriteAllText(Path.Combine(root, "f" & i, "x.txt"), "x")
        Next
        ' A WinForms Timer ticks on the UI thread, so the click on LabSTOP only lands while the
        ' run lets messages through; the handler stops the timer first, so it clicks once.
        Using form As Form1 = Open(NewDir()), stopper As New Timer() With {.Interval = 1}
            AddHandler stopper.Tick, Sub()
                                         stopper.Stop()
                                         Click(Ctl(Of Label)(form, "LabSTOP"))
                                     End Sub
            stopper.Start()
            CreateList(form, root)
            Assert.StartsWith("Busy cancelling the process....", Ctl(Of TextBox)(form, "TexPath").Text)
            Dim files As Integer = CInt(Items(Ctl(Of ListBox)(form, "FileLys")).Single(Function(l) l.StartsWith("Files: ")).Substring(7))
            ' Any count below 40 shows the run ended early; 0 is allowed because the stop may come
            ' before the first file.
            Assert.InRange(files, 0, 39)
        End Using
    End Sub

    <Fact>
    Sub ErrorCountClickShowsAndHidesErrorList()
        Using form As Form1 = Open(NewDir())
            Dim labErr As Label = Ctl(Of Label)(form, "LabErr")
            Dim dirLys As ListBox = Ctl(Of ListBox)(form, "DirLys")
            ' Each click on the error count flips DirLys, which starts hidden.
            Click(labErr)
            Assert.True(dirLys.Visible)
            Click(labErr)
            Assert.False(dirLys.Visible)
        End Using
    End Sub
End Class
