<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Main_Group = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.Line_Tab_Group = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.NO_Balance_Sys_Group = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.Mechanical_Group = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.Ele_Group = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.Tail_Gyro_Group = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.Tail_Servo_Group = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.Set_Speed_Group = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.MediaPlayer0 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.MediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.MediaPlayer2 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.MediaPlayer3 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.MediaPlayer4 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStrip_Open = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_Save = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_Type = New System.Windows.Forms.ToolStripLabel()
        Me._700_Pro = New System.Windows.Forms.Button()
        Me._700_Normal = New System.Windows.Forms.Button()
        Me._700_Starter = New System.Windows.Forms.Button()
        Me._700_User = New System.Windows.Forms.Button()
        Me._500_Pro = New System.Windows.Forms.Button()
        Me._500_Normal = New System.Windows.Forms.Button()
        Me._500_Starter = New System.Windows.Forms.Button()
        Me._500_User = New System.Windows.Forms.Button()
        Me._450_Pro = New System.Windows.Forms.Button()
        Me._450_Normal = New System.Windows.Forms.Button()
        Me._450_Starter = New System.Windows.Forms.Button()
        Me._450_User = New System.Windows.Forms.Button()
        Me._250_Pro = New System.Windows.Forms.Button()
        Me._250_Normal = New System.Windows.Forms.Button()
        Me._250_Starter = New System.Windows.Forms.Button()
        Me._250_User = New System.Windows.Forms.Button()
        Me.Main_7_1 = New System.Windows.Forms.Label()
        Me.Roll_Cmd = New System.Windows.Forms.TextBox()
        Me.slide_Roll_Cmd = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm01 = New System.Windows.Forms.Label()
        Me.Main_7_2 = New System.Windows.Forms.Label()
        Me.Roll_P = New System.Windows.Forms.TextBox()
        Me.slide_Roll_P = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm02 = New System.Windows.Forms.Label()
        Me.Main_7_3 = New System.Windows.Forms.Label()
        Me.Roll_I = New System.Windows.Forms.TextBox()
        Me.slide_Roll_I = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm03 = New System.Windows.Forms.Label()
        Me.Main_7_4 = New System.Windows.Forms.Label()
        Me.Roll_D = New System.Windows.Forms.TextBox()
        Me.slide_Roll_D = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm04 = New System.Windows.Forms.Label()
        Me.Main_7_5 = New System.Windows.Forms.Label()
        Me.Roll_EXP_Level = New System.Windows.Forms.TextBox()
        Me.slide_Roll_EXP_Level = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm05 = New System.Windows.Forms.Label()
        Me.Main_8_1 = New System.Windows.Forms.Label()
        Me.Ele_Cmd = New System.Windows.Forms.TextBox()
        Me.slide_Ele_Cmd = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm06 = New System.Windows.Forms.Label()
        Me.Main_8_2 = New System.Windows.Forms.Label()
        Me.Ele_P = New System.Windows.Forms.TextBox()
        Me.slide_Ele_P = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm07 = New System.Windows.Forms.Label()
        Me.Main_8_3 = New System.Windows.Forms.Label()
        Me.Ele_I = New System.Windows.Forms.TextBox()
        Me.slide_Ele_I = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm08 = New System.Windows.Forms.Label()
        Me.Main_8_4 = New System.Windows.Forms.Label()
        Me.Ele_D = New System.Windows.Forms.TextBox()
        Me.slide_Ele_D = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm09 = New System.Windows.Forms.Label()
        Me.Main_8_5 = New System.Windows.Forms.Label()
        Me.P1_t02 = New System.Windows.Forms.TextBox()
        Me.slide32 = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm10 = New System.Windows.Forms.Label()
        Me.Main_9_1 = New System.Windows.Forms.Label()
        Me.Yaw_Cmd = New System.Windows.Forms.TextBox()
        Me.slide_Yaw_Cmd = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm11 = New System.Windows.Forms.Label()
        Me.Main_9_2 = New System.Windows.Forms.Label()
        Me.Yaw_P = New System.Windows.Forms.TextBox()
        Me.slide_Yaw_P = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm12 = New System.Windows.Forms.Label()
        Me.Main_9_3 = New System.Windows.Forms.Label()
        Me.Yaw_I = New System.Windows.Forms.TextBox()
        Me.slide_Yaw_I = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm13 = New System.Windows.Forms.Label()
        Me.Main_9_4 = New System.Windows.Forms.Label()
        Me.Yaw_D = New System.Windows.Forms.TextBox()
        Me.slide_Yaw_D = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm14 = New System.Windows.Forms.Label()
        Me.Main_9_5 = New System.Windows.Forms.Label()
        Me.Yaw_Comp = New System.Windows.Forms.TextBox()
        Me.slide_Yaw_Comp = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm15 = New System.Windows.Forms.Label()
        Me.Main_9_7 = New System.Windows.Forms.Label()
        Me.RPM_Gain = New System.Windows.Forms.TextBox()
        Me.slide_RPM_Gain = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm23 = New System.Windows.Forms.Label()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.Main_9_8 = New System.Windows.Forms.Label()
        Me.Main_10_1 = New System.Windows.Forms.Label()
        Me.Hiller = New System.Windows.Forms.TextBox()
        Me.slide_Hiller = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm16 = New System.Windows.Forms.Label()
        Me.Main_10_2 = New System.Windows.Forms.Label()
        Me.Bell = New System.Windows.Forms.TextBox()
        Me.slide_Bell = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm17 = New System.Windows.Forms.Label()
        Me.Main_10_3 = New System.Windows.Forms.Label()
        Me.Back = New System.Windows.Forms.TextBox()
        Me.slide_Back = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm19 = New System.Windows.Forms.Label()
        Me.Main_10_4 = New System.Windows.Forms.Label()
        Me.Roll_Ele_Comp = New System.Windows.Forms.TextBox()
        Me.slide_Roll_Ele_Comp = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm20 = New System.Windows.Forms.Label()
        Me.Main_10_5 = New System.Windows.Forms.Label()
        Me.Rud_ACC = New System.Windows.Forms.TextBox()
        Me.slide_Rud_ACC = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm18 = New System.Windows.Forms.Label()
        Me.Main_10_6 = New System.Windows.Forms.Label()
        Me.Piro_Opt = New System.Windows.Forms.TextBox()
        Me.slide_Piro_Opt = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm21 = New System.Windows.Forms.Label()
        Me.Main_10_7 = New System.Windows.Forms.Label()
        Me.Bell_Delay = New System.Windows.Forms.TextBox()
        Me.slide_Bell_Delay = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.alarm22 = New System.Windows.Forms.Label()
        Me.Main_10_8 = New System.Windows.Forms.Label()
        Me.Piro_Flag = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Main_10_9 = New System.Windows.Forms.Label()
        Me.Bell_Delay_Flag = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Back_Btn = New System.Windows.Forms.Button()
        Me.Conti_Btn = New System.Windows.Forms.Button()
        Me.Apply = New System.Windows.Forms.Button()
        Me.Read_Btn = New System.Windows.Forms.Button()
        Me.Update_Btn = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.recall = New System.Windows.Forms.Button()
        Me.Main_P1_t04 = New System.Windows.Forms.Label()
        Me.P1_t04 = New System.Windows.Forms.TextBox()
        Me.Pro_value = New System.Windows.Forms.Button()
        Me.connectBtn = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.RS232 = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Main_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line_Tab_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO_Balance_Sys_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mechanical_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ele_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tail_Gyro_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tail_Servo_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Set_Speed_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Open, Me.ToolStrip_Save, Me.ToolStrip_Type})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(800, 25)
        Me.ToolStrip1.TabIndex = 1
        '
        'ToolStrip_Open
        '
        Me.ToolStrip_Open.Name = "ToolStrip_Open"
        Me.ToolStrip_Open.Text = "Open"
        '
        'ToolStrip_Save
        '
        Me.ToolStrip_Save.Name = "ToolStrip_Save"
        Me.ToolStrip_Save.Text = "Save"
        '
        'ToolStrip_Type
        '
        Me.ToolStrip_Type.Name = "ToolStrip_Type"
        Me.ToolStrip_Type.Text = ""
        '
        'Main_Group
        '
        Me.Main_Group.Location = New System.Drawing.Point(4, 28)
        Me.Main_Group.Size = New System.Drawing.Size(792, 440)
        Me.Main_Group.Name = "Main_Group"
        Me.Main_Group.TabIndex = 2
        Me.Main_Group.Tabs.Add("Start")
        Me.Main_Group.Tabs.Add("Line")
        Me.Main_Group.Tabs.Add("No-balance")
        Me.Main_Group.Tabs.Add("Tail gyro")
        Me.Main_Group.Tabs.Add("Set speed")
        Me.Main_Group.Tabs.Add("Model")
        Me.Main_Group.Tabs.Add("Roll")
        Me.Main_Group.Tabs.Add("Elevator")
        Me.Main_Group.Tabs.Add("Yaw")
        Me.Main_Group.Tabs.Add("Options")
        Me.Main_Group.Tabs.Add("Setup")
        Me.Main_Group.Tabs.Add("Status")
        Me.Main_Group.Tabs.Add("Update")
        Me.Main_Group.Tabs(6).Visible = False
        Me.Main_Group.Tabs(7).Visible = False
        Me.Main_Group.Tabs(8).Visible = False
        Me.Main_Group.Tabs(9).Visible = False
        Me.Main_Group.Tabs(0).TabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.MediaPlayer0})
        Me.Main_Group.Tabs(5).TabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me._700_Pro, Me._700_Normal, Me._700_Starter, Me._700_User, Me._500_Pro, Me._500_Normal, Me._500_Starter, Me._500_User, Me._450_Pro, Me._450_Normal, Me._450_Starter, Me._450_User, Me._250_Pro, Me._250_Normal, Me._250_Starter, Me._250_User, Me.MediaPlayer1, Me.MediaPlayer2, Me.MediaPlayer3, Me.MediaPlayer4})
        Me.Main_Group.Tabs(6).TabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.Main_7_1, Me.Roll_Cmd, Me.slide_Roll_Cmd, Me.alarm01, Me.Main_7_2, Me.Roll_P, Me.slide_Roll_P, Me.alarm02, Me.Main_7_3, Me.Roll_I, Me.slide_Roll_I, Me.alarm03, Me.Main_7_4, Me.Roll_D, Me.slide_Roll_D, Me.alarm04, Me.Main_7_5, Me.Roll_EXP_Level, Me.slide_Roll_EXP_Level, Me.alarm05})
        Me.Main_Group.Tabs(7).TabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.Main_8_1, Me.Ele_Cmd, Me.slide_Ele_Cmd, Me.alarm06, Me.Main_8_2, Me.Ele_P, Me.slide_Ele_P, Me.alarm07, Me.Main_8_3, Me.Ele_I, Me.slide_Ele_I, Me.alarm08, Me.Main_8_4, Me.Ele_D, Me.slide_Ele_D, Me.alarm09, Me.Main_8_5, Me.P1_t02, Me.slide32, Me.alarm10})
        Me.Main_Group.Tabs(8).TabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.Main_9_1, Me.Yaw_Cmd, Me.slide_Yaw_Cmd, Me.alarm11, Me.Main_9_2, Me.Yaw_P, Me.slide_Yaw_P, Me.alarm12, Me.Main_9_3, Me.Yaw_I, Me.slide_Yaw_I, Me.alarm13, Me.Main_9_4, Me.Yaw_D, Me.slide_Yaw_D, Me.alarm14, Me.Main_9_5, Me.Yaw_Comp, Me.slide_Yaw_Comp, Me.alarm15, Me.Main_9_7, Me.RPM_Gain, Me.slide_RPM_Gain, Me.alarm23, Me.PictureBox39, Me.Main_9_8})
        Me.Main_Group.Tabs(9).TabPage.Controls.AddRange(New System.Windows.Forms.Control() {Me.Main_10_1, Me.Hiller, Me.slide_Hiller, Me.alarm16, Me.Main_10_2, Me.Bell, Me.slide_Bell, Me.alarm17, Me.Main_10_3, Me.Back, Me.slide_Back, Me.alarm19, Me.Main_10_4, Me.Roll_Ele_Comp, Me.slide_Roll_Ele_Comp, Me.alarm20, Me.Main_10_5, Me.Rud_ACC, Me.slide_Rud_ACC, Me.alarm18, Me.Main_10_6, Me.Piro_Opt, Me.slide_Piro_Opt, Me.alarm21, Me.Main_10_7, Me.Bell_Delay, Me.slide_Bell_Delay, Me.alarm22, Me.Main_10_8, Me.Piro_Flag, Me.PictureBox3, Me.Main_10_9, Me.Bell_Delay_Flag, Me.PictureBox4})
        Me.Main_Group.Tabs(1).TabPage.Controls.Add(Me.Line_Tab_Group)
        Me.Main_Group.Tabs(2).TabPage.Controls.Add(Me.NO_Balance_Sys_Group)
        Me.Main_Group.Tabs(3).TabPage.Controls.Add(Me.Tail_Gyro_Group)
        Me.Main_Group.Tabs(4).TabPage.Controls.Add(Me.Set_Speed_Group)
        '
        'Line_Tab_Group
        '
        Me.Line_Tab_Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Line_Tab_Group.Name = "Line_Tab_Group"
        Me.Line_Tab_Group.TabIndex = 3
        Me.Line_Tab_Group.Tabs.Add("Step 1")
        Me.Line_Tab_Group.Tabs.Add("Step 2")
        Me.Line_Tab_Group.Tabs.Add("Step 3")
        Me.Line_Tab_Group.Tabs.Add("Step 4")
        Me.Line_Tab_Group.Tabs.Add("Step 5")
        '
        'NO_Balance_Sys_Group
        '
        Me.NO_Balance_Sys_Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NO_Balance_Sys_Group.Name = "NO_Balance_Sys_Group"
        Me.NO_Balance_Sys_Group.TabIndex = 4
        Me.NO_Balance_Sys_Group.Tabs.Add("Step 1")
        Me.NO_Balance_Sys_Group.Tabs.Add("Step 2")
        Me.NO_Balance_Sys_Group.Tabs.Add("Step 3")
        Me.NO_Balance_Sys_Group.Tabs.Add("Step 4")
        Me.NO_Balance_Sys_Group.Tabs.Add("Step 5")
        Me.NO_Balance_Sys_Group.Tabs.Add("Step 6")
        Me.NO_Balance_Sys_Group.Tabs(1).TabPage.Controls.Add(Me.Mechanical_Group)
        Me.NO_Balance_Sys_Group.Tabs(2).TabPage.Controls.Add(Me.Ele_Group)
        '
        'Mechanical_Group
        '
        Me.Mechanical_Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mechanical_Group.Name = "Mechanical_Group"
        Me.Mechanical_Group.TabIndex = 5
        Me.Mechanical_Group.Tabs.Add("Step 1")
        Me.Mechanical_Group.Tabs.Add("Step 2")
        Me.Mechanical_Group.Tabs.Add("Step 3")
        Me.Mechanical_Group.Tabs.Add("Step 4")
        '
        'Ele_Group
        '
        Me.Ele_Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ele_Group.Name = "Ele_Group"
        Me.Ele_Group.TabIndex = 6
        Me.Ele_Group.Tabs.Add("Step 1")
        Me.Ele_Group.Tabs.Add("Step 2")
        '
        'Tail_Gyro_Group
        '
        Me.Tail_Gyro_Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tail_Gyro_Group.Name = "Tail_Gyro_Group"
        Me.Tail_Gyro_Group.TabIndex = 7
        Me.Tail_Gyro_Group.Tabs.Add("Step 1")
        Me.Tail_Gyro_Group.Tabs.Add("Step 2")
        Me.Tail_Gyro_Group.Tabs.Add("Step 3")
        Me.Tail_Gyro_Group.Tabs.Add("Step 4")
        Me.Tail_Gyro_Group.Tabs.Add("Step 5")
        Me.Tail_Gyro_Group.Tabs.Add("Step 6")
        Me.Tail_Gyro_Group.Tabs.Add("Step 7")
        Me.Tail_Gyro_Group.Tabs.Add("Step 8")
        Me.Tail_Gyro_Group.Tabs(5).TabPage.Controls.Add(Me.Tail_Servo_Group)
        '
        'Tail_Servo_Group
        '
        Me.Tail_Servo_Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tail_Servo_Group.Name = "Tail_Servo_Group"
        Me.Tail_Servo_Group.TabIndex = 8
        Me.Tail_Servo_Group.Tabs.Add("Step 1")
        Me.Tail_Servo_Group.Tabs.Add("Step 2")
        '
        'Set_Speed_Group
        '
        Me.Set_Speed_Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Set_Speed_Group.Name = "Set_Speed_Group"
        Me.Set_Speed_Group.TabIndex = 9
        Me.Set_Speed_Group.Tabs.Add("Step 1")
        Me.Set_Speed_Group.Tabs.Add("Step 2")
        Me.Set_Speed_Group.Tabs.Add("Step 3")
        '
        'MediaPlayer0
        '
        Me.MediaPlayer0.Location = New System.Drawing.Point(20, 20)
        Me.MediaPlayer0.Name = "MediaPlayer0"
        Me.MediaPlayer0.Size = New System.Drawing.Size(400, 240)
        Me.MediaPlayer0.TabIndex = 10
        '
        '_700_Pro
        '
        Me._700_Pro.Location = New System.Drawing.Point(20, 20)
        Me._700_Pro.Name = "_700_Pro"
        Me._700_Pro.Size = New System.Drawing.Size(120, 36)
        Me._700_Pro.TabIndex = 11
        Me._700_Pro.Text = "700 Pro"
        Me._700_Pro.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_03c
        '
        '_700_Normal
        '
        Me._700_Normal.Location = New System.Drawing.Point(20, 64)
        Me._700_Normal.Name = "_700_Normal"
        Me._700_Normal.Size = New System.Drawing.Size(120, 36)
        Me._700_Normal.TabIndex = 12
        Me._700_Normal.Text = "700 Normal"
        Me._700_Normal.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_02c
        '
        '_700_Starter
        '
        Me._700_Starter.Location = New System.Drawing.Point(20, 108)
        Me._700_Starter.Name = "_700_Starter"
        Me._700_Starter.Size = New System.Drawing.Size(120, 36)
        Me._700_Starter.TabIndex = 13
        Me._700_Starter.Text = "700 Starter"
        Me._700_Starter.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_01c
        '
        '_700_User
        '
        Me._700_User.Location = New System.Drawing.Point(20, 152)
        Me._700_User.Name = "_700_User"
        Me._700_User.Size = New System.Drawing.Size(120, 36)
        Me._700_User.TabIndex = 14
        Me._700_User.Text = "700 User"
        Me._700_User.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_p
        '
        '_500_Pro
        '
        Me._500_Pro.Location = New System.Drawing.Point(150, 20)
        Me._500_Pro.Name = "_500_Pro"
        Me._500_Pro.Size = New System.Drawing.Size(120, 36)
        Me._500_Pro.TabIndex = 15
        Me._500_Pro.Text = "500 Pro"
        Me._500_Pro.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_03c
        '
        '_500_Normal
        '
        Me._500_Normal.Location = New System.Drawing.Point(150, 64)
        Me._500_Normal.Name = "_500_Normal"
        Me._500_Normal.Size = New System.Drawing.Size(120, 36)
        Me._500_Normal.TabIndex = 16
        Me._500_Normal.Text = "500 Normal"
        Me._500_Normal.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_02c
        '
        '_500_Starter
        '
        Me._500_Starter.Location = New System.Drawing.Point(150, 108)
        Me._500_Starter.Name = "_500_Starter"
        Me._500_Starter.Size = New System.Drawing.Size(120, 36)
        Me._500_Starter.TabIndex = 17
        Me._500_Starter.Text = "500 Starter"
        Me._500_Starter.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_01c
        '
        '_500_User
        '
        Me._500_User.Location = New System.Drawing.Point(150, 152)
        Me._500_User.Name = "_500_User"
        Me._500_User.Size = New System.Drawing.Size(120, 36)
        Me._500_User.TabIndex = 18
        Me._500_User.Text = "500 User"
        Me._500_User.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_p
        '
        '_450_Pro
        '
        Me._450_Pro.Location = New System.Drawing.Point(280, 20)
        Me._450_Pro.Name = "_450_Pro"
        Me._450_Pro.Size = New System.Drawing.Size(120, 36)
        Me._450_Pro.TabIndex = 19
        Me._450_Pro.Text = "450 Pro"
        Me._450_Pro.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_03c
        '
        '_450_Normal
        '
        Me._450_Normal.Location = New System.Drawing.Point(280, 64)
        Me._450_Normal.Name = "_450_Normal"
        Me._450_Normal.Size = New System.Drawing.Size(120, 36)
        Me._450_Normal.TabIndex = 20
        Me._450_Normal.Text = "450 Normal"
        Me._450_Normal.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_02c
        '
        '_450_Starter
        '
        Me._450_Starter.Location = New System.Drawing.Point(280, 108)
        Me._450_Starter.Name = "_450_Starter"
        Me._450_Starter.Size = New System.Drawing.Size(120, 36)
        Me._450_Starter.TabIndex = 21
        Me._450_Starter.Text = "450 Starter"
        Me._450_Starter.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_01c
        '
        '_450_User
        '
        Me._450_User.Location = New System.Drawing.Point(280, 152)
        Me._450_User.Name = "_450_User"
        Me._450_User.Size = New System.Drawing.Size(120, 36)
        Me._450_User.TabIndex = 22
        Me._450_User.Text = "450 User"
        Me._450_User.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_p
        '
        '_250_Pro
        '
        Me._250_Pro.Location = New System.Drawing.Point(410, 20)
        Me._250_Pro.Name = "_250_Pro"
        Me._250_Pro.Size = New System.Drawing.Size(120, 36)
        Me._250_Pro.TabIndex = 23
        Me._250_Pro.Text = "250 Pro"
        Me._250_Pro.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_03c
        '
        '_250_Normal
        '
        Me._250_Normal.Location = New System.Drawing.Point(410, 64)
        Me._250_Normal.Name = "_250_Normal"
        Me._250_Normal.Size = New System.Drawing.Size(120, 36)
        Me._250_Normal.TabIndex = 24
        Me._250_Normal.Text = "250 Normal"
        Me._250_Normal.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_02c
        '
        '_250_Starter
        '
        Me._250_Starter.Location = New System.Drawing.Point(410, 108)
        Me._250_Starter.Name = "_250_Starter"
        Me._250_Starter.Size = New System.Drawing.Size(120, 36)
        Me._250_Starter.TabIndex = 25
        Me._250_Starter.Text = "250 Starter"
        Me._250_Starter.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_01c
        '
        '_250_User
        '
        Me._250_User.Location = New System.Drawing.Point(410, 152)
        Me._250_User.Name = "_250_User"
        Me._250_User.Size = New System.Drawing.Size(120, 36)
        Me._250_User.TabIndex = 26
        Me._250_User.Text = "250 User"
        Me._250_User.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.select_p
        '
        'MediaPlayer1
        '
        Me.MediaPlayer1.Location = New System.Drawing.Point(20, 210)
        Me.MediaPlayer1.Name = "MediaPlayer1"
        Me.MediaPlayer1.Size = New System.Drawing.Size(120, 80)
        Me.MediaPlayer1.TabIndex = 27
        '
        'MediaPlayer2
        '
        Me.MediaPlayer2.Location = New System.Drawing.Point(150, 210)
        Me.MediaPlayer2.Name = "MediaPlayer2"
        Me.MediaPlayer2.Size = New System.Drawing.Size(120, 80)
        Me.MediaPlayer2.TabIndex = 28
        '
        'MediaPlayer3
        '
        Me.MediaPlayer3.Location = New System.Drawing.Point(280, 210)
        Me.MediaPlayer3.Name = "MediaPlayer3"
        Me.MediaPlayer3.Size = New System.Drawing.Size(120, 80)
        Me.MediaPlayer3.TabIndex = 29
        '
        'MediaPlayer4
        '
        Me.MediaPlayer4.Location = New System.Drawing.Point(410, 210)
        Me.MediaPlayer4.Name = "MediaPlayer4"
        Me.MediaPlayer4.Size = New System.Drawing.Size(120, 80)
        Me.MediaPlayer4.TabIndex = 30
        '
        'Main_7_1
        '
        Me.Main_7_1.Location = New System.Drawing.Point(10, 16)
        Me.Main_7_1.Name = "Main_7_1"
        Me.Main_7_1.Size = New System.Drawing.Size(170, 20)
        Me.Main_7_1.TabIndex = 31
        Me.Main_7_1.Text = "Roll command"
        '
        'Roll_Cmd
        '
        Me.Roll_Cmd.Location = New System.Drawing.Point(185, 14)
        Me.Roll_Cmd.Name = "Roll_Cmd"
        Me.Roll_Cmd.Size = New System.Drawing.Size(50, 20)
        Me.Roll_Cmd.TabIndex = 32
        '
        'slide_Roll_Cmd
        '
        Me.slide_Roll_Cmd.Location = New System.Drawing.Point(245, 12)
        Me.slide_Roll_Cmd.Maximum = 100
        Me.slide_Roll_Cmd.Minimum = 30
        Me.slide_Roll_Cmd.Name = "slide_Roll_Cmd"
        Me.slide_Roll_Cmd.Size = New System.Drawing.Size(300, 34)
        Me.slide_Roll_Cmd.TabIndex = 33
        '
        'alarm01
        '
        Me.alarm01.Location = New System.Drawing.Point(555, 16)
        Me.alarm01.Name = "alarm01"
        Me.alarm01.Size = New System.Drawing.Size(180, 20)
        Me.alarm01.TabIndex = 34
        Me.alarm01.Text = "Over Range."
        Me.alarm01.ForeColor = System.Drawing.Color.Red
        Me.alarm01.Visible = False
        '
        'Main_7_2
        '
        Me.Main_7_2.Location = New System.Drawing.Point(10, 56)
        Me.Main_7_2.Name = "Main_7_2"
        Me.Main_7_2.Size = New System.Drawing.Size(170, 20)
        Me.Main_7_2.TabIndex = 35
        Me.Main_7_2.Text = "Roll P gain"
        '
        'Roll_P
        '
        Me.Roll_P.Location = New System.Drawing.Point(185, 54)
        Me.Roll_P.Name = "Roll_P"
        Me.Roll_P.Size = New System.Drawing.Size(50, 20)
        Me.Roll_P.TabIndex = 36
        '
        'slide_Roll_P
        '
        Me.slide_Roll_P.Location = New System.Drawing.Point(245, 52)
        Me.slide_Roll_P.Maximum = 100
        Me.slide_Roll_P.Minimum = 30
        Me.slide_Roll_P.Name = "slide_Roll_P"
        Me.slide_Roll_P.Size = New System.Drawing.Size(300, 34)
        Me.slide_Roll_P.TabIndex = 37
        '
        'alarm02
        '
        Me.alarm02.Location = New System.Drawing.Point(555, 56)
        Me.alarm02.Name = "alarm02"
        Me.alarm02.Size = New System.Drawing.Size(180, 20)
        Me.alarm02.TabIndex = 38
        Me.alarm02.Text = "Over Range."
        Me.alarm02.ForeColor = System.Drawing.Color.Red
        Me.alarm02.Visible = False
        '
        'Main_7_3
        '
        Me.Main_7_3.Location = New System.Drawing.Point(10, 96)
        Me.Main_7_3.Name = "Main_7_3"
        Me.Main_7_3.Size = New System.Drawing.Size(170, 20)
        Me.Main_7_3.TabIndex = 39
        Me.Main_7_3.Text = "Roll I gain"
        '
        'Roll_I
        '
        Me.Roll_I.Location = New System.Drawing.Point(185, 94)
        Me.Roll_I.Name = "Roll_I"
        Me.Roll_I.Size = New System.Drawing.Size(50, 20)
        Me.Roll_I.TabIndex = 40
        '
        'slide_Roll_I
        '
        Me.slide_Roll_I.Location = New System.Drawing.Point(245, 92)
        Me.slide_Roll_I.Maximum = 100
        Me.slide_Roll_I.Minimum = 30
        Me.slide_Roll_I.Name = "slide_Roll_I"
        Me.slide_Roll_I.Size = New System.Drawing.Size(300, 34)
        Me.slide_Roll_I.TabIndex = 41
        '
        'alarm03
        '
        Me.alarm03.Location = New System.Drawing.Point(555, 96)
        Me.alarm03.Name = "alarm03"
        Me.alarm03.Size = New System.Drawing.Size(180, 20)
        Me.alarm03.TabIndex = 42
        Me.alarm03.Text = "Over Range."
        Me.alarm03.ForeColor = System.Drawing.Color.Red
        Me.alarm03.Visible = False
        '
        'Main_7_4
        '
        Me.Main_7_4.Location = New System.Drawing.Point(10, 136)
        Me.Main_7_4.Name = "Main_7_4"
        Me.Main_7_4.Size = New System.Drawing.Size(170, 20)
        Me.Main_7_4.TabIndex = 43
        Me.Main_7_4.Text = "Roll D gain"
        '
        'Roll_D
        '
        Me.Roll_D.Location = New System.Drawing.Point(185, 134)
        Me.Roll_D.Name = "Roll_D"
        Me.Roll_D.Size = New System.Drawing.Size(50, 20)
        Me.Roll_D.TabIndex = 44
        '
        'slide_Roll_D
        '
        Me.slide_Roll_D.Location = New System.Drawing.Point(245, 132)
        Me.slide_Roll_D.Maximum = 100
        Me.slide_Roll_D.Minimum = 0
        Me.slide_Roll_D.Name = "slide_Roll_D"
        Me.slide_Roll_D.Size = New System.Drawing.Size(300, 34)
        Me.slide_Roll_D.TabIndex = 45
        '
        'alarm04
        '
        Me.alarm04.Location = New System.Drawing.Point(555, 136)
        Me.alarm04.Name = "alarm04"
        Me.alarm04.Size = New System.Drawing.Size(180, 20)
        Me.alarm04.TabIndex = 46
        Me.alarm04.Text = "Over Range."
        Me.alarm04.ForeColor = System.Drawing.Color.Red
        Me.alarm04.Visible = False
        '
        'Main_7_5
        '
        Me.Main_7_5.Location = New System.Drawing.Point(10, 176)
        Me.Main_7_5.Name = "Main_7_5"
        Me.Main_7_5.Size = New System.Drawing.Size(170, 20)
        Me.Main_7_5.TabIndex = 47
        Me.Main_7_5.Text = "Roll expo level"
        '
        'Roll_EXP_Level
        '
        Me.Roll_EXP_Level.Location = New System.Drawing.Point(185, 174)
        Me.Roll_EXP_Level.Name = "Roll_EXP_Level"
        Me.Roll_EXP_Level.Size = New System.Drawing.Size(50, 20)
        Me.Roll_EXP_Level.TabIndex = 48
        '
        'slide_Roll_EXP_Level
        '
        Me.slide_Roll_EXP_Level.Location = New System.Drawing.Point(245, 172)
        Me.slide_Roll_EXP_Level.Maximum = 5
        Me.slide_Roll_EXP_Level.Minimum = 0
        Me.slide_Roll_EXP_Level.Name = "slide_Roll_EXP_Level"
        Me.slide_Roll_EXP_Level.Size = New System.Drawing.Size(300, 34)
        Me.slide_Roll_EXP_Level.TabIndex = 49
        '
        'alarm05
        '
        Me.alarm05.Location = New System.Drawing.Point(555, 176)
        Me.alarm05.Name = "alarm05"
        Me.alarm05.Size = New System.Drawing.Size(180, 20)
        Me.alarm05.TabIndex = 50
        Me.alarm05.Text = "Over Range."
        Me.alarm05.ForeColor = System.Drawing.Color.Red
        Me.alarm05.Visible = False
        '
        'Main_8_1
        '
        Me.Main_8_1.Location = New System.Drawing.Point(10, 16)
        Me.Main_8_1.Name = "Main_8_1"
        Me.Main_8_1.Size = New System.Drawing.Size(170, 20)
        Me.Main_8_1.TabIndex = 51
        Me.Main_8_1.Text = "Elevator command"
        '
        'Ele_Cmd
        '
        Me.Ele_Cmd.Location = New System.Drawing.Point(185, 14)
        Me.Ele_Cmd.Name = "Ele_Cmd"
        Me.Ele_Cmd.Size = New System.Drawing.Size(50, 20)
        Me.Ele_Cmd.TabIndex = 52
        '
        'slide_Ele_Cmd
        '
        Me.slide_Ele_Cmd.Location = New System.Drawing.Point(245, 12)
        Me.slide_Ele_Cmd.Maximum = 100
        Me.slide_Ele_Cmd.Minimum = 30
        Me.slide_Ele_Cmd.Name = "slide_Ele_Cmd"
        Me.slide_Ele_Cmd.Size = New System.Drawing.Size(300, 34)
        Me.slide_Ele_Cmd.TabIndex = 53
        '
        'alarm06
        '
        Me.alarm06.Location = New System.Drawing.Point(555, 16)
        Me.alarm06.Name = "alarm06"
        Me.alarm06.Size = New System.Drawing.Size(180, 20)
        Me.alarm06.TabIndex = 54
        Me.alarm06.Text = "Over Range."
        Me.alarm06.ForeColor = System.Drawing.Color.Red
        Me.alarm06.Visible = False
        '
        'Main_8_2
        '
        Me.Main_8_2.Location = New System.Drawing.Point(10, 56)
        Me.Main_8_2.Name = "Main_8_2"
        Me.Main_8_2.Size = New System.Drawing.Size(170, 20)
        Me.Main_8_2.TabIndex = 55
        Me.Main_8_2.Text = "Elevator P gain"
        '
        'Ele_P
        '
        Me.Ele_P.Location = New System.Drawing.Point(185, 54)
        Me.Ele_P.Name = "Ele_P"
        Me.Ele_P.Size = New System.Drawing.Size(50, 20)
        Me.Ele_P.TabIndex = 56
        '
        'slide_Ele_P
        '
        Me.slide_Ele_P.Location = New System.Drawing.Point(245, 52)
        Me.slide_Ele_P.Maximum = 100
        Me.slide_Ele_P.Minimum = 30
        Me.slide_Ele_P.Name = "slide_Ele_P"
        Me.slide_Ele_P.Size = New System.Drawing.Size(300, 34)
        Me.slide_Ele_P.TabIndex = 57
        '
        'alarm07
        '
        Me.alarm07.Location = New System.Drawing.Point(555, 56)
        Me.alarm07.Name = "alarm07"
        Me.alarm07.Size = New System.Drawing.Size(180, 20)
        Me.alarm07.TabIndex = 58
        Me.alarm07.Text = "Over Range."
        Me.alarm07.ForeColor = System.Drawing.Color.Red
        Me.alarm07.Visible = False
        '
        'Main_8_3
        '
        Me.Main_8_3.Location = New System.Drawing.Point(10, 96)
        Me.Main_8_3.Name = "Main_8_3"
        Me.Main_8_3.Size = New System.Drawing.Size(170, 20)
        Me.Main_8_3.TabIndex = 59
        Me.Main_8_3.Text = "Elevator I gain"
        '
        'Ele_I
        '
        Me.Ele_I.Location = New System.Drawing.Point(185, 94)
        Me.Ele_I.Name = "Ele_I"
        Me.Ele_I.Size = New System.Drawing.Size(50, 20)
        Me.Ele_I.TabIndex = 60
        '
        'slide_Ele_I
        '
        Me.slide_Ele_I.Location = New System.Drawing.Point(245, 92)
        Me.slide_Ele_I.Maximum = 100
        Me.slide_Ele_I.Minimum = 30
        Me.slide_Ele_I.Name = "slide_Ele_I"
        Me.slide_Ele_I.Size = New System.Drawing.Size(300, 34)
        Me.slide_Ele_I.TabIndex = 61
        '
        'alarm08
        '
        Me.alarm08.Location = New System.Drawing.Point(555, 96)
        Me.alarm08.Name = "alarm08"
        Me.alarm08.Size = New System.Drawing.Size(180, 20)
        Me.alarm08.TabIndex = 62
        Me.alarm08.Text = "Over Range."
        Me.alarm08.ForeColor = System.Drawing.Color.Red
        Me.alarm08.Visible = False
        '
        'Main_8_4
        '
        Me.Main_8_4.Location = New System.Drawing.Point(10, 136)
        Me.Main_8_4.Name = "Main_8_4"
        Me.Main_8_4.Size = New System.Drawing.Size(170, 20)
        Me.Main_8_4.TabIndex = 63
        Me.Main_8_4.Text = "Elevator D gain"
        '
        'Ele_D
        '
        Me.Ele_D.Location = New System.Drawing.Point(185, 134)
        Me.Ele_D.Name = "Ele_D"
        Me.Ele_D.Size = New System.Drawing.Size(50, 20)
        Me.Ele_D.TabIndex = 64
        '
        'slide_Ele_D
        '
        Me.slide_Ele_D.Location = New System.Drawing.Point(245, 132)
        Me.slide_Ele_D.Maximum = 100
        Me.slide_Ele_D.Minimum = 0
        Me.slide_Ele_D.Name = "slide_Ele_D"
        Me.slide_Ele_D.Size = New System.Drawing.Size(300, 34)
        Me.slide_Ele_D.TabIndex = 65
        '
        'alarm09
        '
        Me.alarm09.Location = New System.Drawing.Point(555, 136)
        Me.alarm09.Name = "alarm09"
        Me.alarm09.Size = New System.Drawing.Size(180, 20)
        Me.alarm09.TabIndex = 66
        Me.alarm09.Text = "Over Range."
        Me.alarm09.ForeColor = System.Drawing.Color.Red
        Me.alarm09.Visible = False
        '
        'Main_8_5
        '
        Me.Main_8_5.Location = New System.Drawing.Point(10, 176)
        Me.Main_8_5.Name = "Main_8_5"
        Me.Main_8_5.Size = New System.Drawing.Size(170, 20)
        Me.Main_8_5.TabIndex = 67
        Me.Main_8_5.Text = "Expo level"
        '
        'P1_t02
        '
        Me.P1_t02.Location = New System.Drawing.Point(185, 174)
        Me.P1_t02.Name = "P1_t02"
        Me.P1_t02.Size = New System.Drawing.Size(50, 20)
        Me.P1_t02.TabIndex = 68
        '
        'slide32
        '
        Me.slide32.Location = New System.Drawing.Point(245, 172)
        Me.slide32.Maximum = 5
        Me.slide32.Minimum = 0
        Me.slide32.Name = "slide32"
        Me.slide32.Size = New System.Drawing.Size(300, 34)
        Me.slide32.TabIndex = 69
        '
        'alarm10
        '
        Me.alarm10.Location = New System.Drawing.Point(555, 176)
        Me.alarm10.Name = "alarm10"
        Me.alarm10.Size = New System.Drawing.Size(180, 20)
        Me.alarm10.TabIndex = 70
        Me.alarm10.Text = "Over Range."
        Me.alarm10.ForeColor = System.Drawing.Color.Red
        Me.alarm10.Visible = False
        '
        'Main_9_1
        '
        Me.Main_9_1.Location = New System.Drawing.Point(10, 16)
        Me.Main_9_1.Name = "Main_9_1"
        Me.Main_9_1.Size = New System.Drawing.Size(170, 20)
        Me.Main_9_1.TabIndex = 71
        Me.Main_9_1.Text = "Yaw command"
        '
        'Yaw_Cmd
        '
        Me.Yaw_Cmd.Location = New System.Drawing.Point(185, 14)
        Me.Yaw_Cmd.Name = "Yaw_Cmd"
        Me.Yaw_Cmd.Size = New System.Drawing.Size(50, 20)
        Me.Yaw_Cmd.TabIndex = 72
        '
        'slide_Yaw_Cmd
        '
        Me.slide_Yaw_Cmd.Location = New System.Drawing.Point(245, 12)
        Me.slide_Yaw_Cmd.Maximum = 100
        Me.slide_Yaw_Cmd.Minimum = 30
        Me.slide_Yaw_Cmd.Name = "slide_Yaw_Cmd"
        Me.slide_Yaw_Cmd.Size = New System.Drawing.Size(300, 34)
        Me.slide_Yaw_Cmd.TabIndex = 73
        '
        'alarm11
        '
        Me.alarm11.Location = New System.Drawing.Point(555, 16)
        Me.alarm11.Name = "alarm11"
        Me.alarm11.Size = New System.Drawing.Size(180, 20)
        Me.alarm11.TabIndex = 74
        Me.alarm11.Text = "Over Range."
        Me.alarm11.ForeColor = System.Drawing.Color.Red
        Me.alarm11.Visible = False
        '
        'Main_9_2
        '
        Me.Main_9_2.Location = New System.Drawing.Point(10, 56)
        Me.Main_9_2.Name = "Main_9_2"
        Me.Main_9_2.Size = New System.Drawing.Size(170, 20)
        Me.Main_9_2.TabIndex = 75
        Me.Main_9_2.Text = "Yaw P gain"
        '
        'Yaw_P
        '
        Me.Yaw_P.Location = New System.Drawing.Point(185, 54)
        Me.Yaw_P.Name = "Yaw_P"
        Me.Yaw_P.Size = New System.Drawing.Size(50, 20)
        Me.Yaw_P.TabIndex = 76
        '
        'slide_Yaw_P
        '
        Me.slide_Yaw_P.Location = New System.Drawing.Point(245, 52)
        Me.slide_Yaw_P.Maximum = 100
        Me.slide_Yaw_P.Minimum = 30
        Me.slide_Yaw_P.Name = "slide_Yaw_P"
        Me.slide_Yaw_P.Size = New System.Drawing.Size(300, 34)
        Me.slide_Yaw_P.TabIndex = 77
        '
        'alarm12
        '
        Me.alarm12.Location = New System.Drawing.Point(555, 56)
        Me.alarm12.Name = "alarm12"
        Me.alarm12.Size = New System.Drawing.Size(180, 20)
        Me.alarm12.TabIndex = 78
        Me.alarm12.Text = "Over Range."
        Me.alarm12.ForeColor = System.Drawing.Color.Red
        Me.alarm12.Visible = False
        '
        'Main_9_3
        '
        Me.Main_9_3.Location = New System.Drawing.Point(10, 96)
        Me.Main_9_3.Name = "Main_9_3"
        Me.Main_9_3.Size = New System.Drawing.Size(170, 20)
        Me.Main_9_3.TabIndex = 79
        Me.Main_9_3.Text = "Yaw I gain"
        '
        'Yaw_I
        '
        Me.Yaw_I.Location = New System.Drawing.Point(185, 94)
        Me.Yaw_I.Name = "Yaw_I"
        Me.Yaw_I.Size = New System.Drawing.Size(50, 20)
        Me.Yaw_I.TabIndex = 80
        '
        'slide_Yaw_I
        '
        Me.slide_Yaw_I.Location = New System.Drawing.Point(245, 92)
        Me.slide_Yaw_I.Maximum = 100
        Me.slide_Yaw_I.Minimum = 30
        Me.slide_Yaw_I.Name = "slide_Yaw_I"
        Me.slide_Yaw_I.Size = New System.Drawing.Size(300, 34)
        Me.slide_Yaw_I.TabIndex = 81
        '
        'alarm13
        '
        Me.alarm13.Location = New System.Drawing.Point(555, 96)
        Me.alarm13.Name = "alarm13"
        Me.alarm13.Size = New System.Drawing.Size(180, 20)
        Me.alarm13.TabIndex = 82
        Me.alarm13.Text = "Over Range."
        Me.alarm13.ForeColor = System.Drawing.Color.Red
        Me.alarm13.Visible = False
        '
        'Main_9_4
        '
        Me.Main_9_4.Location = New System.Drawing.Point(10, 136)
        Me.Main_9_4.Name = "Main_9_4"
        Me.Main_9_4.Size = New System.Drawing.Size(170, 20)
        Me.Main_9_4.TabIndex = 83
        Me.Main_9_4.Text = "Yaw D gain"
        '
        'Yaw_D
        '
        Me.Yaw_D.Location = New System.Drawing.Point(185, 134)
        Me.Yaw_D.Name = "Yaw_D"
        Me.Yaw_D.Size = New System.Drawing.Size(50, 20)
        Me.Yaw_D.TabIndex = 84
        '
        'slide_Yaw_D
        '
        Me.slide_Yaw_D.Location = New System.Drawing.Point(245, 132)
        Me.slide_Yaw_D.Maximum = 100
        Me.slide_Yaw_D.Minimum = 0
        Me.slide_Yaw_D.Name = "slide_Yaw_D"
        Me.slide_Yaw_D.Size = New System.Drawing.Size(300, 34)
        Me.slide_Yaw_D.TabIndex = 85
        '
        'alarm14
        '
        Me.alarm14.Location = New System.Drawing.Point(555, 136)
        Me.alarm14.Name = "alarm14"
        Me.alarm14.Size = New System.Drawing.Size(180, 20)
        Me.alarm14.TabIndex = 86
        Me.alarm14.Text = "Over Range."
        Me.alarm14.ForeColor = System.Drawing.Color.Red
        Me.alarm14.Visible = False
        '
        'Main_9_5
        '
        Me.Main_9_5.Location = New System.Drawing.Point(10, 176)
        Me.Main_9_5.Name = "Main_9_5"
        Me.Main_9_5.Size = New System.Drawing.Size(170, 20)
        Me.Main_9_5.TabIndex = 87
        Me.Main_9_5.Text = "Yaw compensation"
        '
        'Yaw_Comp
        '
        Me.Yaw_Comp.Location = New System.Drawing.Point(185, 174)
        Me.Yaw_Comp.Name = "Yaw_Comp"
        Me.Yaw_Comp.Size = New System.Drawing.Size(50, 20)
        Me.Yaw_Comp.TabIndex = 88
        '
        'slide_Yaw_Comp
        '
        Me.slide_Yaw_Comp.Location = New System.Drawing.Point(245, 172)
        Me.slide_Yaw_Comp.Maximum = 100
        Me.slide_Yaw_Comp.Minimum = 0
        Me.slide_Yaw_Comp.Name = "slide_Yaw_Comp"
        Me.slide_Yaw_Comp.Size = New System.Drawing.Size(300, 34)
        Me.slide_Yaw_Comp.TabIndex = 89
        '
        'alarm15
        '
        Me.alarm15.Location = New System.Drawing.Point(555, 176)
        Me.alarm15.Name = "alarm15"
        Me.alarm15.Size = New System.Drawing.Size(180, 20)
        Me.alarm15.TabIndex = 90
        Me.alarm15.Text = "Over Range."
        Me.alarm15.ForeColor = System.Drawing.Color.Red
        Me.alarm15.Visible = False
        '
        'Main_9_7
        '
        Me.Main_9_7.Location = New System.Drawing.Point(10, 216)
        Me.Main_9_7.Name = "Main_9_7"
        Me.Main_9_7.Size = New System.Drawing.Size(170, 20)
        Me.Main_9_7.TabIndex = 91
        Me.Main_9_7.Text = "RPM gain"
        '
        'RPM_Gain
        '
        Me.RPM_Gain.Location = New System.Drawing.Point(185, 214)
        Me.RPM_Gain.Name = "RPM_Gain"
        Me.RPM_Gain.Size = New System.Drawing.Size(50, 20)
        Me.RPM_Gain.TabIndex = 92
        '
        'slide_RPM_Gain
        '
        Me.slide_RPM_Gain.Location = New System.Drawing.Point(245, 212)
        Me.slide_RPM_Gain.Maximum = 100
        Me.slide_RPM_Gain.Minimum = 0
        Me.slide_RPM_Gain.Name = "slide_RPM_Gain"
        Me.slide_RPM_Gain.Size = New System.Drawing.Size(300, 34)
        Me.slide_RPM_Gain.TabIndex = 93
        '
        'alarm23
        '
        Me.alarm23.Location = New System.Drawing.Point(555, 216)
        Me.alarm23.Name = "alarm23"
        Me.alarm23.Size = New System.Drawing.Size(180, 20)
        Me.alarm23.TabIndex = 94
        Me.alarm23.Text = "Over Range."
        Me.alarm23.ForeColor = System.Drawing.Color.Red
        Me.alarm23.Visible = False
        '
        'PictureBox39
        '
        Me.PictureBox39.Location = New System.Drawing.Point(185, 254)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(48, 24)
        Me.PictureBox39.TabIndex = 95
        Me.PictureBox39.BackgroundImage = Global.OBVOLIN.My.Resources.Resources._on
        Me.PictureBox39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Main_9_8
        '
        Me.Main_9_8.Location = New System.Drawing.Point(245, 256)
        Me.Main_9_8.Name = "Main_9_8"
        Me.Main_9_8.Size = New System.Drawing.Size(200, 20)
        Me.Main_9_8.TabIndex = 96
        Me.Main_9_8.Text = "RPM switch: On"
        '
        'Main_10_1
        '
        Me.Main_10_1.Location = New System.Drawing.Point(10, 16)
        Me.Main_10_1.Name = "Main_10_1"
        Me.Main_10_1.Size = New System.Drawing.Size(170, 20)
        Me.Main_10_1.TabIndex = 97
        Me.Main_10_1.Text = "Hiller"
        '
        'Hiller
        '
        Me.Hiller.Location = New System.Drawing.Point(185, 14)
        Me.Hiller.Name = "Hiller"
        Me.Hiller.Size = New System.Drawing.Size(50, 20)
        Me.Hiller.TabIndex = 98
        '
        'slide_Hiller
        '
        Me.slide_Hiller.Location = New System.Drawing.Point(245, 12)
        Me.slide_Hiller.Maximum = 80
        Me.slide_Hiller.Minimum = 30
        Me.slide_Hiller.Name = "slide_Hiller"
        Me.slide_Hiller.Size = New System.Drawing.Size(300, 34)
        Me.slide_Hiller.TabIndex = 99
        '
        'alarm16
        '
        Me.alarm16.Location = New System.Drawing.Point(555, 16)
        Me.alarm16.Name = "alarm16"
        Me.alarm16.Size = New System.Drawing.Size(180, 20)
        Me.alarm16.TabIndex = 100
        Me.alarm16.Text = "Over Range."
        Me.alarm16.ForeColor = System.Drawing.Color.Red
        Me.alarm16.Visible = False
        '
        'Main_10_2
        '
        Me.Main_10_2.Location = New System.Drawing.Point(10, 56)
        Me.Main_10_2.Name = "Main_10_2"
        Me.Main_10_2.Size = New System.Drawing.Size(170, 20)
        Me.Main_10_2.TabIndex = 101
        Me.Main_10_2.Text = "Bell"
        '
        'Bell
        '
        Me.Bell.Location = New System.Drawing.Point(185, 54)
        Me.Bell.Name = "Bell"
        Me.Bell.Size = New System.Drawing.Size(50, 20)
        Me.Bell.TabIndex = 102
        '
        'slide_Bell
        '
        Me.slide_Bell.Location = New System.Drawing.Point(245, 52)
        Me.slide_Bell.Maximum = 80
        Me.slide_Bell.Minimum = 30
        Me.slide_Bell.Name = "slide_Bell"
        Me.slide_Bell.Size = New System.Drawing.Size(300, 34)
        Me.slide_Bell.TabIndex = 103
        '
        'alarm17
        '
        Me.alarm17.Location = New System.Drawing.Point(555, 56)
        Me.alarm17.Name = "alarm17"
        Me.alarm17.Size = New System.Drawing.Size(180, 20)
        Me.alarm17.TabIndex = 104
        Me.alarm17.Text = "Over Range."
        Me.alarm17.ForeColor = System.Drawing.Color.Red
        Me.alarm17.Visible = False
        '
        'Main_10_3
        '
        Me.Main_10_3.Location = New System.Drawing.Point(10, 96)
        Me.Main_10_3.Name = "Main_10_3"
        Me.Main_10_3.Size = New System.Drawing.Size(170, 20)
        Me.Main_10_3.TabIndex = 105
        Me.Main_10_3.Text = "Back"
        '
        'Back
        '
        Me.Back.Location = New System.Drawing.Point(185, 94)
        Me.Back.Name = "Back"
        Me.Back.Size = New System.Drawing.Size(50, 20)
        Me.Back.TabIndex = 106
        '
        'slide_Back
        '
        Me.slide_Back.Location = New System.Drawing.Point(245, 92)
        Me.slide_Back.Maximum = 100
        Me.slide_Back.Minimum = 10
        Me.slide_Back.Name = "slide_Back"
        Me.slide_Back.Size = New System.Drawing.Size(300, 34)
        Me.slide_Back.TabIndex = 107
        '
        'alarm19
        '
        Me.alarm19.Location = New System.Drawing.Point(555, 96)
        Me.alarm19.Name = "alarm19"
        Me.alarm19.Size = New System.Drawing.Size(180, 20)
        Me.alarm19.TabIndex = 108
        Me.alarm19.Text = "Over Range."
        Me.alarm19.ForeColor = System.Drawing.Color.Red
        Me.alarm19.Visible = False
        '
        'Main_10_4
        '
        Me.Main_10_4.Location = New System.Drawing.Point(10, 136)
        Me.Main_10_4.Name = "Main_10_4"
        Me.Main_10_4.Size = New System.Drawing.Size(170, 20)
        Me.Main_10_4.TabIndex = 109
        Me.Main_10_4.Text = "Roll/elevator compensation"
        '
        'Roll_Ele_Comp
        '
        Me.Roll_Ele_Comp.Location = New System.Drawing.Point(185, 134)
        Me.Roll_Ele_Comp.Name = "Roll_Ele_Comp"
        Me.Roll_Ele_Comp.Size = New System.Drawing.Size(50, 20)
        Me.Roll_Ele_Comp.TabIndex = 110
        '
        'slide_Roll_Ele_Comp
        '
        Me.slide_Roll_Ele_Comp.Location = New System.Drawing.Point(245, 132)
        Me.slide_Roll_Ele_Comp.Maximum = 100
        Me.slide_Roll_Ele_Comp.Minimum = 20
        Me.slide_Roll_Ele_Comp.Name = "slide_Roll_Ele_Comp"
        Me.slide_Roll_Ele_Comp.Size = New System.Drawing.Size(300, 34)
        Me.slide_Roll_Ele_Comp.TabIndex = 111
        '
        'alarm20
        '
        Me.alarm20.Location = New System.Drawing.Point(555, 136)
        Me.alarm20.Name = "alarm20"
        Me.alarm20.Size = New System.Drawing.Size(180, 20)
        Me.alarm20.TabIndex = 112
        Me.alarm20.Text = "Over Range."
        Me.alarm20.ForeColor = System.Drawing.Color.Red
        Me.alarm20.Visible = False
        '
        'Main_10_5
        '
        Me.Main_10_5.Location = New System.Drawing.Point(10, 176)
        Me.Main_10_5.Name = "Main_10_5"
        Me.Main_10_5.Size = New System.Drawing.Size(170, 20)
        Me.Main_10_5.TabIndex = 113
        Me.Main_10_5.Text = "Rudder acceleration"
        '
        'Rud_ACC
        '
        Me.Rud_ACC.Location = New System.Drawing.Point(185, 174)
        Me.Rud_ACC.Name = "Rud_ACC"
        Me.Rud_ACC.Size = New System.Drawing.Size(50, 20)
        Me.Rud_ACC.TabIndex = 114
        '
        'slide_Rud_ACC
        '
        Me.slide_Rud_ACC.Location = New System.Drawing.Point(245, 172)
        Me.slide_Rud_ACC.Maximum = 100
        Me.slide_Rud_ACC.Minimum = 0
        Me.slide_Rud_ACC.Name = "slide_Rud_ACC"
        Me.slide_Rud_ACC.Size = New System.Drawing.Size(300, 34)
        Me.slide_Rud_ACC.TabIndex = 115
        '
        'alarm18
        '
        Me.alarm18.Location = New System.Drawing.Point(555, 176)
        Me.alarm18.Name = "alarm18"
        Me.alarm18.Size = New System.Drawing.Size(180, 20)
        Me.alarm18.TabIndex = 116
        Me.alarm18.Text = "Over Range."
        Me.alarm18.ForeColor = System.Drawing.Color.Red
        Me.alarm18.Visible = False
        '
        'Main_10_6
        '
        Me.Main_10_6.Location = New System.Drawing.Point(10, 216)
        Me.Main_10_6.Name = "Main_10_6"
        Me.Main_10_6.Size = New System.Drawing.Size(170, 20)
        Me.Main_10_6.TabIndex = 117
        Me.Main_10_6.Text = "Piro optimisation"
        '
        'Piro_Opt
        '
        Me.Piro_Opt.Location = New System.Drawing.Point(185, 214)
        Me.Piro_Opt.Name = "Piro_Opt"
        Me.Piro_Opt.Size = New System.Drawing.Size(50, 20)
        Me.Piro_Opt.TabIndex = 118
        '
        'slide_Piro_Opt
        '
        Me.slide_Piro_Opt.Location = New System.Drawing.Point(245, 212)
        Me.slide_Piro_Opt.Maximum = 100
        Me.slide_Piro_Opt.Minimum = 20
        Me.slide_Piro_Opt.Name = "slide_Piro_Opt"
        Me.slide_Piro_Opt.Size = New System.Drawing.Size(300, 34)
        Me.slide_Piro_Opt.TabIndex = 119
        '
        'alarm21
        '
        Me.alarm21.Location = New System.Drawing.Point(555, 216)
        Me.alarm21.Name = "alarm21"
        Me.alarm21.Size = New System.Drawing.Size(180, 20)
        Me.alarm21.TabIndex = 120
        Me.alarm21.Text = "Over Range."
        Me.alarm21.ForeColor = System.Drawing.Color.Red
        Me.alarm21.Visible = False
        '
        'Main_10_7
        '
        Me.Main_10_7.Location = New System.Drawing.Point(10, 256)
        Me.Main_10_7.Name = "Main_10_7"
        Me.Main_10_7.Size = New System.Drawing.Size(170, 20)
        Me.Main_10_7.TabIndex = 121
        Me.Main_10_7.Text = "Bell delay"
        '
        'Bell_Delay
        '
        Me.Bell_Delay.Location = New System.Drawing.Point(185, 254)
        Me.Bell_Delay.Name = "Bell_Delay"
        Me.Bell_Delay.Size = New System.Drawing.Size(50, 20)
        Me.Bell_Delay.TabIndex = 122
        '
        'slide_Bell_Delay
        '
        Me.slide_Bell_Delay.Location = New System.Drawing.Point(245, 252)
        Me.slide_Bell_Delay.Maximum = 100
        Me.slide_Bell_Delay.Minimum = 0
        Me.slide_Bell_Delay.Name = "slide_Bell_Delay"
        Me.slide_Bell_Delay.Size = New System.Drawing.Size(300, 34)
        Me.slide_Bell_Delay.TabIndex = 123
        '
        'alarm22
        '
        Me.alarm22.Location = New System.Drawing.Point(555, 256)
        Me.alarm22.Name = "alarm22"
        Me.alarm22.Size = New System.Drawing.Size(180, 20)
        Me.alarm22.TabIndex = 124
        Me.alarm22.Text = "Over Range."
        Me.alarm22.ForeColor = System.Drawing.Color.Red
        Me.alarm22.Visible = False
        '
        'Main_10_8
        '
        Me.Main_10_8.Location = New System.Drawing.Point(10, 296)
        Me.Main_10_8.Name = "Main_10_8"
        Me.Main_10_8.Size = New System.Drawing.Size(170, 20)
        Me.Main_10_8.TabIndex = 125
        Me.Main_10_8.Text = "Piro switch"
        '
        'Piro_Flag
        '
        Me.Piro_Flag.Location = New System.Drawing.Point(185, 294)
        Me.Piro_Flag.Name = "Piro_Flag"
        Me.Piro_Flag.Size = New System.Drawing.Size(50, 20)
        Me.Piro_Flag.TabIndex = 126
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(245, 292)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 24)
        Me.PictureBox3.TabIndex = 127
        Me.PictureBox3.BackgroundImage = Global.OBVOLIN.My.Resources.Resources._on
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Main_10_9
        '
        Me.Main_10_9.Location = New System.Drawing.Point(10, 336)
        Me.Main_10_9.Name = "Main_10_9"
        Me.Main_10_9.Size = New System.Drawing.Size(170, 20)
        Me.Main_10_9.TabIndex = 128
        Me.Main_10_9.Text = "Bell delay switch"
        '
        'Bell_Delay_Flag
        '
        Me.Bell_Delay_Flag.Location = New System.Drawing.Point(185, 334)
        Me.Bell_Delay_Flag.Name = "Bell_Delay_Flag"
        Me.Bell_Delay_Flag.Size = New System.Drawing.Size(50, 20)
        Me.Bell_Delay_Flag.TabIndex = 129
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(245, 332)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 24)
        Me.PictureBox4.TabIndex = 130
        Me.PictureBox4.BackgroundImage = Global.OBVOLIN.My.Resources.Resources._on
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Back_Btn
        '
        Me.Back_Btn.Location = New System.Drawing.Point(10, 478)
        Me.Back_Btn.Name = "Back_Btn"
        Me.Back_Btn.Size = New System.Drawing.Size(80, 28)
        Me.Back_Btn.TabIndex = 131
        Me.Back_Btn.Text = "Back"
        Me.Back_Btn.BackgroundImage = Global.OBVOLIN.My.Resources.Resources.back_g
        '
        'Conti_Btn
        '
        Me.Conti_Btn.Location = New System.Drawing.Point(100, 478)
        Me.Conti_Btn.Name = "Conti_Btn"
        Me.Conti_Btn.Size = New System.Drawing.Size(80, 28)
        Me.Conti_Btn.TabIndex = 132
        Me.Conti_Btn.Text = "Next"
        '
        'Apply
        '
        Me.Apply.Location = New System.Drawing.Point(10, 478)
        Me.Apply.Name = "Apply"
        Me.Apply.Size = New System.Drawing.Size(80, 28)
        Me.Apply.TabIndex = 133
        Me.Apply.Text = "Apply"
        '
        'Read_Btn
        '
        Me.Read_Btn.Location = New System.Drawing.Point(100, 478)
        Me.Read_Btn.Name = "Read_Btn"
        Me.Read_Btn.Size = New System.Drawing.Size(80, 28)
        Me.Read_Btn.TabIndex = 134
        Me.Read_Btn.Text = "Read"
        '
        'Update_Btn
        '
        Me.Update_Btn.Location = New System.Drawing.Point(10, 478)
        Me.Update_Btn.Name = "Update_Btn"
        Me.Update_Btn.Size = New System.Drawing.Size(80, 28)
        Me.Update_Btn.TabIndex = 135
        Me.Update_Btn.Text = "Update"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(220, 482)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox1.TabIndex = 136
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Language", "English", "German", "S.Chinese", "Japanese", "French", "Polish", "Korean", "Thai"})
        Me.ComboBox1.SelectedIndex = 0
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(350, 482)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox2.TabIndex = 137
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Default 1", "Default 2"})
        Me.ComboBox2.SelectedIndex = 0
        '
        'recall
        '
        Me.recall.Location = New System.Drawing.Point(500, 478)
        Me.recall.Name = "recall"
        Me.recall.Size = New System.Drawing.Size(80, 28)
        Me.recall.TabIndex = 138
        Me.recall.Text = "Recall"
        '
        'Main_P1_t04
        '
        Me.Main_P1_t04.Location = New System.Drawing.Point(10, 518)
        Me.Main_P1_t04.Name = "Main_P1_t04"
        Me.Main_P1_t04.Size = New System.Drawing.Size(60, 20)
        Me.Main_P1_t04.TabIndex = 139
        Me.Main_P1_t04.Text = "P1_t04"
        '
        'P1_t04
        '
        Me.P1_t04.Location = New System.Drawing.Point(75, 516)
        Me.P1_t04.Name = "P1_t04"
        Me.P1_t04.Size = New System.Drawing.Size(50, 20)
        Me.P1_t04.TabIndex = 140
        '
        'Pro_value
        '
        Me.Pro_value.Location = New System.Drawing.Point(220, 512)
        Me.Pro_value.Name = "Pro_value"
        Me.Pro_value.Size = New System.Drawing.Size(80, 28)
        Me.Pro_value.TabIndex = 141
        Me.Pro_value.Text = "Write"
        '
        'connectBtn
        '
        Me.connectBtn.Location = New System.Drawing.Point(310, 512)
        Me.connectBtn.Name = "connectBtn"
        Me.connectBtn.Size = New System.Drawing.Size(80, 28)
        Me.connectBtn.TabIndex = 142
        Me.connectBtn.Text = "Connect"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Form2
        '
        Me.ClientSize = New System.Drawing.Size(800, 550)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Main_Group)
        Me.Controls.Add(Me.Back_Btn)
        Me.Controls.Add(Me.Conti_Btn)
        Me.Controls.Add(Me.Apply)
        Me.Controls.Add(Me.Read_Btn)
        Me.Controls.Add(Me.Update_Btn)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.recall)
        Me.Controls.Add(Me.Main_P1_t04)
        Me.Controls.Add(Me.P1_t04)
        Me.Controls.Add(Me.Pro_value)
        Me.Controls.Add(Me.connectBtn)
        Me.Name = "Form2"
        Me.Text = "OBVOLIN"
        CType(Me.Main_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line_Tab_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO_Balance_Sys_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mechanical_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ele_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tail_Gyro_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tail_Servo_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Set_Speed_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents alarm01 As System.Windows.Forms.Label
    Friend WithEvents Roll_EXP_Level As System.Windows.Forms.TextBox
    Friend WithEvents Roll_Cmd As System.Windows.Forms.TextBox
    Friend WithEvents Roll_P As System.Windows.Forms.TextBox
    Friend WithEvents Roll_I As System.Windows.Forms.TextBox
    Friend WithEvents Roll_D As System.Windows.Forms.TextBox
    Friend WithEvents slide_Roll_D As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Roll_P As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Roll_EXP_Level As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Roll_I As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents alarm10 As System.Windows.Forms.Label
    Friend WithEvents alarm09 As System.Windows.Forms.Label
    Friend WithEvents alarm08 As System.Windows.Forms.Label
    Friend WithEvents alarm07 As System.Windows.Forms.Label
    Friend WithEvents alarm06 As System.Windows.Forms.Label
    Friend WithEvents slide32 As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Ele_D As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Ele_I As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Ele_P As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Ele_Cmd As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents Main_8_5 As System.Windows.Forms.Label
    Friend WithEvents Ele_D As System.Windows.Forms.TextBox
    Friend WithEvents Ele_I As System.Windows.Forms.TextBox
    Friend WithEvents Ele_P As System.Windows.Forms.TextBox
    Friend WithEvents Ele_Cmd As System.Windows.Forms.TextBox
    Friend WithEvents P1_t02 As System.Windows.Forms.TextBox
    Friend WithEvents Main_8_4 As System.Windows.Forms.Label
    Friend WithEvents Main_8_3 As System.Windows.Forms.Label
    Friend WithEvents Main_8_2 As System.Windows.Forms.Label
    Friend WithEvents Main_8_1 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents alarm22 As System.Windows.Forms.Label
    Friend WithEvents alarm21 As System.Windows.Forms.Label
    Friend WithEvents alarm20 As System.Windows.Forms.Label
    Friend WithEvents alarm19 As System.Windows.Forms.Label
    Friend WithEvents alarm17 As System.Windows.Forms.Label
    Friend WithEvents alarm16 As System.Windows.Forms.Label
    Friend WithEvents slide_Bell_Delay As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Piro_Opt As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Roll_Ele_Comp As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Back As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Bell As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents slide_Hiller As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents Roll_Ele_Comp As System.Windows.Forms.TextBox
    Friend WithEvents Main_10_4 As System.Windows.Forms.Label
    Friend WithEvents Bell_Delay As System.Windows.Forms.TextBox
    Friend WithEvents Piro_Opt As System.Windows.Forms.TextBox
    Friend WithEvents Bell As System.Windows.Forms.TextBox
    Friend WithEvents Hiller As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Pro_value As System.Windows.Forms.Button
    Friend WithEvents connectBtn As System.Windows.Forms.Button
    Friend WithEvents alarm02 As System.Windows.Forms.Label
    Friend WithEvents alarm03 As System.Windows.Forms.Label
    Friend WithEvents alarm04 As System.Windows.Forms.Label
    Friend WithEvents alarm05 As System.Windows.Forms.Label
    Friend WithEvents Main_7_1 As System.Windows.Forms.Label
    Friend WithEvents Main_7_2 As System.Windows.Forms.Label
    Friend WithEvents Main_7_3 As System.Windows.Forms.Label
    Friend WithEvents Main_7_4 As System.Windows.Forms.Label
    Friend WithEvents Main_7_5 As System.Windows.Forms.Label
    Friend WithEvents Main_10_7 As System.Windows.Forms.Label
    Friend WithEvents Main_10_8 As System.Windows.Forms.Label
    Friend WithEvents Main_10_9 As System.Windows.Forms.Label
    Friend WithEvents Main_P1_t04 As System.Windows.Forms.Label
End Class
