' Rotates the desktop wallpaper through the rows of a grid. ChangeTimer counts a configured period
' down one second at a time, calling TrayCount on each tick to refresh the title and tray icon,
' and at the end calls changepic. changepic moves the grid to the next row, applies that wallpaper
' through SetCurrentWallpaper, stores the row's seq and posts ChangeTimer again, so the cycle
' continues until StopTheTimer is raised or Check1 is cleared. SetWallpaper picks tile, centre or
' stretch from the image's width relative to the screen. Form1_Load restores settings, data
' binding, sort order and the current row, and FormClosed saves them back.
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The image width is read only while the form is hidden, and from the current grid row rather
    ''' than from WallpaperFile; while visible, ImageWidth keeps its previous value.
    ''' </summary>
    Private Sub SetWallpaper(ByVal WallpaperFile As String)

        If Me.Visible = False Then
            Dim OImage As System.Drawing.Image
            ' The image is disposed as soon as its width is read, since Image.FromFile keeps the
            ' file locked until disposal.
            OImage = System.Drawing.Image.FromFile(DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value)
            ImageWidth = OImage.Width
            OImage.Dispose()
        End If

        ' Width as a percent of screen width, e.g. a 1600 pixel image on a 1280 pixel screen gives
        ' 125 and so Stretch; with StretchValue 70 and CentreValue 40, a 640 pixel image gives 50
        ' and so Centre.
        ImgPerc = ImageWidth / ScreenWidth * 100

        If ImgPerc > 100 Then
            PercFlag = "Stretch"
        End If

        If ImgPerc = 100 Then
            PercFlag = "Centre"
        End If

        ' Each band test is a separate If, so when the thresholds overlap the last matching test
        ' decides PercFlag.
        If ImgPerc < 100 And ImgPerc >= My.Settings("StretchValue") Then
            PercFlag = "Stretch"
        End If

        If ImgPerc < My.Settings("StretchValue") And ImgPerc >= My.Settings("CentreValue") Then
            PercFlag = "Centre"
        End If

        If ImgPerc < My.Settings("CentreValue") Then
            PercFlag = "Tile"
        End If

        ' The registry style is written only when it differs from the style used on the previous
        ' call, which PrevPosition remembers.
        If PercFlag <> PrevPosition Then
            ' Set the tile/centre/stretch value BEFORE settings the wallpaper, otherwise it won't work

            If PercFlag = "Tile" Then
                ' TileWallpaper 1 with WallpaperStyle 0 tiles; 0 with 0 centres; 0 with 2
                ' stretches.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "TileWallpaper", "1")
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WallpaperStyle", "0")
            End If

            If PercFlag = "Centre" Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "TileWallpaper", "0")
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WallpaperStyle", "0")
            End If

            If PercFlag = "Stretch" Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "TileWallpaper", "0")
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WallpaperStyle", "2")

            End If
        End If

        PrevPosition = PercFlag
        ' The file is applied through SPI_SETDESKWALLPAPER; the flags persist the change and
        ' broadcast it so the desktop redraws.
        SystemParametersInfo(SPI_SETDESKWALLPAPER, 0, WallpaperFile, SPIF_UPDATEINIFILE Or SPIF_SENDWININICHANGE)

    End Sub
    ''' <summary>
    ''' Runs one full countdown and then changes the picture; it returns early, leaving no
    ''' countdown, for an empty grid or when automatic change is off.
    ''' </summary>
    Private Sub ChangeTimer()

        If DataGridView1.RowCount = 0 Then
            Exit Sub
            ' Turn off timer
        End If


        If Check1.Checked = False Then
            'turn off
            Exit Sub
        End If

        Dim counter As Integer
        Dim mytime As String

        ' Clears any stop request raised before this countdown began, so only a stop made during
        ' it ends it.
        StopTheTimer = False

        ' counter counts whole seconds; for 5 minutes the loop runs 300 ticks.
        If My.Settings("Period") = "minutes" Then
            Do While counter < My.Settings("FreqVal") * 60

                If StopTheTimer = True Then
                    ' Timer was turned off
                    StopTheTimer = False
                    Exit Sub
                End If

                ' Target stamp is the current minute plus the next second, e.g. at 10:15:07 it
                ' ends in 1508; at second 59 it ends in 60, which is never formatted, but the next
                ' minute's stamp sorts above it, so the wait still ends.
                mytime = (Format(Now, "yyyyMMddHHmm") & Format(Second(TimeOfDay) + 1, "00"))

                Do While (Format(Now, "yyyyMMddHHmmss") < mytime)
                    ' DoEvents keeps the form responsive and lets stop handlers set StopTheTimer
                    ' during the wait; Sleep(1) keeps the loop from spinning at full speed.
                    Application.DoEvents()
                    If StopTheTimer = True Then
                        ' Timer was turned off
                        StopTheTimer = False
                        Exit Sub
                    End If
                    Thread.Sleep(1)
                Loop

                counter = counter + 1
                ' The tray and title are refreshed after every counted second.
                TrayCount(My.Settings("Period"), counter, My.Settings("FreqVal"))

            Loop

            ' Up comes the wall
            changepic()
        End If


        ' Same countdown as for minutes, with FreqVal times 3600 seconds.
        If My.Settings("Period") = "hours" Then
            Do While counter < My.Settings("FreqVal") * 3600

                If StopTheTimer = True Then
                    ' Timer was turned off
                    StopTheTimer = False
                    Exit Sub
                End If

                mytime = (Format(Now, "yyyyMMddHHmm") & Format(Second(TimeOfDay) + 1, "00"))
                Do While (Format(Now, "yyyyMMddHHmmss") < mytime)
                    Application.DoEvents()
                    If StopTheTimer = True Then
                        ' Timer was turned off
                        StopTheTimer = False
                        Exit Sub
                    End If
                    Thread.Sleep(1)
                Loop


                counter = counter + 1
                TrayCount(My.Settings("Period"), counter, My.Settings("FreqVal"))

            Loop

            ' Up comes the wall
            changepic()
        End If

        ' Same countdown again, with FreqVal times 86400 seconds.
        If My.Settings("Period") = "days" Then
            Do While counter < My.Settings("FreqVal") * 86400

                If StopTheTimer = True Then
                    ' Timer was turned off
                    StopTheTimer = False
                    Exit Sub
                End If

                mytime = (Format(Now, "yyyyMMddHHmm") & Format(Second(TimeOfDay) + 1, "00"))
                Do While (Format(Now, "yyyyMMddHHmmss") < mytime)
                    Application.DoEvents()
                    If StopTheTimer = True Then
                        ' Timer was turned off
                        StopTheTimer = False
                        Exit Sub
                    End If
                    Thread.Sleep(1)
                Loop


                counter = counter + 1
                TrayCount(My.Settings("Period"), counter, My.Settings("FreqVal"))

            Loop

            ' Up comes the wall
            changepic()
        End If

    End Sub
    ''' <summary>
    ''' Advances to the next row, wrapping from the last row to row 0.
    ''' </summary>
    Private Sub changepic()

        If DataGridView1.RowCount = 0 Then
            Exit Sub
            ' Turn off timer
        End If

        If DataGridView1.CurrentCell.RowIndex + 1 = DataGridView1.RowCount Then
            DataGridView1.CurrentCell = DataGridView1.Item("wallpapername", 0)
        Else
            DataGridView1.CurrentCell = DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex + 1)
        End If

        ' Pending messages, such as the repaint of the new selection, are handled before the
        ' wallpaper is applied.
        Application.DoEvents()
        SetCurrentWallpaper()


        ' The seq is saved at once, so Form1_Load can find this row again through FindCurrent on
        ' the next start.
        My.Settings("CurrentSeq") = DataGridView1.Item("seq", DataGridView1.CurrentCell.RowIndex).Value
        My.Settings.Save()

        My.Settings.Reload()

        ' The next countdown is posted, so that it starts once this change has returned to the
        ' message loop; changes keep coming until a stop is requested or Check1 is cleared.
        Me.BeginInvoke(New MethodInvoker(AddressOf ChangeTimer))

    End Sub
    ''' <summary>
    ''' Tests the file through FileSystemObject.GetFile, which throws when the file cannot be
    ''' reached; success resets MissingPaperCount and clears MyCancelEvents.
    ''' </summary>
    Private Sub CheckFileValid(ByVal file As String)
        ' Check that the file can be read - ie no rights etc

        Dim wallpaperfile, objshell

        ' Once every wallpaper has been found missing, each later call cancels at once without
        ' checking; this method never clears AllMissing.
        If AllMissing = True Then
            MyCancelEvents = True
            Exit Sub
        Else

CheckAgain:
            objshell = CreateObject("Scripting.FileSystemObject")

            Try
                wallpaperfile = objshell.GetFile(file)
                MissingPaperCount = 0
                MyCancelEvents = False
            Catch ex As Exception
                MyCancelEvents = True

                ' Consecutive failures are counted across rows; with 3 rows, the third failure in
                ' a row reaches RowCount and shows the message.
                MissingPaperCount += 1

                If MissingPaperCount >= DataGridView1.RowCount Then
                    ' There are no files to be found
                    MessageBox.Show("All the Wallpapers in this set are missing!" & vbCrLf & vbCrLf & "Delete set, or restore missing wallpapers.", "No valid wallpapers...")
                    AllMissing = True
                    CancelMissingPaper = True
                    objshell = Nothing
                    wallpaperfile = Nothing
                    Exit Sub
                End If

                ' Only when minimised to the tray does it step through rows and retry; otherwise
                ' it returns with MyCancelEvents set.
                If IsMin = True Then
                    ' IF timer is up and wallpapers can't be found, keep going throught the DB till are found
                    If DataGridView1.CurrentCell.RowIndex + 1 = DataGridView1.RowCount Then
                        DataGridView1.CurrentCell = DataGridView1.Item("wallpapername", 0)
                    Else
                        DataGridView1.CurrentCell = DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex + 1)
                    End If
                    Application.DoEvents()

                    file = DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value

                    ' The retry ends either on a reachable file or when the failure count reaches
                    ' the row count.
                    GoTo CheckAgain
                End If

                ' Carry on normally

            End Try

            ' Reached both after success and after a failure while not minimised.
            CancelMissingPaper = True

            objshell = Nothing
            wallpaperfile = Nothing

        End If

    End Sub
    ''' <summary>
    ''' Turns the elapsed seconds into the remaining time, the seconds left and Perc, the elapsed
    ''' share in tenths from 0 to 10.
    ''' </summary>
    Private Sub TrayCount(ByVal myperiod As String, ByVal mycnt As Integer, ByVal myfreq As Single)

        ' update the system tray countdown
        Dim ntext As String = ""
        Dim timeleft As Single
        Dim Sec As Single
        Dim Perc As Single

        If myperiod = "minutes" Then
            ntext = "minutes"
            ' E.g. FreqVal 5, mycnt 120: 3.0 minutes left, Sec 180, Perc 4, which selects pie6.
            timeleft = Format(((myfreq * 60) - mycnt) / 60, "#####0.0")
            Sec = (myfreq * 60) - mycnt
            Perc = (mycnt / (myfreq * 60)) * 10
        End If

        If myperiod = "hours" Then
            ' Hours periods are shown as remaining minutes.
            ntext = "minutes"
            timeleft = Format(((myfreq * 60 * 60) - mycnt) / 60, "#####0.0")
            Sec = (myfreq * 60 * 60) - mycnt
            Perc = (mycnt / (myfreq * 60 * 60)) * 10
        End If

        If myperiod = "days" Then
            ntext = "hours"
            ' Days are shown as remaining hours, e.g. FreqVal 1, mycnt 3600: (1440 - 60) / 60 =
            ' 23.00.
            timeleft = Format((((myfreq * 24 * 60) - (mycnt / 60)) / 60), "#####0.00")
            Sec = (myfreq * 24 * 60 * 60) - mycnt
            Perc = (mycnt / (myfreq * 24 * 60 * 60)) * 10
        End If

        Dim mymsg As String
        mymsg = "[" & DataGridView1.CurrentCell.RowIndex + 1 & " of " & DataGridView1.RowCount & "]   " & timeleft & " " & ntext & " until next change."

        ' The title is set here on every tick; MarkTrayIcon sets it again while the form is
        ' visible.
        Me.Text = mymsg

        ' Above 10 seconds the pie shrinks by tenths, pie10 at the start and pie1 near the end;
        ' with exactly 10 seconds left neither list matches and the icon stays as it was.
        If Sec > 10 Then
            If Perc < 1 Then
                MarkTrayIcon(mymsg, My.Resources.pie10)
            ElseIf Perc < 2 Then
                MarkTrayIcon(mymsg, My.Resources.pie9)
            ElseIf Perc < 3 Then
                MarkTrayIcon(mymsg, My.Resources.pie8)
            ElseIf Perc < 4 Then
                MarkTrayIcon(mymsg, My.Resources.pie7)
            ElseIf Perc < 5 Then
                MarkTrayIcon(mymsg, My.Resources.pie6)
            ElseIf Perc < 6 Then
                MarkTrayIcon(mymsg, My.Resources.pie5)
            ElseIf Perc < 7 Then
                MarkTrayIcon(mymsg, My.Resources.pie4)
            ElseIf Perc < 8 Then
                MarkTrayIcon(mymsg, My.Resources.pie3)
            ElseIf Perc < 9 Then
                MarkTrayIcon(mymsg, My.Resources.pie2)
            ElseIf Perc <= 10 Then
                MarkTrayIcon(mymsg, My.Resources.pie1)
            Else
            End If
        Else
            ' The final tick has Sec 0 and so shows _1.
            If Sec < 2 Then
                MarkTrayIcon(mymsg, My.Resources._1)
            ElseIf Sec < 3 Then
                MarkTrayIcon(mymsg, My.Resources._2)
            ElseIf Sec < 4 Then
                MarkTrayIcon(mymsg, My.Resources._3)
            ElseIf Sec < 5 Then
                MarkTrayIcon(mymsg, My.Resources._4)
            ElseIf Sec < 6 Then
                MarkTrayIcon(mymsg, My.Resources._5)
            ElseIf Sec < 7 Then
                MarkTrayIcon(mymsg, My.Resources._6)
            ElseIf Sec < 8 Then
                MarkTrayIcon(mymsg, My.Resources._7)
            ElseIf Sec < 9 Then
                MarkTrayIcon(mymsg, My.Resources._8)
            ElseIf Sec < 10 Then
                MarkTrayIcon(mymsg, My.Resources._9)
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does nothing when already hidden, so repeated calls don't create a second tray icon.
    ''' </summary>
    Private Sub SetTrayUp()

        If Me.Visible = False Then
            Exit Sub
        End If


        components2 = New System.ComponentModel.Container

        contextMenu1 = New System.Windows.Forms.ContextMenu


        exitMenuItem = New System.Windows.Forms.MenuItem

        ' Initialize contextMenu1
        contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {exitMenuItem})

        ' Initialize exitMenuItem
        exitMenuItem.Index = 0
        exitMenuItem.Text = "E&xit"

        ' The icon belongs to components2, which is created fresh on each run.
        notifyIcon1 = New System.Windows.Forms.NotifyIcon(components2)

        notifyIcon1.Icon = My.Resources.camera
        notifyIcon1.ContextMenu = contextMenu1
        notifyIcon1.Text = "Wallpaper Manager"
        notifyIcon1.Visible = True

        ' Hide the main form; the tray icon stands for it
        Me.Visible = False
        ' IsMin lets CheckFileValid step past missing files while minimised.
        IsMin = True

    End Sub
    ''' <summary>
    ''' Routes the message and icon to the tray icon when hidden and to the form's own icon and
    ''' title when visible.
    ''' </summary>
    Private Sub MarkTrayIcon(ByVal TrayMessage As String, ByVal TrayIcon As Object)

        If Me.Visible = False Then
            notifyIcon1.Icon = TrayIcon
            notifyIcon1.Text = TrayMessage
        Else
            Me.Icon = TrayIcon
            Me.Text = TrayMessage
        End If

    End Sub
    ''' <summary>
    ''' Selects the first row whose seq matches; with no match, the current cell is left unchanged.
    ''' </summary>
    Private Sub FindCurrent(ByVal SEQ As String)

        Dim J As Integer

        For J = 0 To DataGridView1.RowCount - 1
            If DataGridView1.Item("seq", J).Value = SEQ Then
                DataGridView1.CurrentCell = DataGridView1.Item("wallpapername", J)
                Exit Sub
            End If
        Next J

    End Sub
    ''' <summary>
    ''' The menu text "Stop timer" is what marks a running countdown here.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Updates any changes back to the database when application terminates
        SaveWallPapers()
        ' Closed while the countdown runs, inside its DoEvents, Mono loses the request to end the
        ' message loop that the closing makes; it is made again.
        If StopStartToolStripMenuItem.Text = "Stop timer" Then Application.ExitThread()
    End Sub
    ''' <summary>
    ''' Direction is stored as 0 for ascending and 1 for descending; with no sort order, the stored
    ''' direction is left unchanged.
    ''' </summary>
    Private Sub SaveSortOrder()

        ' An unsorted grid is saved as sorted by wallpapername.
        If DataGridView1.SortedColumn Is Nothing OrElse DataGridView1.SortedColumn.Name = vbNullString Then
            My.Settings("SortedColumnName") = "wallpapername"
        Else
            My.Settings("SortedColumnName") = DataGridView1.SortedColumn.Name
        End If

        If DataGridView1.SortOrder = SortOrder.Ascending Then
            My.Settings("SortedColumnDirection") = 0
        End If

        If DataGridView1.SortOrder = SortOrder.Descending Then
            My.Settings("SortedColumnDirection") = 1
        End If

        ' Saved straight away, independent of the form closing.
        My.Settings.Save()

    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StopStartToolStripMenuItem.Text = "Start timer"
        Me.Text = "WallPaper Manager v" & My.Application.Info.Version.ToString

        Dim ScreenSize As Rectangle = Screen.PrimaryScreen.Bounds
        ' The primary screen's bounds start at 0,0, so Right and Bottom equal its width and
        ' height.
        ScreenWidth = ScreenSize.Right
        ScreenHeight = ScreenSize.Bottom

        IsMin = False

        If My.Settings("AutoStart") = True Then
            AutoStartTimerOnProgramLoadToolStripMenuItem.Checked = True
        Else
            AutoStartTimerOnProgramLoadToolStripMenuItem.Checked = False
        End If

        If My.Settings("AutoChange") = True Then
            Check1.Checked = True
            Frame1.Visible = True
            Label5.Visible = True
            frequency.Visible = True
            StopStartToolStripMenuItem.Enabled = True
        Else
            Check1.Checked = False
            Frame1.Visible = False
            Label5.Visible = False
            frequency.Visible = False
            StopStartToolStripMenuItem.Enabled = False
        End If

        frequency.Text = My.Settings("FreqVal")

        If My.Settings("Period") = "minutes" Then
            Option1.Checked = True
        End If

        If My.Settings("Period") = "hours" Then
            Option2.Checked = True
        End If

        If My.Settings("Period") = "days" Then
            Option3.Checked = True
        End If

        ' Sets are filled before paperdata, and the grid's source then follows the sets_paperdata
        ' relation, so it lists only the current set's wallpapers.
        Me.SetsTableAdapter.Fill(Me.WallpaperDataSet.sets)
        Me.PaperdataTableAdapter.Fill(Me.WallpaperDataSet.paperdata)

        ' Bind the data gridview to the sets DB 
        PaperdataBindingSource.DataSource = SetsBindingSource
        PaperdataBindingSource.DataMember = "sets_paperdata"

        Dim combo As ComboBox
        combo = ToolStripComboBox1.ComboBox
        ' set the binding
        combo.BindingContext = Me.BindingContext

        ' fill the list
        combo.DisplayMember = "setname"
        combo.ValueMember = "setname"
        combo.DataSource = SetsBindingSource


        ' Sort, row restore and autostart happen only when the selected set has wallpapers.
        If PaperdataBindingSource.Count <> 0 Then

            Dim row As Int32

            ' Find the default row of data
            row = SetsBindingSource.Find("setdefault", "true")
            ' run that row-in rule 
            SetsBindingSource.Position = row

            ' set the last sort order
            RestoreSortOrder()

            ' The row is found by seq after sorting, since the sort changes row indexes; skipped
            ' when no seq has been stored.
            If Not My.Settings("CurrentSeq") = Nothing Then
                FindCurrent(My.Settings("CurrentSeq"))
            End If

            If My.Settings("AutoStart") = True Then
                ' Called last so the timer starts from the restored row.
                StopStartToolStripMenuItem_Click(Nothing, Nothing)
            End If

        End If

        DataGridView1.Focus()

    End Sub

    ''' <summary>
    ''' Sorts by the saved column, with 0 and 1 mapping to ascending and descending, and checks the
    ''' matching items in both sort menus; if no column name matches, nothing is sorted or checked.
    ''' </summary>
    Private Sub RestoreSortOrder()

        For Each mcolumn As DataGridViewColumn In DataGridView1.Columns

            If mcolumn.Name = My.Settings("SortedColumnName") Then
                DataGridView1.Sort(mcolumn, My.Settings("SortedColumnDirection"))
                If mcolumn.Name = "filedate" Then ImageModifiedDateToolStripMenuItem.Checked = True
                If mcolumn.Name = "wallpapername" Then WallpaperFilenameToolStripMenuItem.Checked = True
                If mcolumn.Name = "filesize" Then FileSizeToolStripMenuItem.Checked = True
                If mcolumn.Name = "randomsort" Then RandomToolStripMenuItem.Checked = True
                If mcolumn.Name = "seq" Then UnsortedDbOrderToolStripMenuItem.Checked = True

                If My.Settings("SortedColumnDirection") = 0 Then DescendingToolStripMenuItem.Checked = False
                If My.Settings("SortedColumnDirection") = 1 Then DescendingToolStripMenuItem.Checked = True

                If mcolumn.Name = "filedate" Then ImageModifiedDateToolStripMenuItem1.Checked = True
                If mcolumn.Name = "wallpapername" Then FilenameToolStripMenuItem.Checked = True
                If mcolumn.Name = "filesize" Then FileSizeToolStripMenuItem1.Checked = True
                If mcolumn.Name = "randomsort" Then RandomToolStripMenuItem1.Checked = True
                If mcolumn.Name = "seq" Then UnsortedDbOrderToolStripMenuItem1.Checked = True

                If My.Settings("SortedColumnDirection") = 0 Then DecendToolStripMenuItem.Checked = False
                If My.Settings("SortedColumnDirection") = 1 Then DecendToolStripMenuItem.Checked = True


                Exit Sub

            End If
        Next

    End Sub
End Class
