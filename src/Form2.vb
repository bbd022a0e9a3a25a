Public Class Form2

    '------------------------------------------------
    'The following code in this module must handle the
    'preview of the selected image with the selected
    'wallpaper sizing parameter.
    '------------------------------------------------

    Private Sub Preview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Size the form to the main screen.
        Me.Width = ScreenWidth
        Me.Height = ScreenHeight
        ' Place at the screen origin so the borderless form covers the whole main screen.
        Me.Top = 0
        Me.Left = 0

        PictureBox1.Width = ScreenWidth
        PictureBox1.Height = ScreenHeight

        'This sets the size and placement of the image on the
        'screen.
        If PercFlag = "Stretch" Then PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        ' Any other PercFlag value leaves the default SizeMode in place.
        If PercFlag = "Centre" Then PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
        If PercFlag = "Tile" Then PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage

        'Last, load the image from a file or the resource named blank.
        ' The file's picture is shown as a 32-bit copy: Mono's PictureBox does not draw a 24-bit
        ' one of the screen's size or larger at its own size (Centre, Tile).
        If Not Paper_Path = Nothing Then
            If Paper_Path = "useblank" Then PictureBox1.Image = My.Resources.blank Else PictureBox1.Image = New Bitmap(Image.FromFile(Paper_Path))
        Else
            ' Nothing, or an empty string since VB compares them as equal, closes the preview
            ' before it is shown.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Left click closes; right click shows the file properties and keeps the preview open.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then Me.Close()
        If e.Button = Windows.Forms.MouseButtons.Right Then Props()
    End Sub

    Private Sub Form2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
