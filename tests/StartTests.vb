''' <summary>
''' Checks start-up and shutdown of the main form. Start-up must show the default set with the
''' remembered current wallpaper and the remembered sort. Closing the form, or Exit from the tray,
''' must write grid edits back into paperdata. The last test also runs the program's own message
''' loop with Application.Run, with a time limit, so that a loop which never ends fails the test
''' instead of hanging it.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheDefaultSetWithTheRememberedWallpaperAndSortOrder()
        NewInstall()
        AddSet("Other", 1, False)
        AddSet("Nature", 2, True)
        ' other.png belongs to the non-default set, so only Nature's two wallpapers may be listed.
        AddPaper("other.png", 640, 1)
        AddPaper("small.png", 200, 2)
        Dim current As Long = AddPaper("wide.png", 1280, 2)
        WallPaper.My.MySettings.Default.CurrentSeq = current
        ' Sorting by name with direction 1 is expected to be descending, which puts wide.png at
        ' row 0 ahead of small.png.
        WallPaper.My.MySettings.Default.SortedColumnName = "wallpapername"
        WallPaper.My.MySettings.Default.SortedColumnDirection = 1

        Dim main As Form1 = Start()

        Assert.StartsWith("WallPaper Manager v", main.Text)
        Assert.Equal("Nature", main.ToolStripComboBox1.Text)
        Assert.True(main.RadioButton1.Checked)
        Assert.Equal(2, main.DataGridView1.RowCount)
        Assert.Equal("wide.png", main.DataGridView1.Item("wallpapername", 0).Value)
        ' The current row must be the one whose seq was stored in CurrentSeq, not just the first
        ' row.
        Assert.Equal(current, CLng(main.DataGridView1.Item("seq", main.DataGridView1.CurrentCell.RowIndex).Value))
        Assert.True(main.WallpaperFilenameToolStripMenuItem.Checked)
        Assert.True(main.DescendingToolStripMenuItem.Checked)
        Assert.Equal("Wallpaper 1 of 2 (Centre)", main.Label1.Text)
        Assert.True(main.DataGridView1.Right < main.RcDraw.Left, "the list covers the preview box")
        Assert.StartsWith(Path.Combine(Folder, "wide.png"), main.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub ClosingSavesTheChanges()
        NewInstall()
        AddSet("Set", 1, True)
        Dim seq As Long = AddPaper("a.png", 100, 1, 5)
        Dim main As Form1 = Start()
        ' The edit exists only in the grid, so the row can only reach the database through Close.
        main.DataGridView1.Item("randomsort", 0).Value = 4242
        main.Close()
        Assert.Equal(4242L, Sql("SELECT randomsort FROM paperdata WHERE seq = ?", seq))
    End Sub

    ''' <summary>Minimises as the window manager does (README's test command runs one), and waits for it.</summary>
    Private Shared Sub Minimise(ByVal main As Form1)
        ' Sets the minimised state, then pumps messages every 50 ms until the form hides or 5
        ' seconds pass. A form that never hides is left for the caller's Assert to report.
        main.WindowState = FormWindowState.Minimized
        Dim asked As Date = Now
        While main.Visible AndAlso (Now - asked).TotalSeconds < 5
            Pump()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    <Fact>
    Public Sub MinimisingHidesToTheTrayTheIconRestoresAndExitEndsAndSaves()
        NewInstall()
        AddSet("Set", 1, True)
        Dim seq As Long = AddPaper("a.png", 100, 1, 5)
        Dim main As Form1 = Start()
        Minimise(main)
        Assert.False(main.Visible)
        Assert.True(main.notifyIcon1.Visible)
        ' Raise invokes the tray icon's OnClick, as a click on the icon would.
        Raise(main.notifyIcon1, "OnClick", EventArgs.Empty)
        Assert.True(main.Visible)
        Assert.Equal(FormWindowState.Normal, main.WindowState)

        main.DataGridView1.Item("randomsort", 0).Value = 4242
        ' The edit is made while the form is shown, then the form goes back to the tray, so Exit
        ' is used from the hidden state.
        Minimise(main)
        main.exitMenuItem.PerformClick()
        Pump()
        Assert.True(main.IsDisposed)
        Assert.Equal(4242L, Sql("SELECT randomsort FROM paperdata WHERE seq = ?", seq))

        ' The countdown started from the menu, in the program's message loop; the tray's Exit, a
        ' message that the countdown's own DoEvents dispatches, ends that loop.
        WallPaper.My.MyProject.Forms.Form1 = Nothing
        ' The previous form was disposed by Exit, so a fresh instance is started.
        main = Start()
        ' A frequency of 1 lets the timer start.
        main.frequency.Text = "1"
        main.DataGridView1.Item("randomsort", 0).Value = 4343
        ' Exit is posted with BeginInvoke once the tray icon shows, so it reaches the program as a
        ' queued message during the countdown.
        Once(Function() main.notifyIcon1 IsNot Nothing AndAlso main.notifyIcon1.Visible,
             Sub() main.BeginInvoke(New MethodInvoker(AddressOf main.exitMenuItem.PerformClick)))
        ' Posted rather than clicked, so that the start runs inside Application.Run below.
        main.BeginInvoke(New MethodInvoker(AddressOf main.StopStartToolStripMenuItem.PerformClick))
        Dim context As New ApplicationContext(main)
        ' A loop that goes on is ended after ten seconds by closing a main form of the test's own.
        Dim asked As Date = Now
        Dim stuck As Boolean
        ' After ten seconds a throwaway form becomes the main form and is closed, which ends
        ' Application.Run. stuck records that this happened.
        Once(Function() (Now - asked).TotalSeconds > 10,
             Sub()
                 stuck = True
                 context.MainForm = New Form()
                 context.MainForm.Show()
                 context.MainForm.Close()
             End Sub)
        Application.Run(context)
        Assert.False(stuck, "the program went on running")
        ' The edit made before the countdown must be saved by the tray Exit.
        Assert.Equal(4343L, Sql("SELECT randomsort FROM paperdata WHERE seq = ?", seq))
    End Sub

End Class
