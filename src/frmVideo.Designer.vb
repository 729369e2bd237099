Imports AxWMPLib
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmVideo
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

    Friend WithEvents VidPlayer As AxWMPLib.AxWindowsMediaPlayer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmVideo))
        Me.VidPlayer = New AxWMPLib.AxWindowsMediaPlayer
        CType(Me.VidPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VidPlayer
        '
        Me.VidPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VidPlayer.Enabled = True
        Me.VidPlayer.Location = New System.Drawing.Point(0, 0)
        Me.VidPlayer.Name = "VidPlayer"
        Me.VidPlayer.OcxState = CType(resources.GetObject("VidPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VidPlayer.Size = New System.Drawing.Size(376, 310)
        Me.VidPlayer.TabIndex = 0
        '
        'frmVideo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(376, 310)
        Me.Controls.Add(Me.VidPlayer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmVideo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video"
        CType(Me.VidPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
