''' <summary>
''' Scans every wallpaper row in the paperdata table and lists in the grid those whose file is not
''' on disk, showing each one's set name from the sets table. Start runs the scan on the UI thread
''' and pumps messages after each row, so a Stop click can set cancelit, which the loop checks
''' before each row. Once missing rows are listed, the delete button removes the selected grid rows
''' and their matching paperdata rows, then calls SaveWallPapers. mysetname carries GetSetName's
''' result back to the scan loop.
''' </summary>
Public Class missing
    ''' <summary>
    ''' Result of the latest GetSetName call; Nothing when no set has the given number.
    ''' </summary>
    Public mysetname As String
    ''' <summary>
    ''' Set by Stop and cleared at the start of each scan, so an earlier cancel does not stop a new
    ''' run.
    ''' </summary>
    Public cancelit As Boolean

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim mycounter As Integer
        Dim percent As Integer
        Dim SetNumber As Integer = 0
        Dim tcount As Integer = 0
        cancelit = False
        ' Start is hidden while a scan runs, so that it cannot start another one inside it.
        Button1.Visible = False
        Button2.Visible = True
        ProgressBar1.Visible = True
        Label1.Visible = False

        Dim myview As New DataView(Form1.WallpaperDataSet.paperdata)
        ' Sorting by set number first groups the missing wallpapers by set in the grid.
        myview.Sort = "setnumber, wallpaperpath, wallpapername"
        If myview.Count = 0 Then
            Label1.Text = "No Wallpapers"
            ProgressBar1.Visible = False
            Label1.Visible = True
            Button2.Visible = False
            Button1.Visible = True
            myview.Dispose()
            Exit Sub
        End If
        ' Count - 1 lets the bar reach Maximum exactly at the last row, since its value is the row
        ' index.
        ProgressBar1.Maximum = myview.Count - 1
        Button2.Focus()

        ' After the loop, mycounter is the number of rows checked: with 5 rows it ends at 5 when
        ' finished, or at 3 if cancelled before row 3 (rows 0 to 2 checked).
        For mycounter = 0 To myview.Count - 1
            If cancelit Then
                Exit For
            End If
            If Not My.Computer.FileSystem.FileExists(myview.Item(mycounter).Row("wallpaperpath") & IO.Path.DirectorySeparatorChar & myview.Item(mycounter).Row("wallpapername")) Then
                ' missing wallpaper
                GetSetName(myview.Item(mycounter).Row("setnumber"))
                DataGridView1.Rows.Add(mysetname, myview.Item(mycounter).Row("wallpapername"), myview.Item(mycounter).Row("wallpaperpath"), myview.Item(mycounter).Row("seq"))
            End If
            ProgressBar1.Value = mycounter
            If ProgressBar1.Maximum > 0 Then
                ' With value 3 and maximum 4 this gives 75; a single-row table has maximum 0, so
                ' it takes the Else branch and avoids dividing by zero.
                percent = Math.Truncate(ProgressBar1.Value / ProgressBar1.Maximum * 100)
            Else
                percent = 100
            End If
            ' The bar is repainted before the percentage is drawn over it, because text drawn this
            ' way is lost on the next repaint.
            ProgressBar1.Refresh()

            Dim mygraphics As Graphics = ProgressBar1.CreateGraphics
            Dim myfont As New Font("Arial", 8.25F, FontStyle.Regular)
            mygraphics.DrawString(percent.ToString & "%", myfont, Brushes.Black, New PointF(ProgressBar1.Width / 2 - 10, ProgressBar1.Height / 2 - 7))
            myfont.Dispose() : mygraphics.Dispose()
            ' Lets the Stop click and repaints be handled while the loop still runs.
            Application.DoEvents()
        Next mycounter

        ProgressBar1.Visible = False
        Label1.Visible = True
        If DataGridView1.RowCount > 0 Then

            Button3.Visible = True
            Button1.Visible = False
            If cancelit Then
                Label1.Text = "Only checked " & mycounter & " wallpapers and " & DataGridView1.RowCount & " are not on disk." & vbCrLf & "Select the wallpapers below if you want to remove them from the wallpaper manager?"
            Else
                Label1.Text = "Checked All " & mycounter & " wallpapers and " & DataGridView1.RowCount & " are not on disk." & vbCrLf & "Select the wallpapers below if you want to remove them from the wallpaper manager?"
            End If
        Else
            ' Start stays hidden after a completed scan, so the form checks only once.
            Button1.Visible = False
            If cancelit Then
                Label1.Text = "Only checked " & mycounter & " wallpapers but all those were found on disk."
            Else
                Label1.Text = "Checked All " & mycounter & " wallpapers and none are missing on disk."
            End If
        End If

        myview.Dispose()
        Button2.Visible = False
    End Sub

    Private Sub GetSetName(ByVal matchsetnumber As Integer)
        Dim rowx As DataRow
        ' Reset so that a set number with no match yields Nothing, not the previous row's set
        ' name.
        mysetname = Nothing
        For Each rowx In Form1.WallpaperDataSet.Tables("sets").Rows
            If rowx("setnumber") = matchsetnumber Then
                mysetname = rowx("setname")
                Exit For
            End If
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cancelit = True
    End Sub

    Private Sub missing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Press Start to check if all the wallpapers are on disk..."
        Button3.Visible = False
        Button2.Visible = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim mycounter
        If DataGridView1.SelectedRows.Count = 0 Then
            MsgBox("Select the rows you wish to delete first!", MsgBoxStyle.Information, "Nothing selected...")
            Exit Sub
        End If
        Dim myview As New DataView(Form1.WallpaperDataSet.paperdata)
        ' Walks the selection from the end, because removing a grid row shrinks SelectedRows and
        ' would shift the lower indexes.
        For mycounter = DataGridView1.SelectedRows.Count - 1 To 0 Step -1
            myview.RowFilter() = "seq = '" & DataGridView1.SelectedRows(mycounter).Cells("seq").Value & "'"
            If myview.Count <> 0 Then
                myview.Delete(0)
                ' The grid row is removed only when a paperdata row with that seq was found, so
                ' unmatched rows stay listed.
                DataGridView1.Rows.Remove(DataGridView1.SelectedRows(mycounter))
            End If
        Next
        Label1.Text = DataGridView1.RowCount & " wallpapers cannot be found on disk."
        If DataGridView1.RowCount = 0 Then Button3.Visible = False
        myview.Dispose()
        SaveWallPapers()
    End Sub
End Class
