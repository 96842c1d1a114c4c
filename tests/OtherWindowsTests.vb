Imports System.Threading
Imports NorlaRo._0.My.Resources

Public Class OtherWindowsTests
    Inherits UiTest

    <Fact>
    Public Sub AboutHidesTheMainWindowUntilItIsClosed()
        Run(Sub()
                Player.Show()
                ' Help > About hides the main window while the box is open. OK closes and disposes
                ' the box, and its FormClosed handler shows the main window again.
                Raise(Player.AboutToolStripMenuItem, "Click")
                Dim box As About = Forms.About
                Assert.False(Player.Visible)
                Assert.True(box.Visible)
                Raise(box.OKButton, "Click")
                Assert.True(box.IsDisposed)
                Assert.True(Player.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CompactWindowFollowsAndDrivesTheMainPlayer()
        Dim file As String = Wav("compact", 40)
        Run(Sub()
                Player.Show()
                ' PictureBox4 swaps the main window for the compact Form2.
                Raise(Player.PictureBox4, "Click")
                Dim compact As Form2 = Forms.Form2
                Assert.True(compact.Visible)
                Assert.False(Player.Visible)
                ' Compact Play with nothing loaded uses the main window's open dialog, so the file
                ' lands in the main player, its timer and the playlist.
                Answer(Player.OpenFileDialog1, file)
                Raise(compact.playButton, "Click")
                Assert.True(Player.Timer1.Enabled)
                Assert.Equal(file, Player.AxMediaPlayer1.URL)
                Assert.Equal({"compact"}, Forms.PlayList.ListBox1.Items.Cast(Of String)())
                Assert.Equal(file, Forms.PlayList.urlArray(0))
                Assert.True(Player.isPause)
                ' Paused at 10 s of 40, both timers are ticked by hand, main first. The compact
                ' bar must show 25 and copy the main title.
                Player.AxMediaPlayer1.Ctlcontrols.pause()
                Player.AxMediaPlayer1.Ctlcontrols.currentPosition = 10
                Raise(Player.Timer1, "Tick")
                Raise(compact.Timer1, "Tick")
                Assert.Equal(25, compact.ProgressBar1.Value)
                Assert.Equal(Player.Label2.Text, compact.Label1.Text)
                ' Compact Play pauses and freezes the position. Next and previous then run the
                ' stub at 5 and -5, so 0.2 s moves about 1 s each way, more than the 0.5 asserted.
                Raise(compact.playButton, "Click")
                Assert.False(Player.isPause)
                Dim paused As Double = Position
                Thread.Sleep(150)
                Assert.Equal(paused, Position)
                Raise(compact.nextButton, "Click")
                Thread.Sleep(200)
                Dim forward As Double = Position
                Assert.True(forward > paused + 0.5)
                Raise(compact.preButton, "Click")
                Thread.Sleep(200)
                Assert.True(Position < forward - 0.5)
                ' Stop rewinds at once, so no sleep is needed before checking 0.
                Raise(compact.stopButton, "Click")
                Assert.Equal(0, Position)
                ' The playlist button leaves the compact window and brings the main one back.
                Raise(compact.playListButton, "Click")
                Assert.False(compact.Visible)
                Assert.True(Player.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CompactPlayWithNothingLoadedAndCancelledDisablesIt()
        Run(Sub()
                Player.Show()
                Raise(Player.PictureBox4, "Click")
                ' A cancelled open from the compact window disables its Play and leaves nothing
                ' loaded or playing; leaving and reopening the compact window enables Play again.
                Answer(Player.OpenFileDialog1, Nothing)
                Raise(Forms.Form2.playButton, "Click")
                Assert.False(Forms.Form2.playButton.Enabled)
                Assert.Equal("", Player.AxMediaPlayer1.URL)
                Assert.False(Player.isPause)
                Raise(Forms.Form2.playListButton, "Click")
                Raise(Player.PictureBox4, "Click")
                Assert.True(Forms.Form2.playButton.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub CompactWindowImagesAndOpacityFollowTheMouse()
        Run(Sub()
                ' Hover raises Opacity to 0.7 and leaving drops it to 0.4, compared to two
                ' decimals.
                Forms.Form2.Show()
                Dim compact As Form2 = Forms.Form2
                Raise(compact, "MouseHover")
                Assert.Equal(0.7, compact.Opacity, 2)
                Raise(compact, "MouseLeave")
                Assert.Equal(0.4, compact.Opacity, 2)
                Raise(compact.playButton, "MouseHover")
                Assert.Equal(Shade(BTN_PLAY2), Shade(compact.playButton.BackgroundImage))
                ' The compact Play images follow the main player's isPause, as the main window's
                ' do.
                Player.isPause = True
                Raise(compact.playButton, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                Assert.Equal(Shade(BTN_PAUSE3), Shade(compact.playButton.BackgroundImage))
                Raise(compact.playButton, "MouseLeave")
                Assert.Equal(Shade(BTN_PAUSE1), Shade(compact.playButton.BackgroundImage))
            End Sub)
    End Sub

    <Fact>
    Public Sub TrayHidesThePlayerBehindItsIconAndBringsItBack()
        Run(Sub()
                Player.Show()
                ' The tray copies the seek bar: 40 when it opens, then 60 after a click on its
                ' icon, with the title showing "60%". A double-click brings the player back.
                Player.TrackBar1.Value = 40
                Raise(Player.fullButton, "Click")
                Dim icon As tray = Forms.tray
                Assert.False(icon.Visible)
                Assert.False(Player.Visible)
                Assert.Equal("..GalvoFen..", icon.Icon1.BalloonTipText)
                Assert.Same(icon.mytray, icon.Icon1.ContextMenuStrip)
                Assert.Equal(40, icon.ProgressBar1.Value)
                Player.TrackBar1.Value = 60
                Raise(icon.Icon1, "Click")
                Assert.Equal(60, icon.ProgressBar1.Value)
                Assert.Equal("60%", icon.Icon1.BalloonTipTitle)
                Raise(icon.Icon1, "MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                Assert.True(Player.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrayExitEndsTheProgram()
        Run(Sub()
                Dim main As GalvoFenPlayer = Player
                main.Show()
                Raise(main.fullButton, "Click")
                ' Exit from the tray menu disposes the main form and leaves no form open.
                Raise(Forms.tray.ExitToolStripMenuItem, "Click")
                Assert.True(main.IsDisposed)
                Assert.Equal(0, Application.OpenForms.Count)
                ' Exit leaves a quit message for this thread, which would end the next test's file dialog.
                Application.DoEvents()
            End Sub)
    End Sub
End Class
