<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.preButton = New System.Windows.Forms.PictureBox()
        Me.nextButton = New System.Windows.Forms.PictureBox()
        Me.playListButton = New System.Windows.Forms.PictureBox()
        Me.playButton = New System.Windows.Forms.PictureBox()
        Me.stopButton = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.preButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nextButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.playListButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.playButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stopButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'preButton
        '
        Me.preButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.preButton.BackgroundImage = My.Resources.BTN_REW1
        Me.preButton.Location = New System.Drawing.Point(91, 58)
        Me.preButton.Name = "preButton"
        Me.preButton.Size = New System.Drawing.Size(26, 26)
        Me.preButton.TabIndex = 52
        Me.preButton.TabStop = False
        '
        'nextButton
        '
        Me.nextButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nextButton.BackgroundImage = My.Resources.BTN_FF1
        Me.nextButton.Location = New System.Drawing.Point(123, 58)
        Me.nextButton.Name = "nextButton"
        Me.nextButton.Size = New System.Drawing.Size(26, 26)
        Me.nextButton.TabIndex = 51
        Me.nextButton.TabStop = False
        '
        'playListButton
        '
        Me.playListButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.playListButton.BackgroundImage = My.Resources.BTN_PLAYLIST1
        Me.playListButton.Location = New System.Drawing.Point(220, 58)
        Me.playListButton.Name = "playListButton"
        Me.playListButton.Size = New System.Drawing.Size(26, 26)
        Me.playListButton.TabIndex = 50
        Me.playListButton.TabStop = False
        '
        'playButton
        '
        Me.playButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.playButton.BackgroundImage = My.Resources.BTN_PLAY1
        Me.playButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.playButton.Location = New System.Drawing.Point(4, 40)
        Me.playButton.Name = "playButton"
        Me.playButton.Size = New System.Drawing.Size(48, 50)
        Me.playButton.TabIndex = 49
        Me.playButton.TabStop = False
        '
        'stopButton
        '
        Me.stopButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.stopButton.BackgroundImage = My.Resources.BTN_STOP1
        Me.stopButton.Location = New System.Drawing.Point(58, 58)
        Me.stopButton.Name = "stopButton"
        Me.stopButton.Size = New System.Drawing.Size(27, 26)
        Me.stopButton.TabIndex = 48
        Me.stopButton.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.InfoText
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(55, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "GalvoFen Player"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 5)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(243, 33)
        Me.ProgressBar1.Step = 5
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 54
        '
        'Timer1
        '
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(252, 85)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.preButton)
        Me.Controls.Add(Me.nextButton)
        Me.Controls.Add(Me.playListButton)
        Me.Controls.Add(Me.playButton)
        Me.Controls.Add(Me.stopButton)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Name = "Form2"
        Me.Opacity = 0.4R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2"
        CType(Me.preButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nextButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.playListButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.playButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stopButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents preButton As System.Windows.Forms.PictureBox
    Friend WithEvents nextButton As System.Windows.Forms.PictureBox
    Friend WithEvents playListButton As System.Windows.Forms.PictureBox
    Friend WithEvents playButton As System.Windows.Forms.PictureBox
    Friend WithEvents stopButton As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
