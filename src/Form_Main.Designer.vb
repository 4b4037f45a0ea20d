<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.btn_minimize = New System.Windows.Forms.PictureBox()
        Me.btn_close = New System.Windows.Forms.PictureBox()
        Me.Label_Time_Hours = New System.Windows.Forms.Label()
        Me.Label_Time_Minutes = New System.Windows.Forms.Label()
        Me.Timer_Refresh = New System.Windows.Forms.Timer(Me.components)
        Me.btn_play = New System.Windows.Forms.PictureBox()
        Me.btn_stop = New System.Windows.Forms.PictureBox()
        Me.btn_shutdown = New System.Windows.Forms.PictureBox()
        Me.img_progress_back = New System.Windows.Forms.PictureBox()
        Me.img_progress_bar = New System.Windows.Forms.PictureBox()
        Me.Panel_Main = New System.Windows.Forms.Panel()
        Me.Panel_Time = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label_Action_Minutes = New System.Windows.Forms.Label()
        Me.Label_Action_Hours = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Num_Minutes = New System.Windows.Forms.NumericUpDown()
        Me.Num_Hours = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel_Inactivity = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Num_Inactive = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel_Countdown = New System.Windows.Forms.Panel()
        Me.cb_Format = New System.Windows.Forms.ComboBox()
        Me.Num_Value = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cb_action = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb_mode = New System.Windows.Forms.ComboBox()
        Me.Label_Time_Left = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Timer_Activity = New System.Windows.Forms.Timer(Me.components)
        Me.pic_braralix = New System.Windows.Forms.PictureBox()
        CType(Me.btn_minimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_play, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_stop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_shutdown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_progress_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_progress_bar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Main.SuspendLayout()
        Me.Panel_Time.SuspendLayout()
        CType(Me.Num_Minutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Hours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Inactivity.SuspendLayout()
        CType(Me.Num_Inactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Countdown.SuspendLayout()
        CType(Me.Num_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_braralix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_minimize
        '
        Me.btn_minimize.BackColor = System.Drawing.Color.Transparent
        Me.btn_minimize.Location = New System.Drawing.Point(320, 48)
        Me.btn_minimize.Name = "btn_minimize"
        Me.btn_minimize.Size = New System.Drawing.Size(41, 17)
        Me.btn_minimize.TabIndex = 0
        Me.btn_minimize.TabStop = False
        '
        'btn_close
        '
        Me.btn_close.BackColor = System.Drawing.Color.Transparent
        Me.btn_close.Location = New System.Drawing.Point(359, 48)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(40, 17)
        Me.btn_close.TabIndex = 1
        Me.btn_close.TabStop = False
        '
        'Label_Time_Hours
        '
        Me.Label_Time_Hours.BackColor = System.Drawing.Color.Transparent
        Me.Label_Time_Hours.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Time_Hours.Location = New System.Drawing.Point(59, 8)
        Me.Label_Time_Hours.Name = "Label_Time_Hours"
        Me.Label_Time_Hours.Size = New System.Drawing.Size(93, 56)
        Me.Label_Time_Hours.TabIndex = 2
        Me.Label_Time_Hours.Text = "00"
        Me.Label_Time_Hours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Time_Minutes
        '
        Me.Label_Time_Minutes.BackColor = System.Drawing.Color.Transparent
        Me.Label_Time_Minutes.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Time_Minutes.Location = New System.Drawing.Point(153, 8)
        Me.Label_Time_Minutes.Name = "Label_Time_Minutes"
        Me.Label_Time_Minutes.Size = New System.Drawing.Size(103, 56)
        Me.Label_Time_Minutes.TabIndex = 3
        Me.Label_Time_Minutes.Text = "00"
        Me.Label_Time_Minutes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer_Refresh
        '
        Me.Timer_Refresh.Interval = 1000
        '
        'btn_play
        '
        Me.btn_play.BackColor = System.Drawing.Color.Transparent
        Me.btn_play.Image = My.Resources.Resources.Gnome_Media_Playback_Start
        Me.btn_play.Location = New System.Drawing.Point(0, 236)
        Me.btn_play.Name = "btn_play"
        Me.btn_play.Size = New System.Drawing.Size(50, 64)
        Me.btn_play.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.btn_play.TabIndex = 4
        Me.btn_play.TabStop = False
        '
        'btn_stop
        '
        Me.btn_stop.BackColor = System.Drawing.Color.Transparent
        Me.btn_stop.Image = My.Resources.Resources.Gnome_Media_Playback_Stop
        Me.btn_stop.Location = New System.Drawing.Point(49, 236)
        Me.btn_stop.Name = "btn_stop"
        Me.btn_stop.Size = New System.Drawing.Size(53, 64)
        Me.btn_stop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.btn_stop.TabIndex = 5
        Me.btn_stop.TabStop = False
        '
        'btn_shutdown
        '
        Me.btn_shutdown.BackColor = System.Drawing.Color.Transparent
        Me.btn_shutdown.Image = My.Resources.Resources.Gnome_System_Shutdown_Small
        Me.btn_shutdown.Location = New System.Drawing.Point(335, 236)
        Me.btn_shutdown.Name = "btn_shutdown"
        Me.btn_shutdown.Size = New System.Drawing.Size(64, 64)
        Me.btn_shutdown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.btn_shutdown.TabIndex = 6
        Me.btn_shutdown.TabStop = False
        '
        'img_progress_back
        '
        Me.img_progress_back.BackColor = System.Drawing.Color.Transparent
        Me.img_progress_back.Image = CType(resources.GetObject("img_progress_back.Image"), System.Drawing.Image)
        Me.img_progress_back.Location = New System.Drawing.Point(113, 236)
        Me.img_progress_back.Name = "img_progress_back"
        Me.img_progress_back.Size = New System.Drawing.Size(200, 64)
        Me.img_progress_back.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.img_progress_back.TabIndex = 7
        Me.img_progress_back.TabStop = False
        '
        'img_progress_bar
        '
        Me.img_progress_bar.BackColor = System.Drawing.Color.Transparent
        Me.img_progress_bar.Image = CType(resources.GetObject("img_progress_bar.Image"), System.Drawing.Image)
        Me.img_progress_bar.Location = New System.Drawing.Point(114, 249)
        Me.img_progress_bar.MinimumSize = New System.Drawing.Size(1, 38)
        Me.img_progress_bar.Name = "img_progress_bar"
        Me.img_progress_bar.Size = New System.Drawing.Size(198, 38)
        Me.img_progress_bar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.img_progress_bar.TabIndex = 8
        Me.img_progress_bar.TabStop = False
        '
        'Panel_Main
        '
        Me.Panel_Main.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Main.Controls.Add(Me.Panel_Time)
        Me.Panel_Main.Controls.Add(Me.Panel_Inactivity)
        Me.Panel_Main.Controls.Add(Me.PictureBox3)
        Me.Panel_Main.Controls.Add(Me.Panel_Countdown)
        Me.Panel_Main.Controls.Add(Me.Label2)
        Me.Panel_Main.Controls.Add(Me.cb_action)
        Me.Panel_Main.Controls.Add(Me.Label1)
        Me.Panel_Main.Controls.Add(Me.cb_mode)
        Me.Panel_Main.Location = New System.Drawing.Point(0, 97)
        Me.Panel_Main.Name = "Panel_Main"
        Me.Panel_Main.Size = New System.Drawing.Size(827, 121)
        Me.Panel_Main.TabIndex = 9
        '
        'Panel_Time
        '
        Me.Panel_Time.Controls.Add(Me.Label9)
        Me.Panel_Time.Controls.Add(Me.Label_Action_Minutes)
        Me.Panel_Time.Controls.Add(Me.Label_Action_Hours)
        Me.Panel_Time.Controls.Add(Me.Label5)
        Me.Panel_Time.Controls.Add(Me.Num_Minutes)
        Me.Panel_Time.Controls.Add(Me.Num_Hours)
        Me.Panel_Time.Controls.Add(Me.Label4)
        Me.Panel_Time.Location = New System.Drawing.Point(405, 17)
        Me.Panel_Time.Name = "Panel_Time"
        Me.Panel_Time.Size = New System.Drawing.Size(399, 87)
        Me.Panel_Time.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(336, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 20)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "clock"
        '
        'Label_Action_Minutes
        '
        Me.Label_Action_Minutes.AutoSize = True
        Me.Label_Action_Minutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Action_Minutes.Location = New System.Drawing.Point(271, 31)
        Me.Label_Action_Minutes.Name = "Label_Action_Minutes"
        Me.Label_Action_Minutes.Size = New System.Drawing.Size(27, 20)
        Me.Label_Action_Minutes.TabIndex = 21
        Me.Label_Action_Minutes.Text = "00"
        '
        'Label_Action_Hours
        '
        Me.Label_Action_Hours.AutoSize = True
        Me.Label_Action_Hours.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Action_Hours.Location = New System.Drawing.Point(188, 31)
        Me.Label_Action_Hours.Name = "Label_Action_Hours"
        Me.Label_Action_Hours.Size = New System.Drawing.Size(27, 20)
        Me.Label_Action_Hours.TabIndex = 20
        Me.Label_Action_Hours.Text = "00"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(252, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 20)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = ":"
        '
        'Num_Minutes
        '
        Me.Num_Minutes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Num_Minutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num_Minutes.ForeColor = System.Drawing.Color.Transparent
        Me.Num_Minutes.ImeMode = System.Windows.Forms.ImeMode.[Off]
        Me.Num_Minutes.Location = New System.Drawing.Point(305, 30)
        Me.Num_Minutes.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.Num_Minutes.Name = "Num_Minutes"
        Me.Num_Minutes.Size = New System.Drawing.Size(15, 22)
        Me.Num_Minutes.TabIndex = 18
        Me.Num_Minutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Num_Hours
        '
        Me.Num_Hours.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Num_Hours.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num_Hours.ForeColor = System.Drawing.Color.Transparent
        Me.Num_Hours.ImeMode = System.Windows.Forms.ImeMode.[Off]
        Me.Num_Hours.Location = New System.Drawing.Point(229, 30)
        Me.Num_Hours.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Num_Hours.Name = "Num_Hours"
        Me.Num_Hours.Size = New System.Drawing.Size(15, 22)
        Me.Num_Hours.TabIndex = 14
        Me.Num_Hours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Num_Hours.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Perform action at:"
        '
        'Panel_Inactivity
        '
        Me.Panel_Inactivity.Controls.Add(Me.Label8)
        Me.Panel_Inactivity.Controls.Add(Me.Num_Inactive)
        Me.Panel_Inactivity.Controls.Add(Me.Label7)
        Me.Panel_Inactivity.Controls.Add(Me.Label6)
        Me.Panel_Inactivity.Location = New System.Drawing.Point(563, 10)
        Me.Panel_Inactivity.Name = "Panel_Inactivity"
        Me.Panel_Inactivity.Size = New System.Drawing.Size(399, 87)
        Me.Panel_Inactivity.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(266, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 20)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "minutes"
        '
        'Num_Inactive
        '
        Me.Num_Inactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num_Inactive.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Num_Inactive.Location = New System.Drawing.Point(178, 45)
        Me.Num_Inactive.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.Num_Inactive.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Num_Inactive.Name = "Num_Inactive"
        Me.Num_Inactive.Size = New System.Drawing.Size(71, 26)
        Me.Num_Inactive.TabIndex = 18
        Me.Num_Inactive.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Num_Inactive.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(19, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(153, 20)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Perform action after:"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(0, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(399, 36)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Action will be performed when you do not move your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mouse for X minutes." &
    ""
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.stroke_h
        Me.PictureBox3.Location = New System.Drawing.Point(1, 27)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(398, 5)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 13
        Me.PictureBox3.TabStop = False
        '
        'Panel_Countdown
        '
        Me.Panel_Countdown.Controls.Add(Me.cb_Format)
        Me.Panel_Countdown.Controls.Add(Me.Num_Value)
        Me.Panel_Countdown.Controls.Add(Me.Label3)
        Me.Panel_Countdown.Location = New System.Drawing.Point(0, 34)
        Me.Panel_Countdown.Name = "Panel_Countdown"
        Me.Panel_Countdown.Size = New System.Drawing.Size(399, 87)
        Me.Panel_Countdown.TabIndex = 19
        '
        'cb_Format
        '
        Me.cb_Format.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_Format.FormattingEnabled = True
        Me.cb_Format.Items.AddRange(New Object() {"Hours", "Minutes"})
        Me.cb_Format.Location = New System.Drawing.Point(270, 28)
        Me.cb_Format.Name = "cb_Format"
        Me.cb_Format.Size = New System.Drawing.Size(113, 28)
        Me.cb_Format.TabIndex = 18
        Me.cb_Format.Text = "Minutes"
        '
        'Num_Value
        '
        Me.Num_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num_Value.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Num_Value.Location = New System.Drawing.Point(170, 29)
        Me.Num_Value.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.Num_Value.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Num_Value.Name = "Num_Value"
        Me.Num_Value.Size = New System.Drawing.Size(71, 26)
        Me.Num_Value.TabIndex = 14
        Me.Num_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Num_Value.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 20)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Perform action in:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(215, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Action:"
        '
        'cb_action
        '
        Me.cb_action.FormattingEnabled = True
        Me.cb_action.Items.AddRange(New Object() {"Hybernate", "Restart", "Shutdown"})
        Me.cb_action.Location = New System.Drawing.Point(270, 3)
        Me.cb_action.Name = "cb_action"
        Me.cb_action.Size = New System.Drawing.Size(113, 21)
        Me.cb_action.TabIndex = 15
        Me.cb_action.Text = "Shutdown"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Mode:"
        '
        'cb_mode
        '
        Me.cb_mode.FormattingEnabled = True
        Me.cb_mode.Items.AddRange(New Object() {"Countdown", "Inactivity", "Time"})
        Me.cb_mode.Location = New System.Drawing.Point(68, 3)
        Me.cb_mode.Name = "cb_mode"
        Me.cb_mode.Size = New System.Drawing.Size(113, 21)
        Me.cb_mode.TabIndex = 12
        Me.cb_mode.Text = "Countdown"
        '
        'Label_Time_Left
        '
        Me.Label_Time_Left.BackColor = System.Drawing.Color.Transparent
        Me.Label_Time_Left.ForeColor = System.Drawing.Color.Gray
        Me.Label_Time_Left.Location = New System.Drawing.Point(117, 227)
        Me.Label_Time_Left.Name = "Label_Time_Left"
        Me.Label_Time_Left.Size = New System.Drawing.Size(200, 19)
        Me.Label_Time_Left.TabIndex = 12
        Me.Label_Time_Left.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.stroke_h
        Me.PictureBox4.Location = New System.Drawing.Point(1, 221)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(398, 5)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 21
        Me.PictureBox4.TabStop = False
        '
        'Timer_Activity
        '
        Me.Timer_Activity.Interval = 1000
        '
        'pic_braralix
        '
        Me.pic_braralix.BackColor = System.Drawing.Color.Transparent
        Me.pic_braralix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic_braralix.Image = My.Resources.Resources.braralix_logo_50
        Me.pic_braralix.Location = New System.Drawing.Point(5, 50)
        Me.pic_braralix.Name = "pic_braralix"
        Me.pic_braralix.Size = New System.Drawing.Size(25, 25)
        Me.pic_braralix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_braralix.TabIndex = 22
        Me.pic_braralix.TabStop = False
        '
        'Form_Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(839, 300)
        Me.Controls.Add(Me.pic_braralix)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label_Time_Left)
        Me.Controls.Add(Me.Panel_Main)
        Me.Controls.Add(Me.img_progress_bar)
        Me.Controls.Add(Me.img_progress_back)
        Me.Controls.Add(Me.btn_shutdown)
        Me.Controls.Add(Me.btn_stop)
        Me.Controls.Add(Me.btn_play)
        Me.Controls.Add(Me.Label_Time_Minutes)
        Me.Controls.Add(Me.Label_Time_Hours)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_minimize)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 300)
        Me.Name = "Form_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sleep Timer"
        Me.TransparencyKey = System.Drawing.Color.Magenta
        CType(Me.btn_minimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_play, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_stop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_shutdown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_progress_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_progress_bar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Main.ResumeLayout(False)
        Me.Panel_Main.PerformLayout()
        Me.Panel_Time.ResumeLayout(False)
        Me.Panel_Time.PerformLayout()
        CType(Me.Num_Minutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Hours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Inactivity.ResumeLayout(False)
        Me.Panel_Inactivity.PerformLayout()
        CType(Me.Num_Inactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Countdown.ResumeLayout(False)
        Me.Panel_Countdown.PerformLayout()
        CType(Me.Num_Value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_braralix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_minimize As System.Windows.Forms.PictureBox
    Friend WithEvents btn_close As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Time_Hours As System.Windows.Forms.Label
    Friend WithEvents Label_Time_Minutes As System.Windows.Forms.Label
    Friend WithEvents Timer_Refresh As System.Windows.Forms.Timer
    Friend WithEvents btn_play As System.Windows.Forms.PictureBox
    Friend WithEvents btn_stop As System.Windows.Forms.PictureBox
    Friend WithEvents btn_shutdown As System.Windows.Forms.PictureBox
    Friend WithEvents img_progress_back As System.Windows.Forms.PictureBox
    Friend WithEvents img_progress_bar As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Main As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cb_mode As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cb_action As System.Windows.Forms.ComboBox
    Friend WithEvents Num_Value As System.Windows.Forms.NumericUpDown
    Friend WithEvents cb_Format As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel_Countdown As System.Windows.Forms.Panel
    Friend WithEvents Panel_Time As System.Windows.Forms.Panel
    Friend WithEvents Num_Hours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Num_Minutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_Action_Minutes As System.Windows.Forms.Label
    Friend WithEvents Label_Action_Hours As System.Windows.Forms.Label
    Friend WithEvents Label_Time_Left As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Inactivity As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Num_Inactive As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Timer_Activity As System.Windows.Forms.Timer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pic_braralix As System.Windows.Forms.PictureBox

End Class
