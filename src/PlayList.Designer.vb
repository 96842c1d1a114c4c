<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlayList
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

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.addButton = New System.Windows.Forms.PictureBox
        Me.del = New System.Windows.Forms.PictureBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.minButton = New System.Windows.Forms.PictureBox
        Me.closeButton = New System.Windows.Forms.PictureBox
        Me.clearButton = New System.Windows.Forms.Button
        Me.maxButton = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.addButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.del, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.closeButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.ListBox1.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.ListBox1.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.ListBox1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.ListBox1.Location = New System.Drawing.Point(12, 26)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(276, 329)
        Me.ListBox1.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox3.BackgroundImage = My.Resources.change1
        Me.PictureBox3.Location = New System.Drawing.Point(279, 367)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(9, 20)
        Me.PictureBox3.TabIndex = 39
        Me.PictureBox3.TabStop = False
        '
        'addButton
        '
        Me.addButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.addButton.BackgroundImage = My.Resources.add1
        Me.addButton.Location = New System.Drawing.Point(12, 371)
        Me.addButton.Name = "addButton"
        Me.addButton.Size = New System.Drawing.Size(40, 19)
        Me.addButton.TabIndex = 40
        Me.addButton.TabStop = False
        '
        'del
        '
        Me.del.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.del.BackgroundImage = My.Resources.del1
        Me.del.Location = New System.Drawing.Point(58, 371)
        Me.del.Name = "del"
        Me.del.Size = New System.Drawing.Size(40, 19)
        Me.del.TabIndex = 41
        Me.del.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'minButton
        '
        Me.minButton.BackgroundImage = My.Resources.BTN_SYS_MINIMIZE1
        Me.minButton.Location = New System.Drawing.Point(12, 7)
        Me.minButton.Name = "minButton"
        Me.minButton.Size = New System.Drawing.Size(13, 13)
        Me.minButton.TabIndex = 45
        Me.minButton.TabStop = False
        '
        'closeButton
        '
        Me.closeButton.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.closeButton.BackgroundImage = My.Resources.BTN_SYS_CLOSE1
        Me.closeButton.Location = New System.Drawing.Point(275, 7)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(13, 13)
        Me.closeButton.TabIndex = 44
        Me.closeButton.TabStop = False
        '
        'clearButton
        '
        Me.clearButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.clearButton.BackgroundImage = My.Resources.bg
        Me.clearButton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearButton.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.clearButton.Location = New System.Drawing.Point(104, 367)
        Me.clearButton.Name = "clearButton"
        Me.clearButton.Size = New System.Drawing.Size(169, 23)
        Me.clearButton.TabIndex = 46
        Me.clearButton.Text = "Clear All"
        Me.clearButton.UseVisualStyleBackColor = True
        '
        'maxButton
        '
        Me.maxButton.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.maxButton.BackgroundImage = My.Resources.BTN_SYS_MAXIMIZE1
        Me.maxButton.Location = New System.Drawing.Point(260, 7)
        Me.maxButton.Name = "maxButton"
        Me.maxButton.Size = New System.Drawing.Size(13, 13)
        Me.maxButton.TabIndex = 47
        Me.maxButton.TabStop = False
        '
        'PlayList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.BackgroundImage = My.Resources.bg
        Me.ClientSize = New System.Drawing.Size(300, 397)
        Me.Controls.Add(Me.maxButton)
        Me.Controls.Add(Me.clearButton)
        Me.Controls.Add(Me.minButton)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.del)
        Me.Controls.Add(Me.addButton)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PlayList"
        Me.Text = "PlayList"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.addButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.del, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.closeButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents addButton As System.Windows.Forms.PictureBox
    Friend WithEvents del As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents minButton As System.Windows.Forms.PictureBox
    Friend WithEvents clearButton As System.Windows.Forms.Button
    Friend WithEvents maxButton As System.Windows.Forms.PictureBox
    Friend WithEvents closeButton As System.Windows.Forms.PictureBox
End Class
