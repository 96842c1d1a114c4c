Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's forms are My.Forms default instances, one set a thread, so every test runs its
''' body on one thread of its own (Ui.Run) and starts from new forms.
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

    Protected Shared Function HiddenField(ByVal target As Object, ByVal name As String) As Object
        Return GetType(FileDialog).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target)
    End Function
End Class
