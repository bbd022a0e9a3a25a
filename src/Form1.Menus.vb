' Handles the main form's menu, context-menu, tray and option events for wallpapers kept in
' WallpaperDataSet, where each paperdata row belongs to a set through setnumber. Adding runs a
' multi-select file dialog and passes each file name to Check4Duplicates. It builds a paperdata
' row from each accepted file's size, date and folder, saves all new rows in one adapter Update,
' then calls FindCurrent with NewSeq. Removals and set changes go through the binding sources and
' table adapters, and option changes are saved to My.MySettings at once. Form-level fields such as
' the add counters, FileNoPath, NewSeq, Paper_Path and StopTheTimer carry state between these
' handlers and the form's other code.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub AddWallpaperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddWallpaperToolStripMenuItem.Click
        Dim Path As String
        ' A set must be named in the toolbar box before anything can be added; otherwise the user
        ' is told so and the handler ends.
        If IsDBNull(ToolStripComboBox1.Text) Or ToolStripComboBox1.Text = "" Then
            MsgBox("You have to create a WallPaper Set before adding wallpapers!" & vbCrLf & vbCrLf & "Note: You can also use drag 'n' drop to add your wallpapers.", MsgBoxStyle.Information, "No WallPaper Set...")
            Exit Sub
        End If
        Dim BackPicture As New OpenFileDialog
        ' The dialog reopens the folder of the last file added, which the loop below saves for
        ' each accepted file; an empty setting or the given default folder falls back to My
        ' Pictures.
        If My.MySettings.Default("LastPath") = "C:\Documents and Settings" Or My.MySettings.Default("LastPath") = "" Then
            BackPicture.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
        Else
            BackPicture.InitialDirectory = My.MySettings.Default("LastPath")
        End If
        ' The first filter lists .jpg and .bmp files; the second shows every file, so other types
        ' can still be picked.
        BackPicture.Filter = "Image Files (*.jpg,*.bmp)|*.jpg;*.bmp; |All Files (*.*)|*.*"
        BackPicture.FilterIndex = 1
        BackPicture.Title = "Choose wallpaper"
        BackPicture.FileName = ""
        BackPicture.Multiselect = True
        BackPicture.ShowDialog()
        ' The dialog's result is not tested: a cancelled dialog leaves FileName as the empty
        ' string set above, and that ends the handler.
        If BackPicture.FileName = "" Then
            Exit Sub
        End If
        ' The counters restart for each batch; the added and total counts feed the status label,
        ' and the rejected count picks which closing message is shown.
        dragndropaddedcnt = 0
        dragndroprejectedcnt = 0
        dragndropfilecnt = BackPicture.FileNames.Length
        For Each Path In BackPicture.FileNames
            Dim l As Integer
            Dim wallpaperfile As Object
            Dim objshell As Object
            ' InStrRev gives the 1-based position of the last separator, and Mid keeps what
            ' follows it: for C:\Pics\sea.jpg the last "\" is at 8, so FileNoPath becomes sea.jpg.
            ' With no separator l is 0 and the whole string is kept.
            l = InStrRev(Path, IO.Path.DirectorySeparatorChar, , vbTextCompare)
            FileNoPath = Mid(Path, l + 1)
            ' Duplicates are judged by bare file name only, and the outcome is read back from the
            ' form-level DupCheckResult; a rejected file is only counted, nothing is stored for
            ' it.
            Check4Duplicates(FileNoPath)
            If DupCheckResult = True Then
                dragndroprejectedcnt = dragndroprejectedcnt + 1
            Else
                Dim iRow As DataRow
                ' The late-bound Scripting.FileSystemObject supplies the file's Size in bytes and
                ' its DateLastModified for the new row.
                objshell = CreateObject("Scripting.FileSystemObject")
                wallpaperfile = objshell.GetFile(Path)
                l = InStrRev(Path, IO.Path.DirectorySeparatorChar, , vbTextCompare)
                ' Left(Path, l - 1) drops the separator and the name: C:\Pics\sea.jpg gives
                ' C:\Pics. This folder is saved at once and is also the value stored in the row's
                ' wallpaperpath column below.
                My.MySettings.Default("LastPath") = Strings.Left(Path, l - 1)
                My.MySettings.Default.Save()
                My.MySettings.Default.Reload()
                ' The row's setnumber is taken from mysetnumber, read after GetSetNumber has run.
                GetSetNumber()

                iRow = WallpaperDataSet.Tables("paperdata").NewRow
                iRow.Item("wallpapername") = FileNoPath
                ' The size is stored in kilobytes: 153600 bytes becomes 150, later shown with the
                ' "#,###Kb" format.
                iRow.Item("filesize") = wallpaperfile.Size / 1024
                iRow.Item("filedate") = wallpaperfile.DateLastModified
                iRow.Item("wallpaperpath") = My.MySettings.Default("LastPath")
                iRow.Item("setnumber") = mysetnumber
                ' Rnd() lies in [0, 1), so the sort key is a whole number from 0 to 999999;
                ' re-randomizing uses the same rule.
                iRow.Item("randomsort") = Math.Round(Rnd() * 999999, 0)
                WallpaperDataSet.Tables("paperdata").Rows.Add(iRow)
                ' NewSeq is overwritten for each added file, so after the loop it holds the value
                ' taken after the last one; if no file was added it keeps its earlier value.
                NewSeq = SpecialSEQ
                objshell = Nothing
                wallpaperfile = Nothing
                dragndropaddedcnt = dragndropaddedcnt + 1
                ToolStripStatusLabel1.Text = "Added " & FileNoPath & " [" & dragndropaddedcnt & " of " & dragndropfilecnt & "]"
                ' DoEvents lets the status label repaint while a long batch is still running.
                Application.DoEvents()
            End If
        Next
        ' All rows added in the loop are written in this one Update; if it fails, only a message
        ' is shown and the rows remain in the dataset.
        Try
            Me.PaperdataTableAdapter.Update(Me.WallpaperDataSet.paperdata)
        Catch ex As System.Exception
            MessageBox.Show("Error updating Database with new record/s.")
        End Try
        BackPicture.Dispose()
        FindCurrent(NewSeq)
        ' Under Mono rows added to an empty list leave no current row; the first is made current.
        If DataGridView1.CurrentCell Is Nothing And DataGridView1.RowCount > 0 Then DataGridView1.CurrentCell = DataGridView1.Item("wallpapername", 0)
        ' The duplicates line appears only when at least one file was rejected.
        If dragndroprejectedcnt > 0 Then
            MsgBox(dragndropaddedcnt & " wallpapers added to manager." & vbCrLf & vbCrLf & dragndroprejectedcnt & " duplicates not added to manager.", MsgBoxStyle.Information, "Wallpaper Add")
        Else
            MsgBox(dragndropaddedcnt & " wallpapers added to manager.", MsgBoxStyle.Information, "Wallpaper Add")
        End If
        ' Shows folder, name, size and date of the current row; any error, such as there being no
        ' current cell, leaves the label unchanged.
        Try
            ToolStripStatusLabel1.Text = DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value & "   " & Format(DataGridView1.Item("filesize", DataGridView1.CurrentCell.RowIndex).Value, "#,###Kb") & "   " & DataGridView1.Item("filedate", DataGridView1.CurrentCell.RowIndex).Value
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub RemoveWallpaperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveWallpaperToolStripMenuItem.Click
        ' An empty grid has nothing to remove, so the dialog is not shown.
        If DataGridView1.Rows.Count = 0 Then
            Exit Sub
        End If
        removedeletedialog.ShowDialog()
        ' Cancel aborts. "No" also sends the files to the Recycle Bin (where there is none, deletes
        ' them) before the rows are removed; any other result removes the rows and leaves the files
        ' on disk.
        If removedeletedialog.DialogResult.ToString = "Cancel" Then
            Exit Sub
        End If
        If removedeletedialog.DialogResult.ToString = "No" Then
            ' Each selected file is deleted separately; a failure shows a message for that file
            ' and the loop goes on, and the row is still removed afterwards.
            For Each row As DataGridViewRow In Me.DataGridView1.SelectedRows
                Try
                    Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile( _
                    row.Cells("wallpaperpath").Value & IO.Path.DirectorySeparatorChar _
                    & row.Cells("wallpapername").Value, _
                    FileIO.UIOption.OnlyErrorDialogs, _
                    FileIO.RecycleOption.SendToRecycleBin)
                Catch
                    MsgBox("File " & row.Cells("wallpaperpath").Value & IO.Path.DirectorySeparatorChar & row.Cells("wallpapername").Value & " not found.", MsgBoxStyle.Exclamation, "Missing MP3...")
                End Try
            Next row
        End If

        ' The selected rows' items are all taken before any is removed, because each removal
        ' rebinds the grid, and under Mono the selection then stays on the old indexes.
        Dim selecteditems As New ArrayList
        For z As Integer = DataGridView1.SelectedRows.Count - 1 To 0 Step -1
            selecteditems.Add(DataGridView1.SelectedRows(z).DataBoundItem)
        Next
        ' Removing through the binding source deletes the rows from the underlying paperdata table
        ' before SaveWallPapers is called.
        For Each item As Object In selecteditems
            PaperdataBindingSource.Remove(item)
        Next
        ' Only the form area given by RcDraw is repainted.
        Me.Invalidate(RcDraw)
        SaveWallPapers()
    End Sub

    Private Sub PropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesToolStripMenuItem.Click
        ' With no rows there is no current cell to read the path from.
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        ' Builds the full path the same way rows are stored: folder, separator, file name.
        Paper_Path = DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value
        ' Paper_Path is a form-level field and is set just before Props is called.
        Props()
    End Sub

    Private Sub ThumbnailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThumbnailsToolStripMenuItem.Click
        thumbs.Show()
    End Sub

    Private Sub AutoStartTimerOnProgramLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoStartTimerOnProgramLoadToolStripMenuItem.Click
        ' The check mark and the AutoStart setting are flipped together, so the menu always shows
        ' the stored value.
        If AutoStartTimerOnProgramLoadToolStripMenuItem.Checked = False Then
            AutoStartTimerOnProgramLoadToolStripMenuItem.Checked = True
            My.MySettings.Default("AutoStart") = True
        Else
            AutoStartTimerOnProgramLoadToolStripMenuItem.Checked = False
            My.MySettings.Default("AutoStart") = False
        End If
        My.MySettings.Default.Save()
        My.MySettings.Default.Reload()
    End Sub

    Private Sub frequency_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles frequency.TextChanged
        ' An emptied box, or one holding no number, is not stored; Start refuses an empty box.
        If IsNumeric(frequency.Text) Then My.MySettings.Default("FreqVal") = CInt(frequency.Text)
        ' The settings are saved on every keystroke, even when the text was not numeric and
        ' nothing was stored.
        My.MySettings.Default.Save()
        My.MySettings.Default.Reload()
    End Sub

    Private Sub Option1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged
        ' Checked is not tested, so this runs whenever the button's state changes in either
        ' direction; the same holds for the other two period options.
        My.MySettings.Default("Period") = "minutes"
        My.MySettings.Default.Save()
        My.MySettings.Default.Reload()
    End Sub

    Private Sub Option2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option2.CheckedChanged
        My.MySettings.Default("Period") = "hours"
        My.MySettings.Default.Save()
        My.MySettings.Default.Reload()
    End Sub

    Private Sub Option3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option3.CheckedChanged
        My.MySettings.Default("Period") = "days"
        My.MySettings.Default.Save()
        My.MySettings.Default.Reload()
    End Sub

    Private Sub Check1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged
        ' Turning the option off hides the interval controls, disables Start/Stop and stops the
        ' countdown; turning it on only shows them again and does not restart the timer.
        My.MySettings.Default("AutoChange") = Check1.Checked
        If Check1.Checked = False Then
            Frame1.Visible = False
            Label5.Visible = False
            frequency.Visible = False
            StopStartToolStripMenuItem.Enabled = False
            StopTheTimer = True
            StopStartToolStripMenuItem.Text = "Start timer"
            Me.Text = "WallPaper Manager  - Stopped"
        Else
            Frame1.Visible = True
            Label5.Visible = True
            frequency.Visible = True
            StopStartToolStripMenuItem.Enabled = True
        End If
        My.MySettings.Default.Save()
        My.MySettings.Default.Reload()
    End Sub

    Private Sub notifyIcon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notifyIcon1.Click
        ' Restores the window from the tray; disposing notifyIcon1 removes the icon from the tray.
        Me.Visible = True
        IsMin = False
        Me.WindowState = FormWindowState.Normal
        DataGridView1.Focus()
        notifyIcon1.Dispose()
    End Sub

    Private Sub exitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitMenuItem.Click
        ' The tray's Exit stops the countdown and closes the form, whose FormClosed handler saves.
        ' The close is posted, as Windows posts a menu's command: the icon's own click, which the
        ' right button also raises, is handled first.
        StopTheTimer = True
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
    End Sub

    Private Sub frequency_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles frequency.GotFocus
        ' Entering the interval box stops the countdown and relabels the menu item, so the timer
        ' has to be started again after editing.
        StopTheTimer = True
        Me.Text = "Wallpaper Manager - Stopped"
        StopStartToolStripMenuItem.Text = "Start timer"
    End Sub

    Private Sub NewSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewSetToolStripMenuItem.Click
        Dim sv As DataView
        Dim newset As String
        Dim setrow As DataRow
        Dim finds As Integer
        Dim newsetno As Integer
        Dim j As Integer
        Dim k As Integer
        Dim s As String
        Dim ch As String

