Imports Microsoft.Win32

Public Class WallpaperTests

    ''' <summary>
    ''' Names of every wallpaper in all sets, in seq order, joined by commas.
    ''' </summary>
    Private Shared Function Names() As String
        Return Sql("SELECT group_concat(wallpapername) FROM (SELECT wallpapername FROM paperdata ORDER BY seq)")
    End Function

    <Fact>
    Public Sub AddFromTheDialogSavesNewFilesAndRejectsDuplicateNames()
        NewInstall()
        AddSet("Set", 1, True)
        AddPaper("old.jpg", 100, 1)
        AddPaper("dup.jpg", 100, 1)
        Picture("new1.jpg", 300, 200)
        Picture("new2.bmp", 300, 200)
        WallPaper.My.MySettings.Default.LastPath = Folder
        Dim main As Form1 = Start()
        ' A single answer opens three files, one of them, dup.jpg, already in the set, and OK
        ' dismisses the summary. The summary is therefore Seen(1).
        Answer("""new1.jpg"" ""new2.bmp"" ""dup.jpg""|Open", "OK")
        main.AddWallpaperToolStripMenuItem.PerformClick()
        Assert.Contains("2 wallpapers added to manager." & vbCrLf & vbCrLf & "1 duplicates not added", Seen(1))
        ' New names follow the seeded ones in seq order, and dup.jpg appears only once.
        Assert.Equal("old.jpg,dup.jpg,new1.jpg,new2.bmp", Names())
        ' The folder and the name are stored in separate columns.
        Assert.Equal(Folder, Sql("SELECT wallpaperpath FROM paperdata WHERE wallpapername = 'new2.bmp'"))
        ' filesize is held in whole kilobytes, the length divided by 1024 with the remainder
        ' dropped.
        Assert.Equal(New FileInfo(Path.Combine(Folder, "new2.bmp")).Length \ 1024, Sql("SELECT filesize FROM paperdata WHERE wallpapername = 'new2.bmp'"))
        Assert.Equal(4, main.DataGridView1.RowCount)
    End Sub

    <Fact>
    Public Sub AddingByDialogOrByDropIsRefusedWithoutASet()
        NewInstall()
        Dim main As Form1 = Start()
        Answer("OK", "OK")
        main.AddWallpaperToolStripMenuItem.PerformClick()
        ' Picture both creates the file and returns its path, which feeds the drop.
        Raise(main.DataGridView1, "OnDragDrop", Dropped(Picture("a.png", 10, 10)))
        ' The menu item and the drop each show the refusal once.
        Assert.Equal(2, Seen.Count)
        Assert.All(Seen, Sub(s) Assert.Contains("You have to create a WallPaper Set before adding wallpapers!", s))
        Assert.Equal(0L, Count("paperdata"))
    End Sub

    Private Shared Function Dropped(ByVal ParamArray files() As String) As DragEventArgs
        ' A drop carrying the given paths as a file list, as Explorer sends it.
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
    End Function

    <Fact>
    Public Sub DroppedFilesAreAdded()
        NewInstall()
        AddSet("Set", 1, True)
        Dim main As Form1 = Start()
        Answer("OK")
        Raise(main.DataGridView1, "OnDragDrop", Dropped(Picture("a.png", 300, 200), Picture("b.png", 300, 200)))
        Pump()
        Assert.Contains("2 wallpapers added to manager.", Seen(0))
        Assert.Equal("a.png,b.png", Names())
        Assert.Equal(2, main.DataGridView1.RowCount)
        main.Refresh()
        Assert.StartsWith("Wallpaper 1 of 2 (", main.Label1.Text)
        Assert.StartsWith(Path.Combine(Folder, "a.png"), main.ToolStripStatusLabel1.Text)
        main.Close()
        ' The added rows must still be there after Close.
        Assert.Equal(2L, Count("paperdata"))
    End Sub

    <Fact>
    Public Sub DuplicatesAreCheckedWithinTheCurrentSetOnly()
        NewInstall()
        AddSet("Mine", 1, True)
        AddSet("Other", 2, False)
        AddPaper("mine.png", 100, 1)
        AddPaper("theirs.png", 100, 2)
        Dim main As Form1 = Start()
        Answer("OK")
        ' theirs.png is stored only in set 2, so it counts as new for set 1, while mine.png is a
        ' duplicate.
        Raise(main.DataGridView1, "OnDragDrop", Dropped(Path.Combine(Folder, "theirs.png"), Path.Combine(Folder, "mine.png")))
        Assert.Contains("1 wallpapers added to manager." & vbNewLine & vbNewLine & "1 duplicates not added", Seen(0))
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM paperdata WHERE wallpapername = 'theirs.png' AND setnumber = 1"))
    End Sub

    Private Shared Sub SelectRows(ByVal main As Form1, ByVal ParamArray names() As String)
        ' Rows not named are deselected, so the selection is exactly the names given.
        main.DataGridView1.ClearSelection()
        For Each row As DataGridViewRow In main.DataGridView1.Rows
            row.Selected = names.Contains(CStr(row.Cells("wallpapername").Value))
        Next
    End Sub

    <Fact>
    Public Sub RemoveCancelsKeepsOrDeletesTheFiles()
        NewInstall()
        AddSet("Set", 1, True)
        For Each name As String In {"a.png", "b.png", "c.png", "d.png", "e.png"}
            AddPaper(name, 100, 1)
        Next
        Dim main As Form1 = Start()

        SelectRows(main, "a.png", "b.png")
        ' Cancel removes nothing. The same a and b selection then stays for the next answer.
        Answer("Cancel")
        main.RemoveWallpaperToolStripMenuItem.PerformClick()
        Assert.Equal(5L, Count("paperdata"))

        Answer("Keep files")
        main.RemoveWallpaperToolStripMenuItem.PerformClick()
        Assert.Equal("c.png,d.png,e.png", Names())
        Assert.True(File.Exists(Path.Combine(Folder, "a.png")) AndAlso File.Exists(Path.Combine(Folder, "b.png")))

        SelectRows(main, "c.png", "e.png")
        Answer("Delete files too")
        ' Delete asks the same question as Remove, and "Delete files too" removes the files as
        ' well as the rows.
        main.DeleteToolStripMenuItem.PerformClick()
        Assert.Equal("d.png", Names())
        Assert.False(File.Exists(Path.Combine(Folder, "c.png")) OrElse File.Exists(Path.Combine(Folder, "e.png")))
        Assert.Equal(1, main.DataGridView1.RowCount)
    End Sub

    ''' <summary>
    ''' The registry key for the desktop wallpaper settings, used to check what Make current writes.
    ''' </summary>
    Private Const Desktop As String = "HKEY_CURRENT_USER\Control Panel\Desktop"

    <Fact>
    Public Sub MakeCurrentSetsTheDesktopWithItsPosition()
        NewInstall()
        AddSet("Set", 1, True)
        ' narrow.jpg is 300 wide, well under the screen's width.
        Dim narrow As Long = AddPaper("narrow.jpg", 300, 1)
        AddPaper("wide.png", Screen.PrimaryScreen.Bounds.Width, 1)
        ' Emptied first, so the "1" read back must come from this call.
        Registry.SetValue(Desktop, "TileWallpaper", "")
        Dim main As Form1 = Start()
        main.DataGridView1.CurrentCell = main.DataGridView1.Item("wallpapername", 0)
        main.Refresh()

        Dim asked As String = DesktopRequests(Sub() main.MakeCurrentWallpaperToolStripMenuItem.PerformClick())
        ' The third word of the request is the file passed to the desktop.
        Dim bmp As String = asked.Split(" "c)(2)
        Assert.Equal("SystemParametersInfoA 20 " & bmp & " 3" & vbLf, asked)
        ' The JPEG is expected to be converted to TempWallPaper.bmp in the temp folder, keeping
        ' its 300-pixel width, and not set from its own path.
        Assert.Equal(Path.Combine(Path.GetTempPath(), "TempWallPaper.bmp"), bmp)
        Using converted As New Bitmap(bmp)
            Assert.Equal(300, converted.Width)
        End Using
        Assert.Equal("1", Registry.GetValue(Desktop, "TileWallpaper", Nothing))
        ' Make current also stores the chosen wallpaper as the current one.
        Assert.Equal(narrow, CLng(WallPaper.My.MySettings.Default.CurrentSeq))

        main.DataGridView1.CurrentCell = main.DataGridView1.Item("wallpapername", 1)
        main.Refresh()
        asked = DesktopRequests(Sub() main.MakeCurrentWallpaperToolStripMenuItem1.PerformClick())
        ' A screen-wide PNG is passed by its own path, and both registry values are expected to be
        ' "0".
        Assert.Equal("SystemParametersInfoA 20 " & Path.Combine(Folder, "wide.png") & " 3" & vbLf, asked)
        Assert.Equal("0", Registry.GetValue(Desktop, "TileWallpaper", Nothing))
        Assert.Equal("0", Registry.GetValue(Desktop, "WallpaperStyle", Nothing))
    End Sub

    <Fact>
    Public Sub PropertiesShowTheFilesPathDatesSizeAndDimensions()
        NewInstall()
        AddSet("Set", 1, True)
        AddPaper("photo.bmp", 640, 1)
        Dim file As New FileInfo(Path.Combine(Folder, "photo.bmp"))
        Dim main As Form1 = Start()
        Answer("OK")
        main.PropertiesToolStripMenuItem.PerformClick()
        Dim shown As String = Seen(0)
        Assert.StartsWith("Image Properties", shown)
        ' Each label is padded and followed by a tab, so the expected strings must match the
        ' spacing exactly.
        Assert.Contains("Image:          " & vbTab & file.FullName, shown)
        Assert.Contains("Last Modified:  " & vbTab & file.LastWriteTime.ToString(), shown)
        ' The size is the length in kilobytes formatted with the "#,###" pattern.
        Assert.Contains("File Size:      " & vbTab & Format(file.Length / 1024, "#,###") & " KB", shown)
        Assert.Contains("Attributes:     " & vbTab & "Normal, No attributes are set.", shown)
        ' The image is expected to be 640 wide and 100 high.
        Assert.Contains("width 640 x 100 height", shown)
        Using image As Image = Image.FromFile(file.FullName)
            ' The resolution is read from the same file, so the expectation holds whatever value
            ' the file carries.
            Assert.Contains("Resolution:     " & vbTab & CInt(image.HorizontalResolution) & "dpi", shown)
        End Using
    End Sub

    <Fact>
    Public Sub BlankClearsTheDesktopAndStopsTheTimer()
        NewInstall()
        AddSet("Set", 1, True)
        AddPaper("a.png", 100, 1)
        Dim main As Form1 = Start()
        ' Cleared first, so a True afterwards must come from Blank.
        General_Module.StopTheTimer = False
        Dim asked As String = DesktopRequests(Sub() main.BlankWallpaperToolStripMenuItem.PerformClick())
        ' Blank passes "(None)" instead of a file path.
        Assert.Equal("SystemParametersInfoA 20 (None) 3" & vbLf, asked)
        Assert.True(General_Module.StopTheTimer)
        Assert.Equal("Start timer", main.StopStartToolStripMenuItem.Text)
    End Sub

    <Fact>
    Public Sub CheckListsMissingFilesAndRemovesTheSelectedOnes()
        NewInstall()
        AddSet("Holiday", 1, True)
        AddPaper("here.png", 100, 1)
        AddPaper("gone.png", 100, 1)
        AddPaper("also.png", 100, 1)
        File.Delete(Path.Combine(Folder, "gone.png"))
        Dim main As Form1 = Start()
        main.CheckWallpapersAreOnHDToolStripMenuItem.PerformClick()
        Dim check As missing = WallPaper.My.MyProject.Forms.missing
        ' Button1 runs the check, which must find only gone.png and name its set.
        check.Button1.PerformClick()
        Assert.Equal(1, check.DataGridView1.RowCount)
        Assert.Equal("Holiday", check.DataGridView1.Item("setname", 0).Value)
        Assert.Equal("gone.png", check.DataGridView1.Item("filename", 0).Value)
        Assert.StartsWith("Checked All 3 wallpapers and 1 are not on disk.", check.Label1.Text)
        check.DataGridView1.Rows(0).Selected = True
        check.Button3.PerformClick()
        ' Button3 removes only the selected row, leaving the two files still on disk, in seq
        ' order.
        Assert.Equal("here.png,also.png", Names())
    End Sub

    <Fact>
    Public Sub CheckSaysNoWallpapersOnAnEmptyListAndStopsWhenCancelled()
        NewInstall()
        Dim main As Form1 = Start()
        main.CheckWallpapersAreOnHDToolStripMenuItem.PerformClick()
        Dim check As missing = WallPaper.My.MyProject.Forms.missing
        check.Button1.PerformClick()
        ' On an empty install the check reports no wallpapers instead of a count.
        Assert.Equal("No Wallpapers", check.Label1.Text)
        check.Close()

        NewInstall()
        AddSet("Set", 1, True)
        AddPaper("a.png", 100, 1)
        AddPaper("b.png", 100, 1)
        main = Start()
        main.CheckWallpapersAreOnHDToolStripMenuItem.PerformClick()
        check = WallPaper.My.MyProject.Forms.missing
        ' Button2 is posted before Button1 runs, so it is dispatched during the check. The test
        ' expects it to stop the check after the first of the two wallpapers.
        check.BeginInvoke(New MethodInvoker(AddressOf check.Button2.PerformClick))
        check.Button1.PerformClick()
        Assert.Equal("Only checked 1 wallpapers but all those were found on disk.", check.Label1.Text)
    End Sub

End Class
