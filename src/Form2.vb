Public Class Form2
    Private Sub Form2_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Opacity = 0.4
    End Sub                 'make the form transparent

    Private Sub Form2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        Me.Opacity = 0.4
    End Sub                         'make the form transparent

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = GalvoFenPlayer.Label2.Text       'get label information to this form
        Me.Timer1.Enabled = True                    'actived the timer
        ' The border is removed at load time, so the window cannot be moved or resized with the
        ' mouse.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None     'no any border like windows
        ' The form's BackColor is LightGray, so this makes the label blend in instead of using the
        ' designer's InfoText colour.
        Label1.BackColor = Color.LightGray          'make label background make the same colour of the form
    End Sub

    Private Sub playListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playListButton.Click
        ' Hide keeps this instance and its timer alive, so it is still current when shown again.
        Me.Hide()                       'if click the playlist button on this form then hide this form 
        GalvoFenPlayer.Show()             'show primary form
        GalvoFenPlayer.Visible = True     'must be true
    End Sub         'the playlist button on this form click function

    Private Sub playButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles playButton.MouseDown
        ' The image follows isPause: False shows the play image, True shows the pause image,
        ' matching what the next click will do.
        If GalvoFenPlayer.isPause = False Then playButton.BackgroundImage = My.Resources.BTN_PLAY3 Else playButton.BackgroundImage = My.Resources.BTN_PAUSE3
    End Sub     'make play/pause button to down state

    Private Sub playButton_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playButton.MouseHover
        If GalvoFenPlayer.isPause = False Then playButton.BackgroundImage = My.Resources.BTN_PLAY2 Else playButton.BackgroundImage = My.Resources.BTN_PAUSE2
    End Sub   'make play/pause button to hover state

    Private Sub playButton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playButton.MouseLeave
        If GalvoFenPlayer.isPause = False Then playButton.BackgroundImage = My.Resources.BTN_PLAY1 Else playButton.BackgroundImage = My.Resources.BTN_PAUSE1
    End Sub      'make play/pause button to normal state

    Private Sub preButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles preButton.MouseDown
        preButton.BackgroundImage = My.Resources.BTN_REW3       'make pre button to down state
    End Sub                                             'make pre button to down state

    Private Sub preButton_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles preButton.MouseHover
        preButton.BackgroundImage = My.Resources.BTN_REW2      'make pre button to hover state
    End Sub                                             'make pre button to hover state

    Private Sub preButton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles preButton.MouseLeave
        preButton.BackgroundImage = My.Resources.BTN_REW1       'make pre button to normal state
    End Sub                                             'make pre button to normal state

    Private Sub nextButton_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nextButton.MouseDown
        nextButton.BackgroundImage = My.Resources.BTN_FF3      'make fast forward button to down state
    End Sub                                            'make fast forward button to down state

    Private Sub nextButton_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextButton.MouseHover
        nextButton.BackgroundImage = My.Resources.BTN_FF2       'make fast forward button to hover state
    End Sub                                          'make fast forward button to hover state

    Private Sub nextButton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextButton.MouseLeave
        nextButton.BackgroundImage = My.Resources.BTN_FF1       'make fast forward button to normal state
    End Sub                                         'make fast forward button to normal state

    ''' <summary>
    ''' Timer1 has no interval set in the designer, so it ticks at the default 100 ms and copies the
    ''' main window's name and position about ten times a second.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Label1.Text = GalvoFenPlayer.Label2.Text       'change label text when playing music
        ' ProgressBar1 keeps its default range of 0 to 100, so TrackBar1.Value must stay inside
        ' that range or this assignment throws on every tick.
        Me.ProgressBar1.Value = GalvoFenPlayer.TrackBar1.Value            'make progressbar and trackbar to same
    End Sub

    Private Sub Form2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        Me.Opacity = 0.4         'make the form transparent 
    End Sub

    Private Sub Form2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        Me.Opacity = 0.4         'make the form transparent 
    End Sub

    Private Sub Form2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover
        ' Hovering is the only event that raises the opacity; every other focus or mouse event
        ' drops it back to 0.4, the designer's start value.
        Me.Opacity = 0.7         'make the form frenally
    End Sub

    Private Sub Form2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        Me.Opacity = 0.4         'make the form transparent 
    End Sub

    Private Sub stopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopButton.Click
        GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.stop()      'if click the stop button stop the playing music
    End Sub

    Private Sub preButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles preButton.Click
        GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.fastReverse()   'pre button function for fast reverse
    End Sub

    Private Sub nextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextButton.Click
        GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.fastForward()       'fast forward function for next button
    End Sub

    Private Sub playButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playButton.Click
        ' An empty URL means nothing has been loaded, so the user must pick a file before play can
        ' start.
        If GalvoFenPlayer.AxMediaPlayer1.URL = "" Then        'if player1's url is null then ......
            GalvoFenPlayer.OpenFileDialog1.FileName = ""      'forget the last choice, so a cancel chooses nothing
            GalvoFenPlayer.OpenFileDialog1.ShowDialog()       ' open file open dialog
            ' The dialog result is not checked; only an empty file name counts as no choice.
            If GalvoFenPlayer.OpenFileDialog1.FileName <> "" Then         'if it has name
                GalvoFenPlayer.Timer1.Enabled = True                    'enabled timer
                GalvoFenPlayer.AxMediaPlayer1.URL = GalvoFenPlayer.OpenFileDialog1.FileName     'copy file open dialog's url to player1 of the url
                GalvoFenPlayer.AxMediaPlayer1.mediaCollection.add(GalvoFenPlayer.OpenFileDialog1.FileName)  'add to play list
                ' This reads currentMedia after the URL is set above, so the list shows the new
                ' file's name.
                PlayList.ListBox1.Items.Add(GalvoFenPlayer.AxMediaPlayer1.currentMedia.name)              'add to list box
                GalvoFenPlayer.StatusBar1.Panels.Item(0).Text = GalvoFenPlayer.AxMediaPlayer1.URL           'get player music full path 
                PlayList.MakeRoom(1)
                PlayList.urlArray(PlayList.count) = GalvoFenPlayer.OpenFileDialog1.FileName                 'keep it in the playlist slots
                PlayList.mediaArray(PlayList.count) = GalvoFenPlayer.AxMediaPlayer1.currentMedia.name
                GalvoFenPlayer.currentIndex = PlayList.count
                PlayList.count += 1
                GalvoFenPlayer.Label2.Text = GalvoFenPlayer.AxMediaPlayer1.currentMedia.name                'change label text
                playButton.Enabled = True                    'change state
                preButton.Enabled = True                    'change state
                nextButton.Enabled = True                   'change state
            Else
                playButton.Enabled = False                  'if it hasnot no name
                Exit Sub                                    'and nothing to play
            End If
        Else
            ' The track bar is only enabled here when a file was already loaded.
            GalvoFenPlayer.TrackBar1.Enabled = True           'if the url has got file then enabled track bar
        End If
        ' isPause False means nothing is playing yet, so this branch starts playback and sets
        ' isPause True; the next click takes the Else branch and pauses.
        If GalvoFenPlayer.isPause = False Then                'if user dont press pause
            GalvoFenPlayer.addButton.Enabled = True           'change the state
            Timer1.Enabled = True                           'enable timer
            GalvoFenPlayer.playButton.BackgroundImage = My.Resources.BTN_PAUSE1  'changes the play button to pause
            GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.play()      'then player play the music
            GalvoFenPlayer.PictureBox1.Hide()                                         'if it is s video player then hide the picture
            ' The label is only overwritten when the media has a name, so an unnamed item keeps
            ' the previous text.
            If GalvoFenPlayer.AxMediaPlayer1.currentMedia.name <> "" Then             'get label for media music name
                GalvoFenPlayer.Label2.Text = GalvoFenPlayer.AxMediaPlayer1.currentMedia.name            'change label and playing name
            End If
            GalvoFenPlayer.isPause = True                                            'change pause state
            stopButton.Enabled = True
            GalvoFenPlayer.fullButton.Enabled = True                                  'change full screen button state
        Else
            GalvoFenPlayer.isPause = False              'if already pause
            playButton.BackgroundImage = My.Resources.BTN_PLAY1         'change background music to play
            GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.pause()             'player pause
            ' With the timer off, the label and progress bar stay frozen at the paused position
            ' until play turns it back on.
            Timer1.Enabled = False      'don hat enable the timer
            GalvoFenPlayer.fullButton.Enabled = True                                  'change the full screen buttop
        End If
    End Sub

End Class
