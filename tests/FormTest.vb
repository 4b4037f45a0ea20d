Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form_Main as the program does, raises its controls' events as a user's input does, and
''' puts the user's settings back when the test ends.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Form As Form_Main
    Protected ReadOnly StubLog As String = Path.GetTempFileName()
    Private ReadOnly SavedSettings() As Object

    Protected Sub New()
        With Global.Sleep_Timer.My.MySettings.Default
            SavedSettings = {.Time_Value, .Time_Inactivity, .Time_Mode}
        End With
        File.Delete(StubLog)
        Environment.SetEnvironmentVariable("SLEEP_TIMER_STUB_LOG", StubLog)
    End Sub

    Protected Sub Start()
        Form = New Form_Main()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form?.Dispose()
        With Global.Sleep_Timer.My.MySettings.Default
            .Time_Value = SavedSettings(0)
            .Time_Inactivity = SavedSettings(1)
            .Time_Mode = SavedSettings(2)
            .Save()
        End With
        File.Delete(StubLog)
    End Sub

    ''' <summary>Chooses a mode and clicks play.</summary>
    Protected Sub Play(mode As String)
        Form.cb_mode.Text = mode
        Raise(Form.btn_play, "OnClick")
    End Sub

    ''' <summary>Raises an event through the control's own On... method.</summary>
    Protected Shared Sub Raise(target As Object, onEvent As String, Optional args As EventArgs = Nothing)
        target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>A timer's tick, which comes only while it is running.</summary>
    Protected Shared Sub Tick(timer As Timer)
        If timer.Enabled Then Raise(timer, "OnTick")
    End Sub

    Protected Property Field(name As String) As Object
        Get
            Return GetType(Form_Main).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Form)
        End Get
        Set(value As Object)
            GetType(Form_Main).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Form, value)
        End Set
    End Property

    ''' <summary>
    ''' The lines that the stand-ins in stubs/ wrote, once as many as expected have come, or after
    ''' ten seconds; half a second more lets a surplus line show.
    ''' </summary>
    Protected Function StubLines(expected As Integer) As String()
        Dim Waited As Stopwatch = Stopwatch.StartNew()
        Dim Lines As Func(Of String()) = Function() If(File.Exists(StubLog), File.ReadAllLines(StubLog), New String() {})
        Do While Lines().Length < expected AndAlso Waited.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(50)
        Loop
        Threading.Thread.Sleep(500)
        Return Lines()
    End Function

End Class
