''' <summary>
''' Keeps the application in the notification area from a hidden form: on first show it hides itself
''' and the player, then its icon's balloon reports the player's TrackBar1 value as a percentage.
''' Clicks refresh that balloon, a double click restores the player and menu, and the Exit item ends
''' the application.
''' </summary>
Public Class tray

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()

    End Sub


    Private Sub tray_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Visible = False
        Icon1.BalloonTipIcon = ToolTipIcon.Info
        Icon1.ContextMenuStrip = mytray
        Icon1.BalloonTipText = "..GalvoFen.."
        ' Setting Value throws unless the trackbar value lies within the bar's Minimum and
        ' Maximum.
        ProgressBar1.Value = GalvoFenPlayer.TrackBar1.Value

        Icon1.Container.Add(ProgressBar1)
        ' The bar stays on this hidden form, so the balloon's title shows its value.
        Icon1.BalloonTipTitle = ProgressBar1.Value.ToString & "%"
        Icon1.ShowBalloonTip(1000)
        Icon1.Icon = Me.Icon
        ' With both forms hidden, only the icon remains, and a double click shows the player
        ' again.
        GalvoFenPlayer.Hide()
    End Sub

    Private Sub Icon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Icon1.Click
        ProgressBar1.Visible = True
        ProgressBar1.Value = GalvoFenPlayer.TrackBar1.Value
        Icon1.Container.Add(ProgressBar1)
        Icon1.BalloonTipTitle = ProgressBar1.Value.ToString & "%"
        Icon1.ShowBalloonTip(1000)
    End Sub

    ''' <summary>
    ''' A single click raises both Click and MouseClick, so this repeats Icon1_Click's refresh for
    ''' the same click.
    ''' </summary>
    Private Sub Icon1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Icon1.MouseClick
        ProgressBar1.Visible = True
        ProgressBar1.Value = GalvoFenPlayer.TrackBar1.Value
        Icon1.Container.Add(ProgressBar1)
        Icon1.BalloonTipTitle = ProgressBar1.Value.ToString & "%"
        Icon1.ShowBalloonTip(1000)
    End Sub

    Private Sub Icon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Icon1.MouseDoubleClick
        GalvoFenPlayer.Show()
        mytray.Show()
    End Sub

    Private Sub mytray_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mytray.MouseClick
        mytray.Visible = True
        mytray.Show()
    End Sub

End Class
