''' <summary>
''' Drives startup the way the application framework does, then checks that the main form is the
''' default player instance and that, once shown, its menu is hidden, its slider reads 50 and
''' autostart is on.
''' </summary>
Public Class StartTests
    Inherits UiTest

    <Fact>
    Public Sub StartOpensThePlayerWithMenuHiddenVolumeAt50AndAutoStart()
        Run(Sub()
                Dim app As New NorlaRo._0.My.MyApplication()
                ' This protected step sets the main form, which the `get_MainForm` call on the
                ' next line then reads back.
                CallHidden(app, "OnCreateMainForm")
                Dim main As Form = CType(CallHidden(app, "get_MainForm"), Form)
                Assert.Same(Player, main)
                main.Show()
                Assert.False(Player.MenuStrip1.Visible)
                Assert.Equal(50, Player.TrackBar2.Value)
                Assert.True(Player.AxMediaPlayer1.settings.autoStart)
            End Sub)
    End Sub
End Class
