''' <summary>
''' Shows the rows of the main form's grid as a paged grid of thumbnail images, each with its file
''' name under it, and lets the user page, resize and pick one. Every button, menu, resize and load
''' handler sets flag and then calls DrawScreen, which uses flag to choose the first row to draw.
''' LastDisplayed (the next row after the drawn page) and piccnt (the number drawn) are kept between
''' draws, so paging back and redrawing work out the page start from them. Clicking a thumbnail
''' hands its file path on through Paper_Path, and a left click first sets PercFlag from the image
''' width.
''' </summary>
Public Class thumbs
    Public flag, mychoice As String
    Public LastDisplayed, ThumbnailWidth, ThumbnailHeight, i As Integer
    Public MPState As String
    Public myrecnum, piccnt As Integer
    Public view As DataGridView
    Private Sub less_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles less.Click
        ' A caption of "X" means there is no earlier page, so the click does nothing.
        If less.Text = "X" Then
        Else
            more.Text = ">>"
            less.Text = "<<"
            flag = "less"
            DrawScreen()
        End If
    End Sub
    Private Sub more_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles more.Click
        If more.Text = "X" Then
        Else
            more.Text = ">>"
            less.Text = "<<"
            flag = "more"
            DrawScreen()
        End If
    End Sub
    Private Sub SmallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmallToolStripMenuItem.Click
        SmallToolStripMenuItem.Checked = True
        MediumToolStripMenuItem.Checked = False
        LargeToolStripMenuItem.Checked = False
        mychoice = "Small"
        ThumbnailWidth = 94
        ThumbnailHeight = 60
        ' "thumbsize" makes DrawScreen draw the current page again from its first row at the new
        ' size.
        flag = "thumbsize"
        DrawScreen()
    End Sub
    Private Sub MediumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediumToolStripMenuItem.Click
        SmallToolStripMenuItem.Checked = False
        MediumToolStripMenuItem.Checked = True
        LargeToolStripMenuItem.Checked = False
        mychoice = "Medium"
        ThumbnailWidth = 128
        ThumbnailHeight = 84
        flag = "thumbsize"
        DrawScreen()
    End Sub
    Private Sub LargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LargeToolStripMenuItem.Click
        SmallToolStripMenuItem.Checked = False
        MediumToolStripMenuItem.Checked = False
        LargeToolStripMenuItem.Checked = True
        mychoice = "Large"
        ThumbnailWidth = 188
        ThumbnailHeight = 120
        flag = "thumbsize"
        DrawScreen()
    End Sub
    Private Sub thumbs_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposing the thumbnails' images releases the files that Image.FromFile keeps open.
        RemControls()
        Me.TopMost = False
    End Sub
    Private Sub thumbs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        ' Every row index used later refers to this grid, so it must be set before the first
        ' DrawScreen.
        view = Form1.DataGridView1
        ThumbnailWidth = 128 : ThumbnailHeight = 84
        SmallToolStripMenuItem.Checked = False
        MediumToolStripMenuItem.Checked = True
        LargeToolStripMenuItem.Checked = False
        ' The first page starts at row 0, so there is nothing to go back to.
        less.Text = "X"
        more.Text = ">>"
        mychoice = "Medium"
        flag = "load"
        DrawScreen()
    End Sub
    Private Sub DrawScreen()
        Dim currleft, currtop, cw, ch, pos1 As Integer
        Dim First As Boolean
        Dim lbl As Label
        Dim pic As PictureBox
        ' On load there are no thumbnails yet, so nothing is removed.
        If flag <> "load" Then RemControls()
        currleft = 5 : currtop = 35 : First = True
        If flag = "load" Then
            LastDisplayed = 0
            Me.Show()
        ElseIf flag = "more" Then ' set the starting wallpaper picture
            ' last displayed is ok
        ElseIf flag = "thumbsize" Then
            ' piccnt is the number the previous draw showed, so its page is drawn again from its start.
            myrecnum = LastDisplayed - piccnt
            If myrecnum < 0 Then myrecnum = 0
            LastDisplayed = myrecnum
        ElseIf flag = "less" Then
            If view.RowCount >= LastDisplayed Then
                cw = CInt(Me.Width / (ThumbnailWidth + 5 + 5))
                pos1 = InStr(1, cw, ".", CompareMethod.Text)
                If pos1 <> 0 Then cw = CInt(Mid(cw, 1, pos1 - 1))
                ch = CInt(Me.Height / (ThumbnailHeight + 30))
                pos1 = InStr(1, ch, ".", CompareMethod.Text)
                If pos1 <> 0 Then ch = CInt(Mid(ch, 1, pos1 - 1))
                ' This steps back one full page from the start of the shown page. At Width 800 and
                ' Height 600 with medium thumbnails, cw = CInt(800 / 138) = 6 and ch = CInt(600 /
                ' 114) = 5. So LastDisplayed 60 with piccnt 30 gives 60 - 30 - 30 = 0.
                myrecnum = LastDisplayed - piccnt - (cw * ch)
            Else
                ' This uses the value that the previous draw's loop left in the shared field i.
                myrecnum = LastDisplayed - i - i
            End If
            If myrecnum < 0 Then myrecnum = 0
            LastDisplayed = myrecnum
        Else
            ' all setup from load
        End If
        piccnt = 0
        For i = LastDisplayed To view.RowCount - 1
            If LastDisplayed > view.RowCount - 1 Then Exit For
            pic = New PictureBox
            pic.Name = "Pic_" & i
            pic.Text = ("Pic_" & i)
            Me.Controls.Add(pic)
            AddHandler pic.MouseDown, AddressOf Pic_MouseDown
            With pic
                .Visible = True
                .SizeMode = PictureBoxSizeMode.Zoom
                .Width = ThumbnailWidth : .Height = ThumbnailHeight
                ' The first box stays at left 5, and each later one moves right by its width plus
                ' a 5-pixel gap.
                If First = False Then currleft = currleft + .Width + 5
                First = False
                ' Wrapping moves down by the box height plus 25, which leaves room for the
                ' 25-pixel label. At Width 800 with 128-wide boxes, the boxes sit at 5, 138, 271,
                ' 404, 537 and 670, and the next one wraps.
                If Me.Width - .Width <= currleft Then
                    currtop = currtop + .Height + 25
                    currleft = 5
                End If
                ' A page ends when another row would not fit: the box made for this image is
                ' disposed, and LastDisplayed is not advanced for it.
                If (Me.Height - (.Height + 30)) <= currtop Then pic.Dispose() : Exit For
                ' At Height 600 with 84-high boxes the rows sit at 35, 144, 253, 362 and 471, and
                ' the row at 580 reaches 486 and ends the page, giving 5 rows.
                .Top = currtop : .Left = currleft
                Try
                    .Image = Image.FromFile(view.Item("wallpaperpath", i).Value & IO.Path.DirectorySeparatorChar & view.Item("wallpapername", i).Value)
                    ' The path is stored only when the file loads, and Pic_MouseDown later reads
                    ' it back from here.
                    .AccessibleName = view.Item("wallpaperpath", i).Value & IO.Path.DirectorySeparatorChar & view.Item("wallpapername", i).Value
                Catch
                    ' A file that cannot be read shows the blank resource and leaves
                    ' AccessibleName unset.
                    .Image = My.Resources.blank
                End Try
                ' Lets the form paint each thumbnail as it arrives instead of after the whole
                ' page.
                Application.DoEvents()
            End With
            lbl = New Label
            lbl.Text = ("Lab_" & i)
            Me.Controls.Add(lbl)
            With lbl
                .Top = currtop + ThumbnailHeight
                .Left = currleft
                .Text = view.Item("wallpapername", i).Value
                .Width = ThumbnailWidth
                .Height = 25
                .Visible = True
                .Font = New Font(.Font.Name, 7, .Font.Style, .Font.Unit)
                .ForeColor = Color.Black

                Try
                    ToolTip1.SetToolTip(lbl, view.Item("wallpaperpath", i).Value & IO.Path.DirectorySeparatorChar & view.Item("wallpapername", i).Value)
                Catch
                End Try
            End With
            LastDisplayed = LastDisplayed + 1 : piccnt = piccnt + 1
        Next
        ' After the loop, LastDisplayed is the first row not shown, so the next caption shows how
        ' many rows remain.
        If LastDisplayed > view.RowCount - 1 Then
            more.Text = "X"
        Else
            more.Text = (view.RowCount - LastDisplayed) & " >>"
        End If
        ' LastDisplayed - piccnt is the first row of this page, which is also the number of rows
        ' before it.
        If (LastDisplayed - piccnt) = 0 Then
            less.Text = "X"
        Else
            less.Text = "<< " & (LastDisplayed - piccnt)
        End If
    End Sub
    Private Sub Pic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim myimg As Image
        Dim Perc As Integer
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Only the width is needed, so the image is disposed at once to release the file.
                ' If the file cannot be read, control jumps to ShowPaper and PercFlag keeps its
                ' previous value.
                myimg = Image.FromFile(sender.AccessibleName)
                ImageWidth = myimg.Width
                myimg.Dispose()

            Catch : GoTo ShowPaper
            End Try
            Perc = CInt(ImageWidth / ScreenWidth * 100) ' currently displayed as a percentage of the screen

            If Perc > 100 Then PercFlag = "Stretch"
            If Perc = 100 Then PercFlag = "Centre"
            If Perc < 100 And Perc >= My.Settings("StretchValue") Then PercFlag = "Stretch"
            If Perc < My.Settings("StretchValue") And Perc >= My.Settings("CentreValue") Then PercFlag = "Centre"
            If Perc < My.Settings("CentreValue") Then PercFlag = "Tile"
ShowPaper:
            Paper_Path = sender.AccessibleName
            Me.TopMost = False
            Form2.Show()
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The right button skips the width check and passes the path straight to Props.
            Paper_Path = sender.AccessibleName
            Props()
        End If
    End Sub
   
    Private Sub RemControls()
        ' The count is taken once at the start. Index 1 is read every time because disposing a
        ' control shifts the rest down, and the control at index 0 is never removed.
        For i As Integer = 1 To Me.Controls.Count - 1
            If TypeOf Me.Controls(1) Is PictureBox Or TypeOf Me.Controls(1) Is Label Then
                ' Disposing removes the control; a thumbnail's picture, read from its file, goes first.
                If TypeOf Me.Controls(1) Is PictureBox Then CType(Me.Controls(1), PictureBox).Image.Dispose()
                Me.Controls(1).Dispose()
            End If
        Next
        Application.DoEvents()
    End Sub
    Private Sub thumbs_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Any redraw caused by resizing starts again from the first row of the current page.
        flag = "thumbsize"
        If Me.WindowState = FormWindowState.Maximized Then
            MPState = "max"
            DrawScreen()
        End If
        If Me.WindowState = FormWindowState.Normal Then
            ' MPState makes a return to Normal redraw only after a maximize, not on every ordinary
            ' resize.
            If MPState = "max" Then
                DrawScreen()
                MPState = "norm"
            End If
        End If
    End Sub
End Class
