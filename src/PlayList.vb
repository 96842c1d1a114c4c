''' <summary>
''' Keeps a playlist window in step with the GalvoFenPlayer form's media player. Files arrive by
''' drag and drop or through OpenFileDialog1, and each one goes into ListBox1 and into the parallel
''' urlArray and mediaArray slots, with count tracking how many slots are filled. Double-click or
''' Enter finds the selected name in mediaArray and loads that slot's path into AxMediaPlayer1.
''' Delete or the del button drops the selected slot, moves the player to a neighbouring entry and
''' then stops playback. Adding code calls MakeRoom before writing a slot. The remaining handlers
''' swap button images, drag the borderless window, and toggle its border and size.
''' </summary>
Public Class PlayList
    Dim isSizable As Boolean = False  'When the Window resize
    Dim isMax As Boolean = False      'Window maximize
    ''' <summary>
    ''' Each playlist entry is kept in two parallel slots: urlArray(k) holds the full path and
    ''' mediaArray(k) the name shown in ListBox1, in the list's order. Both arrays start with 31
    ''' slots (indices 0 to 30); each add first calls MakeRoom, so the new entries fit and the
    ''' slots past the last entry stay empty.
    ''' </summary>
    Public urlArray(30), mediaArray(30) As String
    ''' <summary>
    ''' Number of filled slots, which is also the index where the next added entry is written; the
    ''' add paths raise it, the delete paths lower it, and clearButton_Click resets it to 0.
    ''' </summary>
    Public count As Integer = 0

    ''' <summary>
    ''' Grows both arrays before adding entries are written from slot count, keeping 30 empty
    ''' slots past the last of them.
    ''' </summary>
    Public Sub MakeRoom(ByVal adding As Integer)
        ' ReDim Preserve keeps the existing slots and sets the new upper bound. For example, count
        ' 5 and adding 3 give an upper bound of 37, so there are 38 slots; entries go into slots 5
        ' to 7 and slots 8 to 37 stay free. When the arrays are already longer than that, the call
        ' shrinks them, dropping only the slots past the new upper bound.
        ReDim Preserve urlArray(count + adding + 29), mediaArray(count + adding + 29)
    End Sub

    ''' <summary>
    ''' PlayList_MouseDown has no Handles clause, so it is hooked here; it starts the window drag
    ''' that MouseMove and MouseUp carry on and end.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler MouseDown, AddressOf PlayList_MouseDown
    End Sub

    'ListBox1_DragDrop
    Private Sub ListBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragDrop
        ' With autoConvert set to True, the FileDrop data is the array of dropped paths. DragEnter
        ' allows a drop only when that format is present.
        Dim filename As String() = e.Data.GetData(DataFormats.FileDrop, True)
        ' The last index of the dropped files. For example, 3 dropped files give 2.
        Dim upperBound As Integer = filename.GetUpperBound(0)
        ' Makes room for every dropped file before slots count to count + upperBound are written.
        MakeRoom(upperBound + 1)
        Dim i As Integer
        For i = 0 To upperBound
            ' Each file is added to the media collection and also set as the player's URL, so that
            ' currentMedia.name gives the display name for both the list and mediaArray. When the
            ' loop ends, the last dropped file is the one loaded.
            GalvoFenPlayer.AxMediaPlayer1.mediaCollection.add(filename(i))
            GalvoFenPlayer.AxMediaPlayer1.URL = filename(i)
            ListBox1.Items.Add(GalvoFenPlayer.AxMediaPlayer1.currentMedia.name)
            urlArray(Me.count + i) = filename(i)
            GalvoFenPlayer.currentIndex = Me.count + i
            mediaArray(Me.count + i) = GalvoFenPlayer.AxMediaPlayer1.currentMedia.name
        Next
        ' After a For loop finishes, i is one past upperBound, which is the number of dropped
        ' files. For example, with 3 files i is 3, so a count of 5 becomes 8.
        Me.count = Me.count + i
        ' The player now holds the last dropped file, so the timer, the pause image and Label2 are
        ' set to match it.
        GalvoFenPlayer.Timer1.Enabled = True
        GalvoFenPlayer.isPause = True
        GalvoFenPlayer.playButton.BackgroundImage = My.Resources.BTN_PAUSE1
        GalvoFenPlayer.Label2.Text = GalvoFenPlayer.AxMediaPlayer1.currentMedia.name
        GalvoFenPlayer.PictureBox1.Hide()
    End Sub

    'ListBox1_DragEnter
    Private Sub ListBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragEnter
        ' Offering Copy only for file lists means that any other kind of data gets the None effect
        ' and cannot be dropped on the list.
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    'ListBox1_DoubleClick
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        ' With no selection there is nothing to look up.
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        Dim i As Integer
        Dim count As Integer = 0
        ' Scans every slot, including the empty ones past count, which never equal the selected
        ' name. If several entries share the name, the loop keeps going, so the last matching slot
        ' is the one left in the player and in currentIndex.
        For i = 0 To urlArray.Length - 1
            If ListBox1.SelectedItem.Equals(mediaArray(i)) Then
                GalvoFenPlayer.AxMediaPlayer1.URL = urlArray(i)
                GalvoFenPlayer.currentIndex = i
                GalvoFenPlayer.StatusBarPanel1.Text = urlArray(i)
                GalvoFenPlayer.Label2.Text = mediaArray(i)
                count = count + 1
            End If
        Next
        ' The local count, which shadows the field, tells whether any slot matched; playback
        ' starts only in that case.
        If Not count = 0 Then
            GalvoFenPlayer.addButton.Enabled = True
            GalvoFenPlayer.Timer1.Enabled = True
            GalvoFenPlayer.playButton.BackgroundImage = My.Resources.BTN_PAUSE1
            GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.play()
            GalvoFenPlayer.PictureBox1.Hide()
            GalvoFenPlayer.isPause = True
            GalvoFenPlayer.stopButton.Enabled = True
            GalvoFenPlayer.fullButton.Enabled = True
        End If
    End Sub

    'ListBox1_KeyUp
    Private Sub ListBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyUp
        Dim i As Integer
        If e.KeyCode = Keys.Delete And ListBox1.SelectedItem <> "" Then
            ' The For bound is read once, so lowering count inside the loop does not shorten this
            ' pass.
            For i = 0 To count - 1
                ' The slots keep the list's order, so the selected entry's slot is the one at its
                ' index, even where another entry has the same name.
                If ListBox1.SelectedItem = mediaArray(i) And i = ListBox1.SelectedIndex Then
                    ' The selected entry is not the first. Its slot takes the path and name of the
                    ' entry before it, and the player loads that file, which is entry i - 1 once
                    ' the slot leaves the arrays below.
                    If ListBox1.SelectedIndex - 1 <> -1 Then
                        urlArray(i) = urlArray(i - 1)
                        mediaArray(i) = mediaArray(i - 1)
                        GalvoFenPlayer.Label2.Text = ListBox1.Items(ListBox1.SelectedIndex - 1)
                        GalvoFenPlayer.AxMediaPlayer1.URL = urlArray(i)
                        GalvoFenPlayer.currentIndex = i - 1
                        GalvoFenPlayer.StatusBarPanel1.Text = urlArray(i)
                        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                    Else
                        ' The selected entry is the first one. If it is also the only one, the
                        ' player is emptied and the labels return to their idle text.
                        If ListBox1.Items.Count = 1 Then
                            GalvoFenPlayer.StatusBarPanel1.Text = "Ready"
                            GalvoFenPlayer.Label2.Text = "Welcome to GalvoFenPlayer..."
                            GalvoFenPlayer.AxMediaPlayer1.URL = ""
                            ListBox1.Items.Remove(ListBox1.SelectedItem)
                        Else
                            ' First entry with others after it: its slot takes the next entry's
                            ' path and name, and the player loads that file. For example, with A,
                            ' B, C and A deleted, slot 0 becomes B, the copy below leaves B, C in
                            ' slots 0 and 1, and currentIndex 0 points at B.
                            If ListBox1.Items(ListBox1.SelectedIndex + 1) <> "" Then
                                GalvoFenPlayer.Label2.Text = ListBox1.Items(ListBox1.SelectedIndex + 1)
                                urlArray(i) = urlArray(i + 1)
                                GalvoFenPlayer.StatusBarPanel1.Text = urlArray(i)
                                mediaArray(i) = mediaArray(i + 1)
                                GalvoFenPlayer.AxMediaPlayer1.URL = urlArray(i)
                                GalvoFenPlayer.currentIndex = i
                                ListBox1.Items.Remove(ListBox1.SelectedItem)
                            End If

                        End If
                    End If
                    ' The deleted entry's slot leaves both arrays, and the later slots move up.
                    Array.Copy(urlArray, i + 1, urlArray, i, urlArray.Length - i - 1)
                    Array.Copy(mediaArray, i + 1, mediaArray, i, mediaArray.Length - i - 1)
                    count = count - 1
                End If
            Next
            ' Whatever was deleted, playback is stopped, rewound to position 0 and shown with the
            ' play image, and the add and play buttons are re-enabled.
            GalvoFenPlayer.isPause = False
            GalvoFenPlayer.stopButton.Enabled = False
            GalvoFenPlayer.playButton.BackgroundImage = My.Resources.BTN_PLAY1
            GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.stop()
            GalvoFenPlayer.PictureBox1.Show()
            GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.currentPosition = 0
            GalvoFenPlayer.addButton.Enabled = True
            GalvoFenPlayer.playButton.Enabled = True
            GalvoFenPlayer.fullButton.Enabled = False
            ListBox1.Items.Remove(ListBox1.SelectedItem)
        ElseIf e.KeyCode = Keys.Return And ListBox1.SelectedItem <> "" Then
            ' The Enter key runs the same lookup and start sequence as ListBox1_DoubleClick, with
            ' its own local count shadowing the field.
            Dim count As Integer = 0
            For i = 0 To urlArray.Length - 1
                If ListBox1.SelectedItem.Equals(mediaArray(i)) Then
                    GalvoFenPlayer.AxMediaPlayer1.URL = urlArray(i)
                    GalvoFenPlayer.currentIndex = i
                    GalvoFenPlayer.StatusBarPanel1.Text = urlArray(i)
                    GalvoFenPlayer.Label2.Text = mediaArray(i)
                    count = count + 1
                End If
            Next
            If Not count = 0 Then
                GalvoFenPlayer.addButton.Enabled = True
                GalvoFenPlayer.Timer1.Enabled = True
                GalvoFenPlayer.playButton.BackgroundImage = My.Resources.BTN_PAUSE1
                GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.play()
                GalvoFenPlayer.PictureBox1.Hide()
                GalvoFenPlayer.isPause = True
                GalvoFenPlayer.stopButton.Enabled = True
                GalvoFenPlayer.fullButton.Enabled = True
            End If
        End If
    End Sub

    'addButton_Click
    Private Sub addButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addButton.Click
        Dim tmp() As String
        ' FileName is cleared first so that an empty FileName after the dialog means it was
        ' cancelled; the dialog's return value is not read.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        Dim sname As String
        If OpenFileDialog1.FileName <> "" Then
            ' With autoStart set, assigning a URL below starts playback at once.
            GalvoFenPlayer.AxMediaPlayer1.settings.autoStart = True
            GalvoFenPlayer.Timer1.Enabled = True
            sname = OpenFileDialog1.FileName
            MakeRoom(1)
            ' An empty list makes the chosen file the player's current URL at index 0. Otherwise
            ' the file is only appended to the media collection, and what is playing stays
            ' unchanged.
            If ListBox1.Items.Count = 0 Then
                GalvoFenPlayer.AxMediaPlayer1.URL = OpenFileDialog1.FileName
                GalvoFenPlayer.currentIndex = 0
                GalvoFenPlayer.PictureBox1.Hide()
                ' The text after the last directory separator is the display name. For example,
                ' "C:\Music\a.mp3" on Windows gives "a.mp3". It is stored in mediaArray so the list
                ' lookups match it.
                tmp = Split(sname, IO.Path.DirectorySeparatorChar)
                ListBox1.Items.Add(tmp(tmp.Length - 1))
                ' The status bar shows the full path, while the list shows only the file name.
                GalvoFenPlayer.StatusBar1.Panels(0).Text = GalvoFenPlayer.AxMediaPlayer1.URL
                urlArray(Me.count) = OpenFileDialog1.FileName
                mediaArray(Me.count) = tmp(tmp.Length - 1)
                Me.count = Me.count + 1
                GalvoFenPlayer.Label2.Text = GalvoFenPlayer.AxMediaPlayer1.currentMedia.name
                GalvoFenPlayer.playButton.Enabled = True
                GalvoFenPlayer.isPause = True
                GalvoFenPlayer.playButton.BackgroundImage = My.Resources.BTN_PAUSE1
                GalvoFenPlayer.fullButton.Enabled = False
                GalvoFenPlayer.preButton.Enabled = True
                GalvoFenPlayer.nextButton.Enabled = True
            Else
                GalvoFenPlayer.PictureBox1.Hide()
                GalvoFenPlayer.AxMediaPlayer1.mediaCollection.add(sname)
                tmp = Split(sname, IO.Path.DirectorySeparatorChar)
                ListBox1.Items.Add(tmp(tmp.Length - 1))
                urlArray(Me.count) = OpenFileDialog1.FileName
                mediaArray(Me.count) = tmp(tmp.Length - 1)
                Me.count = Me.count + 1
                GalvoFenPlayer.playButton.Enabled = True
                GalvoFenPlayer.isPause = True
                GalvoFenPlayer.playButton.BackgroundImage = My.Resources.BTN_PAUSE1
                GalvoFenPlayer.fullButton.Enabled = False
                GalvoFenPlayer.preButton.Enabled = True
                GalvoFenPlayer.nextButton.Enabled = True
            End If
        Else
            ' A cancelled dialog disables the play button while the list is empty.
            GalvoFenPlayer.playButton.Enabled = ListBox1.Items.Count <> 0
        End If
    End Sub

    'del_Click
    Private Sub del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles del.Click
        ' Runs the same removal as the Delete key in ListBox1_KeyUp, but without its check for a
        ' selection. With nothing selected, SelectedIndex is -1, so no slot matches, yet the stop
        ' sequence after the loop still runs.
        Dim i As Integer
        For i = 0 To count - 1
            ' As with the Delete key, the selected entry's slot is the one at its index.
            If ListBox1.SelectedItem = mediaArray(i) And i = ListBox1.SelectedIndex Then
                ' Not the first entry: the slot takes the previous entry's values and the player
                ' moves to it, so after the shift below currentIndex i - 1 is that entry.
                If ListBox1.SelectedIndex - 1 <> -1 Then
                    urlArray(i) = urlArray(i - 1)
                    mediaArray(i) = mediaArray(i - 1)
                    GalvoFenPlayer.Label2.Text = ListBox1.Items(ListBox1.SelectedIndex - 1)
                    GalvoFenPlayer.AxMediaPlayer1.URL = urlArray(i)
                    GalvoFenPlayer.currentIndex = i - 1
                    GalvoFenPlayer.StatusBarPanel1.Text = urlArray(i)
                    ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                Else
                    ' Only entry: the player is emptied. Here Label2 reads "Ready", where the
                    ' Delete key shows a welcome text.
                    If ListBox1.Items.Count = 1 Then
                        GalvoFenPlayer.StatusBarPanel1.Text = "Ready"
                        GalvoFenPlayer.Label2.Text = "Ready"
                        GalvoFenPlayer.AxMediaPlayer1.URL = ""
                        ListBox1.Items.Remove(ListBox1.SelectedItem)
                    Else
                        If ListBox1.Items(ListBox1.SelectedIndex + 1) <> "" Then
                            GalvoFenPlayer.Label2.Text = ListBox1.Items(ListBox1.SelectedIndex + 1)
                            urlArray(i) = urlArray(i + 1)
                            GalvoFenPlayer.StatusBarPanel1.Text = urlArray(i)
                            mediaArray(i) = mediaArray(i + 1)
                            GalvoFenPlayer.AxMediaPlayer1.URL = urlArray(i)
                            GalvoFenPlayer.currentIndex = i
                            ListBox1.Items.Remove(ListBox1.SelectedItem)
                        End If
                    End If

                End If
                Array.Copy(urlArray, i + 1, urlArray, i, urlArray.Length - i - 1)
                Array.Copy(mediaArray, i + 1, mediaArray, i, mediaArray.Length - i - 1)
                count = count - 1
            End If
        Next
        GalvoFenPlayer.isPause = False
        GalvoFenPlayer.stopButton.Enabled = False
        GalvoFenPlayer.playButton.BackgroundImage = My.Resources.BTN_PLAY1
        GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.stop()
        GalvoFenPlayer.PictureBox1.Show()
        GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.currentPosition = 0
        GalvoFenPlayer.addButton.Enabled = True
        GalvoFenPlayer.playButton.Enabled = True
        GalvoFenPlayer.fullButton.Enabled = False
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub

    'clearButton_Click
    Private Sub clearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearButton.Click
        ' An empty list leaves the player untouched.
        If ListBox1.Items.Count <> 0 Then
            ListBox1.Items.Clear()
            count = 0
            ' ReDim without Preserve gives both arrays 31 new empty slots, as at start.
            ReDim urlArray(30), mediaArray(30)
            ' Playback is stopped before the URL is emptied, and the labels go back to their idle
            ' text.
            GalvoFenPlayer.AxMediaPlayer1.Ctlcontrols.stop()
            GalvoFenPlayer.AxMediaPlayer1.URL = ""
            GalvoFenPlayer.stopButton.Enabled = False
            GalvoFenPlayer.playButton.BackgroundImage = My.Resources.BTN_PLAY1
            GalvoFenPlayer.Label2.Text = "Welcome to CALVELIOPlayer..."
            GalvoFenPlayer.StatusBarPanel1.Text = "Ready"
        End If
    End Sub

    ''''''''''''''''''''''''''''Dealing with MouseDown, MouseHover and MouseLeave Event '''''''
    Private Sub addButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles addButton.MouseDown
        ' Each button swaps among three images: the one ending in 3 while pressed, 2 on hover and
        ' 1 after the pointer leaves.
        addButton.BackgroundImage = My.Resources.add3
    End Sub

    Private Sub addButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles addButton.MouseHover
        addButton.BackgroundImage = My.Resources.add2
    End Sub

    Private Sub addButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles addButton.MouseLeave
        addButton.BackgroundImage = My.Resources.add1
    End Sub

    Private Sub del_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles del.MouseDown
        del.BackgroundImage = My.Resources.del3
    End Sub

    Private Sub del_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles del.MouseHover
        del.BackgroundImage = My.Resources.del2
    End Sub

    Private Sub del_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles del.MouseLeave
        del.BackgroundImage = My.Resources.del1
    End Sub


    ''' <summary>
    ''' PictureBox3 has only the hover and leave images; it has no pressed image.
    ''' </summary>
    Private Sub PictureBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseHover
        PictureBox3.BackgroundImage = My.Resources.change2
    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.BackgroundImage = My.Resources.change1
    End Sub

    Private Sub closeButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles closeButton.MouseDown
        closeButton.BackgroundImage = My.Resources.BTN_SYS_CLOSE3
    End Sub

    Private Sub closeButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.MouseHover
        closeButton.BackgroundImage = My.Resources.BTN_SYS_CLOSE2
    End Sub

    Private Sub closeButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.MouseLeave
        closeButton.BackgroundImage = My.Resources.BTN_SYS_CLOSE1
    End Sub

    Private Sub minButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles minButton.MouseDown
        minButton.BackgroundImage = My.Resources.BTN_SYS_MINIMIZE3
    End Sub

    Private Sub minButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles minButton.MouseHover
        minButton.BackgroundImage = My.Resources.BTN_SYS_MINIMIZE2
    End Sub

    Private Sub minButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles minButton.MouseLeave
        minButton.BackgroundImage = My.Resources.BTN_SYS_MINIMIZE1
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    'Implementing Dragging Event(No Window Border)
    Private myFormDragging As Boolean = False
    ''' <summary>
    ''' Point where the drag began, in client coordinates of the form.
    ''' </summary>
    Private myPointClicked As Point
    Private Sub PlayList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        myFormDragging = True
        myPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PlayList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If myFormDragging Then
            Dim myNewPointLocation As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' The new top-left corner is the cursor's screen point less the click offset, with the
            ' caption height and border height also taken from Y. For example, a click at (10, 5),
            ' the cursor at screen (500, 300), CaptionHeight 23 and BorderSize.Height 1 give a
            ' location of (490, 271).
            myNewPointLocation.Offset(-1 * Me.myPointClicked.X, -1 * (Me.myPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height))
            Me.Location = myNewPointLocation
        End If
    End Sub

    ''' <summary>
    ''' Releasing the button ends the drag, so later moves no longer shift the window.
    ''' </summary>
    Private Sub PlayList_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        myFormDragging = False
    End Sub

    'close PlayList
    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        ' Hiding rather than closing keeps this form instance, with its list and arrays, for the
        ' next time it is shown.
        Me.Hide()
        GalvoFenPlayer.Show()
    End Sub

    'minimize
    Private Sub minButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minButton.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    'size change
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Switches between a sizable border and no border. The tooltip names what the next click
        ' will do.
        If isSizable = False Then
            FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            GalvoFenPlayer.TTip.SetToolTip(PictureBox3, "None Border")
            isSizable = True
        Else
            FormBorderStyle = Windows.Forms.FormBorderStyle.None
            GalvoFenPlayer.TTip.SetToolTip(PictureBox3, "Show Border")
            isSizable = False
        End If
    End Sub


    'max- or restore size
    Private Sub maxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxButton.Click
        ' The state is tracked in isMax instead of WindowState, so minimizing through minButton
        ' does not change which way the next click goes.
        If isMax = False Then
            Me.WindowState = FormWindowState.Maximized
            isMax = True
            maxButton.BackgroundImage = My.Resources.BTN_SYS_RESTORE1
            GalvoFenPlayer.TTip.SetToolTip(maxButton, "Restore Down")
        Else
            isMax = False
            Me.WindowState = FormWindowState.Normal
            maxButton.BackgroundImage = My.Resources.BTN_SYS_MAXIMIZE1
            GalvoFenPlayer.TTip.SetToolTip(maxButton, "Maximize")
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub


End Class
