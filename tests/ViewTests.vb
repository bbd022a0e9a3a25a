''' <summary>
''' Tests for the viewing windows. Form2 shows a full-screen preview whose picture mode follows the
''' image's size, and it closes on a click or Esc. The thumbs form pages through a set at three
''' sizes. The Position form keeps its two sliders apart and within range. DoShape chooses a
''' position band from the image width against the screen width. Click builds the mouse event that
''' these tests raise on controls.
''' </summary>
Public Class ViewTests

    Private Shared Function Click(ByVal button As MouseButtons) As MouseEventArgs
        ' A single click at (5, 5) with the given button.
        Return New MouseEventArgs(button, 1, 5, 5, 0)
    End Function

    <Fact>
    Public Sub PreviewFillsTheScreenInThePositionsModeAndClosesOnClickOrEsc()
        NewInstall()
        AddSet("Set", 1, True)
        ' a.png is exactly the screen's width and b.png is 200 pixels wider. The preview is
        ' expected to centre the first and stretch the second.
        AddPaper("a.png", Screen.PrimaryScreen.Bounds.Width, 1)
        AddPaper("b.png", Screen.PrimaryScreen.Bounds.Width + 200, 1)
        Dim main As Form1 = Start()

        main.PreviewToolStripMenuItem.PerformClick()
        Dim preview As Form2 = WallPaper.My.MyProject.Forms.Form2
        Assert.True(preview.Visible)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, preview.Size)
        Assert.Equal(PictureBoxSizeMode.CenterImage, preview.PictureBox1.SizeMode)
        Assert.Equal(Screen.PrimaryScreen.Bounds.Width, preview.PictureBox1.Image.Width)
        Answer("OK")
        ' A right click shows the image properties, which the queued OK dismisses.
        Raise(preview.PictureBox1, "OnMouseDown", Click(MouseButtons.Right))
        Assert.StartsWith("Image Properties", Seen(0))
        Raise(preview, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.False(preview.Visible)

        ' A screen-sized colour photo, centred, is drawn: the screen's middle shows it.
        Using photo As New Bitmap(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height, Imaging.PixelFormat.Format24bppRgb)
            Graphics.FromImage(photo).Clear(Color.Red)
            photo.Save(Path.Combine(Folder, "a.png"), Imaging.ImageFormat.Jpeg)
        End Using
        main.PreviewToolStripMenuItem.PerformClick()
        preview = WallPaper.My.MyProject.Forms.Form2
        preview.Refresh()
        Pump()
        Using shot As New Bitmap(1, 1)
            ' Copies the single pixel at the screen's centre.
            Graphics.FromImage(shot).CopyFromScreen(Screen.PrimaryScreen.Bounds.Width \ 2, Screen.PrimaryScreen.Bounds.Height \ 2, 0, 0, shot.Size)
            ' The bounds R > 200 and G < 60 leave room for JPEG compression shifting the red.
            Assert.True(shot.GetPixel(0, 0).R > 200 AndAlso shot.GetPixel(0, 0).G < 60, "the preview is not drawn: " & shot.GetPixel(0, 0).ToString())
        End Using
        preview.Close()

        main.DataGridView1.CurrentCell = main.DataGridView1.Item("wallpapername", 1)
        main.Refresh()
        ' A left click on the main form opens the preview of the current row, b.png.
        Raise(main, "OnMouseDown", Click(MouseButtons.Left))
        preview = WallPaper.My.MyProject.Forms.Form2
        Assert.Equal(PictureBoxSizeMode.StretchImage, preview.PictureBox1.SizeMode)
        Raise(preview.PictureBox1, "OnMouseDown", Click(MouseButtons.Left))
        Assert.False(preview.Visible)

        ' With nothing listed the blank picture is previewed, which has no properties to show.
        main.TextBox1.Text = "none"
        main.PreviewToolStripMenuItem.PerformClick()
        Raise(WallPaper.My.MyProject.Forms.Form2.PictureBox1, "OnMouseDown", Click(MouseButtons.Right))
        ' The filter "none" leaves the grid empty. Seen.Count stays at 1, from the earlier
        ' properties, so the blank picture shows no new message.
        Assert.Equal(1, Seen.Count)
    End Sub

    <Fact>
    Public Sub ThumbnailsPageThroughTheSetInThreeSizesAndOpenThePreview()
        NewInstall()
        AddSet("Set", 1, True)
        For i As Integer = 1 To 40
            ' Forty names, p01.png to p40.png, so a page can never hold them all at the medium
            ' size.
            AddPaper("p" & i.ToString("00") & ".png", 64, 1)
        Next
        Dim main As Form1 = Start()
        main.ThumbnailsToolStripMenuItem.PerformClick()
        Dim view As thumbs = WallPaper.My.MyProject.Forms.thumbs
        Dim shown As Func(Of Integer) = Function() view.Controls.OfType(Of Label)().Count()
        Dim medium As Integer = shown()
        Assert.InRange(medium, 1, 39)
        Assert.Equal("X", view.less.Text)
        ' On the first page the back button reads "X" and the forward button shows how many are
        ' left. With 12 per page it would read "28 >>".
        Assert.Equal((40 - medium) & " >>", view.more.Text)

        Dim firstPage As PictureBox = view.Controls.OfType(Of PictureBox)().First()
        view.more.PerformClick()
        Assert.Equal("<< " & medium, view.less.Text)
        Assert.Equal("p" & (medium + 1).ToString("00") & ".png", view.Controls.OfType(Of Label)().First().Text)
        ' The first page's picture is disposed, so each page builds new controls.
        Assert.True(firstPage.IsDisposed)
        ' Drawn again at a size, the page starts where it did.
        view.MediumToolStripMenuItem.PerformClick()
        ' Redrawn at medium, the page still starts at the first picture after the first page, for
        ' example p13.png with 12 per page.
        Assert.Equal("p" & (medium + 1).ToString("00") & ".png", view.Controls.OfType(Of Label)().First().Text)
        view.less.PerformClick()
        Assert.Equal("X", view.less.Text)

        view.SmallToolStripMenuItem.PerformClick()
        Assert.True(shown() > medium)
        view.LargeToolStripMenuItem.PerformClick()
        Assert.True(shown() < medium)

        Dim first As PictureBox = view.Controls.OfType(Of PictureBox)().First()
        Raise(first, "OnMouseDown", Click(MouseButtons.Left))
        ' A left-clicked thumbnail sets Paper_Path from its AccessibleName and opens the preview.
        Assert.Equal(first.AccessibleName, General_Module.Paper_Path)
        Assert.True(WallPaper.My.MyProject.Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub PositioningSlidersKeepApartAndInRangeAndAreSavedOnClose()
        NewInstall()
        WallPaper.My.MySettings.Default.CentreValue = 40
        WallPaper.My.MySettings.Default.StretchValue = 70
        Dim main As Form1 = Start()
        main.AutoPositioningSettingsToolStripMenuItem.PerformClick()
        Dim settings As Position = WallPaper.My.MyProject.Forms.Position
        Assert.Equal(40, settings.slider_centre.Value)
        Assert.Equal(70, settings.slider_stretch.Value)

        ' In these cases the sliders keep centre between 10 and 80, stretch between 20 and 90, and
        ' stretch at least 10 above centre. Stretch 10 is raised to 20 and pulls centre down to
        ' 10, stretch 95 drops to 90, and centre 5 rises to 10.
        settings.slider_stretch.Value = 10
        Raise(settings.slider_stretch, "OnScroll", EventArgs.Empty)
        Assert.Equal(20, settings.slider_stretch.Value)
        Assert.Equal(10, settings.slider_centre.Value)
        settings.slider_stretch.Value = 95
        Raise(settings.slider_stretch, "OnScroll", EventArgs.Empty)
        Assert.Equal(90, settings.slider_stretch.Value)
        settings.slider_centre.Value = 5
        Raise(settings.slider_centre, "OnScroll", EventArgs.Empty)
        Assert.Equal(10, settings.slider_centre.Value)
        settings.slider_stretch.Value = 50
        settings.slider_centre.Value = 85
        ' Centre 85 is cut to 80, and stretch is pushed from 50 to 90 to stay 10 above it.
        Raise(settings.slider_centre, "OnScroll", EventArgs.Empty)
        Assert.Equal("80%", settings.centreperc.Text)
        Assert.Equal("90%", settings.stretchperc.Text)

        ' Button1 restores 50 and 75.
        settings.Button1.PerformClick()
        Assert.Equal(50, settings.slider_centre.Value)
        Assert.Equal(75, settings.slider_stretch.Value)
        ' Set without a scroll event; Close must still save 60.
        settings.slider_stretch.Value = 60
        settings.Close()
        Assert.Equal(50, WallPaper.My.MySettings.Default.CentreValue)
        Assert.Equal(60, WallPaper.My.MySettings.Default.StretchValue)
    End Sub

    <Fact>
    Public Sub PositionBandsFollowTheStretchAndCentreSettings()
        NewInstall()
        AddSet("Set", 1, True)
        AddPaper("stretch.png", 1000, 1)
        Dim main As Form1 = Start()
        Dim screenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        For Each band As KeyValuePair(Of Double, String) In New Dictionary(Of Double, String) From {
                {1.1, "Stretch"}, {1.0, "Centre"}, {0.8, "Stretch"}, {0.6, "Centre"}, {0.4, "Tile"}}
            ' Widths of 110%, 100%, 80%, 60% and 40% of the screen each expect the band shown with
            ' the settings NewInstall leaves.
            General_Module.ImageWidth = screenWidth * band.Key
            main.DoShape("")
            Assert.Equal(band.Value, General_Module.PercFlag)
        Next
        ' Raising StretchValue to 90 moves an image at 80% of the screen width from Stretch to
        ' Centre.
        WallPaper.My.MySettings.Default.StretchValue = 90
        General_Module.ImageWidth = screenWidth * 0.8
        main.DoShape("")
        Assert.Equal("Centre", General_Module.PercFlag)

        WallPaper.My.MySettings.Default.StretchValue = 75
        main.Refresh()
        ' The style is emptied first, so the "2" read afterwards must be written by Make current
        ' with StretchValue at 75.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WallpaperStyle", "")
        DesktopRequests(Sub() main.MakeCurrentWallpaperToolStripMenuItem.PerformClick())
        Assert.Equal("2", Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WallpaperStyle", Nothing))
    End Sub

End Class
