''' <summary>
''' Tests for wallpaper sets: creating one with its name checks, deleting a set with its wallpapers,
''' marking the default set, switching sets, and filtering the list. Each test starts from
''' NewInstall and seeds rows with AddSet and AddPaper. It then opens the main form with Start and
''' drives its menu items. Results are checked both in the database, through Sql, and in the form's
''' controls, so a change that only updates one of them fails.
''' </summary>
Public Class SetTests

    <Fact>
    Public Sub NewSetIsAskedForAndSaved()
        NewInstall()
        Dim main As Form1 = Start()
        ' The name is followed by OK, and as the first set it is expected to be stored with
        ' setnumber 1.
        Answer("Holiday|OK")
        main.NewSetToolStripMenuItem.PerformClick()
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM sets WHERE setname = ? AND setnumber = 1", "Holiday"))
        Assert.Equal("Holiday", main.ToolStripComboBox1.Text)

        ' The first set of a new install lists what is added to it, the first row current.
        Picture("small.bmp", 640, 480)
        Picture("large.bmp", 1280, 1024)
        ' The dialog answer below names the files without a folder, so LastPath is pointed at
        ' Folder first.
        WallPaper.My.MySettings.Default.LastPath = Folder
        Answer("""small.bmp"" ""large.bmp""|Open", "OK")
        main.AddWallpaperToolStripMenuItem.PerformClick()
        ' Label1 is read only after a Refresh, and only its start is compared, because the
        ' bracketed position after it depends on the picture's size.
        main.Refresh()
        Assert.Equal(2, main.DataGridView1.RowCount)
        Assert.StartsWith("Wallpaper 1 of 2 (", main.Label1.Text)
        Assert.StartsWith(Path.Combine(Folder, "small.bmp"), main.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub NewSetRefusesLongNamesForbiddenCharactersAndNamesInUseThenAsksAgain()
        NewInstall()
        AddSet("Holiday", 1, True)
        Dim main As Form1 = Start()
        ' Seven answers: a 51-character name, a name with a slash, and the name already in use,
        ' each followed by OK to dismiss its refusal, and finally an empty name. Seen.Count of 7
        ' shows that each answer met one dialog. The refusals are Seen(1), Seen(3) and Seen(5).
        ' The empty name ends the asking without adding a set, so the one seeded set stays the
        ' only row.
        Answer(New String("x"c, 51) & "|OK", "OK", "a/b|OK", "OK", "Holiday|OK", "OK", "|OK")
        main.NewSetToolStripMenuItem.PerformClick()
        Assert.Contains("too long", Seen(1))
        Assert.Contains("[ / ]", Seen(3))
        Assert.Contains("Holiday is already in use", Seen(5))
        Assert.Equal(7, Seen.Count)
        Assert.Equal(1L, Count("sets"))
    End Sub

    <Fact>
    Public Sub DeleteSetRemovesItsWallpapersThenTheSet()
        NewInstall()
        AddSet("Keep", 1, False)
        ' Gone is the default, so it is the set open at start and the one the delete acts on. Keep
        ' and kept.png must survive.
        AddSet("Gone", 2, True)
        AddPaper("kept.png", 100, 1)
        AddPaper("a.png", 100, 2)
        AddPaper("b.png", 100, 2)
        Dim main As Form1 = Start()
        Answer("OK")
        main.DeleteSetToolStripMenuItem.PerformClick()
        Assert.Contains("Really delete all wallpapers from set: Gone?", Seen(0))
        Assert.Equal("Keep", Sql("SELECT group_concat(setname) FROM sets"))
        Assert.Equal("kept.png", Sql("SELECT group_concat(wallpapername) FROM paperdata"))
    End Sub

    <Fact>
    Public Sub MakeDefaultSetMarksItAndItOpensAtStart()
        NewInstall()
        AddSet("First", 1, True)
        AddSet("Second", 2, False)
        AddPaper("a.png", 100, 1)
        Dim main As Form1 = Start()
        ' Index 1 selects Second, which is not yet the default, so RadioButton1 starts unchecked.
        main.ToolStripComboBox1.SelectedIndex = 1
        Assert.False(main.RadioButton1.Checked)
        main.MakeCurrentSetToolStripMenuItem.PerformClick()
        Assert.True(main.RadioButton1.Checked)
        Assert.Equal("Second", Sql("SELECT group_concat(setname) FROM sets WHERE setdefault"))
        ' Switching back to First before the restart proves that the stored default decides the
        ' start-up set, not the set last viewed.
        main.ToolStripComboBox1.SelectedIndex = 0
        main = Restart()
        Assert.Equal("Second", main.ToolStripComboBox1.Text)
    End Sub

    <Fact>
    Public Sub ChangeSetListsThatSetsWallpapersFromAnyRow()
        NewInstall()
        AddSet("One", 1, True)
        AddSet("Two", 2, False)
        For Each name As String In {"a.png", "b.png", "c.png", "d.png"}
            AddPaper(name, 100, 1)
        Next
        AddPaper("two.png", 100, 2)
        ' Set One lists four wallpapers and Two lists one, so row 2 of One has no counterpart in
        ' Two. The current cell must fall back to row 0.
        Dim main As Form1 = Start()
        ' From a row past the end of the smaller set.
        main.DataGridView1.CurrentCell = main.DataGridView1.Item("wallpapername", 2)
        main.ToolStripComboBox1.SelectedIndex = 1
        Pump()
        Assert.Equal(1, main.DataGridView1.RowCount)
        Assert.Equal(0, main.DataGridView1.CurrentCell.RowIndex)
        Assert.Equal("two.png", main.DataGridView1.Item("wallpapername", 0).Value)
        ' And after a Remove, from the first row.
        main.ToolStripComboBox1.SelectedIndex = 0
        Pump()
        main.DataGridView1.CurrentCell = main.DataGridView1.Item("wallpapername", 0)
        Answer("Keep files")
        main.RemoveWallpaperToolStripMenuItem.PerformClick()
        main.DataGridView1.CurrentCell = main.DataGridView1.Item("wallpapername", 0)
        main.ToolStripComboBox1.SelectedIndex = 1
        Pump()
        Assert.Equal("two.png", main.DataGridView1.Item("wallpapername", main.DataGridView1.CurrentCell.RowIndex).Value)
    End Sub

    <Fact>
    Public Sub FilterListsMatchingNamesAndRClearsIt()
        NewInstall()
        AddSet("One", 1, True)
        AddPaper("sunrise.png", 100, 1)
        AddPaper("sunset.png", 100, 1)
        AddPaper("moon.png", 100, 1)
        Dim main As Form1 = Start()
        main.TextBox1.Text = "sun"
        Assert.Equal(2, main.DataGridView1.RowCount)
        main.Button3.PerformClick()
        ' The filter "sun" matches sunrise.png and sunset.png, 2 of the 3 rows. Button3 brings
        ' back all three.
        Assert.Equal(3, main.DataGridView1.RowCount)
    End Sub

End Class
