''' <summary>
''' Checks what Form_Main shows on start from the saved settings, and that closing saves them back.
''' FormTest puts the user's settings back after each test, so the values written here do not
''' outlive it.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub Start_ShowsTheClockAndThePanelOfTheSavedMode()
        ' These settings are written before Start, so the new form reads them when it loads.
        Global.Sleep_Timer.My.MySettings.Default.Time_Mode = "Time"
        Global.Sleep_Timer.My.MySettings.Default.Time_Value = 90
        ' Before and After bracket the start, so the clock labels may match either side of a
        ' minute change.
        Dim Before As Date = Date.Now
        Start()
        Tick(Form.Timer_Refresh)
        Dim After As Date = Date.Now

        Assert.Equal(New Size(400, 300), Form.Size)
        Assert.Equal(FormBorderStyle.None, Form.FormBorderStyle)
        Assert.Contains(Form.Label_Time_Hours.Text, {Before.ToString("HH"), After.ToString("HH")})
        Assert.Contains(Form.Label_Time_Minutes.Text, {Before.ToString("mm"), After.ToString("mm")})
        Assert.Equal("Time", Form.cb_mode.Text)
        Assert.True(Form.Panel_Time.Visible)
        Assert.False(Form.Panel_Countdown.Visible)
        Assert.False(Form.Panel_Inactivity.Visible)
        ' A saved value of 90 presets the time spinner to 90 minutes from now; for example, at
        ' 22:45 it shows hour 0.
        Dim Preset As Date = After.AddMinutes(90)
        Assert.Equal(Preset.Hour, CInt(Form.Num_Hours.Value))
        Assert.Equal(Preset.ToString("HH"), Form.Label_Action_Hours.Text)
    End Sub

    <Fact>
    Public Sub Close_SavesModeInactivityAndCountdown_AndTheNextStartReadsThemBack()
        Start()
        Form.cb_mode.SelectedItem = "Inactivity"
        Form.Num_Inactive.Value = 45
        Form.Num_Value.Value = 20
        Raise(Form.btn_close, "OnClick")
        Assert.True(Form.IsDisposed)

        ' Reload drops the in-memory values, so the next form reads what closing saved.
        Global.Sleep_Timer.My.MySettings.Default.Reload()
        Start()
        Assert.Equal("Inactivity", Form.cb_mode.Text)
        Assert.Equal(45D, Form.Num_Inactive.Value)
        Assert.Equal(20D, Form.Num_Value.Value)
        Assert.True(Form.Panel_Inactivity.Visible)
        Assert.False(Form.Panel_Countdown.Visible)
    End Sub

End Class
