''' <summary>
''' Works the drive and folder combo boxes as a user would and checks that TexPath and FolderLys
''' follow each pick. One run picks the temp folder's drive root. The other walks from the drive
''' root down to a MakeTree folder one pick at a time, then climbs back with the "..." entry until
''' the drive's own folders are listed again.
''' </summary>
Public Class BrowseTests
    <Fact>
    Sub PickDriveShowsItsFoldersAndCreate()
        Dim drive As String = Path.GetPathRoot(Path.GetTempPath())
        Using form As Form1 = Open(NewDir())
            Assert.False(Ctl(Of Button)(form, "ButCreate").Visible)
            Pick(Ctl(Of ComboBox)(form, "DriveLys"), drive)
            Assert.Equal(drive, Ctl(Of TextBox)(form, "TexPath").Text)
            Assert.Equal(Directory.GetDirectories(drive), Items(Ctl(Of ComboBox)(form, "FolderLys")))
            Assert.True(Ctl(Of Button)(form, "ButCreate").Visible)
        End Using
    End Sub

    <Fact>
    Sub FoldersAreBrowsedDownAndBackUp()
        Dim root As String = MakeTree()
        Dim drive As String = Path.GetPathRoot(root)
        Dim levels As New List(Of String)
        Dim level As String = root
        ' Collects each folder between the drive root and root, nearest the drive first: for
        ' C:\Users\me\Temp\x this gives C:\Users, C:\Users\me, C:\Users\me\Temp and
        ' C:\Users\me\Temp\x. GetDirectoryName of a top folder returns the drive root, which ends
        ' the loop.
        While level <> drive
            levels.Insert(0, level)
            level = Path.GetDirectoryName(level)
        End While
        Using form As Form1 = Open(NewDir())
            Dim folders As ComboBox = Ctl(Of ComboBox)(form, "FolderLys")
            Dim texPath As TextBox = Ctl(Of TextBox)(form, "TexPath")
            Pick(Ctl(Of ComboBox)(form, "DriveLys"), drive)
            ' The order matters because each folder must appear in the list shown after the pick
            ' before it; a missing item makes IndexOf return -1, which leaves nothing selected.
            For Each level In levels
                Pick(folders, level)
            Next
            Assert.Equal(root, texPath.Text)
            Pick(folders, Path.Combine(root, "sub"))
            Assert.Equal(Path.Combine(root, "sub"), texPath.Text)
            ' Below the drive root the list starts with "..." and then holds the current folder's
            ' subfolders.
            Assert.Equal({"...", Path.Combine(root, "sub", "deep")}, Items(folders))

            Pick(folders, "...")
            Assert.Equal(root, texPath.Text)
            Assert.Equal({"...", Path.Combine(root, "sub")}, Items(folders))
            ' Skip(1) allows for the climb from sub to root already made: with levels L0 to Ln, n
            ' more climbs end at L0.
            For Each level In levels.Skip(1)
                Pick(folders, "...")
            Next
            Assert.Equal(levels(0), texPath.Text)
            ' One more climb reaches the drive root, where the list holds only the drive's folders
            ' and no "...".
            Pick(folders, "...")
            Assert.Equal(drive, texPath.Text)
            Assert.Equal(Directory.GetDirectories(drive), Items(folders))
        End Using
    End Sub
End Class
