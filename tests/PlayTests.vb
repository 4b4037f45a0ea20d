''' <summary>
''' Checks how Form_Main sets its deadline for each mode when play is clicked, and how play and stop
''' change the controls. Tests read the private Date_Start and Date_Action fields through Field and
''' compare them with what the inputs imply. Timers are ticked by hand, so no test waits for real
''' time to pass.
''' </summary>
Public Class PlayTests
    Inherits FormTest

    <Theory>
    <InlineData("Minutes", 20, 20)>
    <InlineData("Hours", 5, 300)>
    Public Sub Countdown_ActsAfterNumValueInTheChosenUnit(format As String, value As Integer, minutes As Integer)
        Start()
        Form.cb_Format.Text = format
        Form.Num_Value.Value = value
        Play("Countdown")
        Tick(Form.Timer_Refresh)

        ' With Hours and 5, the deadline is 300 minutes after the start, and one refresh tick
        ' makes the label read "300 minutes left".
        Assert.Equal(TimeSpan.FromMinutes(minutes), CDate(Field("Date_Action")) - CDate(Field("Date_Start")))
        Assert.Equal(minutes & " minutes left", Form.Label_Time_Left.Text)
    End Sub

    <Theory>
    <InlineData(90, 0)>
    <InlineData(-90, 1)>
    Public Sub Time_ActsAtTheNextNumHoursNumMinutes(offsetMinutes As Integer, daysLater As Integer)
        ' An offset of +90 gives a clock time still to come, so the action falls on Clock's own
        ' day. An offset of -90 gives a time already past, so the action falls one day later.
        ' Because Expected is built from Clock's date, both cases also hold across midnight.
        Dim Clock As Date = Date.Now.AddMinutes(offsetMinutes)
        Start()
        Form.Num_Hours.Value = Clock.Hour
        Form.Num_Minutes.Value = Clock.Minute
        Play("Time")

        ' The deadline is expected on the whole minute, with seconds set to zero.
        Dim Expected As New Date(Clock.Year, Clock.Month, Clock.Day, Clock.Hour, Clock.Minute, 0)
        Assert.Equal(Expected.AddDays(daysLater), CDate(Field("Date_Action")))
    End Sub

    <Fact>
    Public Sub Inactivity_StartsTheSpanAgainOnlyWhenTheMouseMoves()
        Start()
        Form.Num_Inactive.Value = 10
        Play("Inactivity")
        ' A known cursor position lets the first activity tick record where the mouse is.
        Cursor.Position = New Point(100, 100)
        Tick(Form.Timer_Activity)
        Dim Span As Date = CDate(Field("Date_Action"))

        ' The 20 ms pause means a restart would produce a later deadline, so an unchanged
        ' Date_Action shows that a still cursor did not restart the span.
        Threading.Thread.Sleep(20)
        Tick(Form.Timer_Activity)
        Assert.Equal(Span, CDate(Field("Date_Action")))

        Cursor.Position = New Point(200, 150)
        Tick(Form.Timer_Activity)
        Assert.True(CDate(Field("Date_Action")) > Span)
        ' After the move, the span is measured again from the new start.
        Assert.Equal(TimeSpan.FromMinutes(10), CDate(Field("Date_Action")) - CDate(Field("Date_Start")))
    End Sub

    <Fact>
    Public Sub PlayDisablesTheInputs_StopEnablesThemAndDrawsTheBarFull_AndPlayStartsAgain()
        Start()
        Play("Countdown")
        Dim Inputs() As Control = {Form.Num_Hours, Form.Num_Minutes, Form.Num_Value, Form.cb_Format, Form.cb_mode}
        Assert.All(Inputs, Sub(Input) Assert.False(Input.Enabled))
        Assert.True(Form.Label_Time_Left.Visible)

        Raise(Form.btn_stop, "OnClick")
        Assert.All(Inputs, Sub(Input) Assert.True(Input.Enabled))
        Assert.False(Form.Label_Time_Left.Visible)
        ' Stopping draws the bar at its full 198 by 38 size.
        Assert.Equal(New Size(198, 38), Form.img_progress_bar.Size)

        ' With Date.MinValue here, the check at the end proves that the second play wrote a new
        ' future deadline.
        Field("Date_Action") = Date.MinValue
        Play("Countdown")
        Assert.False(Form.cb_mode.Enabled)
        Assert.True(CDate(Field("Date_Action")) > Date.Now)
    End Sub

End Class
