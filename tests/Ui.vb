Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's forms are My.Forms default instances, one set a thread, so every test runs its
''' body on one thread of its own (Run) and starts from new forms.
''' </summary>
Public MustInherit Class UiTest
    Private Shared ReadOnly work As New BlockingCollection(Of Action)()
    Private Shared ReadOnly worker As Thread = StartWorker()

    Private Shared Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each item As Action In work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Protected Sub New()
        Run(Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    open.Dispose()
                Next
                Forms.GalvoFenPlayer = Nothing
                Forms.PlayList = Nothing
                Forms.Form2 = Nothing
                Forms.tray = Nothing
                Forms.About = Nothing
            End Sub)
    End Sub

    Friend Shared ReadOnly Property Forms As NorlaRo._0.My.MyProject.MyForms
        Get
            Return NorlaRo._0.My.MyProject.Forms
        End Get
    End Property

    Friend Shared ReadOnly Property Player As GalvoFenPlayer
        Get
            Return Forms.GalvoFenPlayer
        End Get
    End Property

    ''' <summary>The main player's playback position, in seconds.</summary>
    Protected Shared ReadOnly Property Position As Double
        Get
            Return Player.AxMediaPlayer1.Ctlcontrols.currentPosition
        End Get
    End Property

    Protected Shared Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Calls a member that the program or WinForms keeps hidden, as the framework would.</summary>
    Protected Shared Function CallHidden(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = target.GetType()
        Do
            For Each m As MethodInfo In t.GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                If m.Name = name AndAlso m.GetParameters().Length = args.Length Then
                    Try
                        Return m.Invoke(target, args)
                    Catch ex As TargetInvocationException
                        ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
                    End Try
                End If
            Next
            t = t.BaseType
        Loop
    End Function

    ''' <summary>Raises a control's event as the user's mouse or key would.</summary>
    Protected Shared Sub Raise(ByVal target As Object, ByVal eventName As String, Optional ByVal args As EventArgs = Nothing)
        CallHidden(target, "On" & eventName, If(args, EventArgs.Empty))
    End Sub

    Private Shared Function Field(Of T)(ByVal owner As Type, ByVal target As Object, ByVal name As String) As T
        Return CType(owner.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target), T)
    End Function

    ''' <summary>
    ''' Answers the file dialog that opens next as a user would: types the path and presses Open,
    ''' or presses Cancel when the path is Nothing.
    ''' </summary>
    Protected Shared Sub Answer(ByVal dialog As FileDialog, ByVal path As String)
        Dim poll As New System.Windows.Forms.Timer() With {.Interval = 20}
        AddHandler poll.Tick, Sub()
                                  Dim shown As Form = Field(Of Form)(GetType(CommonDialog), dialog, "form")
                                  If shown Is Nothing OrElse Not shown.Visible Then Return
                                  poll.Dispose()
                                  If path Is Nothing Then
                                      Field(Of Button)(GetType(FileDialog), dialog, "cancelButton").PerformClick()
                                  Else
                                      Field(Of ComboBox)(GetType(FileDialog), dialog, "fileNameComboBox").Text = path
                                      Field(Of Button)(GetType(FileDialog), dialog, "openSaveButton").PerformClick()
                                  End If
                              End Sub
        poll.Start()
    End Sub

    ''' <summary>Writes a silent WAV file (8 kHz, 8-bit, mono) of the given length for the player to open.</summary>
    Protected Shared Function Wav(ByVal name As String, ByVal seconds As Double) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "galvofen-tests")
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, name & ".wav")
        Dim size As Integer = CInt(8000 * seconds)
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write("RIFF".ToCharArray())
            w.Write(36 + size)
            w.Write("WAVEfmt ".ToCharArray())
            w.Write(16)
            w.Write(CShort(1))
            w.Write(CShort(1))
            w.Write(8000)
            w.Write(8000)
            w.Write(CShort(1))
            w.Write(CShort(8))
            w.Write("data".ToCharArray())
            w.Write(size)
            w.Write(New Byte(size - 1) {})
        End Using
        Return file
    End Function

    ''' <summary>Opens a file with the main window's Open button, answering its dialog.</summary>
    Protected Shared Sub OpenWithButton(ByVal file As String)
        Answer(Player.OpenFileDialog1, file)
        Raise(Player.addButton, "Click")
    End Sub

    ''' <summary>The placeholder images are plain, so an image is told by its colour.</summary>
    Protected Shared Function Shade(ByVal image As Image) As Color
        Return CType(image, Bitmap).GetPixel(0, 0)
    End Function
End Class
