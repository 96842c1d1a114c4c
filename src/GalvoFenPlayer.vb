''' <summary>
''' A media player window built around an embedded Windows Media Player control, AxMediaPlayer1.
''' Files arrive by drag and drop, the Play and Add buttons or the Open menu. Each path loads the
''' file by setting URL, writes its path and name into the PlayList form's urlArray and mediaArray
''' at slot PlayList.count, points currentIndex at it and bumps the count. Timer1 then drives the
''' display and feeds the seek bar, whose ValueChanged handler loads the next entry near the end.
''' Boolean fields record each toggle's state so that the rest, hover and press images of the
''' picture buttons show the right glyph.
''' </summary>
Public Class GalvoFenPlayer

    ''' <summary>
    ''' True while the playlist window is shown by playListButton_Click or by a drop.
    ''' </summary>
    Private isPlayListShown As Boolean = False
    ''' <summary>
    ''' True while maxButton_Click has maximized the form; the max button's image handlers read it
    ''' to pick the maximize or restore glyph.
    ''' </summary>
    Private isMax As Boolean = False
    ''' <summary>
    ''' Starts True to match a sizable border, so the first PictureBox3 click takes the Else branch
    ''' and removes the border.
    ''' </summary>
    Private isSizable As Boolean = True
    ''' <summary>
    ''' True while muted; it selects the MUTE_OFF images, and TrackBar2 stays disabled for as long
    ''' as it is True.
    ''' </summary>
    Private isMute As Boolean = False

    ''' <summary>
    ''' Index into PlayList.urlArray of the entry last loaded; a drop, an add or an open sets it to
    ''' the newest slot, and TrackBar1_ValueChanged advances it.
    ''' </summary>
    Public currentIndex As Integer = 0

    'form mode

    Private myFormDragging As Boolean = False
    ''' <summary>
    ''' Cursor position in client coordinates when the drag began; DomPlayer_MouseMove keeps that
    ''' point under the cursor.
    ''' </summary>
    Private myPointClicked As Point
    ''' <summary>
    ''' Despite the name, True means playback is running and the play button shows the pause glyph;
    ''' playButton_Click reads it to choose between playing and pausing.
    ''' </summary>
    Public isPause As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Wired here instead of with Handles. Only presses on the form's own surface start a drag,
        ' because presses on child controls are raised on those controls.
        AddHandler Me.MouseDown, AddressOf DomPlayer_MouseDown
    End Sub

    'form button

    Private Sub closeButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles closeButton.MouseDown
        ' Each image set ends in 1 for the resting look, 2 for hover and 3 for pressed, and the
        ' buttons below use the same numbering.
        closeButton.BackgroundImage = My.Resources.BTN_SYS_CLOSE3
    End Sub
    Private Sub closeButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.MouseHover
        closeButton.BackgroundImage = My.Resources.BTN_SYS_CLOSE2
    End Sub
    Private Sub closeButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.MouseLeave
        closeButton.BackgroundImage = My.Resources.BTN_SYS_CLOSE1
    End Sub

    ''' <summary>
    ''' While maximized the button shows the restore glyph, so each of its image handlers branches
    ''' on isMax.
    ''' </summary>
    Private Sub maxButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles maxButton.MouseDown
        If isMax = False Then
            maxButton.BackgroundImage = My.Resources.BTN_SYS_MAXIMIZE3
        Else
            maxButton.BackgroundImage = My.Resources.BTN_SYS_RESTORE3
        End If
    End Sub
    Private Sub maxButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles maxButton.MouseHover
        If isMax = False Then
            maxButton.BackgroundImage = My.Resources.BTN_SYS_MAXIMIZE2
        Else
            maxButton.BackgroundImage = My.Resources.BTN_SYS_RESTORE2
        End If
    End Sub

    Private Sub maxButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles maxButton.MouseLeave
        If isMax = False Then
            maxButton.BackgroundImage = My.Resources.BTN_SYS_MAXIMIZE1
        Else
            maxButton.BackgroundImage = My.Resources.BTN_SYS_RESTORE1
        End If
    End Sub

    Private Sub minButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles minButton.MouseDown
        minButton.BackgroundImage = My.Resources.BTN_SYS_MINIMIZE3
    End Sub
    Private Sub minButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles minButton.MouseHover
        minButton.BackgroundImage = My.Resources.BTN_SYS_MINIMIZE2
    End Sub
    Private Sub minButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles minButton.MouseLeave
        minButton.BackgroundImage = My.Resources.BTN_SYS_MINIMIZE1
    End Sub
    Private Sub fullButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fullButton.MouseDown
        fullButton.BackgroundImage = My.Resources.BTN_SYS_FULLSCREEN3
    End Sub
    Private Sub fullButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles fullButton.MouseHover
        fullButton.BackgroundImage = My.Resources.BTN_SYS_FULLSCREEN2
    End Sub
    Private Sub fullButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fullButton.MouseLeave
        fullButton.BackgroundImage = My.Resources.BTN_SYS_FULLSCREEN1
    End Sub

    'music button

    Private Sub addButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles addButton.MouseDown
        addButton.BackgroundImage = My.Resources.btn_open3
    End Sub
    Private Sub addButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles addButton.MouseHover
        addButton.BackgroundImage = My.Resources.btn_open2
    End Sub
    Private Sub addButton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addButton.MouseLeave
        addButton.BackgroundImage = My.Resources.btn_open1
    End Sub

    ''' <summary>
    ''' The glyph follows isPause: pause while playing, play otherwise.
    ''' </summary>
    Private Sub playButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles playButton.MouseDown
        If isPause = False Then
            playButton.BackgroundImage = My.Resources.BTN_PLAY3
        Else
            playButton.BackgroundImage = My.Resources.BTN_PAUSE3
        End If
    End Sub
    Private Sub playButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles playButton.MouseHover
        If isPause = False Then
            playButton.BackgroundImage = My.Resources.BTN_PLAY2
        Else
            playButton.BackgroundImage = My.Resources.BTN_PAUSE2
        End If
    End Sub

    Private Sub playButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles playButton.MouseLeave
        If isPause = False Then
            playButton.BackgroundImage = My.Resources.BTN_PLAY1
        Else
            playButton.BackgroundImage = My.Resources.BTN_PAUSE1
        End If
    End Sub

    Private Sub preButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles preButton.MouseDown
        preButton.BackgroundImage = My.Resources.BTN_REW3
    End Sub
    Private Sub preButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles preButton.MouseHover
        preButton.BackgroundImage = My.Resources.BTN_REW2
    End Sub
    Private Sub preButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles preButton.MouseLeave
        preButton.BackgroundImage = My.Resources.BTN_REW1
    End Sub

    Private Sub nextButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nextButton.MouseDown
        nextButton.BackgroundImage = My.Resources.BTN_FF3
    End Sub
    Private Sub nextButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles nextButton.MouseHover
        nextButton.BackgroundImage = My.Resources.BTN_FF2
    End Sub
    Private Sub nextButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nextButton.MouseLeave
        nextButton.BackgroundImage = My.Resources.BTN_FF1
    End Sub

    Private Sub playListButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles playListButton.MouseDown
        playListButton.BackgroundImage = My.Resources.BTN_PLAYLIST3
    End Sub
    Private Sub playListButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles playListButton.MouseHover
        playListButton.BackgroundImage = My.Resources.BTN_PLAYLIST2
    End Sub
    Private Sub playListButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles playListButton.MouseLeave
        playListButton.BackgroundImage = My.Resources.BTN_PLAYLIST1
    End Sub

    ''' <summary>
    ''' The same image serves for both pressed and hover here.
    ''' </summary>
    Private Sub PictureBox3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        PictureBox3.BackgroundImage = My.Resources.change2
    End Sub
    Private Sub PictureBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseHover
        PictureBox3.BackgroundImage = My.Resources.change2
    End Sub
    Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.BackgroundImage = My.Resources.change1
    End Sub

    ''' <summary>
    ''' Unmuted shows the MUTE_ON images and muted shows the MUTE_OFF ones, matching what
    ''' soundButton_Click sets.
    ''' </summary>
    Private Sub soundButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles soundButton.MouseDown
        If isMute = False Then
            soundButton.BackgroundImage = My.Resources.BTN_MUTE_ON3
        Else
            soundButton.BackgroundImage = My.Resources.BTN_MUTE_OFF3
        End If
    End Sub
    Private Sub soundButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles soundButton.MouseHover
        If isMute = False Then
            soundButton.BackgroundImage = My.Resources.BTN_MUTE_ON2
        Else
            soundButton.BackgroundImage = My.Resources.BTN_MUTE_OFF2
        End If

    End Sub
    Private Sub soundButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles soundButton.MouseLeave
        If isMute = False Then
            soundButton.BackgroundImage = My.Resources.BTN_MUTE_ON1
        Else
            soundButton.BackgroundImage = My.Resources.BTN_MUTE_OFF1
        End If

    End Sub
    Private Sub DomPlayer_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' With autoConvert True the dropped paths come back as a String array; DragEnter accepts
        ' the drop only when file-drop data is present.
        Dim MyFiles() As String = e.Data.GetData(DataFormats.FileDrop, True)
        Dim myUpperBound As Integer = MyFiles.GetUpperBound(0)
        ' Room is requested for all dropped files before any slot from PlayList.count onward is
        ' written. GetUpperBound returns the last index, so three files give 2 and a request for
        ' 3.
        PlayList.MakeRoom(myUpperBound + 1)
        Dim i As Integer
        For i = 0 To myUpperBound
            AxMediaPlayer1.mediaCollection.add(MyFiles(i))

            ' Each file is loaded in turn, so currentMedia.name on the next line is that file's
            ' name, and the last file dropped is the one left loaded.
            AxMediaPlayer1.URL = MyFiles(i)

            PlayList.ListBox1.Items.Add(AxMediaPlayer1.currentMedia.name)
            ' New entries are placed after the existing ones, starting at slot PlayList.count.
            PlayList.urlArray(PlayList.count + i) = MyFiles(i)
            PlayList.mediaArray(PlayList.count + i) = AxMediaPlayer1.currentMedia.name
            ' After the loop this points at the last dropped file.
            currentIndex = PlayList.count + i

        Next

        ' Playback has already started because DomPlayer_Load set autoStart, so the UI is put in
        ' its playing state: timer on, isPause True and the pause glyph shown.
        Timer1.Enabled = True
        isPause = True
        playButton.BackgroundImage = My.Resources.BTN_PAUSE1

        Label2.Text = AxMediaPlayer1.currentMedia.name

        ' After a completed For loop, i is one past myUpperBound, so count grows by the number of
        ' files. With count 5 and three files, slots 5 to 7 are filled, currentIndex ends at 7 and
        ' count becomes 8.
        PlayList.count += i
        PlayList.Show()
        TTip.SetToolTip(playListButton, "Hide Playlist")
        isPlayListShown = True
        PictureBox1.Hide()
    End Sub

    Private Sub DomPlayer_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Copy lets the drop proceed. None rejects anything that is not a file list, so DragDrop
        ' is not raised for other data.
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub DomPlayer_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        If myFormDragging Then

            ' The form moves so that the point grabbed in MouseDown stays under the cursor,
            ' allowing for the caption and border heights. Example: grabbed at (10, 20), cursor at
            ' screen (300, 400), caption 23 and border 1 give a Location of (290, 356).
            Dim myCurrent As Point = Me.PointToScreen(New Point(e.X, e.Y))
            myCurrent.Offset((myPointClicked.X * -1), (((myPointClicked.Y + SystemInformation.CaptionHeight) _
                                                       + SystemInformation.BorderSize.Height) * -1))
            Me.Location = myCurrent

        End If

    End Sub

    Private Sub DomPlayer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Records the grab point; MouseUp ends the drag.
        myFormDragging = True
        myPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub DomPlayer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        myFormDragging = False
    End Sub

    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub

    Private Sub maxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxButton.Click

        ' The resting glyph of the new state is set at once, because the hover handlers only
        ' change it on the next mouse event.
        If isMax = False Then
            Me.WindowState = FormWindowState.Maximized
            isMax = True
            maxButton.BackgroundImage = My.Resources.BTN_SYS_RESTORE1
            TTip.SetToolTip(maxButton, "Restore Down")
        Else
            isMax = False
            Me.WindowState = FormWindowState.Normal
            maxButton.BackgroundImage = My.Resources.BTN_SYS_MAXIMIZE1
            TTip.SetToolTip(maxButton, "Maximize")
        End If

    End Sub

    Private Sub minButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minButton.Click
        Me.WindowState = FormWindowState.Minimized
        ' The cursor is still over the button, so the hover image is restored instead of the
        ' pressed one.
        minButton.BackgroundImage = My.Resources.BTN_SYS_MINIMIZE2
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' The menu is shown only in the branch that makes the border sizable, and it is hidden
        ' whenever the border is removed.
        If isSizable = False Then
            Me.FormBorderStyle = FormBorderStyle.Sizable
            MenuStrip1.Show()
            TTip.SetToolTip(PictureBox3, "None Border")
            isSizable = True
        Else
            MenuStrip1.Hide()
            Me.FormBorderStyle = FormBorderStyle.None
            TTip.SetToolTip(PictureBox3, "Show Border")
            isSizable = False
        End If
    End Sub

    Private Sub playButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playButton.Click

        ' An empty URL means nothing is loaded yet. The click first asks for a file and records it
        ' the same way addButton_Click does, then goes on to the toggle below.
        If AxMediaPlayer1.URL = "" Then
            OpenFileDialog1.FileName = ""
            ' FileName is cleared first, so a cancelled dialog leaves it empty and the test below
            ' can tell a cancel from a choice.
            OpenFileDialog1.ShowDialog()
            If OpenFileDialog1.FileName <> "" Then
                Timer1.Enabled = True
                AxMediaPlayer1.URL = OpenFileDialog1.FileName
                PictureBox1.Hide()
                AxMediaPlayer1.mediaCollection.add(OpenFileDialog1.FileName)
                PlayList.ListBox1.Items.Add(AxMediaPlayer1.currentMedia.name)
                StatusBar1.Panels(0).Text = AxMediaPlayer1.URL
                ' Room for one entry is requested before slot count is written; count is then
                ' bumped so the next entry goes after it.
                PlayList.MakeRoom(1)
                PlayList.urlArray(PlayList.count) = OpenFileDialog1.FileName
                PlayList.mediaArray(PlayList.count) = AxMediaPlayer1.currentMedia.name
                currentIndex = PlayList.count
                PlayList.count += 1
                Label2.Text = AxMediaPlayer1.currentMedia.name

                playButton.Enabled = True
                preButton.Enabled = True
                nextButton.Enabled = True
            Else
                ' Cancelling with nothing loaded disables the play button until a file is added,
                ' and nothing is played.
                playButton.Enabled = False
                Exit Sub
            End If
        Else
            ' With media already loaded, the seek bar is enabled and the click only toggles
            ' between play and pause.
            TrackBar1.Enabled = True
        End If

        ' False means stopped or paused, so this branch plays and marks the player as playing.
        ' True means playing, so the Else pauses and stops the timer, which freezes the seek bar
        ' and the scrolling title.
        If isPause = False Then

            addButton.Enabled = True

            Timer1.Enabled = True

            playButton.BackgroundImage = My.Resources.BTN_PAUSE1

            AxMediaPlayer1.Ctlcontrols.play()
            PictureBox1.Hide()
            ' The name is copied only when the player reports one; otherwise the label keeps its
            ' text.
            If AxMediaPlayer1.currentMedia.name <> "" Then
                Label2.Text = AxMediaPlayer1.currentMedia.name
            End If
            isPause = True
            stopButton.Enabled = True
            fullButton.Enabled = True


        Else

            isPause = False

            playButton.BackgroundImage = My.Resources.BTN_PLAY1
            AxMediaPlayer1.Ctlcontrols.pause()
            Timer1.Enabled = False

            fullButton.Enabled = True

        End If

    End Sub

    Private Sub stopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopButton.Click
        ' Stop keeps the loaded URL, so the next Play click plays the same file from position 0
        ' instead of opening a dialog.
        isPause = False
        stopButton.Enabled = False

        playButton.BackgroundImage = My.Resources.BTN_PLAY1

        AxMediaPlayer1.Ctlcontrols.stop()

        PictureBox1.Show()

        AxMediaPlayer1.Ctlcontrols.currentPosition = 0

        addButton.Enabled = True
        playButton.Enabled = True
    End Sub

    Private Sub preButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles preButton.Click
        ' These call the player's fastReverse and fastForward, which scan within the current file;
        ' currentIndex is not moved.
        AxMediaPlayer1.Ctlcontrols.fastReverse()
    End Sub

    Private Sub nextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextButton.Click
        AxMediaPlayer1.Ctlcontrols.fastForward()

    End Sub

    Private Sub soundButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton.Click
        ' Muting also disables the volume bar. The player's volume setting is left as it was, so
        ' unmuting restores the earlier level.
        If isMute = False Then
            soundButton.BackgroundImage = My.Resources.BTN_MUTE_OFF1
            AxMediaPlayer1.settings.mute = True
            TTip.SetToolTip(soundButton, "Mute")
            TrackBar2.Enabled = False
            isMute = True
        Else
            soundButton.BackgroundImage = My.Resources.BTN_MUTE_ON1
            AxMediaPlayer1.settings.mute = False
            TTip.SetToolTip(soundButton, "Volume")
            TrackBar2.Enabled = True
            isMute = False
        End If

    End Sub

    Private Sub addButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addButton.Click
        OpenFileDialog1.FileName = ""
        addButton.BackgroundImage = My.Resources.btn_open3
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then
            Timer1.Enabled = True
            ' With autoStart on, setting URL starts playback, which is why isPause is set True and
            ' the pause glyph shown below without a call to play.
            AxMediaPlayer1.URL = OpenFileDialog1.FileName
            PictureBox1.Hide()
            AxMediaPlayer1.mediaCollection.add(OpenFileDialog1.FileName)

            PlayList.ListBox1.Items.Add(AxMediaPlayer1.currentMedia.name)
            StatusBar1.Panels(0).Text = AxMediaPlayer1.URL
            PlayList.MakeRoom(1)
            PlayList.urlArray(PlayList.count) = OpenFileDialog1.FileName
            PlayList.mediaArray(PlayList.count) = AxMediaPlayer1.currentMedia.name
            currentIndex = PlayList.count
            PlayList.count += 1

            Label2.Text = AxMediaPlayer1.currentMedia.name

            playButton.Enabled = True
            isPause = True
            playButton.BackgroundImage = My.Resources.BTN_PAUSE1
            preButton.Enabled = True
            nextButton.Enabled = True
        Else
            ' A cancelled dialog disables Play even when a file is already loaded; the next
            ' successful add enables it again.
            playButton.Enabled = False
        End If
    End Sub

    Private Sub playListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playListButton.Click


        ' DomPlayer_DragDrop also shows the list and sets isPlayListShown True, so the next click
        ' after a drop hides the list.
        If isPlayListShown = False Then
            PlayList.Show()
            TTip.SetToolTip(playListButton, "Hide Playlist")
            isPlayListShown = True

        Else
            PlayList.Hide()
            TTip.SetToolTip(playListButton, "Show Playlist")
            isPlayListShown = False
        End If


    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The player is hidden, not closed, and nothing in this handler shows it again.
        Me.Hide()
        About.Show()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then
            ' Unlike the add button, this path sets autoStart again and does not add the file to
            ' mediaCollection; playback starts when URL is set.
            AxMediaPlayer1.settings.autoStart = True

            Timer1.Enabled = True
            AxMediaPlayer1.URL = OpenFileDialog1.FileName
            PictureBox1.Hide()
            PlayList.ListBox1.Items.Add(AxMediaPlayer1.currentMedia.name)
            StatusBar1.Panels(0).Text = AxMediaPlayer1.URL
            PlayList.MakeRoom(1)
            PlayList.urlArray(PlayList.count) = OpenFileDialog1.FileName
            PlayList.mediaArray(PlayList.count) = AxMediaPlayer1.currentMedia.name
            currentIndex = PlayList.count
            PlayList.count += 1

            Label2.Text = AxMediaPlayer1.currentMedia.name

            playButton.Enabled = True
            isPause = True
            playButton.BackgroundImage = My.Resources.BTN_PAUSE1
            preButton.Enabled = True
            nextButton.Enabled = True

        Else
            playButton.Enabled = False
        End If
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each tick refreshes the time panels, the seek bar and the scrolling title, and checks for
    ''' the end of the file. Any exception is written to the debug output instead of leaving the
    ''' handler.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            AxMediaPlayer1.currentPlaylist.setItemInfo(AxMediaPlayer1.currentMedia.name, AxMediaPlayer1.currentMedia.durationString)

            StatusBarPanel2.Text = AxMediaPlayer1.Ctlcontrols.currentPositionString

            ' The position as a fraction of the duration is scaled to the bar: 90 s into a 180 s
            ' file with Maximum 100 gives 50. Setting Value raises TrackBar1_ValueChanged, so
            ' reaching 97 loads the next entry. A zero duration gives a NaN or infinite quotient,
            ' Convert.ToInt32 throws, and the Catch skips the rest of the tick.
            TrackBar1.Value = Convert.ToInt32(AxMediaPlayer1.Ctlcontrols.currentPosition / AxMediaPlayer1.currentMedia.duration * TrackBar1.Maximum)
            StatusBarPanel3.Text = "Time: " + AxMediaPlayer1.currentMedia.durationString


            ' Scrolling title: it grows by one space per tick until it passes 40 characters, and
            ' after that each tick moves its first character to the end. Example: "Song" gains
            ' spaces until it is 41 long, then "Song   …" becomes "ong   …S".
            If Label2.Text.Length > 40 Then
                Label2.Text = Mid(Label2.Text, 2, Label2.Text.Length - 1) + Mid(Label2.Text, 1, 1)
            Else
                Label2.Text += " "
            End If
            ' The end is detected when the position text equals the duration text, for example
            ' both reading 03:25; the same reset as stopButton_Click then runs.
            If AxMediaPlayer1.Ctlcontrols.currentPositionString.Equals(AxMediaPlayer1.currentMedia.durationString) Then

                isPause = False
                stopButton.Enabled = False
                stopButton.BackgroundImage = My.Resources.BTN_STOP1
                playButton.BackgroundImage = My.Resources.BTN_PLAY1

                AxMediaPlayer1.Ctlcontrols.stop()

                PictureBox1.Show()

                AxMediaPlayer1.Ctlcontrols.currentPosition = 0

                addButton.Enabled = True
                playButton.Enabled = True

            End If

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Debug.WriteLine(ex.StackTrace)
        End Try
    End Sub

    Private Sub TrackBar1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.MouseHover
        TTip.SetToolTip(TrackBar1, TrackBar1.Value.ToString & "%")
    End Sub

    Private Sub TrackBar1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar1.MouseMove
        TTip.SetToolTip(TrackBar1, TrackBar1.Value.ToString & "%")
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll

        ' Raised when the user moves the bar. It seeks to Value divided by Maximum of the
        ' duration, so 25 on a 100 bar in a 200 s file seeks to 50 s. If an exception occurs, it
        ' is discarded and no seek happens.
        Try
            ' At the end of the bar, ValueChanged has already moved currentIndex to the next entry.
            If TrackBar1.Value = TrackBar1.Maximum Then
                AxMediaPlayer1.URL = PlayList.urlArray(currentIndex)
            End If
            ' A zero duration means no length is known, so the bar is reset to 0 instead of
            ' seeking.
            If AxMediaPlayer1.currentMedia.duration <> 0 Then
                Dim Pos As Double
                Pos = TrackBar1.Value / TrackBar1.Maximum
                AxMediaPlayer1.Ctlcontrols.currentPosition = AxMediaPlayer1.currentMedia.duration * Pos
            Else
                TrackBar1.Value = 0
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub TrackBar2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrackBar2.MouseDown
        TTip.SetToolTip(TrackBar2, TrackBar2.Value.ToString & "%")
    End Sub
    Private Sub TrackBar2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.MouseHover
        TTip.SetToolTip(TrackBar2, TrackBar2.Value.ToString & "%")
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ' The player's volume setting runs from 0 to 100, so the bar's value is passed straight
        ' through.
        AxMediaPlayer1.settings.volume = TrackBar2.Value
    End Sub

    Private Sub DomPlayer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting Value moves only the bar; Scroll is raised only by user moves, so the player's
        ' volume follows the bar only after the user drags it.
        TrackBar2.Value = 50


        MenuStrip1.Hide()
        ' autoStart makes each URL assignment start playback, and the add, open, drop and
        ' next-entry paths depend on that instead of calling play.
        AxMediaPlayer1.settings.autoStart = True

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub DomPlayer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ' Once the form has lost focus, its pixels painted Aqua are drawn transparent.
        TransparencyKey = Color.Aqua
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' The last part of the bar, from 97 to 100, loads the next entry, whether it is reached by
        ' playback or by dragging. currentIndex moves on to the next entry, and from the last one
        ' back to the first.
        If TrackBar1.Value >= 97 Then
            ' The wrap test uses ListBox1's item count, which grows with each entry added.
            If currentIndex + 1 < PlayList.ListBox1.Items.Count Then
                currentIndex += 1
                AxMediaPlayer1.URL = PlayList.urlArray(currentIndex)
            Else
                currentIndex = 0
                AxMediaPlayer1.URL = PlayList.urlArray(currentIndex)
            End If


            Timer1.Enabled = True

            PictureBox1.Hide()

            StatusBar1.Panels(0).Text = AxMediaPlayer1.URL


            Label2.Text = AxMediaPlayer1.currentMedia.name

            playButton.Enabled = True

            preButton.Enabled = True
            nextButton.Enabled = True
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click


    End Sub

    Private Sub fullButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fullButton.Click
        ' Shows the tray form's default instance; the player window is left as it is.
        tray.Show()

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' A cancelled dialog in the compact window disables its Play; it is ready again each time
        ' the window is opened.
        Form2.playButton.Enabled = True
        ' The player hides while Form2 is shown, and nothing in this handler brings it back.
        Form2.Show()
        Me.Hide()

    End Sub
End Class
