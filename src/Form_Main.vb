' Runs a one-window sleep timer that, once its target moment passes, saves the settings and runs
' the hibernate, restart or shutdown command chosen in cb_action. Timer_Start turns the chosen
' mode into Date_Start and Date_Action. Timer_Refresh starts at load and redraws the clock on
' every tick. While Active is set, it also updates the minutes left and the progress bar, then
' calls Timer_Finished once Date_Action has passed. In Inactivity mode Timer_Activity keeps
' pushing Date_Action forward while the mouse moves, and My.Settings carries the mode and values
' between runs.
Imports System.Drawing.Drawing2D
Public Class Form_Main

#Region "Variables"

    ''' <summary>
    ''' Date_Action is the moment the action fires, and Date_Start begins the current span; their
    ''' difference is the denominator of the progress bar.
    ''' </summary>
    Dim Date_Action As Date
    Dim Date_Start As Date

    ''' <summary>
    ''' Gates the countdown work in the refresh tick and blocks a second Timer_Start while set.
    ''' </summary>
    Dim Active As Boolean = False

    ''' <summary>
    ''' AllowMove is true only between MouseDown and MouseUp on the form.
    ''' </summary>
    Dim AllowMove As Boolean
    Dim Inactive As Integer

    ''' <summary>
    ''' The cursor's offset from the form's top-left corner, taken at MouseDown.
    ''' </summary>
    Dim CursorInForm As Point
    ''' <summary>
    ''' MousePosition_Old starts at (0, 0), so the first activity tick usually counts as movement
    ''' and restarts the span.
    ''' </summary>
    Dim Position_New, MousePosition_Cur, MousePosition_Old As Point

#End Region

#Region "Boot"

    Public Sub New()
        InitializeComponent()
        ' Timer_Activity is wired here instead of by a Handles clause, and it only runs between
        ' Timer_Start in Inactivity mode and Timer_Stop.
        AddHandler Timer_Activity.Tick, AddressOf Timer_Activity_Tick
    End Sub

#End Region

#Region "Save / Load"

    ''' <summary>
    ''' Called both on close and before the action runs, so the values are stored even if the action
    ''' ends the session before FormClosed.
    ''' </summary>
    Private Sub Settings_Save()
        My.Settings.Time_Value = Num_Value.Value
        My.Settings.Time_Inactivity = Num_Inactive.Value
        My.Settings.Time_Mode = cb_mode.Text
        My.Settings.Save()
    End Sub

    Private Sub Settings_Load()
        Me.Size = Me.MinimumSize

        ' All three panels share one spot, so showing one and hiding the rest swaps the mode's
        ' controls; a saved mode that matches none of the three leaves only Panel_Countdown
        ' visible.
        Panel_Time.Location = Panel_Countdown.Location
        Panel_Inactivity.Location = Panel_Countdown.Location
        Panel_Time.Hide()
        Panel_Inactivity.Hide()

        Label_Time_Hours.Text = Time_Get_Hours(My.Computer.Clock.LocalTime)
        Label_Time_Minutes.Text = Time_Get_Minutes(My.Computer.Clock.LocalTime)

        ' The Time fields start at now plus the saved countdown length, e.g. 23:50 plus 30 minutes
        ' gives 00:20; setting them fires their ValueChanged handlers, which fill the action
        ' labels.
        Dim Date_New As Date = My.Computer.Clock.LocalTime.AddMinutes(My.Settings.Time_Value)
        Num_Hours.Value = Date_New.Hour
        Num_Minutes.Value = Date_New.Minute

        ' NumericUpDown throws if a saved value lies outside the control's Minimum and Maximum.
        Num_Value.Value = My.Settings.Time_Value
        Num_Inactive.Value = My.Settings.Time_Inactivity
        cb_mode.Text = My.Settings.Time_Mode
        If My.Settings.Time_Mode = "Countdown" Then
            Panel_Countdown.Show()
            Panel_Time.Hide()
            Panel_Inactivity.Hide()
        ElseIf My.Settings.Time_Mode = "Time" Then
            Panel_Countdown.Hide()
            Panel_Time.Show()
            Panel_Inactivity.Hide()
        ElseIf My.Settings.Time_Mode = "Inactivity" Then
            Panel_Countdown.Hide()
            Panel_Time.Hide()
            Panel_Inactivity.Show()
        End If
    End Sub

#End Region

#Region "Actions"

    Private Sub Action_Shutdown()
        ' Shell starts each command and returns without waiting for it.
        Shell("shutdown.exe -s -f")
    End Sub

    Private Sub Action_Hybernate()
        Shell("rundll32.exe powrprof.dll,SetSuspendState 1,1,0")
    End Sub

    Private Sub Action_Restart()
        Shell("shutdown.exe -r -f")
    End Sub

#End Region

#Region "Timer"

    Private Function Time_Get_Hours(ByVal Date_New As Date) As String
        Dim Hours As String = Date_New.Hour.ToString
        ' Pads to two digits, so 7 becomes "07".
        If Hours.Length < 2 Then Hours = "0" & Hours
        Return Hours
    End Function

    Private Function Time_Get_Minutes(ByVal Date_New As Date) As String
        Dim Minutes As String = Date_New.Minute.ToString
        If Minutes.Length < 2 Then Minutes = "0" & Minutes
        Return Minutes
    End Function

    Private Function Time_Get_Minutes_Left() As String
        ' TotalMinutes is a Double and the assignment to Integer rounds it, so 9.6 minutes shows
        ' as 10; a target that has passed gives zero or a negative count.
        Dim TimeLeft As Integer = Date_Action.Subtract(My.Computer.Clock.LocalTime()).TotalMinutes
        Return TimeLeft
    End Function

#End Region

#Region "Buttons"

    Private Sub Timer_Start()
        Date_Start = My.Computer.Clock.LocalTime

        ' Time waits for the next Num_Hours:Num_Minutes, Inactivity for Num_Inactive minutes
        ' without the mouse moving, and any other mode counts down Num_Value in cb_Format units.
        If cb_mode.Text = "Time" Then
            ' The target is today's midnight plus the chosen hour and minute; if that time has
            ' already passed it moves to tomorrow, so at 22:30 a choice of 07:15 gives 07:15 the
            ' next day.
            Date_Action = Date_Start.Date.AddHours(Num_Hours.Value).AddMinutes(Num_Minutes.Value)
            If Date_Action < Date_Start Then Date_Action = Date_Action.AddDays(1)
        ElseIf cb_mode.Text = "Inactivity" Then
            ' This target is only a first value, since Timer_Activity_Tick resets Date_Start and
            ' Date_Action whenever the mouse moves.
            Date_Action = Date_Start.AddMinutes(Num_Inactive.Value)
            Timer_Activity.Start()
        ElseIf cb_Format.Text = "Hours" Then
            Date_Action = Date_Start.AddHours(Num_Value.Value)
        Else
            Date_Action = Date_Start.AddMinutes(Num_Value.Value)
        End If

        ' The mode and value inputs stay locked until Timer_Stop unlocks them.
        Num_Hours.Enabled = False
        Num_Minutes.Enabled = False
        Num_Value.Enabled = False
        cb_Format.Enabled = False
        cb_mode.Enabled = False

        Label_Time_Left.Show()

        Active = True
    End Sub

    Private Sub Timer_Stop()
        Num_Hours.Enabled = True
        Num_Minutes.Enabled = True
        Num_Value.Enabled = True
        cb_Format.Enabled = True
        cb_mode.Enabled = True

        Label_Time_Left.Hide()
        ' 198 by 38 is the size the refresh tick gives at zero percent left, so stopping shows the
        ' bar at its full width.
        img_progress_bar.Size = New System.Drawing.Size(198, 38)
        btn_play.Image = My.Resources.Gnome_Media_Playback_Start

        Timer_Activity.Stop()

        Active = False
    End Sub

    Private Sub Timer_Pause()
        btn_play.Image = My.Resources.Gnome_Media_Playback_Start
        Active = False
    End Sub

    Private Sub Timer_Finished()
        Settings_Save()

        ' The run is stopped first so a later tick cannot start the action again, and the clock
        ' keeps going and play starts a new run when the action leaves the program running.
        Timer_Stop()

        ' Any other cb_action text runs no command and leaves just the stopped timer.
        If cb_action.Text = "Hybernate" Then
            Action_Hybernate()
        ElseIf cb_action.Text = "Restart" Then
            Action_Restart()
        ElseIf cb_action.Text = "Shutdown" Then
            Action_Shutdown()
        End If
    End Sub

#End Region

#Region "Events"

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_minimize_Click(sender As System.Object, e As System.EventArgs) Handles btn_minimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Form_Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Settings_Save()
    End Sub

    Private Sub Form_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Settings load before Timer_Refresh starts, so the first tick sees the loaded values.
        Settings_Load()
        Timer_Refresh.Start()
    End Sub

    Private Sub Form_Main_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' MousePosition is in screen coordinates, so this is the grab offset that MouseMove
        ' subtracts to keep the same point of the form under the cursor.
        CursorInForm.X = MousePosition.X - Me.Location.X
        CursorInForm.Y = MousePosition.Y - Me.Location.Y
        AllowMove = True
    End Sub

    Private Sub Form_Main_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If AllowMove = True Then
            Position_New = MousePosition - CursorInForm
            ' Within 20 pixels of the top, the left or the right edge, the form snaps flush to
            ' that edge, e.g. with a 1920-wide working area and a 300-wide form any X above 1600
            ' becomes 1620; the bottom edge only stops the form from passing it.
            If Position_New.Y > My.Computer.Screen.WorkingArea.Height - Me.Height Then
                Position_New.Y = (My.Computer.Screen.WorkingArea.Size.Height - Me.Height)
            End If
            If Position_New.Y < 20 Then
                Position_New.Y = 0
            End If
            If Position_New.X > My.Computer.Screen.WorkingArea.Width - Me.Width - 20 Then
                Position_New.X = (My.Computer.Screen.WorkingArea.Size.Width - Me.Width)
            End If
            If Position_New.X < 20 Then
                Position_New.X = 0
            End If
            Me.Location = Position_New
        End If
    End Sub

    Private Sub Form_Main_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        AllowMove = False
    End Sub

    ''' <summary>
    ''' Runs for the form's whole life, and the clock labels update on every tick whether or not a
    ''' run is active.
    ''' </summary>
    Private Sub Timer_Refresh_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Refresh.Tick
        Label_Time_Hours.Text = Time_Get_Hours(My.Computer.Clock.LocalTime)
        Label_Time_Minutes.Text = Time_Get_Minutes(My.Computer.Clock.LocalTime)

        If Active = True Then
            Label_Time_Left.Text = Time_Get_Minutes_Left() & " minutes left"

            Try
                Dim percent As Integer
                ' Percent is the share of the span still left: a 60-minute span with 15 minutes
                ' left gives 25, so the bar is 198 - 50 = 148 wide and grows toward 198 as time
                ' runs out. With a zero-length span the division yields a value that cannot
                ' convert to Integer, and the Catch leaves the bar as it was.
                percent = ((100 * Date_Action.Subtract(My.Computer.Clock.LocalTime).TotalMinutes) / (Date_Action.Subtract(Date_Start).TotalMinutes))
                img_progress_bar.Size = New System.Drawing.Size(198 - (percent * 2), 38)
            Catch ex As Exception
            End Try

            ' This runs after the label update, so the last label shown still reflects this tick.
            ' Timer_Finished stops the run, so the action fires once.
            If Date_Action < My.Computer.Clock.LocalTime Then
                Timer_Finished()
            End If
        End If
    End Sub

    Private Sub Timer_Activity_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A mouse move since the last tick starts the span of inactivity again.
        MousePosition_Cur = MousePosition
        ' The span restarts from now with the current Num_Inactive, so a value changed during a
        ' run takes effect on the next movement.
        If MousePosition_Cur <> MousePosition_Old Then
            Date_Start = My.Computer.Clock.LocalTime
            Date_Action = Date_Start.AddMinutes(Num_Inactive.Value)
        End If
        MousePosition_Old = MousePosition_Cur
    End Sub

    Private Sub Num_Hours_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_Hours.ValueChanged
        ' Same two-digit padding as Time_Get_Hours, applied to the Decimal value.
        If Num_Hours.Value < 10 Then
            Label_Action_Hours.Text = "0" & Num_Hours.Value.ToString
        Else
            Label_Action_Hours.Text = Num_Hours.Value.ToString
        End If

    End Sub

    Private Sub Num_Minutes_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_Minutes.ValueChanged
        If Num_Minutes.Value < 10 Then
            Label_Action_Minutes.Text = "0" & Num_Minutes.Value.ToString
        Else
            Label_Action_Minutes.Text = Num_Minutes.Value.ToString
        End If
    End Sub

    Private Sub btn_play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_play.Click
        ' A second click during a run does nothing, so Date_Start is not reset.
        If Active = False Then
            Timer_Start()
        End If

    End Sub

    Private Sub btn_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stop.Click
        Timer_Stop()
    End Sub

    Private Sub btn_shutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_shutdown.Click
        ' After confirmation this shuts down at once, apart from any running timer.
        Dim Msg As MsgBoxResult = MsgBox("Are You sure You want to shutdown?", MsgBoxStyle.YesNo, "Sleep Timer")
        If Msg = MsgBoxResult.Yes Then
            Action_Shutdown()
        End If
    End Sub

    Private Sub cb_mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_mode.SelectedIndexChanged
        ' Same panel switching as Settings_Load; text that matches no mode leaves the panels as
        ' they are.
        If cb_mode.Text = "Countdown" Then
            Panel_Countdown.Show()
            Panel_Time.Hide()
            Panel_Inactivity.Hide()
        ElseIf cb_mode.Text = "Time" Then
            Panel_Countdown.Hide()
            Panel_Time.Show()
            Panel_Inactivity.Hide()
        ElseIf cb_mode.Text = "Inactivity" Then
            Panel_Countdown.Hide()
            Panel_Time.Hide()
            Panel_Inactivity.Show()
        End If
    End Sub

    Private Sub pic_braralix_Click(sender As System.Object, e As System.EventArgs) Handles pic_braralix.Click
        System.Diagnostics.Process.Start("http://author-site.example")
    End Sub

#End Region

End Class
