' Handles the form's wallpaper work: drawing a scaled preview box and picking a placement mode,
' adding a dropped file to the current set's table, and applying the selected grid row as
' wallpaper. Dropped files are added only after Check4Duplicates sets DupCheckResult. Both of
' those routines use GetSetNumber, which writes the shared field mysetnumber by matching
' ToolStripComboBox1's text against the "sets" table. Form-level counters and PercFlag carry
' results out to the caller.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Public Subs"

#Region "Draw Wallpaper Location Box Size"

    Public Sub DoShape(ByVal image As String)

        If IsMin Then
            'Do nothing
        Else
            ' Scales the image into a 183 by 116 preview; a 960 px image on a 1920 px screen gives
            ' 0.5 × 183 = 91.5, stored as 92.
            Dim Width As Integer = ((ImageWidth / My.Computer.Screen.Bounds.Width) * 183)
            Dim Height As Integer = ((ImageHeight / My.Computer.Screen.Bounds.Height) * 116)
            Dim gr As Graphics
            Dim pen1 As Pen = New Pen(Color.FromArgb(255, 255, 0, 0), 1)
            ' Draws straight onto the form surface, so the box is not retained and a repaint
            ' clears it.
            gr = Me.CreateGraphics()
            gr.DrawRectangle(pen1, New Rectangle(418, 32, Width, Height))
            pen1.Dispose()
            gr.Dispose()
            ' Example: 1536 / 1920 gives 80. Above 100 is Stretch and exactly 100 is Centre. Below
            ' that, values from StretchValue up are Stretch, values from CentreValue up to
            ' StretchValue are Centre, and anything under CentreValue is Tile.
            ImgPerc = (ImageWidth / ScreenWidth) * 100
            If ImgPerc > 100 Then
                PercFlag = "Stretch"
            End If
            If ImgPerc = 100 Then
                PercFlag = "Centre"
            End If
            If ImgPerc < 100 And ImgPerc >= My.Settings("StretchValue") Then
                PercFlag = "Stretch"
            End If
            If ImgPerc < My.Settings("StretchValue") And ImgPerc >= My.Settings("CentreValue") Then
                PercFlag = "Centre"
            End If
            If ImgPerc < My.Settings("CentreValue") Then
                PercFlag = "Tile"
            End If

            ' The black frame marks the full screen area at the same origin, drawn after the red
            ' image box.
            Dim pen2 As Pen = New Pen(Color.FromArgb(255, 0, 0, 0), 1)
            gr = Me.CreateGraphics()
            gr.DrawRectangle(pen2, New Rectangle(418, 32, 183, 116))
            pen2.Dispose()
            gr.Dispose()
        End If

    End Sub

#End Region

#Region "Add Dragged File"

    Private Sub adddropped(ByVal dropfile As String)

        Dim xp As Integer
        Dim objshell As Object
        Dim wallpaperfile As Object

        ' Only the file name after the last separator is checked for duplicates, so the same name
        ' from another folder is rejected.
        xp = InStrRev(dropfile, IO.Path.DirectorySeparatorChar, -1, CompareMethod.Text)
        FileNoPath = Mid(dropfile, xp + 1)
        Check4Duplicates(FileNoPath)
        If DupCheckResult = True Then
            dragndroprejectedcnt = dragndroprejectedcnt + 1
        Else
            ' A late-bound FileSystemObject supplies the file's size and last-modified date.
            objshell = CreateObject("Scripting.FileSystemObject")
            wallpaperfile = objshell.GetFile(dropfile)
            xp = InStrRev(dropfile, IO.Path.DirectorySeparatorChar, -1, CompareMethod.Text)
            ' Saves the folder without its trailing separator, and the row's wallpaperpath reuses
            ' this value.
            My.Settings("LastPath") = Strings.Left(dropfile, xp - 1)
            My.Settings.Save()
            My.Settings.Reload()
            mysetnumber = 1
            Call GetSetNumber()
            Dim newrow As DataRow
            newrow = Me.WallpaperDataSet.Tables("paperdata").NewRow
            newrow("wallpapername") = FileNoPath
            ' Size is stored in kilobytes, so 2048 bytes becomes 2.
            newrow("filesize") = wallpaperfile.Size / 1024
            newrow("filedate") = wallpaperfile.DateLastModified
            newrow("wallpaperpath") = My.Settings("LastPath")
            newrow("setnumber") = mysetnumber
            ' Gives each row a random sort key from 0 to 999999.
            newrow("randomsort") = Math.Round(Rnd() * 999999, 0)
            Me.WallpaperDataSet.Tables("paperdata").Rows.Add(newrow)
            NewSeq = SpecialSEQ
            objshell = Nothing
            wallpaperfile = Nothing
            dragndropaddedcnt = dragndropaddedcnt + 1
            ToolStripStatusLabel1.Text = "Added " & FileNoPath & " [" & dragndropaddedcnt & " of " & dragndropfilecnt + 1 & "]"
            ' Lets the status label repaint while a batch of drops is processed.
            Application.DoEvents()
        End If

    End Sub

#End Region

#Region "Duplicate Checking"

    Private Sub Check4Duplicates(ByVal DupFile As String)
        DupCheckResult = False
        ' With a grid row count of exactly one, no search is made and the file is treated as new.
        If (DataGridView1.RowCount - 1) = 0 Then
            'Do nothing
        Else
            Dim i As Integer
            Dim dv As DataView
            dv = WallpaperDataSet.Tables("paperdata").DefaultView
            mysetnumber = 0
            Call GetSetNumber()
            ' The view is limited to the current set, and it must be sorted by wallpapername
            ' before Find can search that column. Find returns -1 when no name matches.
            dv.RowFilter = "setnumber = '" & mysetnumber & "'"
            dv.Sort = "wallpapername"
            i = dv.Find(DupFile)
            If i >= 0 Then
                DupCheckResult = True
            End If
        End If
    End Sub

#End Region

#Region "Get Set Number"

    Private Sub GetSetNumber()
        ' Stays 0 if no set name matches the combo box text; the first match wins.
        mysetnumber = 0
        For Each SetRow As DataRow In Me.WallpaperDataSet.Tables("sets").Rows
            If SetRow("setname") = ToolStripComboBox1.Text Then
                mysetnumber = SetRow("setnumber")
                Exit For
            End If
        Next
    End Sub

#End Region

#Region "Checking File Valid and Setting Wallpaper"

    Private Sub SetCurrentWallpaper()
        ' The full path is the current row's folder plus its file name.
        CheckFileValid(DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value)
        Dim ThisFile As String = DataGridView1.Item("wallpaperpath", DataGridView1.CurrentCell.RowIndex).Value & IO.Path.DirectorySeparatorChar & DataGridView1.Item("wallpapername", DataGridView1.CurrentCell.RowIndex).Value
        ' Only names whose last three characters are jpg in any case are converted to BMP; other
        ' files are passed through unchanged.
        Dim ThisExt As String = LCase(Strings.Right(ThisFile, 3))
        If ThisExt = "jpg" Then
            Dim ConvertImage As New Bitmap(ThisFile)
            ' Every JPG overwrites the same BMP in the user's temporary folder before it is set.
            ConvertImage.Save(IO.Path.Combine(IO.Path.GetTempPath(), "TempWallPaper.bmp"), System.Drawing.Imaging.ImageFormat.Bmp)
            ConvertImage.Dispose()
            SetWallpaper(IO.Path.Combine(IO.Path.GetTempPath(), "TempWallPaper.bmp"))
        Else
            SetWallpaper(ThisFile)
        End If
    End Sub

#End Region

#End Region

End Class
