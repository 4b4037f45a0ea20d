''' <summary>
''' Checks the window's own behaviour: mode panels, two-digit time labels, dragging by mouse, and
''' minimizing. The drag test sets Cursor.Position before raising each mouse event, because the move
''' follows the cursor's offset.
''' </summary>
Public Class WindowTests
    Inherits FormTest

    <Fact>
    Public Sub Mode_ShowsItsPanelAndHidesTheOthers()
        Start()
        For Each Mode As String In {"Time", "Inactivity", "Countdown"}
            Form.cb_mode.SelectedItem = Mode
            Assert.Equal(Mode = "Countdown", Form.Panel_Countdown.Visible)
            Assert.Equal(Mode = "Time", Form.Panel_Time.Visible)
            Assert.Equal(Mode = "Inactivity", Form.Panel_Inactivity.Visible)
        Next
    End Sub

    <Fact>
    Public Sub TimeSpinners_ShowTwoDigits()
        Start()
        Form.Num_Hours.Value = 7
        Form.Num_Minutes.Value = 12
        ' Single digits are padded, so 7 shows as "07".
        Assert.Equal("07:12", Form.Label_Action_Hours.Text & ":" & Form.Label_Action_Minutes.Text)
        Form.Num_Hours.Value = 12
        Form.Num_Minutes.Value = 7
        Assert.Equal("12:07", Form.Label_Action_Hours.Text & ":" & Form.Label_Action_Minutes.Text)
    End Sub

    Private Sub DragTo(x As Integer, y As Integer)
        Cursor.Position = New Point(x, y)
        Raise(Form, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub Drag_MovesByTheCursorsOffset_SnapsToTopLeftAndRight_AndStopsAtTheBottom()
        Dim Area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Start()
        Form.Location = New Point(300, 300)
        ' With the form at (300,300) and the press at (500,400), the grab offset is (200,100).
        Cursor.Position = New Point(500, 400)
        Raise(Form, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))

        ' A cursor at (550,450) places the form at (350,350).
        DragTo(550, 450)
        Assert.Equal(New Point(350, 350), Form.Location)
        ' The raw position (15,15) lies near the top-left corner and snaps to (0,0).
        DragTo(215, 115)
        Assert.Equal(New Point(0, 0), Form.Location)
        ' The raw x is 15 pixels short of the right edge and snaps onto it, while the y of 50
        ' stays as it is.
        DragTo(Area.Width - Form.Width + 185, 150)
        Assert.Equal(New Point(Area.Width - Form.Width, 50), Form.Location)
        ' The raw y would pass the bottom of the working area, so the form stops with its bottom
        ' edge on it; x is 400 - 200 = 200.
        DragTo(400, Area.Height - 1)
        Assert.Equal(New Point(200, Area.Height - Form.Height), Form.Location)

        Raise(Form, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' After the button is released, moving the cursor no longer moves the form.
        DragTo(500, 400)
        Assert.Equal(New Point(200, Area.Height - Form.Height), Form.Location)
    End Sub

    <Fact>
    Public Sub MinimizeButton_MinimizesTheWindow()
        Start()
        Raise(Form.btn_minimize, "OnClick")
        ' The window manager answers the request through the message queue.
        Dim Waited As Stopwatch = Stopwatch.StartNew()
        Do While Form.WindowState <> FormWindowState.Minimized AndAlso Waited.ElapsedMilliseconds < 5000
            Application.DoEvents()
        Loop
        Assert.Equal(FormWindowState.Minimized, Form.WindowState)
    End Sub

End Class
