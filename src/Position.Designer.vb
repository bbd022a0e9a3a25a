Partial Public Class Position
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents slider_stretch As System.Windows.Forms.TrackBar
    Friend WithEvents slider_centre As System.Windows.Forms.TrackBar
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents stretchperc As System.Windows.Forms.Label
    Friend WithEvents centreperc As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Position))
        Me.slider_stretch = New System.Windows.Forms.TrackBar()
        Me.slider_centre = New System.Windows.Forms.TrackBar()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.stretchperc = New System.Windows.Forms.Label()
        Me.centreperc = New System.Windows.Forms.Label()
        CType(Me.slider_stretch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slider_centre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'slider_stretch
        '
        Me.slider_stretch.AutoSize = False
        Me.slider_stretch.LargeChange = 10
        Me.slider_stretch.Location = New System.Drawing.Point(160, 16)
        Me.slider_stretch.Maximum = 100
        Me.slider_stretch.Name = "slider_stretch"
        Me.slider_stretch.Size = New System.Drawing.Size(304, 32)
        Me.slider_stretch.TabIndex = 0
        Me.slider_stretch.TickFrequency = 10
        '
        'slider_centre
        '
        Me.slider_centre.AutoSize = False
        Me.slider_centre.Location = New System.Drawing.Point(160, 72)
        Me.slider_centre.Maximum = 100
        Me.slider_centre.Name = "slider_centre"
        Me.slider_centre.Size = New System.Drawing.Size(304, 32)
        Me.slider_centre.TabIndex = 1
        Me.slider_centre.TickFrequency = 10
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(376, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Defaults"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 32)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Stretch wallpaper if width is greater than % of desktop "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 32)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Tile wallpaper if width is less than % of desktop "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Centre anything inbetween"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'stretchperc
        '
        Me.stretchperc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stretchperc.Location = New System.Drawing.Point(296, 0)
        Me.stretchperc.Name = "stretchperc"
        Me.stretchperc.Size = New System.Drawing.Size(32, 23)
        Me.stretchperc.TabIndex = 6
        Me.stretchperc.Text = "%"
        Me.stretchperc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'centreperc
        '
        Me.centreperc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.centreperc.Location = New System.Drawing.Point(296, 56)
        Me.centreperc.Name = "centreperc"
        Me.centreperc.Size = New System.Drawing.Size(32, 23)
        Me.centreperc.TabIndex = 7
        Me.centreperc.Text = "%"
        Me.centreperc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Position
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(472, 150)
        Me.Controls.Add(Me.centreperc)
        Me.Controls.Add(Me.stretchperc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.slider_centre)
        Me.Controls.Add(Me.slider_stretch)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Position"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auto Wallpaper Positioning"
        CType(Me.slider_stretch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slider_centre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
