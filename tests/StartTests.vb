Public Class StartTests

    <Fact>
    Public Sub Job1_StartShowsTheDefaultSetWithTheRememberedWallpaperAndSortOrder()
        NewInstall()
        AddSet("Other", 1, False)
        AddSet("Nature", 2, True)
        AddPaper("other.png", 640, 1)
        AddPaper("small.png", 200, 2)
        Dim current As Long = AddPaper("wide.png", 1280, 2)
        WallPaper.My.MySettings.Default.CurrentSeq = current
        WallPaper.My.MySettings.Default.SortedColumnName = "wallpapername"
        WallPaper.My.MySettings.Default.SortedColumnDirection = 1

        Dim main As Form1 = Start()

        Assert.StartsWith("WallPaper Manager v", main.Text)
        Assert.Equal("Nature", main.ToolStripComboBox1.Text)
        Assert.True(main.RadioButton1.Checked)
        Assert.Equal(2, main.DataGridView1.RowCount)
        Assert.Equal("wide.png", main.DataGridView1.Item("wallpapername", 0).Value)
        Assert.Equal(current, CLng(main.DataGridView1.Item("seq", main.DataGridView1.CurrentCell.RowIndex).Value))
        Assert.True(main.WallpaperFilenameToolStripMenuItem.Checked)
        Assert.True(main.DescendingToolStripMenuItem.Checked)
        Assert.Equal("Wallpaper 1 of 2 (Centre)", main.Label1.Text)
        Assert.StartsWith(Path.Combine(Folder, "wide.png"), main.ToolStripStatusLabel1.Text)
    End Sub

End Class
