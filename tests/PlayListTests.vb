Imports System.Threading

Public Class PlayListTests
    Inherits UiTest

    ''' <summary>
    ''' One shared PlayList reached through Forms, so every test acts on the same instance.
    ''' </summary>
    Private Shared ReadOnly Property List As PlayList
        Get
            Return Forms.PlayList
        End Get
    End Property

    Private Shared Function Names() As String()
        ' The list's text in display order, so whole lists can be compared at once.
        Return List.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    Private Shared Function FileDrop(ByVal ParamArray files() As String) As DragEventArgs
        ' A drop of the given paths in the file-drop format, with Copy allowed and no effect
        ' chosen yet.
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None)
    End Function

    Private Shared Sub AddWithButton(ByVal file As String)
        ' The dialog's answer is set before the click that shows it.
        Answer(List.OpenFileDialog1, file)
        Raise(List.addButton, "Click")
    End Sub

    ''' <summary>Short files enough to fill more than the playlist's first 31 slots.</summary>
    Private Shared Function Many(ByVal howMany As Integer) As String()
        ' Each file is 1 s long and named by its index, so no two names clash.
        Return Enumerable.Range(0, howMany).Select(Function(k) Wav("many " & k, 1)).ToArray()
    End Function

    ''' <summary>A copy of the file under the same name in another folder.</summary>
    Private Shared Function Elsewhere(ByVal file As String) As String
        ' The copy keeps the file name but not the folder, so two entries can share a list name
        ' while their paths differ; overwriting lets a rerun replace an old copy.
        Dim folder As String = IO.Path.Combine(IO.Path.GetDirectoryName(file), "elsewhere")
        IO.Directory.CreateDirectory(folder)
        Dim copy As String = IO.Path.Combine(folder, IO.Path.GetFileName(file))
        IO.File.Copy(file, copy, True)
        Return copy
    End Function

    <Fact>
    Public Sub PlayListButtonShowsAndHidesThePlaylist()
        Run(Sub()
                Player.Show()
                ' The playlist button shows and hides the list, and its tip names the next action.
                Raise(Player.playListButton, "Click")
                Assert.True(List.Visible)
                Assert.Equal("Hide Playlist", Player.TTip.GetToolTip(Player.playListButton))
                Raise(Player.playListButton, "Click")
                Assert.False(List.Visible)
                Assert.Equal("Show Playlist", Player.TTip.GetToolTip(Player.playListButton))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddPlaysTheFirstFileAndQueuesTheNext()
        Dim a As String = Wav("added a", 3)
        Dim b As String = Wav("added b", 3)
        Run(Sub()
                Player.Show()
                List.Show()
                AddWithButton(a)
                ' Files added by button are listed with their extension, unlike opened or dropped
                ' ones.
                Assert.Equal({"added a.wav"}, Names())
                ' Only the first add starts playing; the second only queues, so the URL stays a.
                Assert.Equal(a, Player.AxMediaPlayer1.URL)
                Assert.True(Player.isPause)
                AddWithButton(b)
                Assert.Equal({"added a.wav", "added b.wav"}, Names())
                Assert.Equal({a, b}, List.urlArray.Take(2))
                Assert.Equal(2, List.count)
                Assert.Equal(a, Player.AxMediaPlayer1.URL)
                ' A cancelled add in the playlist adds nothing and, unlike the main window's
                ' cancels, leaves main Play enabled.
                Answer(List.OpenFileDialog1, Nothing)
                Raise(List.addButton, "Click")
                Assert.True(Player.playButton.Enabled)
                Assert.Equal(2, List.count)
                ' Twenty-nine dropped files bring the list to 31 entries, indices 0 to 30, so the
                ' next add is expected at index 31.
                Raise(List.ListBox1, "DragDrop", FileDrop(Many(29)))
                AddWithButton(b)
                Assert.Equal(32, List.count)
                Assert.Equal(b, List.urlArray(31))
            End Sub)
    End Sub

    <Fact>
    Public Sub DroppingFilesOnTheListAppendsThemAndPlaysTheLast()
        Dim a As String = Wav("first", 3)
        Dim b As String = Wav("second", 3)
        Dim c As String = Wav("third", 3)
        Run(Sub()
                Player.Show()
                List.Show()
                Raise(List.ListBox1, "DragDrop", FileDrop(a))
                ' One drop can carry several files. They append in order and the last one dropped
                ' plays.
                Raise(List.ListBox1, "DragDrop", FileDrop(b, c))
                Assert.Equal({"first", "second", "third"}, Names())
                Assert.Equal({a, b, c}, List.urlArray.Take(3))
                Assert.Equal(3, List.count)
                Assert.Equal(c, Player.AxMediaPlayer1.URL)
                Assert.Equal("third", Player.Label2.Text)
                Dim more() As String = Many(32)
                ' Thirty-two more after 3 makes 35, and the last of them, more(31), lands at index
                ' 3 + 31 = 34.
                Raise(List.ListBox1, "DragDrop", FileDrop(more))
                Assert.Equal(35, List.count)
                Assert.Equal(more(31), List.urlArray(34))
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOrEnterPlaysTheSelectedEntry()
        Dim a As String = Wav("one", 3)
        Dim b As String = Wav("two", 3)
        Run(Sub()
                Player.Show()
                List.Show()
                Raise(List.ListBox1, "DragDrop", FileDrop(a, b))
                ' A double-click before any selection is set by the test plays b, the last
                ' dropped.
                Raise(List.ListBox1, "DoubleClick")
                Assert.Equal(b, Player.AxMediaPlayer1.URL)
                List.ListBox1.SelectedIndex = 0
                Raise(List.ListBox1, "DoubleClick")
                Assert.Equal(a, Player.AxMediaPlayer1.URL)
                Assert.Equal("one", Player.Label2.Text)
                Assert.True(Player.isPause)
                List.ListBox1.SelectedIndex = 1
                ' Enter also plays the selected entry and puts its full path in the first status
                ' panel.
                Raise(List.ListBox1, "KeyUp", New KeyEventArgs(Keys.Enter))
                Assert.Equal(b, Player.AxMediaPlayer1.URL)
                Assert.Equal(b, Player.StatusBarPanel1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteKeyAndDelButtonRemoveTheSelectedEntryAndStop()
        Dim files() As String = {Wav("keep", 3), Wav("drop by key", 3), Wav("drop by button", 3)}
        Dim twin As String = Wav("twin", 3)
        Dim other As String = Elsewhere(twin)
        Run(Sub()
                Player.Show()
                List.Show()
                Raise(List.ListBox1, "DragDrop", FileDrop(files))
                List.ListBox1.SelectedIndex = 1
                ' Delete removes only the selected entry and its URL, keeping the rest in order.
                ' It also stops playback: not playing, picture shown, and position 0 after a wait.
                Raise(List.ListBox1, "KeyUp", New KeyEventArgs(Keys.Delete))
                Assert.Equal({"keep", "drop by button"}, Names())
                Assert.Equal({files(0), files(2)}, List.urlArray.Take(List.count))
                Assert.False(Player.isPause)
                Assert.True(Player.PictureBox1.Visible)
                Thread.Sleep(100)
                Assert.Equal(0, Position)
                List.ListBox1.SelectedIndex = 1
                Raise(List.del, "Click")
                Assert.Equal({"keep"}, Names())
                List.ListBox1.SelectedIndex = 0
                Raise(List.del, "Click")
                ' Deleting the last entry unloads the file and sets the status back to "Ready".
                Assert.Empty(Names())
                Assert.Equal("", Player.AxMediaPlayer1.URL)
                Assert.Equal("Ready", Player.StatusBarPanel1.Text)
                ' An entry whose name is also the first one's.
                Raise(List.ListBox1, "DragDrop", FileDrop(twin, other))
                ' Both entries read "twin". Deleting the second must remove the second path and
                ' keep the first.
                List.ListBox1.SelectedIndex = 1
                Raise(List.ListBox1, "KeyUp", New KeyEventArgs(Keys.Delete))
                Assert.Equal({twin}, List.urlArray.Take(List.count))
                ' The same must hold for the del button.
                Raise(List.ListBox1, "DragDrop", FileDrop(other))
                List.ListBox1.SelectedIndex = 1
                Raise(List.del, "Click")
                Assert.Equal({"twin"}, Names())
                Assert.Equal({twin}, List.urlArray.Take(List.count))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClearAllEmptiesTheListAndStopsButLeavesAnEmptyListAlone()
        Dim a As String = Wav("cleared", 3)
        Dim early As String = Wav("again", 3)
        Dim later As String = Elsewhere(early)
        Run(Sub()
                Player.Show()
                List.Show()
                ' Clear on an empty list leaves the welcome title as it was.
                Raise(List.clearButton, "Click")
                Assert.Equal("Welcome to GalvoFen", Player.Label2.Text)
                Raise(List.ListBox1, "DragDrop", FileDrop(a, early))
                ' Clearing a full list unloads the file, disables Stop and resets the status.
                Raise(List.clearButton, "Click")
                Assert.Empty(Names())
                Assert.Equal("", Player.AxMediaPlayer1.URL)
                Assert.False(Player.stopButton.Enabled)
                Assert.Equal("Ready", Player.StatusBarPanel1.Text)
                ' later has the same name as the cleared early. Double-clicking it must play
                ' later's own path, so nothing left from before the clear may lead the name back
                ' to early.
                Raise(List.ListBox1, "DragDrop", FileDrop(later))
                List.ListBox1.SelectedIndex = 0
                Raise(List.ListBox1, "DoubleClick")
                Assert.Equal(later, Player.AxMediaPlayer1.URL)
            End Sub)
    End Sub

    <Fact>
    Public Sub FrameButtonsAndDragWork()
        Run(Sub()
                Player.Show()
                List.Show()
                Player.Hide()
                ' The playlist starts without a border, so its PictureBox3 toggles the other way
                ' from the main window's.
                Raise(List.PictureBox3, "Click")
                Assert.Equal(FormBorderStyle.Sizable, List.FormBorderStyle)
                Raise(List.PictureBox3, "Click")
                Assert.Equal(FormBorderStyle.None, List.FormBorderStyle)
                List.Location = New Point(100, 100)
                ' Pressed at (10, 10) and moved to (40, 30), the list moves by the same 30 in X,
                ' from 100 to 130.
                Raise(List, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                Raise(List, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 30, 0))
                Raise(List, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 40, 30, 0))
                Assert.Equal(130, List.Location.X)
                ' Close hides the list and shows the main window, which was hidden above.
                Raise(List.closeButton, "Click")
                Assert.False(List.Visible)
                Assert.True(Player.Visible)
                ' Xvfb has no window manager to maximise or minimise a shown window.
                Dim hidden As New PlayList()
                ' The hidden form's max button toggles maximised and normal, and min minimises, as
                ' on the main window.
                Raise(hidden.maxButton, "Click")
                Assert.Equal(FormWindowState.Maximized, hidden.WindowState)
                Raise(hidden.maxButton, "Click")
                Assert.Equal(FormWindowState.Normal, hidden.WindowState)
                Raise(hidden.minButton, "Click")
                Assert.Equal(FormWindowState.Minimized, hidden.WindowState)
                hidden.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub DroppingOnTheMainWindowAppendsToThePlaylistAndOpensIt()
        Dim a As String = Wav("opened", 3)
        Dim b As String = Wav("dropped", 3)
        Run(Sub()
                Player.Show()
                OpenWithButton(a)
                ' A drop on the main window appends to the playlist, shows it and plays the
                ' dropped file; the earlier entry can still be played from the list.
                Raise(Player, "DragDrop", FileDrop(b))
                Assert.Equal({"opened", "dropped"}, Names())
                Assert.Equal({a, b}, List.urlArray.Take(2))
                Assert.Equal(2, List.count)
                Assert.Equal(b, Player.AxMediaPlayer1.URL)
                Assert.True(List.Visible)
                List.ListBox1.SelectedIndex = 0
                Raise(List.ListBox1, "DoubleClick")
                Assert.Equal(a, Player.AxMediaPlayer1.URL)
                Dim text As New DragEventArgs(New DataObject(DataFormats.Text, "x"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
                ' DragEnter refuses text with None and accepts files with Copy.
                Raise(Player, "DragEnter", text)
                Assert.Equal(DragDropEffects.None, text.Effect)
                Dim files As DragEventArgs = FileDrop(a)
                Raise(Player, "DragEnter", files)
                Assert.Equal(DragDropEffects.Copy, files.Effect)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReachingTheEndOfTheBarPlaysTheNextEntryAndWrapsToTheFirst()
        Dim files() As String = {Wav("n1", 3), Wav("n2", 3), Wav("n3", 3)}
        Run(Sub()
                Player.Show()
                Raise(List.ListBox1, "DragDrop", FileDrop(files))
                List.ListBox1.SelectedIndex = 0
                Raise(List.ListBox1, "DoubleClick")
                ' Setting the bar to 97 alone moves to the next entry, and after n3 it wraps to
                ' n1. The bar goes back to 0 each time so the next 97 is a change again.
                For Each expected As String In {files(1), files(2), files(0)}
                    Player.TrackBar1.Value = 97
                    Assert.Equal(expected, Player.AxMediaPlayer1.URL)
                    Player.TrackBar1.Value = 0
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub NextEntryFollowsTheEntryPlayingHoweverItWasStarted()
        Dim a As String = Wav("p1", 3)
        Dim b As String = Wav("p2", 3)
        Dim c As String = Wav("p3", 3)
        Run(Sub()
                Player.Show()
                ' Next must follow the entry playing, however it started. After b is opened
                ' second, next wraps to a. After c is dropped on the main window as the third of
                ' three, it wraps to a. After b is dropped on the list as the fourth of four, it
                ' wraps to a again.
                OpenWithButton(a)
                OpenWithButton(b)
                Player.TrackBar1.Value = 97
                Assert.Equal(a, Player.AxMediaPlayer1.URL)
                Player.TrackBar1.Value = 0
                Raise(Player, "DragDrop", FileDrop(c))
                Player.TrackBar1.Value = 97
                Assert.Equal(a, Player.AxMediaPlayer1.URL)
                Player.TrackBar1.Value = 0
                Raise(List.ListBox1, "DragDrop", FileDrop(b))
                Player.TrackBar1.Value = 97
                Assert.Equal(a, Player.AxMediaPlayer1.URL)
                Player.TrackBar1.Value = 0
                List.ListBox1.SelectedIndex = 0
                ' After a plays and the list is cleared, adding only c makes a one-entry list,
                ' whose next wraps back to c itself.
                Raise(List.ListBox1, "DoubleClick")
                Raise(List.clearButton, "Click")
                AddWithButton(c)
                Player.TrackBar1.Value = 97
                Assert.Equal(c, Player.AxMediaPlayer1.URL)
            End Sub)
    End Sub
End Class
