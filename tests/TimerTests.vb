''' <summary>
''' Tests for the automatic wallpaper timer. They cover saving the frequency and option settings,
''' refusing to start without a usable frequency, and the countdown moving to the next wallpaper.
''' They also cover auto-start on load and the wording of the countdown text. Several tests rely on
''' Once to act when a text appears, and on Restart to check what a new form reads back from the
''' settings.
''' </summary>
Public Class TimerTests

    <Fact>
    Public Sub TimerSettingsAreSavedAndComeBackAtStart()
        NewInstall()
        Dim main As Form1 = Start()
        main.frequency.Text = "5"
        main.Option2.Checked = True
        main.Check1.Checked = False
        Assert.False(main.StopStartToolStripMenuItem.Enabled)
        Assert.True(main.Check1.Visible)
        main = Restart()
        Assert.Equal("5", main.frequency.Text)
        ' Typed over: emptied, then a letter; neither is stored, and the program goes on.
        main.frequency.Text = "0"
        main.frequency.Text = ""
        main.frequency.Text = "x"
        ' After "0", "" and "x", FreqVal holds 0, the value from "0".
        Assert.Equal(0, WallPaper.My.MySettings.Default.FreqVal)
        Assert.True(main.Option2.Checked)
        Assert.False(main.Check1.Checked)
        Assert.True(main.Check1.Visible)
        main.Check1.Checked = True
        Assert.True(main.StopStartToolStripMenuItem.Enabled)
        main.Option3.Checked = True
        main = Restart()
        Assert.True(main.Check1.Checked)
        Assert.True(main.Option3.Checked)
        Assert.True(main.StopStartToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub StartIsRefusedWithoutAFrequency()
        NewInstall()
        AddSet("Set", 1, True)
        AddPaper("a.png", 100, 1)
        Dim main As Form1 = Start()
        ' One OK for each of the three refused starts.
        Answer("OK", "OK", "OK")
        main.frequency.Text = "0"
        main.StopStartToolStripMenuItem.PerformClick()
        main.frequency.Text = ""
        main.StopStartToolStripMenuItem.PerformClick()
        main.frequency.Text = "x"
        main.StopStartToolStripMenuItem.PerformClick()
        Assert.Equal(3, Seen.Count)
        Assert.All(Seen, Sub(s) Assert.Contains("No time frequency set, unable to start timer.", s))
        ' Each refusal leaves the menu offering Start.
        Assert.Equal("Start timer", main.StopStartToolStripMenuItem.Text)
    End Sub

    <Fact>
    Public Sub TheCountdownSetsTheNextWallpaperWhenItEndsAndGoesOnUntilStopped()
        NewInstall()
        AddSet("Set", 1, True)
        AddSet("Other", 2, False)
        Dim first As Long = AddPaper("a.png", 100, 1)
        Dim second As Long = AddPaper("b.png", 100, 1)
        AddPaper("c.png", 100, 1)
        AddPaper("other.png", 100, 2)
        ' c.png stays in the database, but its file is gone.
        File.Delete(Path.Combine(Folder, "c.png"))
        ' b.png, the second of three, is current, so the countdown shows "[2 of 3]". other.png
        ' belongs to another set and is not counted.
        WallPaper.My.MySettings.Default.CurrentSeq = second
        Dim main As Form1 = Start()
        main.frequency.Text = "1"
        Dim countdown As String = Nothing
        Once(Function() main.notifyIcon1 IsNot Nothing AndAlso main.notifyIcon1.Text.Contains("until next change"), Sub() countdown = main.notifyIcon1.Text)
        ' The stop waits for "[1 of 3]", the text after the change has moved past the missing
        ' c.png to a.png.
        Once(Function() main.notifyIcon1.Text.StartsWith("[1 of 3]"), Sub() main.StopStartToolStripMenuItem.PerformClick())
        ' The next one, the last of its set, is missing: in the tray the change goes on to the first.
        Dim asked As String = DesktopRequests(Sub() main.StopStartToolStripMenuItem.PerformClick())
        Assert.Equal("[2 of 3]   1 minutes until next change.", countdown)
        ' The only desktop request is for a.png, so the missing file is skipped rather than
        ' requested.
        Assert.Equal("SystemParametersInfoA 20 " & Path.Combine(Folder, "a.png") & " 3" & vbLf, asked)
        Assert.Equal(first, CLng(WallPaper.My.MySettings.Default.CurrentSeq))
        ' The change returns before the next countdown starts, which runs until it is stopped.
        Assert.Equal("Stop timer", main.StopStartToolStripMenuItem.Text)
        Pump()
        Assert.Equal("WallPaper Manager - Stopped", main.Text)
        Assert.Equal("Start timer", main.StopStartToolStripMenuItem.Text)
    End Sub

    <Fact>
    Public Sub AutoStartStartsTheTimerAtProgramLoad()
        NewInstall()
        AddSet("Set", 1, True)
        AddPaper("a.png", 100, 1)
        Dim main As Form1 = Start()
        ' The setting is saved at once in AutoStart.
        main.AutoStartTimerOnProgramLoadToolStripMenuItem.PerformClick()
        Assert.True(WallPaper.My.MySettings.Default.AutoStart)
        Dim started As Boolean
        ' The check reads My.Forms.Form1, because Restart builds a new form. Stopping the timer as
        ' soon as its title shows a countdown lets Restart return, and started proves that the
        ' countdown began without a click.
        Once(Function() WallPaper.My.MyProject.Forms.Form1.Text.EndsWith("until next change."),
             Sub()
                 started = True
                 WallPaper.My.MyProject.Forms.Form1.StopStartToolStripMenuItem.PerformClick()
             End Sub)
        main = Restart()
        Assert.True(started)
        Assert.True(main.AutoStartTimerOnProgramLoadToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub CountdownTextCountsMinutesHoursAndDays()
        NewInstall()
        AddSet("Set", 1, True)
        AddPaper("a.png", 100, 1)
        AddPaper("b.png", 100, 1)
        Dim main As Form1 = Start()
        ' TrayCount is private, so it is called through reflection.
        Dim trayCount As Reflection.MethodInfo = GetType(Form1).GetMethod("TrayCount", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Each example gives the unit, a number, a Single and the expected text. For example,
        ' "minutes", 90 and 5 expect "3.5 minutes". The text follows the position "[1 of 2]",
        ' since the first of two wallpapers is current.
        For Each example As Object() In {New Object() {"minutes", 90, 5, "3.5 minutes"}, New Object() {"hours", 600, 2, "110 minutes"}, New Object() {"days", 3600, 1, "23 hours"}}
            trayCount.Invoke(main, {example(0), example(1), CSng(example(2))})
            Assert.Equal("[1 of 2]   " & example(3) & " until next change.", main.Text)
        Next
    End Sub

End Class
