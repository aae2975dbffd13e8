<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMedia
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer
        CType(Me.Player, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(660, 24)
        Me.Label1.TabIndex = 0
        '
        'Player
        '
        Me.Player.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Player.Name = "Player"
        Me.Player.TabIndex = 1
        '
        'frmMedia
        '
        Me.ClientSize = New System.Drawing.Size(660, 520)
        Me.Controls.Add(Me.Player)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmMedia"
        Me.Text = "视频"
        CType(Me.Player, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
End Class
