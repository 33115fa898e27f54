''' <summary>
''' Checks what Form1 sets up when it opens and when it is resized. It fills the drive list and
''' reads Exclude.Lys from the working directory, or creates it there. Repeated refreshes list each
''' drive once, and FileLys fills the client area under PanTop.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartFillsDrivesAndReadsOrCreatesExcludeLys()
        Dim work As String = NewDir()
        File.WriteAllLines(Path.Combine(work, "Exclude.Lys"), {"Old\Stuff", "Backup"})
        Using form As Form1 = Open(work)
            Assert.NotEmpty(Ctl(Of ComboBox)(form, "DriveLys").Items)
            ' The entries are shown sorted, whatever their order in the file.
            Assert.Equal({"Backup", "Old\Stuff"}, Items(Ctl(Of ListBox)(form, "ExcludeLys")))
        End Using

        Dim fresh As String = NewDir()
        Using form As Form1 = Open(fresh)
            ' Without Exclude.Lys, opening the form creates it empty.
            Assert.True(File.Exists(Path.Combine(fresh, "Exclude.Lys")))
            Assert.Empty(Ctl(Of ListBox)(form, "ExcludeLys").Items)
        End Using
    End Sub

    <Fact>
    Sub RefreshListsEachDriveOnce()
        Using form As Form1 = Open(NewDir())
            Dim refresh As Button = Ctl(Of Button)(form, "ButRefresh")
            refresh.PerformClick()
            ' Two refreshes must rebuild the drive list rather than add to it, so no drive appears
            ' twice.
            refresh.PerformClick()
            Dim drives As String() = DriveInfo.GetDrives().Select(Function(d) d.Name).OrderBy(Function(n) n).ToArray()
            Assert.Equal(drives, Items(Ctl(Of ComboBox)(form, "DriveLys")).OrderBy(Function(n) n))
        End Using
    End Sub

    <Fact>
    Sub ResizeFillsClientAreaBelowTopPanel()
        Using form As Form1 = Open(NewDir())
            form.ClientSize = New Drawing.Size(700, 500)
            Dim fileLys As ListBox = Ctl(Of ListBox)(form, "FileLys")
            Assert.Equal(700, fileLys.Width)
            ' For example, a 700 by 500 client area with PanTop 60 high gives FileLys 700 by 440.
            Assert.Equal(500 - Ctl(Of Panel)(form, "PanTop").Height, fileLys.Height)
        End Using
    End Sub
End Class
