Imports AxWMPLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Background As System.Windows.Forms.Panel
    Friend WithEvents lblBand As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents open As System.Windows.Forms.Label
    Friend WithEvents ff As System.Windows.Forms.Label
    Friend WithEvents stop1 As System.Windows.Forms.Label
    Friend WithEvents Pause As System.Windows.Forms.Label
    Friend WithEvents rewind As System.Windows.Forms.Label
    Friend WithEvents save As System.Windows.Forms.Label
    Friend WithEvents Play As System.Windows.Forms.Label
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents x As System.Windows.Forms.Label
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer
        Me.Background = New System.Windows.Forms.Panel
        Me.lblBand = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.open = New System.Windows.Forms.Label
        Me.x = New System.Windows.Forms.Label
        Me.ff = New System.Windows.Forms.Label
        Me.stop1 = New System.Windows.Forms.Label
        Me.Pause = New System.Windows.Forms.Label
        Me.rewind = New System.Windows.Forms.Label
        Me.save = New System.Windows.Forms.Label
        Me.Play = New System.Windows.Forms.Label
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog
        CType(Me.Player, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Background.SuspendLayout()
        Me.SuspendLayout()
        '
        'Player
        '
        Me.Player.Enabled = True
        Me.Player.Location = New System.Drawing.Point(110, 128)
        Me.Player.Name = "Player"
        Me.Player.OcxState = CType(resources.GetObject("Player.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Player.Size = New System.Drawing.Size(280, 144)
        Me.Player.TabIndex = 0
        '
        'Background
        '
        Me.Background.BackColor = System.Drawing.Color.Transparent
        Me.Background.BackgroundImage = CType(resources.GetObject("Background.BackgroundImage"), System.Drawing.Image)
        Me.Background.Controls.Add(Me.lblBand)
        Me.Background.Controls.Add(Me.lblTitle)
        Me.Background.Controls.Add(Me.open)
        Me.Background.Controls.Add(Me.x)
        Me.Background.Controls.Add(Me.ff)
        Me.Background.Controls.Add(Me.stop1)
        Me.Background.Controls.Add(Me.Pause)
        Me.Background.Controls.Add(Me.rewind)
        Me.Background.Controls.Add(Me.save)
        Me.Background.Controls.Add(Me.Play)
        Me.Background.Location = New System.Drawing.Point(0, 0)
        Me.Background.Name = "Background"
        Me.Background.Size = New System.Drawing.Size(480, 400)
        Me.Background.TabIndex = 1
        '
        'lblBand
        '
        Me.lblBand.BackColor = System.Drawing.Color.Transparent
        Me.lblBand.ForeColor = System.Drawing.Color.White
        Me.lblBand.Location = New System.Drawing.Point(160, 72)
        Me.lblBand.Name = "lblBand"
        Me.lblBand.Size = New System.Drawing.Size(176, 16)
        Me.lblBand.TabIndex = 9
        Me.lblBand.Text = "Band Name"
        Me.lblBand.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(132, 96)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(232, 16)
        Me.lblTitle.TabIndex = 8
        Me.lblTitle.Text = "Song Name"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'open
        '
        Me.open.Image = CType(resources.GetObject("open.Image"), System.Drawing.Image)
        Me.open.Location = New System.Drawing.Point(416, 144)
        Me.open.Name = "open"
        Me.open.Size = New System.Drawing.Size(16, 16)
        Me.open.TabIndex = 7
        '
        'x
        '
        Me.x.Image = CType(resources.GetObject("x.Image"), System.Drawing.Image)
        Me.x.Location = New System.Drawing.Point(416, 232)
        Me.x.Name = "x"
        Me.x.Size = New System.Drawing.Size(16, 16)
        Me.x.TabIndex = 6
        '
        'ff
        '
        Me.ff.Image = CType(resources.GetObject("ff.Image"), System.Drawing.Image)
        Me.ff.Location = New System.Drawing.Point(64, 208)
        Me.ff.Name = "ff"
        Me.ff.Size = New System.Drawing.Size(16, 16)
        Me.ff.TabIndex = 5
        '
        'stop1
        '
        Me.stop1.Image = CType(resources.GetObject("stop1.Image"), System.Drawing.Image)
        Me.stop1.Location = New System.Drawing.Point(64, 176)
        Me.stop1.Name = "stop1"
        Me.stop1.Size = New System.Drawing.Size(16, 16)
        Me.stop1.TabIndex = 4
        '
        'Pause
        '
        Me.Pause.Image = CType(resources.GetObject("Pause.Image"), System.Drawing.Image)
        Me.Pause.Location = New System.Drawing.Point(72, 160)
        Me.Pause.Name = "Pause"
        Me.Pause.Size = New System.Drawing.Size(8, 8)
        Me.Pause.TabIndex = 3
        '
        'rewind
        '
        Me.rewind.Image = CType(resources.GetObject("rewind.Image"), System.Drawing.Image)
        Me.rewind.Location = New System.Drawing.Point(72, 232)
        Me.rewind.Name = "rewind"
        Me.rewind.Size = New System.Drawing.Size(16, 16)
        Me.rewind.TabIndex = 2
        '
        'save
        '
        Me.save.Image = CType(resources.GetObject("save.Image"), System.Drawing.Image)
        Me.save.Location = New System.Drawing.Point(416, 192)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(16, 16)
        Me.save.TabIndex = 1
        '
        'Play
        '
        Me.Play.Image = CType(resources.GetObject("Play.Image"), System.Drawing.Image)
        Me.Play.Location = New System.Drawing.Point(72, 136)
        Me.Play.Name = "Play"
        Me.Play.Size = New System.Drawing.Size(16, 16)
        Me.Play.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.RosyBrown
        Me.ClientSize = New System.Drawing.Size(500, 400)
        Me.Controls.Add(Me.Player)
        Me.Controls.Add(Me.Background)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMain"
        Me.Text = "Media Player"
        Me.TransparencyKey = System.Drawing.Color.RosyBrown
        CType(Me.Player, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Background.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
