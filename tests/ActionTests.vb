''' <summary>
''' Checks which commands Form_Main launches when a timer finishes or an action button is clicked,
''' read back as lines from the log file that FormTest names in SLEEP_TIMER_STUB_LOG. Each timer
''' test first forces the deadline into the past by writing the private Date_Action field. It then
''' raises Timer_Refresh's tick by hand, so the form acts at once. StubLines waits for the expected
''' count and then half a second more, so an extra launch would appear as a surplus line and fail
''' the equality.
''' </summary>
Public Class ActionTests
    Inherits FormTest

    <Theory>
    <InlineData("Shutdown", "shutdown.exe -s -f")>
    <InlineData("Restart", "shutdown.exe -r -f")>
    <InlineData("Hybernate", "rundll32.exe powrprof.dll,SetSuspendState 1,1,0")>
    <InlineData("Sleep", Nothing)>
    Public Sub FinishedTimer_SavesTheSettingsAndRunsTheChosenActionOnce(action As String, command As String)
        Start()
        Form.cb_action.Text = action
        Form.Num_Value.Value = 25
        Play("Countdown")
        ' A deadline one second ago makes the next refresh tick find the timer finished.
        Field("Date_Action") = Date.Now.AddSeconds(-1)
        Tick(Form.Timer_Refresh)
        ' Tick raises only while Timer_Refresh is enabled; if this second tick launched the action
        ' again, StubLines would return two lines and the test would fail.
        Tick(Form.Timer_Refresh)

        ' Reading 25 from the settings shows that finishing saved Num_Value.
        Assert.Equal(25, Global.Sleep_Timer.My.MySettings.Default.Time_Value)
        ' Sleep has no command, so nothing is expected, and StubLines(0) returns whatever was
        ' logged after its half-second pause.
        Dim Commands() As String = If(command Is Nothing, {}, {command})
        Assert.Equal(Commands, StubLines(Commands.Length))
    End Sub

    <Fact>
    Public Sub PlayAfterAFinishedTimer_RunsTheActionAgain()
        Start()
        Raise(Form.btn_play, "OnClick")
        Field("Date_Action") = Date.Now.AddSeconds(-1)
        Tick(Form.Timer_Refresh)
        Raise(Form.btn_play, "OnClick")
        ' The second play gets its own past deadline, so each finish logs one shutdown line.
        Field("Date_Action") = Date.Now.AddSeconds(-1)
        Tick(Form.Timer_Refresh)

        Assert.Equal({"shutdown.exe -s -f", "shutdown.exe -s -f"}, StubLines(2))
    End Sub

    <Theory>
    <InlineData("Yes", 1)>
    <InlineData("No", 0)>
    Public Sub ShutdownButton_AsksFirst_AndShutsDownOnlyOnYes(answer As String, shutdowns As Integer)
        Start()
        Dim Question As String = Nothing
        ' A WinForms Timer ticks on the UI thread, and that thread keeps its messages flowing
        ' while the modal confirmation box is open during Raise. Every 100 ms it searches the open
        ' forms for a button whose text, without the & access-key marker, matches the answer.
        Dim Answering As New Timer() With {.Interval = 100}
        AddHandler Answering.Tick,
            Sub()
                For Each Box As Form In Application.OpenForms
                    For Each Button As Control In Box.Controls
                        If TypeOf Button Is Button AndAlso Button.Text.Replace("&", "") = answer Then
                            Answering.Stop()
                            Question = Box.Text
                            CType(Button, Button).PerformClick()
                            Return
                        End If
                    Next
                Next
            End Sub
        Answering.Start()
        Raise(Form.btn_shutdown, "OnClick")

        Assert.Equal("Sleep Timer", Question)
        ' Repeat gives one expected shutdown line for Yes and none for No.
        Assert.Equal(Enumerable.Repeat("shutdown.exe -s -f", shutdowns), StubLines(shutdowns))
    End Sub

    <Fact>
    Public Sub Logo_OpensTheAuthorsAddress()
        Start()
        Raise(Form.pic_braralix, "OnClick")
        Assert.Equal({"http://author-site.example"}, StubLines(1))
    End Sub

End Class