' Every rejection jumps back here to ask again; an empty answer, which a cancelled InputBox also
' gives, ends the handler without creating a set.
Again:
        newset = InputBox("Enter New Set Name: ", "New Set...", "", -1, -1)
        If newset = "" Then
            Exit Sub
        End If
        s = newset
        k = Len(s)
        If k > 50 Then
            MessageBox.Show("Set name is too long, input another.", "Invalid set name...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GoTo Again
        End If
        ' Characters are taken one at a time from the left: for "ab", the first pass takes "a" and
        ' leaves "b", and the second takes "b" and leaves "".
        For j = 1 To k
            ch = Strings.Left(s, 1)
            s = Strings.Right(s, k - j)
            If ch = "\" Or ch = "/" Or ch = "&" Or ch = "*" Or ch = "^" Or ch = "$" Or ch = "£" Or ch = "?" Or
                ch = ">" Or ch = "<" Or ch = "|" Or ch = ":" Or ch = """" Or ch = "'" Or ch = "%" Or ch = "," Or ch = "." Then
                MessageBox.Show("Set name contains the invalid character [ " & ch & " ] input another account name.", "Invalid Set name...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo Again
            End If
        Next
        sv = New DataView(WallpaperDataSet.sets)
        ' Because a ' is refused above, the name can go inside the quoted RowFilter literal
        ' without breaking the filter expression.
        sv.RowFilter = "setname = '" & newset & "'"
        If sv.Count = 0 Then
            GoTo proceed
        End If
        MessageBox.Show(newset & " is already in use as a Set Name! Click OK to try another.", "Invalid Set Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        GoTo Again
proceed:
        sv.Dispose()
        ' The new number is the highest existing setnumber plus one: sets 1 and 3 give 4, and an
        ' empty table gives 1. Numbers left free by deleted sets are not reused.
        newsetno = 0 'will contain the last set number, yet to be found
        Dim r As DataRow
        For Each r In WallpaperDataSet.Tables("sets").Rows()
            If newsetno < r.Item("setnumber") Then
                newsetno = r.Item("setnumber")
            End If
        Next
        setrow = WallpaperDataSet.Tables("sets").NewRow
        setrow("setname") = newset
        setrow("setdefault") = False
        setrow("setnumber") = newsetno + 1
        WallpaperDataSet.Tables("sets").Rows.Add(setrow)
        ' Under Mono the list follows the sets only once they are reset: the first set's rows would
        ' never show.
        SetsBindingSource.ResetBindings(False)
        ' Moving the position to the new set makes it the current set.
        finds = SetsBindingSource.Find("setname", newset)
        SetsBindingSource.Position = finds
        Try
            SetsBindingSource.EndEdit()
            SetsTableAdapter.Update(WallpaperDataSet.sets)
        Catch Exp As Exception
            MessageBox.Show("An error has occured saving sets information." & Exp.Message, "Sets Add error...", MessageBoxButtons.OK)
            Exit Sub
        End Try
    End Sub

    Private Sub DeleteSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSetToolStripMenuItem.Click
        Dim setrow As DataRow
        If WallpaperDataSet.Tables("sets").Rows.Count = 0 Then
            Exit Sub
        End If
        ' A set that still has wallpapers is deleted only after confirmation and after all its
        ' rows are removed; with an empty grid the set goes without any prompt.
        If DataGridView1.RowCount > 0 Then
            Dim dial As DialogResult = MessageBox.Show("Really delete all wallpapers from set: " & ToolStripComboBox1.Text & "?", "Delete Set...", MessageBoxButtons.OKCancel)
            If dial = DialogResult.Cancel Then
                Exit Sub
            End If
            ' doingdelete stays True for the rest of the handler; Cancel exits before it is set.
            doingdelete = True
            ' Removing from the last index down keeps each remaining index valid; an ascending
            ' loop would skip every other row.
            For z As Integer = DataGridView1.Rows.Count - 1 To 0 Step -1
                PaperdataBindingSource.RemoveAt(z)
            Next
            Me.PaperdataTableAdapter.Update(WallpaperDataSet)
        End If
        If DataGridView1.RowCount = 0 Then
            For Each setrow In WallpaperDataSet.Tables("sets").Rows()
                ' The set is found by the name shown in the toolbar box, and only the first match
                ' is deleted.
                If setrow("setname") = ToolStripComboBox1.Text Then
                    setrow.Delete()
                    Exit For
                End If
            Next
            Me.SetsTableAdapter.Update(WallpaperDataSet)
            SaveWallPapers()
        Else
            ' The set row is kept if any wallpaper is still listed after the removals.
            MsgBox("There's still some wallpapers in this set!", MsgBoxStyle.Exclamation, "Error")
        End If
        doingdelete = False
    End Sub

    Private Sub MakeCurrentSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeCurrentSetToolStripMenuItem.Click
        Dim j As Integer
        ' Every set row's flag is rewritten: True for the table index equal to
        ' SetsBindingSource.Position and False for all others.
        For j = 0 To WallpaperDataSet.Tables("sets").Rows.Count - 1
            If j <> SetsBindingSource.Position Then
                WallpaperDataSet.Tables("sets").Rows(j).Item("setdefault") = False
            Else
                WallpaperDataSet.Tables("sets").Rows(j).Item("setdefault") = True
            End If
        Next
        Me.SetsTableAdapter.Update(WallpaperDataSet)
        ' The indicator is read again: under Mono a changed current row does not refresh it.
        RadioButton1.DataBindings(0).ReadValue()
    End Sub

    Private Sub ReRandomizeOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReRandomizeOrderToolStripMenuItem.Click
        ' The list's data rows are walked: under Mono each new value re-sorts the grid, whose own rows
        ' are then replaced.
        For Each item As DataRowView In New ArrayList(PaperdataBindingSource.List)
            ' The new keys use the same 0 to 999999 range as adding, and SaveWallPapers is called
            ' once after all rows have changed.
            item.Row("randomsort") = Math.Round(Rnd() * 999999, 0)
        Next
        SaveWallPapers()
    End Sub

    Private Sub AutoPositioningSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPositioningSettingsToolStripMenuItem.Click
        Position.Show()
    End Sub

    Private Sub CheckWallpapersAreOnHDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckWallpapersAreOnHDToolStripMenuItem.Click
        missing.Show()
    End Sub

    ''' <summary>
    ''' SPIF_UPDATEINIFILE stores the change in the user profile, and SPIF_SENDWININICHANGE
    ''' broadcasts it so running programs see the new desktop.
    ''' </summary>
    Private Sub BlankWallpaperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlankWallpaperToolStripMenuItem.Click
        ' Choosing a blank desktop also stops the timer.
        SystemParametersInfo(SPI_SETDESKWALLPAPER, 0, "(None)", SPIF_UPDATEINIFILE Or SPIF_SENDWININICHANGE)
        StopTheTimer = True
        StopStartToolStripMenuItem.Text = "Start timer"
        Me.Text = "WallPaper Manager - Stopped"
    End Sub

    Private Sub MakeCurrentWallpaperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeCurrentWallpaperToolStripMenuItem.Click
        ' The seq is read from the current row, so an empty grid ends the handler first.
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        ' The chosen seq is persisted before SetCurrentWallpaper runs.
        My.MySettings.Default("CurrentSeq") = DataGridView1.Item("seq", DataGridView1.CurrentCell.RowIndex).Value
        My.MySettings.Default.Save()
        My.MySettings.Default.Reload()
        SetCurrentWallpaper()
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' A change of set clears the AllMissing and MyCancelEvents flags and closes the Sets
        ' drop-down.
        AllMissing = False
        MyCancelEvents = False
        SetsToolStripMenuItem.HideDropDown()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' Clicking the label opens the same Position form as the auto-positioning menu item.
        Position.Show()
    End Sub

    Private Sub MakeCurrentWallpaperToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeCurrentWallpaperToolStripMenuItem1.Click
        ' This item and the "1" items below forward to their main handlers with Nothing for sender
        ' and e; none of the handlers shown in this file reads either argument.
        MakeCurrentWallpaperToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub AddWallpaperToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddWallpaperToolStripMenuItem1.Click
        AddWallpaperToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        RemoveWallpaperToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub BlankToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlankToolStripMenuItem.Click
        BlankWallpaperToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub PropertiesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesToolStripMenuItem1.Click
        PropertiesToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ThumbnailsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThumbnailsToolStripMenuItem1.Click
        ThumbnailsToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub RandomToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomToolStripMenuItem1.Click
        RandomToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ImageModifiedDateToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageModifiedDateToolStripMenuItem1.Click
        ImageModifiedDateToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub FilenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilenameToolStripMenuItem.Click
        WallpaperFilenameToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub FileSizeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileSizeToolStripMenuItem1.Click
        FileSizeToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub UnsortedDbOrderToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnsortedDbOrderToolStripMenuItem1.Click
        UnsortedDbOrderToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub DecendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecendToolStripMenuItem.Click
        DescendingToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub ReRandomizeOrderToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReRandomizeOrderToolStripMenuItem1.Click
        ReRandomizeOrderToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub PreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewToolStripMenuItem.Click
        Try
            ' With no current cell the lookup throws, and Paper_Path is set to "useblank" before
            ' Form2 is shown.
            Paper_Path = DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value
        Catch
            Paper_Path = "useblank"
        End Try
        Form2.Show()

    End Sub

End Class
