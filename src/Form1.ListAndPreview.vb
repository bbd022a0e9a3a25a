' Runs the main form's wallpaper list. It starts and stops the timer from one menu item, sorts the
' grid from two mirrored sets of sort menu items, adds dropped files, filters by name and draws a
' preview of the current row's image. Each sort handler sorts DataGridView1, sets the check marks
' in both menu sets, calls SaveSortOrder, passes the stored CurrentSeq setting to FindCurrent and
' invalidates RcDraw so Form1_Paint redraws. Form1_Paint joins the current row's wallpaperpath and
' wallpapername with the directory separator, and the MyCancelEvents flag decides whether the
' image or the blank picture is drawn. The flags IsMin, StopTheTimer and doingdelete are shared
' with other handlers of the form.
Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports Microsoft.Win32
Imports System.IO.FileStream

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu item's own text holds the timer state: "Start timer" means stopped. A click either
    ''' validates the frequency and starts the timer, or sets StopTheTimer and saves the settings.
    ''' </summary>
    Private Sub StopStartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopStartToolStripMenuItem.Click
        ' With an empty list the click does nothing, and the menu text stays as it was.
        If DataGridView1.RowCount = 0 Then
            Exit Sub 'donot allow start if no records in list
        End If

        DataGridView1.Focus()
        If StopStartToolStripMenuItem.Text = "Start timer" Then
            If IsDBNull(frequency.Text) = True Then
                MsgBox("No time frequency set, unable to start timer.", MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If
            If frequency.Text = "" Then
                MsgBox("No time frequency set, unable to start timer.", MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If
            ' The text is compared as a number, so text that is no number, zero and negative values
            ' are refused as well as an empty box.
            If Not IsNumeric(frequency.Text) OrElse frequency.Text <= 0 Then
                MsgBox("No time frequency set, unable to start timer.", MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If
            ' The text is switched first, so the next click takes the stop branch. DoEvents lets
            ' the form handle pending messages, such as repaints, after the tray setup and before
            ' ChangeTimer is called.
            StopStartToolStripMenuItem.Text = "Stop timer"
            Me.Text = "WallPaper Manager"
            FindCurrent(My.Settings("CurrentSeq"))
            SetTrayUp()
            Application.DoEvents()
            ChangeTimer()
        ElseIf StopStartToolStripMenuItem.Text = "Stop timer" Then
            ' Clearing IsMin means Form1_Resize no longer exits early because of that flag once
            ' the timer is stopped.
            IsMin = False
            StopTheTimer = True
            StopStartToolStripMenuItem.Text = "Start timer"
            Me.Text = "WallPaper Manager" + " - Stopped"
            Me.Icon = My.Resources.camera
            ' Save writes the current settings out, and Reload then reads them back from storage.
            My.Settings.Save()
            My.Settings.Reload()
        End If
    End Sub

    ''' <summary>
    ''' Sorts on the Randomsort column, always descending. Both Descending items are unchecked and
    ''' disabled, because direction is not offered for a random order. Any error leaves the
    ''' remaining steps undone and is swallowed by the empty Catch.
    ''' </summary>
    Private Sub RandomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomToolStripMenuItem.Click
        Try
            DataGridView1.Sort(Randomsort, System.ComponentModel.ListSortDirection.Descending)
            RandomToolStripMenuItem.Checked = True
            ImageModifiedDateToolStripMenuItem.Checked = False
            WallpaperFilenameToolStripMenuItem.Checked = False
            FileSizeToolStripMenuItem.Checked = False
            DescendingToolStripMenuItem.Checked = False
            UnsortedDbOrderToolStripMenuItem.Checked = False
            DescendingToolStripMenuItem.Enabled = False
            RandomToolStripMenuItem1.Checked = True
            ImageModifiedDateToolStripMenuItem1.Checked = False
            FilenameToolStripMenuItem.Checked = False
            FileSizeToolStripMenuItem1.Checked = False
            DecendToolStripMenuItem.Checked = False
            UnsortedDbOrderToolStripMenuItem1.Checked = False
            DecendToolStripMenuItem.Enabled = False
            ' Only this handler stores Descend as False. The other sort handlers leave that
            ' setting alone.
            My.Settings("Descend") = False
            ' SaveSortOrder is called only after both menu sets show the new sort.
            SaveSortOrder()
            ' Sorting moves rows, so FindCurrent is called again with the stored CurrentSeq.
            FindCurrent(My.Settings("CurrentSeq"))
            Me.Invalidate(RcDraw)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The direction comes from the Descending item's check mark. The first Sort does not change
    ''' that mark, so exactly one of the two Sort calls runs. Both Descending items are re-enabled,
    ''' but their check marks are left as they were.
    ''' </summary>
    Private Sub ImageModifiedDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageModifiedDateToolStripMenuItem.Click
        Try
            If DescendingToolStripMenuItem.Checked = True Then
                DataGridView1.Sort(Filedate, System.ComponentModel.ListSortDirection.Descending)
            End If
            If DescendingToolStripMenuItem.Checked = False Then
                DataGridView1.Sort(Filedate, System.ComponentModel.ListSortDirection.Ascending)
            End If
            RandomToolStripMenuItem.Checked = False
            ImageModifiedDateToolStripMenuItem.Checked = True
            WallpaperFilenameToolStripMenuItem.Checked = False
            FileSizeToolStripMenuItem.Checked = False
            UnsortedDbOrderToolStripMenuItem.Checked = False
            DescendingToolStripMenuItem.Enabled = True
            RandomToolStripMenuItem1.Checked = False
            ImageModifiedDateToolStripMenuItem1.Checked = True
            FilenameToolStripMenuItem.Checked = False
            FileSizeToolStripMenuItem1.Checked = False
            UnsortedDbOrderToolStripMenuItem1.Checked = False
            DecendToolStripMenuItem.Enabled = True
            SaveSortOrder()
            FindCurrent(My.Settings("CurrentSeq"))
            Me.Invalidate(RcDraw)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the date sort, but on the Wallpapername column.
    ''' FilenameToolStripMenuItem is this item's twin in the second menu.
    ''' </summary>
    Private Sub WallpaperFilenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WallpaperFilenameToolStripMenuItem.Click
        Try
            If DescendingToolStripMenuItem.Checked = True Then
                DataGridView1.Sort(Wallpapername, System.ComponentModel.ListSortDirection.Descending)
            End If
            If DescendingToolStripMenuItem.Checked = False Then
                DataGridView1.Sort(Wallpapername, System.ComponentModel.ListSortDirection.Ascending)
            End If
            RandomToolStripMenuItem.Checked = False
            ImageModifiedDateToolStripMenuItem.Checked = False
            WallpaperFilenameToolStripMenuItem.Checked = True
            FileSizeToolStripMenuItem.Checked = False
            UnsortedDbOrderToolStripMenuItem.Checked = False
            DescendingToolStripMenuItem.Enabled = True
            RandomToolStripMenuItem1.Checked = False
            ImageModifiedDateToolStripMenuItem1.Checked = False
            FilenameToolStripMenuItem.Checked = True
            FileSizeToolStripMenuItem1.Checked = False
            UnsortedDbOrderToolStripMenuItem1.Checked = False
            DecendToolStripMenuItem.Enabled = True
            SaveSortOrder()
            FindCurrent(My.Settings("CurrentSeq"))
            Me.Invalidate(RcDraw)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the date sort, on the Filesize column.
    ''' </summary>
    Private Sub FileSizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileSizeToolStripMenuItem.Click
        Try
            If DescendingToolStripMenuItem.Checked = True Then
                DataGridView1.Sort(Filesize, System.ComponentModel.ListSortDirection.Descending)
            End If
            If DescendingToolStripMenuItem.Checked = False Then
                DataGridView1.Sort(Filesize, System.ComponentModel.ListSortDirection.Ascending)
            End If
            RandomToolStripMenuItem.Checked = False
            ImageModifiedDateToolStripMenuItem.Checked = False
            WallpaperFilenameToolStripMenuItem.Checked = False
            FileSizeToolStripMenuItem.Checked = True
            UnsortedDbOrderToolStripMenuItem.Checked = False
            DescendingToolStripMenuItem.Enabled = True
            RandomToolStripMenuItem1.Checked = False
            ImageModifiedDateToolStripMenuItem1.Checked = False
            FilenameToolStripMenuItem.Checked = False
            FileSizeToolStripMenuItem1.Checked = True
            UnsortedDbOrderToolStripMenuItem1.Checked = False
            DecendToolStripMenuItem.Enabled = True
            SaveSortOrder()
            FindCurrent(My.Settings("CurrentSeq"))
            Me.Invalidate(RcDraw)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern, on the Seq column, which the menu calls unsorted database order.
    ''' </summary>
    Private Sub UnsortedDbOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnsortedDbOrderToolStripMenuItem.Click
        Try
            If DescendingToolStripMenuItem.Checked = True Then
                DataGridView1.Sort(Seq, System.ComponentModel.ListSortDirection.Descending)
            End If
            If DescendingToolStripMenuItem.Checked = False Then
                DataGridView1.Sort(Seq, System.ComponentModel.ListSortDirection.Ascending)
            End If
            RandomToolStripMenuItem.Checked = False
            ImageModifiedDateToolStripMenuItem.Checked = False
            WallpaperFilenameToolStripMenuItem.Checked = False
            FileSizeToolStripMenuItem.Checked = False
            UnsortedDbOrderToolStripMenuItem.Checked = True
            DescendingToolStripMenuItem.Enabled = True
            RandomToolStripMenuItem1.Checked = False
            ImageModifiedDateToolStripMenuItem1.Checked = False
            FilenameToolStripMenuItem.Checked = False
            FileSizeToolStripMenuItem1.Checked = False
            UnsortedDbOrderToolStripMenuItem1.Checked = True
            DecendToolStripMenuItem.Enabled = True
            SaveSortOrder()
            FindCurrent(My.Settings("CurrentSeq"))
            Me.Invalidate(RcDraw)
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Flips both Descending items together, then replays whichever sort item is checked by calling
    ''' its handler. Nothing is passed as sender and e, which those handlers never read.
    ''' </summary>
    Private Sub DescendingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescendingToolStripMenuItem.Click
        Try
            If DescendingToolStripMenuItem.Checked = False Then
                DescendingToolStripMenuItem.Checked = True
                DecendToolStripMenuItem.Checked = True
            Else
                DescendingToolStripMenuItem.Checked = False
                DecendToolStripMenuItem.Checked = False
            End If
            ' Each sort handler clears the other sort items' check marks, so normally only one of
            ' these replays runs. Replaying Random unchecks Descending again, and the order stays
            ' descending.
            If RandomToolStripMenuItem.Checked = True Then
                RandomToolStripMenuItem_Click(Nothing, Nothing)
            End If
            If ImageModifiedDateToolStripMenuItem.Checked = True Then
                ImageModifiedDateToolStripMenuItem_Click(Nothing, Nothing)
            End If
            If WallpaperFilenameToolStripMenuItem.Checked = True Then
                WallpaperFilenameToolStripMenuItem_Click(Nothing, Nothing)
            End If
            If FileSizeToolStripMenuItem.Checked = True Then FileSizeToolStripMenuItem_Click(Nothing, Nothing)
            If UnsortedDbOrderToolStripMenuItem.Checked = True Then UnsortedDbOrderToolStripMenuItem_Click(Nothing, Nothing)
            SaveSortOrder()
            FindCurrent(My.Settings("CurrentSeq"))
            Me.Invalidate(RcDraw)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Moving to another row repaints only the preview area, and Form1_Paint then reads the new
    ''' current row.
    ''' </summary>
    Private Sub PaperdataBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaperdataBindingSource.PositionChanged
        Try
            Me.Invalidate(RcDraw)
        Catch
        End Try
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
    End Sub


    ''' <summary>
    ''' The status bar shows the full path, the size and the date. For example, a size of 1234
    ''' formats as "1,234Kb". With no current cell the lookup throws, and the old text stays.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
        Try
            ToolStripStatusLabel1.Text = DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value & "   " & Format(DataGridView1.Item("filesize", DataGridView1.CurrentCell.RowIndex).Value, "#,###Kb") & "   " & DataGridView1.Item("filedate", DataGridView1.CurrentCell.RowIndex).Value
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Dropped files are accepted only while a wallpaper set is selected in ToolStripComboBox1. The
    ''' counters are reset before each drop, and every file is handed to adddropped.
    ''' dragndropfilecnt holds the index of the last file, so 3 dropped files give 2.
    ''' </summary>
    Private Sub DataGridView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragDrop
        Activate()
        If IsDBNull(ToolStripComboBox1.Text) = True Or ToolStripComboBox1.Text = "" Then
            MsgBox("You have to create a WallPaper Set before adding wallpapers!" & vbNewLine & vbNewLine & "Note: You can also use drag 'n' drop to add your wallpapers.", MsgBoxStyle.Information, "No WallPaper Set...")
            Exit Sub
        End If
        dragndropaddedcnt = 0
        dragndroprejectedcnt = 0
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' New rows are allowed only while the dropped files are being added, then switched off
            ' again.
            DataGridView1.AllowUserToAddRows = True
            Dim myfiles() As String
            myfiles = e.Data.GetData(DataFormats.FileDrop)
            dragndropfilecnt = myfiles.Length - 1
            Dim i As Integer
            For i = 0 To myfiles.Length - 1
                adddropped(myfiles(i))
            Next i

            DataGridView1.AllowUserToAddRows = False
            Me.Validate()
            Try

                ' Writes every pending change in the paperdata table. If this fails, a message is
                ' shown, but the counts are still reported below.
                PaperdataTableAdapter.Update(WallpaperDataSet.Tables("paperdata"))
            Catch ex As Exception
                MessageBox.Show("Error updating Database with new record/s.")
            End Try

            Application.DoEvents()
            Activate()
            If dragndroprejectedcnt > 0 Then
                MsgBox(dragndropaddedcnt & " wallpapers added to manager." & vbNewLine & vbNewLine & dragndroprejectedcnt & " duplicates not added to manager.", MsgBoxStyle.Information, "Drag n Drop")
            Else
                MsgBox(dragndropaddedcnt & " wallpapers added to manager.", MsgBoxStyle.Information, "Drag n Drop")
            End If
            ' Under Mono the grid starts a new row of its own when rows are added to an empty list;
            ' it is dropped here, or the next save would write it as an empty wallpaper. Nor is any
            ' row current then: the first is made current, once that new row is gone.
            For Each item As DataRowView In New ArrayList(PaperdataBindingSource.List)
                ' The list is copied into an ArrayList first, because CancelEdit on a new row
                ' removes it from the list being looped over.
                If item.IsNew Then item.CancelEdit()
            Next
            If DataGridView1.CurrentCell Is Nothing And DataGridView1.RowCount > 0 Then DataGridView1.CurrentCell = DataGridView1.Item("wallpapername", 0)
            Try
                ToolStripStatusLabel1.Text = DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value & "   " & Format(DataGridView1.Item("filesize", DataGridView1.CurrentCell.RowIndex).Value, "#,###Kb") & "   " & DataGridView1.Item("filedate", DataGridView1.CurrentCell.RowIndex).Value
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only file drops get an effect. Anything else keeps no effect, so DragDrop is not raised for
    ''' it.
    ''' </summary>
    Private Sub DataGridView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    Private Sub SetsBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetsBindingSource.CurrentChanged
        ' Under Mono the list keeps its current row index when it is rebound to another set's rows,
        ' which throws for a set with fewer rows; like Windows Forms, it starts from the first row.
        PaperdataBindingSource.Position = 0
    End Sub

    ''' <summary>
    ''' While doingdelete is set, the set change is ignored. Otherwise the set's saved sort order is
    ''' restored and the current wallpaper is found again.
    ''' </summary>
    Private Sub SetsBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetsBindingSource.PositionChanged
        If doingdelete Then Exit Sub
        RestoreSortOrder()
        FindCurrent(My.Settings("CurrentSeq"))
    End Sub

    ''' <summary>
    ''' Clearing TextBox1 raises TextChanged, which reloads the list with the pattern "%%".
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBox1.Text = ""
        FindCurrent(My.Settings("CurrentSeq"))
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The filter text is wrapped in % on both sides, so typing "sea" passes "%sea%".
        PaperdataTableAdapter.FilterByName(WallpaperDataSet.paperdata, "%" + TextBox1.Text + "%")
    End Sub

    ''' <summary>
    ''' Paper_Path is set before Form2 is shown or Props is called. It becomes "useblank" when no
    ''' current row can be read.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Try
            ' The path is built the same way as in Form1_Paint: the folder, the directory
            ' separator, then the file name.
            Paper_Path = DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value
        Catch
            Paper_Path = "useblank"
        End Try

        If e.Button = MouseButtons.Left Then
            Form2.Show()
        End If
        If e.Button = MouseButtons.Right Then
            Props()
        End If
    End Sub

    ''' <summary>
    ''' The preview box is fixed at 418,32 and is 183 by 116 pixels. The source rectangle is the
    ''' screen's bounds, so the preview shows the part of the image a screen-sized area covers,
    ''' scaled down. For example, a 1920x1080 region is drawn into 183x116.
    ''' </summary>
    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim myImage As Image
        Dim rcPreview As System.Drawing.Rectangle = New System.Drawing.Rectangle(418, 32, 183, 116)
        Dim rcScn As System.Drawing.Rectangle = New System.Drawing.Rectangle(My.Computer.Screen.Bounds.Left, My.Computer.Screen.Bounds.Top, My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)

        ' An empty list shows the blank picture and clears the status text, because the row
        ' lookups below need a current cell. So does a list with no current cell, which Mono's
        ' grid leaves when rows are added to an empty list.
        If DataGridView1.RowCount = 0 Or DataGridView1.CurrentCell Is Nothing Then ' Check there are records
            myImage = My.Resources.blank
            e.Graphics.DrawImage(myImage, rcPreview)
            myImage.Dispose()
            ToolStripStatusLabel1.Text = ""
            Exit Sub
        End If

        ' If MyCancelEvents is still set from before, nothing is drawn at all, not even the blank
        ' picture.
        If MyCancelEvents = True Then Exit Sub
        CheckFileValid(DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value)
        ' An invalid file skips the drawing and jumps to where the blank picture is drawn.
        If MyCancelEvents = True Then GoTo problems 'invalid wallpaper, cancel paint

        Try
            ' If the file cannot be loaded, the handler leaves without drawing, and MyCancelEvents
            ' keeps its value.
            myImage = System.Drawing.Image.FromFile(DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value)
        Catch
            Exit Sub
        End Try

        ' A picture loaded, so AllMissing is cleared. Its width, height and horizontal resolution
        ' are kept in form fields for use outside this handler.
        AllMissing = False
        ImageWidth = myImage.Width
        ImageHeight = myImage.Height
        ImageRes = myImage.HorizontalResolution
        e.Graphics.DrawImage(myImage, rcPreview, rcScn, GraphicsUnit.Pixel)
        ' Image.FromFile keeps the file open until the image is disposed, so it is released
        ' straight after drawing.
        myImage.Dispose()
        DoShape(DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value)
        ' The row index is zero-based, so row 4 of 10 shows "Wallpaper 5 of 10". PercFlag is read
        ' after DoShape has run.
        Label1.Text = "Wallpaper " & DataGridView1.CurrentCell.RowIndex + 1 & " of " & DataGridView1.RowCount & " (" & PercFlag & ")"

problems:
        If MyCancelEvents = True Then
            myImage = My.Resources.blank
            e.Graphics.DrawImage(myImage, rcPreview)
            myImage.Dispose()
        End If

        ' MyCancelEvents is reset only when CancelMissingPaper is set. Otherwise it stays True,
        ' and the next paint leaves at the earlier check.
        If CancelMissingPaper = True Then ' An Invalid image may cause this to happen
            MyCancelEvents = False
        End If
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resize also fires while the form is hidden, and under Mono when it is shown again from the
        ' tray while still minimised. Only a visible form that is being minimized goes to the tray.
        If Me.Visible = False Or IsMin Then Exit Sub
        ' Minimizing a visible form calls FindCurrent with the stored CurrentSeq, then SetTrayUp.
        If Me.WindowState = FormWindowState.Minimized Then
            FindCurrent(My.Settings("CurrentSeq"))
            SetTrayUp()
        End If
    End Sub

#Region "Designer"
#End Region

End Class
