Imports System.Threading
Imports NorlaRo._0.My.Resources

Public Class MainWindowTests
    Inherits UiTest

    <Fact>
    Public Sub OpenButtonLoadsAndPlaysTheChosenFile()
        ' Wav's second argument matches the length later tests read back; for example, 40 gives
        ' "Time: 00:40". Keep it longer than any sleep, because the stub clock clamps at the
        ' duration.
        Dim file As String = Wav("open me", 3)
        Run(Sub()
                Player.Show()
                OpenWithButton(file)
                ' The Open button fills both windows. The player gets the URL, the title and the
                ' status panel, and the playlist gets one entry whose list text and media name
                ' drop the extension while urlArray keeps the full path.
                Assert.Equal(file, Player.AxMediaPlayer1.URL)
                Assert.Equal("open me", Player.Label2.Text)
                Assert.Equal(file, Player.StatusBar1.Panels(0).Text)
                Assert.Equal({"open me"}, Forms.PlayList.ListBox1.Items.Cast(Of String)())
                Assert.Equal(file, Forms.PlayList.urlArray(0))
                Assert.Equal("open me", Forms.PlayList.mediaArray(0))
                Assert.Equal(1, Forms.PlayList.count)
                ' isPause is True while the file plays and False when paused or stopped, as the
                ' pause test below confirms.
                Assert.True(Player.isPause)
                ' At the stub's rate of 1, 0.3 s of clock gives about 0.3 s of media, and 0.2
                ' leaves room for the time spent before the sleep.
                Thread.Sleep(300)
                Assert.True(Position > 0.2)
            End Sub)
    End Sub

    <Fact>
    Public Sub FileOpenAndPlayWithNothingLoadedOpenTheFileToo()
        Dim first As String = Wav("by menu", 3)
        Dim second As String = Wav("by play", 3)
        Run(Sub()
                Player.Show()
                Answer(Player.OpenFileDialog1, first)
                Raise(Player.OpenToolStripMenuItem, "Click")
                Assert.Equal(first, Player.AxMediaPlayer1.URL)
                ' Emptying the URL and clearing isPause makes the player look as if nothing were
                ' loaded, so Play opens the file dialog instead of resuming.
                Player.AxMediaPlayer1.URL = ""
                Player.isPause = False
                Answer(Player.OpenFileDialog1, second)
                Raise(Player.playButton, "Click")
                Assert.Equal(second, Player.AxMediaPlayer1.URL)
                Assert.Equal("by play", Player.Label2.Text)
                Assert.Equal(second, Player.StatusBar1.Panels(0).Text)
                ' The second open appends rather than replaces, so both entries stay in order and
                ' count reaches 2.
                Assert.Equal({"by menu", "by play"}, Forms.PlayList.ListBox1.Items.Cast(Of String)())
                Assert.Equal({first, second}, Forms.PlayList.urlArray.Take(2))
                Assert.Equal({"by menu", "by play"}, Forms.PlayList.mediaArray.Take(2))
                Assert.Equal(2, Forms.PlayList.count)
                Assert.True(Player.isPause)
                ' More than 0.1 s after 0.2 s of clock shows the file actually started, not only
                ' loaded.
                Thread.Sleep(200)
                Assert.True(Position > 0.1)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelledDialogsDisablePlayAndLoadNothing()
        Dim file As String = Wav("chosen once", 3)
        Run(Sub()
                Player.Show()
                ' Nothing as the answer stands for a cancelled dialog; each of Add, Play and File
                ' > Open must then disable Play.
                Answer(Player.OpenFileDialog1, Nothing)
                Raise(Player.addButton, "Click")
                Assert.False(Player.playButton.Enabled)
                ' Play is enabled again by hand between tries, so each of the three cancels is
                ' seen to disable it on its own.
                Player.playButton.Enabled = True
                Answer(Player.OpenFileDialog1, Nothing)
                Raise(Player.playButton, "Click")
                Assert.False(Player.playButton.Enabled)
                Player.playButton.Enabled = True
                Answer(Player.OpenFileDialog1, Nothing)
                Raise(Player.OpenToolStripMenuItem, "Click")
                Assert.False(Player.playButton.Enabled)
                ' None of the three cancels loads a file or adds a playlist entry.
                Assert.Equal("", Player.AxMediaPlayer1.URL)
                Assert.Equal(0, Forms.PlayList.ListBox1.Items.Count)
                Assert.Equal(0, Forms.PlayList.count)
                Answer(Player.OpenFileDialog1, file)
                Raise(Player.OpenToolStripMenuItem, "Click")
                ' A cancel after a file is loaded must not add a second entry, so count stays 1.
                Answer(Player.OpenFileDialog1, Nothing)
                Raise(Player.OpenToolStripMenuItem, "Click")
                Assert.Equal(1, Forms.PlayList.count)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlayButtonPausesAndResumes()
        Dim file As String = Wav("toggle", 5)
        Run(Sub()
                Player.Show()
                OpenWithButton(file)
                ' With the file playing, Play pauses: isPause turns False, the timer stops and the
                ' button shows the play image again.
                Raise(Player.playButton, "Click")
                Assert.False(Player.isPause)
                Assert.False(Player.Timer1.Enabled)
                Assert.Equal(Shade(BTN_PLAY1), Shade(Player.playButton.BackgroundImage))
                ' Exact equality holds because a paused stub clock has rate 0, so its reading
                ' cannot drift between the two calls.
                Dim paused As Double = Position
                Thread.Sleep(200)
                Assert.Equal(paused, Position)
                ' A second click resumes: the timer runs, the button shows pause, and 0.2 s later
                ' the position is more than 0.1 past the paused one.
                Raise(Player.playButton, "Click")
                Assert.True(Player.isPause)
                Assert.True(Player.Timer1.Enabled)
                Assert.Equal(Shade(BTN_PAUSE1), Shade(Player.playButton.BackgroundImage))
                Thread.Sleep(200)
                Assert.True(Position > paused + 0.1)
            End Sub)
    End Sub

    <Fact>
    Public Sub StopRewindsAndShowsTheSoundOnlyPicture()
        Dim file As String = Wav("stop", 5)
        Run(Sub()
                Player.Show()
                OpenWithButton(file)
                ' Add is disabled first so that Stop can be seen to enable it again.
                Player.addButton.Enabled = False
                Thread.Sleep(200)
                Raise(Player.stopButton, "Click")
                ' Waiting after Stop shows the position not only returns to 0 but stays there,
                ' since the stub stops at rate 0.
                Thread.Sleep(100)
                Assert.Equal(0, Position)
                Assert.False(Player.isPause)
                Assert.True(Player.PictureBox1.Visible)
                Assert.True(Player.playButton.Enabled)
                Assert.True(Player.addButton.Enabled)
                Assert.False(Player.stopButton.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub FastForwardAndReverseRunFasterThanPlay()
        Dim file As String = Wav("fast", 20)
        Run(Sub()
                Player.Show()
                OpenWithButton(file)
                ' Fast forward runs the stub at 5 s of media per second, so 0.3 s gives about 1.5
                ' s, well past the 1 asserted.
                Raise(Player.nextButton, "Click")
                Thread.Sleep(300)
                Assert.True(Position > 1)
                ' Setting the position keeps the current rate, so the jump to 10 happens mid fast
                ' forward. Reverse then runs at -5, and 0.3 s brings it to about 8.5, below 9.
                Player.AxMediaPlayer1.Ctlcontrols.currentPosition = 10
                Raise(Player.preButton, "Click")
                Thread.Sleep(300)
                Assert.True(Position < 9)
            End Sub)
    End Sub

    <Fact>
    Public Sub VolumeSliderSetsTheVolumeAndMuteLocksIt()
        Run(Sub()
                Player.Show()
                ' Setting Value in code does not raise Scroll on a WinForms TrackBar, so the test
                ' raises it to reach the handler that copies 30 into the volume.
                Player.TrackBar2.Value = 30
                Raise(Player.TrackBar2, "Scroll")
                Assert.Equal(30, Player.AxMediaPlayer1.settings.volume)
                ' Muting disables the slider, sets the "Mute" tip and shows the mute-off image; a
                ' second click restores all three.
                Raise(Player.soundButton, "Click")
                Assert.True(Player.AxMediaPlayer1.settings.mute)
                Assert.False(Player.TrackBar2.Enabled)
                Assert.Equal("Mute", Player.TTip.GetToolTip(Player.soundButton))
                Assert.Equal(Shade(BTN_MUTE_OFF1), Shade(Player.soundButton.BackgroundImage))
                Raise(Player.soundButton, "Click")
                Assert.False(Player.AxMediaPlayer1.settings.mute)
                Assert.True(Player.TrackBar2.Enabled)
                Assert.Equal("Volume", Player.TTip.GetToolTip(Player.soundButton))
                Assert.Equal(Shade(BTN_MUTE_ON1), Shade(Player.soundButton.BackgroundImage))
            End Sub)
    End Sub

    <Fact>
    Public Sub TimerShowsProgressWhilePlaying()
        Dim file As String = Wav("tick", 40)
        Run(Sub()
                Player.Show()
                OpenWithButton(file)
                ' Pausing first fixes the position at 10 s for one forced tick. Ten of 40 s gives
                ' 25 on a 0 to 100 bar, and the clocks show whole seconds: 10 as "00:10" and 40 as
                ' "00:40".
                Player.AxMediaPlayer1.Ctlcontrols.pause()
                Player.AxMediaPlayer1.Ctlcontrols.currentPosition = 10
                Raise(Player.Timer1, "Tick")
                Assert.Equal(25, Player.TrackBar1.Value)
                Assert.Equal("00:10", Player.StatusBarPanel2.Text)
                Assert.Equal("Time: 00:40", Player.StatusBarPanel3.Text)
                ' A four-letter title comes back with one trailing space after a tick; titles over
                ' 40 characters rotate instead.
                Assert.Equal("tick ", Player.Label2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MarqueeRotatesTitlesLongerThan40Characters()
        ' A 42-character title: forty x's, then "yz".
        Dim title As String = New String("x"c, 40) & "yz"
        Dim file As String = Wav("marquee", 5)
        Run(Sub()
                Player.Show()
                OpenWithButton(file)
                Player.Label2.Text = title
                Raise(Player.Timer1, "Tick")
                ' One tick moves the first character to the end, leaving 39 x's, then "yz", then
                ' the x that left the front.
                Assert.Equal(New String("x"c, 39) & "yzx", Player.Label2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReachingTheEndStopsAndRewinds()
        Dim file As String = Wav("ending", 4.5)
        Run(Sub()
                Player.Show()
                OpenWithButton(file)
                ' Paused at 4.2 s, 0.3 s short of the 4.5 s file, one tick must end playback. It
                ' rewinds to 0, shows PictureBox1 and disables Stop, while the same file stays
                ' loaded.
                Player.AxMediaPlayer1.Ctlcontrols.pause()
                Player.AxMediaPlayer1.Ctlcontrols.currentPosition = 4.2
                Raise(Player.Timer1, "Tick")
                ' The sleep shows the clock stays at 0 after the rewind rather than playing on.
                Thread.Sleep(100)
                Assert.Equal(0, Position)
                Assert.False(Player.isPause)
                Assert.True(Player.PictureBox1.Visible)
                Assert.False(Player.stopButton.Enabled)
                Assert.Equal(file, Player.AxMediaPlayer1.URL)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutADurationTheSeekBarStaysAtZero()
        ' The stub's TagLib read fails on a text file, so its duration falls back to 0.
        Dim notMedia As String = IO.Path.Combine(IO.Path.GetTempPath(), "galvofen-tests", "notes.txt")
        IO.File.WriteAllText(notMedia, "not media")
        Run(Sub()
                Player.Show()
                OpenWithButton(notMedia)
                Raise(Player.Timer1, "Tick")
                Assert.Equal(0, Player.TrackBar1.Value)
                ' With a zero duration, the seek bar goes back to 0 even after a scroll to 40.
                Player.TrackBar1.Value = 40
                Raise(Player.TrackBar1, "Scroll")
                Assert.Equal(0, Player.TrackBar1.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub DraggingTheSeekBarMovesThePosition()
        Dim file As String = Wav("seek", 40)
        Run(Sub()
                Player.Show()
                OpenWithButton(file)
                Player.AxMediaPlayer1.Ctlcontrols.pause()
                ' Paused, 50 on the bar of a 40 s file seeks to exactly 20 s, the bar value as a
                ' share of 100 times the duration.
                Player.TrackBar1.Value = 50
                Raise(Player.TrackBar1, "Scroll")
                Assert.Equal(20, Position)
                ' Scrolling to the very end with a single entry must leave the same file loaded.
                Player.TrackBar1.Value = 100
                Raise(Player.TrackBar1, "Scroll")
                Assert.Equal(file, Player.AxMediaPlayer1.URL)
            End Sub)
    End Sub

    <Fact>
    Public Sub FrameButtonsMaximiseMinimiseToggleBorderAndClose()
        Run(Sub()
                ' Xvfb has no window manager to maximise or minimise a shown window, so these run first.
                Dim main As GalvoFenPlayer = Player
                ' Each click on the max button flips between maximised and normal, and swaps the
                ' tip and image to name the next action.
                Raise(main.maxButton, "Click")
                Assert.Equal(FormWindowState.Maximized, main.WindowState)
                Assert.Equal("Restore Down", main.TTip.GetToolTip(main.maxButton))
                Assert.Equal(Shade(BTN_SYS_RESTORE1), Shade(main.maxButton.BackgroundImage))
                Raise(main.maxButton, "Click")
                Assert.Equal(FormWindowState.Normal, main.WindowState)
                Assert.Equal("Maximize", main.TTip.GetToolTip(main.maxButton))
                Assert.Equal(Shade(BTN_SYS_MAXIMIZE1), Shade(main.maxButton.BackgroundImage))
                Raise(main.minButton, "Click")
                Assert.Equal(FormWindowState.Minimized, main.WindowState)
                ' Once minimised, the window is put back to normal and shown, so the border and
                ' close checks act on a visible form.
                main.WindowState = FormWindowState.Normal
                main.Show()
                ' PictureBox3 toggles the main border from Sizable to None and back, and the menu
                ' strip is visible once the border returns.
                Raise(main.PictureBox3, "Click")
                Assert.Equal(FormBorderStyle.None, main.FormBorderStyle)
                Raise(main.PictureBox3, "Click")
                Assert.Equal(FormBorderStyle.Sizable, main.FormBorderStyle)
                Assert.True(main.MenuStrip1.Visible)
                ' Close disposes the main form, not only hides it.
                Raise(main.closeButton, "Click")
                Assert.True(main.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub MouseDragMovesTheWindowUntilReleased()
        Run(Sub()
                Player.Show()
                Player.Location = New Point(100, 100)
                ' The grab is at client (10, 20) and the move at client (60, 50), and the grab
                ' point stays under the cursor. X is the cursor's screen X less 10, and Y is its
                ' screen Y less 20, the caption height and the border height; a cursor at screen
                ' (400, 300) puts X at 390.
                Raise(Player, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 20, 0))
                Dim cursor As Point = Player.PointToScreen(New Point(60, 50))
                Raise(Player, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 60, 50, 0))
                Assert.Equal(cursor.X - 10, Player.Location.X)
                Assert.Equal(cursor.Y - 20 - SystemInformation.CaptionHeight - SystemInformation.BorderSize.Height, Player.Location.Y)
                Dim moved As Point = Player.Location
                ' After release, a move with no button held must leave the window where it is.
                Raise(Player, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 60, 50, 0))
                Raise(Player, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 90, 90, 0))
                Assert.Equal(moved, Player.Location)
            End Sub)
    End Sub

    <Fact>
    Public Sub ButtonImagesFollowHoverPressLeaveAndState()
        Run(Sub()
                Player.Show()
                ' Hover shows the play hover image. With isPause True, a press shows the pressed
                ' pause image and leaving shows the plain one, so the images follow the playing
                ' state.
                Raise(Player.playButton, "MouseHover")
                Assert.Equal(Shade(BTN_PLAY2), Shade(Player.playButton.BackgroundImage))
                Player.isPause = True
                Raise(Player.playButton, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                Assert.Equal(Shade(BTN_PAUSE3), Shade(Player.playButton.BackgroundImage))
                Raise(Player.playButton, "MouseLeave")
                Assert.Equal(Shade(BTN_PAUSE1), Shade(Player.playButton.BackgroundImage))
                ' Muting and maximising first make hover and press show the mute-off and restore
                ' images instead of the defaults.
                Raise(Player.soundButton, "Click")
                Raise(Player.soundButton, "MouseHover")
                Assert.Equal(Shade(BTN_MUTE_OFF2), Shade(Player.soundButton.BackgroundImage))
                Raise(Player.maxButton, "Click")
                Raise(Player.maxButton, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                Assert.Equal(Shade(BTN_SYS_RESTORE3), Shade(Player.maxButton.BackgroundImage))
                Raise(Player.closeButton, "MouseHover")
                Assert.Equal(Shade(BTN_SYS_CLOSE2), Shade(Player.closeButton.BackgroundImage))
            End Sub)
    End Sub
End Class
