Partial Public Class Position
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' TrackBar.Value throws if the saved value is outside 0 to 100, which is the slider range set
    ''' in the designer.
    ''' </summary>
    Private Sub Position_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set the trackbar values to those which exist in the settings file
        slider_centre.Value = My.Settings.Item("CentreValue")
        centreperc.Text = My.Settings.Item("CentreValue") & "%"
        slider_stretch.Value = My.Settings.Item("StretchValue")
        stretchperc.Text = My.Settings.Item("StretchValue") & "%"
        TopMost = True
    End Sub

    Private Sub Position_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' When the window closes, save the last values saved in the slider bars
        My.Settings.Item("CentreValue") = slider_centre.Value
        My.Settings.Item("StretchValue") = slider_stretch.Value
        ' Both values are written together with the user's other wallpaper preferences each time
        ' the window closes.
        My.Settings.Save()
        My.Settings.Reload()
        TopMost = False
    End Sub

    Private Sub slider_stretch_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles slider_stretch.Scroll
        'Make a stretch: at 20% (origional single wallpaper setting, any lower and it just looks like crap) and max 90% (the same or bigger and it'll be a full stretch) the rest will be normal size images with centering or tiling to fill it up
        'update the text to the right of the slider bar
        'prevent the user setting the stretch lower than 20% (20% comes from the assumption that they want a large desktop and dont want any crap wallpaper)
        If slider_stretch.Value < 20 Then
            slider_stretch.Value = 20
        End If
        'make the centre slider go down if the slider stretch goes down past it, otherwise it would never be used
        If slider_stretch.Value <= slider_centre.Value Then
            ' Stretch is already at least 20 here, so the centre value stays at 10 or above. For
            ' example, stretch dragged to 40 with centre at 45 moves centre to 30.
            slider_centre.Value = slider_stretch.Value - 10
        End If
        'prevent the stretch can go higher than 90% as if it was at 100% it would be a stretch and the user wouldnt have a choice over it
        If slider_stretch.Value >= 90 Then
            slider_stretch.Value = 90
        End If
        ' update the label next to the slider bar
        stretchperc.Text = slider_stretch.Value & "%"
        centreperc.Text = slider_centre.Value & "%"

    End Sub

    Private Sub slider_centre_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles slider_centre.Scroll
        ' maxium value of 80% to prevent tiling widths smaller than 10%
        If slider_centre.Value > 80 Then
            slider_centre.Value = 80
        End If
        ' if the centre goes higher than the stretch: set the stretch value to be bigger than the centre
        ' so that the slider bars do not cross over
        If slider_centre.Value > slider_stretch.Value Then
            ' Centre is already capped at 80, so stretch never goes past 90. For example, centre
            ' at 80 sets stretch to 90.
            slider_stretch.Value = slider_centre.Value + 10
        End If
        'minimum value to prevent less than 10% tiling otherwise not very visible
        If slider_centre.Value < 10 Then
            slider_centre.Value = 10
        End If
        'update the text on the config ""boxes"" 
        centreperc.Text = slider_centre.Value & "%"
        stretchperc.Text = slider_stretch.Value & "%"
    End Sub

    ''' <summary>
    ''' These defaults match the default values of CentreValue and StretchValue in the settings, so
    ''' keep them in step.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'set default centre to 50% and text
        slider_centre.Value = 50
        centreperc.Text = "50%"

        'set default stretch to 75% and text
        slider_stretch.Value = 75
        stretchperc.Text = "75%"

    End Sub


End Class
