<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalvoFenPlayer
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
    Friend WithEvents TTip As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AxMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GalvoFenPlayer))
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.closeButton = New System.Windows.Forms.PictureBox()
        Me.fullButton = New System.Windows.Forms.PictureBox()
        Me.maxButton = New System.Windows.Forms.PictureBox()
        Me.minButton = New System.Windows.Forms.PictureBox()
        Me.soundButton = New System.Windows.Forms.PictureBox()
        Me.stopButton = New System.Windows.Forms.PictureBox()
        Me.playButton = New System.Windows.Forms.PictureBox()
        Me.playListButton = New System.Windows.Forms.PictureBox()
        Me.addButton = New System.Windows.Forms.PictureBox()
        Me.nextButton = New System.Windows.Forms.PictureBox()
        Me.preButton = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.AxMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.LibraryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.closeButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fullButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soundButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stopButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.playButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.playListButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.addButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nextButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.preButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'closeButton
        '
        Me.closeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closeButton.BackgroundImage = My.Resources.Resources.BTN_SYS_CLOSE1
        Me.closeButton.Location = New System.Drawing.Point(471, 2)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(13, 13)
        Me.closeButton.TabIndex = 22
        Me.closeButton.TabStop = False
        Me.TTip.SetToolTip(Me.closeButton, "Close")
        '
        'fullButton
        '
        Me.fullButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fullButton.BackgroundImage = My.Resources.Resources.BTN_SYS_FULLSCREEN1
        Me.fullButton.Location = New System.Drawing.Point(426, 2)
        Me.fullButton.Name = "fullButton"
        Me.fullButton.Size = New System.Drawing.Size(13, 13)
        Me.fullButton.TabIndex = 23
        Me.fullButton.TabStop = False
        Me.TTip.SetToolTip(Me.fullButton, "Full Screen")
        '
        'maxButton
        '
        Me.maxButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.maxButton.BackgroundImage = My.Resources.Resources.BTN_SYS_MAXIMIZE1
        Me.maxButton.Location = New System.Drawing.Point(458, 2)
        Me.maxButton.Name = "maxButton"
        Me.maxButton.Size = New System.Drawing.Size(13, 13)
        Me.maxButton.TabIndex = 24
        Me.maxButton.TabStop = False
        Me.TTip.SetToolTip(Me.maxButton, "Maximize")
        '
        'minButton
        '
        Me.minButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.minButton.BackgroundImage = My.Resources.Resources.BTN_SYS_MINIMIZE1
        Me.minButton.Location = New System.Drawing.Point(445, 2)
        Me.minButton.Name = "minButton"
        Me.minButton.Size = New System.Drawing.Size(13, 13)
        Me.minButton.TabIndex = 25
        Me.minButton.TabStop = False
        Me.TTip.SetToolTip(Me.minButton, "Minimize")
        '
        'soundButton
        '
        Me.soundButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.soundButton.BackgroundImage = My.Resources.Resources.BTN_MUTE_ON1
        Me.soundButton.Location = New System.Drawing.Point(425, 169)
        Me.soundButton.Name = "soundButton"
        Me.soundButton.Size = New System.Drawing.Size(14, 11)
        Me.soundButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.soundButton.TabIndex = 27
        Me.soundButton.TabStop = False
        Me.TTip.SetToolTip(Me.soundButton, "Volume")
        '
        'stopButton
        '
        Me.stopButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.stopButton.BackgroundImage = My.Resources.Resources.BTN_STOP1
        Me.stopButton.Location = New System.Drawing.Point(64, 154)
        Me.stopButton.Name = "stopButton"
        Me.stopButton.Size = New System.Drawing.Size(26, 26)
        Me.stopButton.TabIndex = 32
        Me.stopButton.TabStop = False
        Me.TTip.SetToolTip(Me.stopButton, "Stop")
        '
        'playButton
        '
        Me.playButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.playButton.BackgroundImage = My.Resources.Resources.BTN_PLAY1
        Me.playButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.playButton.Location = New System.Drawing.Point(15, 154)
        Me.playButton.Name = "playButton"
        Me.playButton.Size = New System.Drawing.Size(46, 46)
        Me.playButton.TabIndex = 33
        Me.playButton.TabStop = False
        Me.TTip.SetToolTip(Me.playButton, "Play")
        '
        'playListButton
        '
        Me.playListButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.playListButton.BackgroundImage = My.Resources.Resources.BTN_PLAYLIST1
        Me.playListButton.Location = New System.Drawing.Point(458, 123)
        Me.playListButton.Name = "playListButton"
        Me.playListButton.Size = New System.Drawing.Size(26, 26)
        Me.playListButton.TabIndex = 34
        Me.playListButton.TabStop = False
        Me.TTip.SetToolTip(Me.playListButton, "Show Playlist")
        '
        'addButton
        '
        Me.addButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addButton.BackgroundImage = My.Resources.Resources.btn_open1
        Me.addButton.Location = New System.Drawing.Point(426, 123)
        Me.addButton.Name = "addButton"
        Me.addButton.Size = New System.Drawing.Size(26, 26)
        Me.addButton.TabIndex = 35
        Me.addButton.TabStop = False
        Me.TTip.SetToolTip(Me.addButton, "Open")
        '
        'nextButton
        '
        Me.nextButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nextButton.BackgroundImage = My.Resources.Resources.BTN_FF1
        Me.nextButton.Location = New System.Drawing.Point(128, 154)
        Me.nextButton.Name = "nextButton"
        Me.nextButton.Size = New System.Drawing.Size(26, 26)
        Me.nextButton.TabIndex = 36
        Me.nextButton.TabStop = False
        Me.TTip.SetToolTip(Me.nextButton, "Fast Forward")
        '
        'preButton
        '
        Me.preButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.preButton.BackgroundImage = My.Resources.Resources.BTN_REW1
        Me.preButton.Location = New System.Drawing.Point(96, 154)
        Me.preButton.Name = "preButton"
        Me.preButton.Size = New System.Drawing.Size(26, 26)
        Me.preButton.TabIndex = 37
        Me.preButton.TabStop = False
        Me.TTip.SetToolTip(Me.preButton, "Fast Reverse")
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.change1
        Me.PictureBox3.Location = New System.Drawing.Point(0, 27)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(9, 20)
        Me.PictureBox3.TabIndex = 38
        Me.PictureBox3.TabStop = False
        Me.TTip.SetToolTip(Me.PictureBox3, "Show Border")
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.NavajoWhite
        Me.Label2.Image = My.Resources.Resources.labelInfo
        Me.Label2.Location = New System.Drawing.Point(176, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(243, 20)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Welcome to GalvoFen"
        Me.TTip.SetToolTip(Me.Label2, "Marquee")
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.BTN_PLAYLIST1
        Me.PictureBox4.Location = New System.Drawing.Point(471, 179)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(26, 26)
        Me.PictureBox4.TabIndex = 43
        Me.PictureBox4.TabStop = False
        Me.TTip.SetToolTip(Me.PictureBox4, "Show Playlist")
        '
        'AxMediaPlayer1
        '
        Me.AxMediaPlayer1.AllowDrop = True
        Me.AxMediaPlayer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxMediaPlayer1.Enabled = True
        Me.AxMediaPlayer1.Location = New System.Drawing.Point(15, 21)
        Me.AxMediaPlayer1.Name = "AxMediaPlayer1"
        Me.AxMediaPlayer1.OcxState = CType(resources.GetObject("AxMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMediaPlayer1.Size = New System.Drawing.Size(469, 96)
        Me.AxMediaPlayer1.TabIndex = 0
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 211)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3})
        Me.StatusBar1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(497, 16)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = 1
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Text = "Ready"
        Me.StatusBarPanel1.Width = 165
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel2.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 165
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel3.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel3.Name = "StatusBarPanel3"
        Me.StatusBarPanel3.Width = 165
        '
        'TrackBar1
        '
        Me.TrackBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TrackBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.BackColor = System.Drawing.Color.LightGray
        Me.TrackBar1.Location = New System.Drawing.Point(15, 123)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(408, 45)
        Me.TrackBar1.TabIndex = 1
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.SOUNDONLY
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(15, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(469, 96)
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.STATIC_CP_INFO
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(150, 154)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(277, 34)
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'TrackBar2
        '
        Me.TrackBar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar2.BackColor = System.Drawing.Color.LightGray
        Me.TrackBar2.Location = New System.Drawing.Point(433, 160)
        Me.TrackBar2.Maximum = 100
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(64, 45)
        Me.TrackBar2.TabIndex = 26
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(108, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.LibraryToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(497, 24)
        Me.MenuStrip1.TabIndex = 42
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LibraryToolStripMenuItem
        '
        Me.LibraryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.UpdateToolStripMenuItem})
        Me.LibraryToolStripMenuItem.Name = "LibraryToolStripMenuItem"
        Me.LibraryToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.LibraryToolStripMenuItem.Text = "Library"
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'GalvoFenPlayer
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.MediumTurquoise
        Me.BackgroundImage = My.Resources.Resources.bg
        Me.ClientSize = New System.Drawing.Size(497, 227)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.preButton)
        Me.Controls.Add(Me.nextButton)
        Me.Controls.Add(Me.addButton)
        Me.Controls.Add(Me.playListButton)
        Me.Controls.Add(Me.playButton)
        Me.Controls.Add(Me.stopButton)
        Me.Controls.Add(Me.soundButton)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.minButton)
        Me.Controls.Add(Me.maxButton)
        Me.Controls.Add(Me.fullButton)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.AxMediaPlayer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "GalvoFenPlayer"
        Me.Text = "GalvoFen "
        CType(Me.closeButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fullButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soundButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stopButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.playButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.playListButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.addButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nextButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.preButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents closeButton As System.Windows.Forms.PictureBox
    Friend WithEvents fullButton As System.Windows.Forms.PictureBox
    Friend WithEvents maxButton As System.Windows.Forms.PictureBox
    Friend WithEvents minButton As System.Windows.Forms.PictureBox
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents soundButton As System.Windows.Forms.PictureBox
    Friend WithEvents stopButton As System.Windows.Forms.PictureBox
    Friend WithEvents playButton As System.Windows.Forms.PictureBox
    Friend WithEvents playListButton As System.Windows.Forms.PictureBox
    Friend WithEvents addButton As System.Windows.Forms.PictureBox
    Friend WithEvents nextButton As System.Windows.Forms.PictureBox
    Friend WithEvents preButton As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LibraryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip

End Class
