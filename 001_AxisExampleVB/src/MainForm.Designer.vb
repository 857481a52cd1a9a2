<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CheckBox_First = New System.Windows.Forms.CheckBox()
        Me.Button_Connect = New System.Windows.Forms.Button()
        Me.GroupBox_Axis = New System.Windows.Forms.GroupBox()
        Me.CoBRLY = New System.Windows.Forms.ComboBox()
        Me.TBNameY = New System.Windows.Forms.TextBox()
        Me.CoBTypeY = New System.Windows.Forms.ComboBox()
        Me.CBEnableY = New System.Windows.Forms.CheckBox()
        Me.CoBRLX = New System.Windows.Forms.ComboBox()
        Me.TBNameX = New System.Windows.Forms.TextBox()
        Me.CoBTypeX = New System.Windows.Forms.ComboBox()
        Me.CBEnableX = New System.Windows.Forms.CheckBox()
        Me.RadioButton_Y = New System.Windows.Forms.RadioButton()
        Me.RadioButton_X = New System.Windows.Forms.RadioButton()
        Me.RichTextBox_Ver = New System.Windows.Forms.RichTextBox()
        Me.Label_Ver = New System.Windows.Forms.Label()
        Me.TextBox_Log = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label_Error = New System.Windows.Forms.Label()
        Me.Label_Moving = New System.Windows.Forms.Label()
        Me.Label_Stopped = New System.Windows.Forms.Label()
        Me.Label_Homed = New System.Windows.Forms.Label()
        Me.Label_SwRL = New System.Windows.Forms.Label()
        Me.Label_HwRL = New System.Windows.Forms.Label()
        Me.Label_HwLL = New System.Windows.Forms.Label()
        Me.Label_SwLL = New System.Windows.Forms.Label()
        Me.Label_SW_Limit_En = New System.Windows.Forms.Label()
        Me.Label_Ready = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox_FeedbackVel = New System.Windows.Forms.TextBox()
        Me.TextBox_FeedbackPos = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label_FeedbackVel_Unit = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_FeedbackPos_Unit = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label_In12 = New System.Windows.Forms.Label()
        Me.Label_In11 = New System.Windows.Forms.Label()
        Me.Label_In10 = New System.Windows.Forms.Label()
        Me.Label_In09 = New System.Windows.Forms.Label()
        Me.Label_In08 = New System.Windows.Forms.Label()
        Me.Label_In07 = New System.Windows.Forms.Label()
        Me.Label_In06 = New System.Windows.Forms.Label()
        Me.Label_In05 = New System.Windows.Forms.Label()
        Me.Label_In04 = New System.Windows.Forms.Label()
        Me.Label_In03 = New System.Windows.Forms.Label()
        Me.Label_In02 = New System.Windows.Forms.Label()
        Me.Label_Out05 = New System.Windows.Forms.Label()
        Me.Label_Out04 = New System.Windows.Forms.Label()
        Me.Label_Out03 = New System.Windows.Forms.Label()
        Me.Label_Out02 = New System.Windows.Forms.Label()
        Me.Label_Out01 = New System.Windows.Forms.Label()
        Me.Label_In01 = New System.Windows.Forms.Label()
        Me.Button_TestSlave = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox_Move = New System.Windows.Forms.TextBox()
        Me.Label_Move_Unit = New System.Windows.Forms.Label()
        Me.Button_Disable = New System.Windows.Forms.Button()
        Me.Button_Reset = New System.Windows.Forms.Button()
        Me.Button_SwLimitDis = New System.Windows.Forms.Button()
        Me.Button_StopMotion = New System.Windows.Forms.Button()
        Me.Button_JogNeg = New System.Windows.Forms.Button()
        Me.Button_JogPos = New System.Windows.Forms.Button()
        Me.Button_Move = New System.Windows.Forms.Button()
        Me.Button_Zero = New System.Windows.Forms.Button()
        Me.Button_Home = New System.Windows.Forms.Button()
        Me.Button_SwLimitEn = New System.Windows.Forms.Button()
        Me.Button_Enable = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBox_SetInPosWidth = New System.Windows.Forms.TextBox()
        Me.TextBox_SetSmoothTime = New System.Windows.Forms.TextBox()
        Me.TextBox_SetDecKill = New System.Windows.Forms.TextBox()
        Me.TextBox_SetDec = New System.Windows.Forms.TextBox()
        Me.TextBox_SetAcc = New System.Windows.Forms.TextBox()
        Me.TextBox_SetVel = New System.Windows.Forms.TextBox()
        Me.Button_UpdateParameter = New System.Windows.Forms.Button()
        Me.Button_SetInPosWidth = New System.Windows.Forms.Button()
        Me.Button_SetSmoothTime = New System.Windows.Forms.Button()
        Me.Button_SetDecKill = New System.Windows.Forms.Button()
        Me.Button_SetDec = New System.Windows.Forms.Button()
        Me.Button_SetAcc = New System.Windows.Forms.Button()
        Me.Button_SetVel = New System.Windows.Forms.Button()
        Me.Label_SetInPosWidth_Unit = New System.Windows.Forms.Label()
        Me.Label_SetSmoothTime_Unit = New System.Windows.Forms.Label()
        Me.Label_SetDecKill_Unit = New System.Windows.Forms.Label()
        Me.Label_SetDec_Unit = New System.Windows.Forms.Label()
        Me.Label_SetAcc_Unit = New System.Windows.Forms.Label()
        Me.Label_SetVel_Unit = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox_Axis.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox_First
        '
        Me.CheckBox_First.AutoSize = True
        Me.CheckBox_First.Location = New System.Drawing.Point(13, 90)
        Me.CheckBox_First.Name = "CheckBox_First"
        Me.CheckBox_First.Size = New System.Drawing.Size(79, 16)
        Me.CheckBox_First.TabIndex = 0
        Me.CheckBox_First.Text = "First Setting"
        Me.CheckBox_First.UseVisualStyleBackColor = True
        '
        'Button_Connect
        '
        Me.Button_Connect.Location = New System.Drawing.Point(12, 112)
        Me.Button_Connect.Name = "Button_Connect"
        Me.Button_Connect.Size = New System.Drawing.Size(75, 65)
        Me.Button_Connect.TabIndex = 1
        Me.Button_Connect.Text = "Connect and Initial Drvies"
        Me.Button_Connect.UseVisualStyleBackColor = True
        '
        'GroupBox_Axis
        '
        Me.GroupBox_Axis.Controls.Add(Me.CoBRLY)
        Me.GroupBox_Axis.Controls.Add(Me.TBNameY)
        Me.GroupBox_Axis.Controls.Add(Me.CoBTypeY)
        Me.GroupBox_Axis.Controls.Add(Me.CBEnableY)
        Me.GroupBox_Axis.Controls.Add(Me.CoBRLX)
        Me.GroupBox_Axis.Controls.Add(Me.TBNameX)
        Me.GroupBox_Axis.Controls.Add(Me.CoBTypeX)
        Me.GroupBox_Axis.Controls.Add(Me.CBEnableX)
        Me.GroupBox_Axis.Controls.Add(Me.RadioButton_Y)
        Me.GroupBox_Axis.Controls.Add(Me.RadioButton_X)
        Me.GroupBox_Axis.Location = New System.Drawing.Point(93, 13)
        Me.GroupBox_Axis.Name = "GroupBox_Axis"
        Me.GroupBox_Axis.Size = New System.Drawing.Size(347, 126)
        Me.GroupBox_Axis.TabIndex = 2
        Me.GroupBox_Axis.TabStop = False
        Me.GroupBox_Axis.Text = "Axis Selection"
        '
        'CoBRLY
        '
        Me.CoBRLY.DisplayMember = "0"
        Me.CoBRLY.Enabled = False
        Me.CoBRLY.FormattingEnabled = True
        Me.CoBRLY.Items.AddRange(New Object() {"Rotary", "Linear"})
        Me.CoBRLY.Location = New System.Drawing.Point(275, 70)
        Me.CoBRLY.Name = "CoBRLY"
        Me.CoBRLY.Size = New System.Drawing.Size(63, 20)
        Me.CoBRLY.TabIndex = 11
        '
        'TBNameY
        '
        Me.TBNameY.Enabled = False
        Me.TBNameY.Location = New System.Drawing.Point(275, 41)
        Me.TBNameY.Name = "TBNameY"
        Me.TBNameY.Size = New System.Drawing.Size(63, 22)
        Me.TBNameY.TabIndex = 10
        Me.TBNameY.Text = "Y"
        '
        'CoBTypeY
        '
        Me.CoBTypeY.DisplayMember = "0"
        Me.CoBTypeY.Enabled = False
        Me.CoBTypeY.FormattingEnabled = True
        Me.CoBTypeY.Items.AddRange(New Object() {"D1", "D2", "D1N", "HIOM", "E1"})
        Me.CoBTypeY.Location = New System.Drawing.Point(275, 14)
        Me.CoBTypeY.Name = "CoBTypeY"
        Me.CoBTypeY.Size = New System.Drawing.Size(63, 20)
        Me.CoBTypeY.TabIndex = 9
        '
        'CBEnableY
        '
        Me.CBEnableY.AutoSize = True
        Me.CBEnableY.Location = New System.Drawing.Point(212, 46)
        Me.CBEnableY.Name = "CBEnableY"
        Me.CBEnableY.Size = New System.Drawing.Size(67, 16)
        Me.CBEnableY.TabIndex = 8
        Me.CBEnableY.Text = "Enable Y"
        Me.CBEnableY.UseVisualStyleBackColor = True
        '
        'CoBRLX
        '
        Me.CoBRLX.DisplayMember = "0"
        Me.CoBRLX.Enabled = False
        Me.CoBRLX.FormattingEnabled = True
        Me.CoBRLX.Items.AddRange(New Object() {"Rotary", "Linear"})
        Me.CoBRLX.Location = New System.Drawing.Point(145, 71)
        Me.CoBRLX.Name = "CoBRLX"
        Me.CoBRLX.Size = New System.Drawing.Size(63, 20)
        Me.CoBRLX.TabIndex = 7
        '
        'TBNameX
        '
        Me.TBNameX.Enabled = False
        Me.TBNameX.Location = New System.Drawing.Point(145, 42)
        Me.TBNameX.Name = "TBNameX"
        Me.TBNameX.Size = New System.Drawing.Size(63, 22)
        Me.TBNameX.TabIndex = 6
        Me.TBNameX.Text = "X"
        '
        'CoBTypeX
        '
        Me.CoBTypeX.DisplayMember = "0"
        Me.CoBTypeX.Enabled = False
        Me.CoBTypeX.FormattingEnabled = True
        Me.CoBTypeX.Items.AddRange(New Object() {"D1", "D2", "D1N", "HIOM", "E1"})
        Me.CoBTypeX.Location = New System.Drawing.Point(145, 15)
        Me.CoBTypeX.Name = "CoBTypeX"
        Me.CoBTypeX.Size = New System.Drawing.Size(63, 20)
        Me.CoBTypeX.TabIndex = 5
        '
        'CBEnableX
        '
        Me.CBEnableX.AutoSize = True
        Me.CBEnableX.Location = New System.Drawing.Point(82, 47)
        Me.CBEnableX.Name = "CBEnableX"
        Me.CBEnableX.Size = New System.Drawing.Size(67, 16)
        Me.CBEnableX.TabIndex = 4
        Me.CBEnableX.Text = "Enable X"
        Me.CBEnableX.UseVisualStyleBackColor = True
        '
        'RadioButton_Y
        '
        Me.RadioButton_Y.AutoSize = True
        Me.RadioButton_Y.Enabled = False
        Me.RadioButton_Y.Location = New System.Drawing.Point(6, 71)
        Me.RadioButton_Y.Name = "RadioButton_Y"
        Me.RadioButton_Y.Size = New System.Drawing.Size(70, 16)
        Me.RadioButton_Y.TabIndex = 3
        Me.RadioButton_Y.TabStop = True
        Me.RadioButton_Y.Text = "Control Y"
        Me.RadioButton_Y.UseVisualStyleBackColor = True
        '
        'RadioButton_X
        '
        Me.RadioButton_X.AutoSize = True
        Me.RadioButton_X.Enabled = False
        Me.RadioButton_X.Location = New System.Drawing.Point(6, 22)
        Me.RadioButton_X.Name = "RadioButton_X"
        Me.RadioButton_X.Size = New System.Drawing.Size(70, 16)
        Me.RadioButton_X.TabIndex = 3
        Me.RadioButton_X.TabStop = True
        Me.RadioButton_X.Text = "Control X"
        Me.RadioButton_X.UseVisualStyleBackColor = True
        '
        'RichTextBox_Ver
        '
        Me.RichTextBox_Ver.Location = New System.Drawing.Point(508, 28)
        Me.RichTextBox_Ver.Name = "RichTextBox_Ver"
        Me.RichTextBox_Ver.ReadOnly = True
        Me.RichTextBox_Ver.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox_Ver.Size = New System.Drawing.Size(58, 22)
        Me.RichTextBox_Ver.TabIndex = 3
        Me.RichTextBox_Ver.Text = ""
        '
        'Label_Ver
        '
        Me.Label_Ver.AutoSize = True
        Me.Label_Ver.Location = New System.Drawing.Point(452, 31)
        Me.Label_Ver.Name = "Label_Ver"
        Me.Label_Ver.Size = New System.Drawing.Size(50, 12)
        Me.Label_Ver.TabIndex = 4
        Me.Label_Ver.Text = "DLL Ver."
        '
        'TextBox_Log
        '
        Me.TextBox_Log.Location = New System.Drawing.Point(12, 537)
        Me.TextBox_Log.Multiline = True
        Me.TextBox_Log.Name = "TextBox_Log"
        Me.TextBox_Log.ReadOnly = True
        Me.TextBox_Log.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_Log.Size = New System.Drawing.Size(580, 96)
        Me.TextBox_Log.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label_Error)
        Me.GroupBox1.Controls.Add(Me.Label_Moving)
        Me.GroupBox1.Controls.Add(Me.Label_Stopped)
        Me.GroupBox1.Controls.Add(Me.Label_Homed)
        Me.GroupBox1.Controls.Add(Me.Label_SwRL)
        Me.GroupBox1.Controls.Add(Me.Label_HwRL)
        Me.GroupBox1.Controls.Add(Me.Label_HwLL)
        Me.GroupBox1.Controls.Add(Me.Label_SwLL)
        Me.GroupBox1.Controls.Add(Me.Label_SW_Limit_En)
        Me.GroupBox1.Controls.Add(Me.Label_Ready)
        Me.GroupBox1.Location = New System.Drawing.Point(93, 146)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(347, 73)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Axis Status"
        '
        'Label_Error
        '
        Me.Label_Error.AutoSize = True
        Me.Label_Error.Location = New System.Drawing.Point(294, 22)
        Me.Label_Error.Name = "Label_Error"
        Me.Label_Error.Size = New System.Drawing.Size(44, 12)
        Me.Label_Error.TabIndex = 0
        Me.Label_Error.Text = "ERROR"
        '
        'Label_Moving
        '
        Me.Label_Moving.AutoSize = True
        Me.Label_Moving.Location = New System.Drawing.Point(232, 22)
        Me.Label_Moving.Name = "Label_Moving"
        Me.Label_Moving.Size = New System.Drawing.Size(51, 12)
        Me.Label_Moving.TabIndex = 0
        Me.Label_Moving.Text = "MOVING"
        '
        'Label_Stopped
        '
        Me.Label_Stopped.AutoSize = True
        Me.Label_Stopped.Location = New System.Drawing.Point(163, 22)
        Me.Label_Stopped.Name = "Label_Stopped"
        Me.Label_Stopped.Size = New System.Drawing.Size(53, 12)
        Me.Label_Stopped.TabIndex = 0
        Me.Label_Stopped.Text = "STOPPED"
        '
        'Label_Homed
        '
        Me.Label_Homed.AutoSize = True
        Me.Label_Homed.Location = New System.Drawing.Point(101, 22)
        Me.Label_Homed.Name = "Label_Homed"
        Me.Label_Homed.Size = New System.Drawing.Size(46, 12)
        Me.Label_Homed.TabIndex = 0
        Me.Label_Homed.Text = "HOMED"
        '
        'Label_SwRL
        '
        Me.Label_SwRL.AutoSize = True
        Me.Label_SwRL.Location = New System.Drawing.Point(163, 49)
        Me.Label_SwRL.Name = "Label_SwRL"
        Me.Label_SwRL.Size = New System.Drawing.Size(43, 12)
        Me.Label_SwRL.TabIndex = 0
        Me.Label_SwRL.Text = "SW_RL"
        '
        'Label_HwRL
        '
        Me.Label_HwRL.AutoSize = True
        Me.Label_HwRL.Location = New System.Drawing.Point(294, 49)
        Me.Label_HwRL.Name = "Label_HwRL"
        Me.Label_HwRL.Size = New System.Drawing.Size(45, 12)
        Me.Label_HwRL.TabIndex = 0
        Me.Label_HwRL.Text = "HW_RL"
        '
        'Label_HwLL
        '
        Me.Label_HwLL.AutoSize = True
        Me.Label_HwLL.Location = New System.Drawing.Point(232, 49)
        Me.Label_HwLL.Name = "Label_HwLL"
        Me.Label_HwLL.Size = New System.Drawing.Size(44, 12)
        Me.Label_HwLL.TabIndex = 0
        Me.Label_HwLL.Text = "HW_LL"
        '
        'Label_SwLL
        '
        Me.Label_SwLL.AutoSize = True
        Me.Label_SwLL.Location = New System.Drawing.Point(102, 49)
        Me.Label_SwLL.Name = "Label_SwLL"
        Me.Label_SwLL.Size = New System.Drawing.Size(42, 12)
        Me.Label_SwLL.TabIndex = 0
        Me.Label_SwLL.Text = "SW_LL"
        '
        'Label_SW_Limit_En
        '
        Me.Label_SW_Limit_En.AutoSize = True
        Me.Label_SW_Limit_En.Location = New System.Drawing.Point(4, 49)
        Me.Label_SW_Limit_En.Name = "Label_SW_Limit_En"
        Me.Label_SW_Limit_En.Size = New System.Drawing.Size(81, 12)
        Me.Label_SW_Limit_En.TabIndex = 0
        Me.Label_SW_Limit_En.Text = "SW_LIMIT_EN"
        '
        'Label_Ready
        '
        Me.Label_Ready.AutoSize = True
        Me.Label_Ready.Location = New System.Drawing.Point(19, 22)
        Me.Label_Ready.Name = "Label_Ready"
        Me.Label_Ready.Size = New System.Drawing.Size(44, 12)
        Me.Label_Ready.TabIndex = 0
        Me.Label_Ready.Text = "READY"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox_FeedbackVel)
        Me.GroupBox2.Controls.Add(Me.TextBox_FeedbackPos)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label_FeedbackVel_Unit)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label_FeedbackPos_Unit)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(446, 146)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(146, 73)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Feedback"
        '
        'TextBox_FeedbackVel
        '
        Me.TextBox_FeedbackVel.Location = New System.Drawing.Point(33, 46)
        Me.TextBox_FeedbackVel.Name = "TextBox_FeedbackVel"
        Me.TextBox_FeedbackVel.ReadOnly = True
        Me.TextBox_FeedbackVel.Size = New System.Drawing.Size(58, 22)
        Me.TextBox_FeedbackVel.TabIndex = 1
        Me.TextBox_FeedbackVel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_FeedbackPos
        '
        Me.TextBox_FeedbackPos.Location = New System.Drawing.Point(33, 22)
        Me.TextBox_FeedbackPos.Name = "TextBox_FeedbackPos"
        Me.TextBox_FeedbackPos.ReadOnly = True
        Me.TextBox_FeedbackPos.Size = New System.Drawing.Size(58, 22)
        Me.TextBox_FeedbackPos.TabIndex = 1
        Me.TextBox_FeedbackPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Vel"
        '
        'Label_FeedbackVel_Unit
        '
        Me.Label_FeedbackVel_Unit.AutoSize = True
        Me.Label_FeedbackVel_Unit.Location = New System.Drawing.Point(99, 48)
        Me.Label_FeedbackVel_Unit.Name = "Label_FeedbackVel_Unit"
        Me.Label_FeedbackVel_Unit.Size = New System.Drawing.Size(40, 12)
        Me.Label_FeedbackVel_Unit.TabIndex = 0
        Me.Label_FeedbackVel_Unit.Text = "mm/sec"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(116, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "mm"
        '
        'Label_FeedbackPos_Unit
        '
        Me.Label_FeedbackPos_Unit.AutoSize = True
        Me.Label_FeedbackPos_Unit.Location = New System.Drawing.Point(97, 25)
        Me.Label_FeedbackPos_Unit.Name = "Label_FeedbackPos_Unit"
        Me.Label_FeedbackPos_Unit.Size = New System.Drawing.Size(23, 12)
        Me.Label_FeedbackPos_Unit.TabIndex = 0
        Me.Label_FeedbackPos_Unit.Text = "mm"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Pos"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label_In12)
        Me.GroupBox3.Controls.Add(Me.Label_In11)
        Me.GroupBox3.Controls.Add(Me.Label_In10)
        Me.GroupBox3.Controls.Add(Me.Label_In09)
        Me.GroupBox3.Controls.Add(Me.Label_In08)
        Me.GroupBox3.Controls.Add(Me.Label_In07)
        Me.GroupBox3.Controls.Add(Me.Label_In06)
        Me.GroupBox3.Controls.Add(Me.Label_In05)
        Me.GroupBox3.Controls.Add(Me.Label_In04)
        Me.GroupBox3.Controls.Add(Me.Label_In03)
        Me.GroupBox3.Controls.Add(Me.Label_In02)
        Me.GroupBox3.Controls.Add(Me.Label_Out05)
        Me.GroupBox3.Controls.Add(Me.Label_Out04)
        Me.GroupBox3.Controls.Add(Me.Label_Out03)
        Me.GroupBox3.Controls.Add(Me.Label_Out02)
        Me.GroupBox3.Controls.Add(Me.Label_Out01)
        Me.GroupBox3.Controls.Add(Me.Label_In01)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 463)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(580, 68)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "I/O Status"
        '
        'Label_In12
        '
        Me.Label_In12.AutoSize = True
        Me.Label_In12.Location = New System.Drawing.Point(428, 22)
        Me.Label_In12.Name = "Label_In12"
        Me.Label_In12.Size = New System.Drawing.Size(27, 12)
        Me.Label_In12.TabIndex = 0
        Me.Label_In12.Text = "In12"
        '
        'Label_In11
        '
        Me.Label_In11.AutoSize = True
        Me.Label_In11.Location = New System.Drawing.Point(392, 22)
        Me.Label_In11.Name = "Label_In11"
        Me.Label_In11.Size = New System.Drawing.Size(27, 12)
        Me.Label_In11.TabIndex = 0
        Me.Label_In11.Text = "In11"
        '
        'Label_In10
        '
        Me.Label_In10.AutoSize = True
        Me.Label_In10.Location = New System.Drawing.Point(354, 22)
        Me.Label_In10.Name = "Label_In10"
        Me.Label_In10.Size = New System.Drawing.Size(27, 12)
        Me.Label_In10.TabIndex = 0
        Me.Label_In10.Text = "In10"
        '
        'Label_In09
        '
        Me.Label_In09.AutoSize = True
        Me.Label_In09.Location = New System.Drawing.Point(314, 22)
        Me.Label_In09.Name = "Label_In09"
        Me.Label_In09.Size = New System.Drawing.Size(27, 12)
        Me.Label_In09.TabIndex = 0
        Me.Label_In09.Text = "In09"
        '
        'Label_In08
        '
        Me.Label_In08.AutoSize = True
        Me.Label_In08.Location = New System.Drawing.Point(275, 22)
        Me.Label_In08.Name = "Label_In08"
        Me.Label_In08.Size = New System.Drawing.Size(27, 12)
        Me.Label_In08.TabIndex = 0
        Me.Label_In08.Text = "In08"
        '
        'Label_In07
        '
        Me.Label_In07.AutoSize = True
        Me.Label_In07.Location = New System.Drawing.Point(239, 22)
        Me.Label_In07.Name = "Label_In07"
        Me.Label_In07.Size = New System.Drawing.Size(27, 12)
        Me.Label_In07.TabIndex = 0
        Me.Label_In07.Text = "In07"
        '
        'Label_In06
        '
        Me.Label_In06.AutoSize = True
        Me.Label_In06.Location = New System.Drawing.Point(201, 22)
        Me.Label_In06.Name = "Label_In06"
        Me.Label_In06.Size = New System.Drawing.Size(27, 12)
        Me.Label_In06.TabIndex = 0
        Me.Label_In06.Text = "In06"
        '
        'Label_In05
        '
        Me.Label_In05.AutoSize = True
        Me.Label_In05.Location = New System.Drawing.Point(161, 22)
        Me.Label_In05.Name = "Label_In05"
        Me.Label_In05.Size = New System.Drawing.Size(27, 12)
        Me.Label_In05.TabIndex = 0
        Me.Label_In05.Text = "In05"
        '
        'Label_In04
        '
        Me.Label_In04.AutoSize = True
        Me.Label_In04.Location = New System.Drawing.Point(121, 22)
        Me.Label_In04.Name = "Label_In04"
        Me.Label_In04.Size = New System.Drawing.Size(27, 12)
        Me.Label_In04.TabIndex = 0
        Me.Label_In04.Text = "In04"
        '
        'Label_In03
        '
        Me.Label_In03.AutoSize = True
        Me.Label_In03.Location = New System.Drawing.Point(81, 22)
        Me.Label_In03.Name = "Label_In03"
        Me.Label_In03.Size = New System.Drawing.Size(27, 12)
        Me.Label_In03.TabIndex = 0
        Me.Label_In03.Text = "In03"
        '
        'Label_In02
        '
        Me.Label_In02.AutoSize = True
        Me.Label_In02.Location = New System.Drawing.Point(43, 22)
        Me.Label_In02.Name = "Label_In02"
        Me.Label_In02.Size = New System.Drawing.Size(27, 12)
        Me.Label_In02.TabIndex = 0
        Me.Label_In02.Text = "In02"
        '
        'Label_Out05
        '
        Me.Label_Out05.AutoSize = True
        Me.Label_Out05.Location = New System.Drawing.Point(161, 43)
        Me.Label_Out05.Name = "Label_Out05"
        Me.Label_Out05.Size = New System.Drawing.Size(34, 12)
        Me.Label_Out05.TabIndex = 0
        Me.Label_Out05.Text = "Out05"
        '
        'Label_Out04
        '
        Me.Label_Out04.AutoSize = True
        Me.Label_Out04.Location = New System.Drawing.Point(121, 43)
        Me.Label_Out04.Name = "Label_Out04"
        Me.Label_Out04.Size = New System.Drawing.Size(34, 12)
        Me.Label_Out04.TabIndex = 0
        Me.Label_Out04.Text = "Out04"
        '
        'Label_Out03
        '
        Me.Label_Out03.AutoSize = True
        Me.Label_Out03.Location = New System.Drawing.Point(81, 43)
        Me.Label_Out03.Name = "Label_Out03"
        Me.Label_Out03.Size = New System.Drawing.Size(34, 12)
        Me.Label_Out03.TabIndex = 0
        Me.Label_Out03.Text = "Out03"
        '
        'Label_Out02
        '
        Me.Label_Out02.AutoSize = True
        Me.Label_Out02.Location = New System.Drawing.Point(43, 43)
        Me.Label_Out02.Name = "Label_Out02"
        Me.Label_Out02.Size = New System.Drawing.Size(34, 12)
        Me.Label_Out02.TabIndex = 0
        Me.Label_Out02.Text = "Out02"
        '
        'Label_Out01
        '
        Me.Label_Out01.AutoSize = True
        Me.Label_Out01.Location = New System.Drawing.Point(7, 43)
        Me.Label_Out01.Name = "Label_Out01"
        Me.Label_Out01.Size = New System.Drawing.Size(34, 12)
        Me.Label_Out01.TabIndex = 0
        Me.Label_Out01.Text = "Out01"
        '
        'Label_In01
        '
        Me.Label_In01.AutoSize = True
        Me.Label_In01.Location = New System.Drawing.Point(7, 22)
        Me.Label_In01.Name = "Label_In01"
        Me.Label_In01.Size = New System.Drawing.Size(27, 12)
        Me.Label_In01.TabIndex = 0
        Me.Label_In01.Text = "In01"
        '
        'Button_TestSlave
        '
        Me.Button_TestSlave.Location = New System.Drawing.Point(13, 184)
        Me.Button_TestSlave.Name = "Button_TestSlave"
        Me.Button_TestSlave.Size = New System.Drawing.Size(75, 32)
        Me.Button_TestSlave.TabIndex = 9
        Me.Button_TestSlave.Text = "Test Slave"
        Me.Button_TestSlave.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox_Move)
        Me.GroupBox4.Controls.Add(Me.Label_Move_Unit)
        Me.GroupBox4.Controls.Add(Me.Button_Disable)
        Me.GroupBox4.Controls.Add(Me.Button_Reset)
        Me.GroupBox4.Controls.Add(Me.Button_SwLimitDis)
        Me.GroupBox4.Controls.Add(Me.Button_StopMotion)
        Me.GroupBox4.Controls.Add(Me.Button_JogNeg)
        Me.GroupBox4.Controls.Add(Me.Button_JogPos)
        Me.GroupBox4.Controls.Add(Me.Button_Move)
        Me.GroupBox4.Controls.Add(Me.Button_Zero)
        Me.GroupBox4.Controls.Add(Me.Button_Home)
        Me.GroupBox4.Controls.Add(Me.Button_SwLimitEn)
        Me.GroupBox4.Controls.Add(Me.Button_Enable)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 225)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(319, 229)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Axis Motion"
        '
        'TextBox_Move
        '
        Me.TextBox_Move.Location = New System.Drawing.Point(101, 151)
        Me.TextBox_Move.Name = "TextBox_Move"
        Me.TextBox_Move.Size = New System.Drawing.Size(86, 22)
        Me.TextBox_Move.TabIndex = 3
        Me.TextBox_Move.Text = "0"
        Me.TextBox_Move.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Move_Unit
        '
        Me.Label_Move_Unit.AutoSize = True
        Me.Label_Move_Unit.Location = New System.Drawing.Point(188, 156)
        Me.Label_Move_Unit.Name = "Label_Move_Unit"
        Me.Label_Move_Unit.Size = New System.Drawing.Size(23, 12)
        Me.Label_Move_Unit.TabIndex = 2
        Me.Label_Move_Unit.Text = "mm"
        '
        'Button_Disable
        '
        Me.Button_Disable.Location = New System.Drawing.Point(101, 22)
        Me.Button_Disable.Name = "Button_Disable"
        Me.Button_Disable.Size = New System.Drawing.Size(86, 23)
        Me.Button_Disable.TabIndex = 0
        Me.Button_Disable.Text = "Disable"
        Me.Button_Disable.UseVisualStyleBackColor = True
        '
        'Button_Reset
        '
        Me.Button_Reset.Location = New System.Drawing.Point(225, 51)
        Me.Button_Reset.Name = "Button_Reset"
        Me.Button_Reset.Size = New System.Drawing.Size(86, 23)
        Me.Button_Reset.TabIndex = 0
        Me.Button_Reset.Text = "Reset"
        Me.Button_Reset.UseVisualStyleBackColor = True
        '
        'Button_SwLimitDis
        '
        Me.Button_SwLimitDis.Location = New System.Drawing.Point(101, 51)
        Me.Button_SwLimitDis.Name = "Button_SwLimitDis"
        Me.Button_SwLimitDis.Size = New System.Drawing.Size(86, 23)
        Me.Button_SwLimitDis.TabIndex = 0
        Me.Button_SwLimitDis.Text = "SW Limit DIS"
        Me.Button_SwLimitDis.UseVisualStyleBackColor = True
        '
        'Button_StopMotion
        '
        Me.Button_StopMotion.Location = New System.Drawing.Point(225, 151)
        Me.Button_StopMotion.Name = "Button_StopMotion"
        Me.Button_StopMotion.Size = New System.Drawing.Size(86, 52)
        Me.Button_StopMotion.TabIndex = 0
        Me.Button_StopMotion.Text = "Stop Motion"
        Me.Button_StopMotion.UseVisualStyleBackColor = True
        '
        'Button_JogNeg
        '
        Me.Button_JogNeg.Location = New System.Drawing.Point(101, 180)
        Me.Button_JogNeg.Name = "Button_JogNeg"
        Me.Button_JogNeg.Size = New System.Drawing.Size(86, 23)
        Me.Button_JogNeg.TabIndex = 0
        Me.Button_JogNeg.Text = "Jog -"
        Me.Button_JogNeg.UseVisualStyleBackColor = True
        '
        'Button_JogPos
        '
        Me.Button_JogPos.Location = New System.Drawing.Point(7, 180)
        Me.Button_JogPos.Name = "Button_JogPos"
        Me.Button_JogPos.Size = New System.Drawing.Size(86, 23)
        Me.Button_JogPos.TabIndex = 0
        Me.Button_JogPos.Text = "Jog +"
        Me.Button_JogPos.UseVisualStyleBackColor = True
        '
        'Button_Move
        '
        Me.Button_Move.Location = New System.Drawing.Point(7, 151)
        Me.Button_Move.Name = "Button_Move"
        Me.Button_Move.Size = New System.Drawing.Size(86, 23)
        Me.Button_Move.TabIndex = 0
        Me.Button_Move.Text = "Move"
        Me.Button_Move.UseVisualStyleBackColor = True
        '
        'Button_Zero
        '
        Me.Button_Zero.Location = New System.Drawing.Point(6, 122)
        Me.Button_Zero.Name = "Button_Zero"
        Me.Button_Zero.Size = New System.Drawing.Size(86, 23)
        Me.Button_Zero.TabIndex = 0
        Me.Button_Zero.Text = "Zero"
        Me.Button_Zero.UseVisualStyleBackColor = True
        '
        'Button_Home
        '
        Me.Button_Home.Location = New System.Drawing.Point(7, 93)
        Me.Button_Home.Name = "Button_Home"
        Me.Button_Home.Size = New System.Drawing.Size(86, 23)
        Me.Button_Home.TabIndex = 0
        Me.Button_Home.Text = "Home"
        Me.Button_Home.UseVisualStyleBackColor = True
        '
        'Button_SwLimitEn
        '
        Me.Button_SwLimitEn.Location = New System.Drawing.Point(7, 51)
        Me.Button_SwLimitEn.Name = "Button_SwLimitEn"
        Me.Button_SwLimitEn.Size = New System.Drawing.Size(86, 23)
        Me.Button_SwLimitEn.TabIndex = 0
        Me.Button_SwLimitEn.Text = "SW Limit EN"
        Me.Button_SwLimitEn.UseVisualStyleBackColor = True
        '
        'Button_Enable
        '
        Me.Button_Enable.Location = New System.Drawing.Point(7, 22)
        Me.Button_Enable.Name = "Button_Enable"
        Me.Button_Enable.Size = New System.Drawing.Size(86, 23)
        Me.Button_Enable.TabIndex = 0
        Me.Button_Enable.Text = "Enable"
        Me.Button_Enable.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox_SetInPosWidth)
        Me.GroupBox5.Controls.Add(Me.TextBox_SetSmoothTime)
        Me.GroupBox5.Controls.Add(Me.TextBox_SetDecKill)
        Me.GroupBox5.Controls.Add(Me.TextBox_SetDec)
        Me.GroupBox5.Controls.Add(Me.TextBox_SetAcc)
        Me.GroupBox5.Controls.Add(Me.TextBox_SetVel)
        Me.GroupBox5.Controls.Add(Me.Button_UpdateParameter)
        Me.GroupBox5.Controls.Add(Me.Button_SetInPosWidth)
        Me.GroupBox5.Controls.Add(Me.Button_SetSmoothTime)
        Me.GroupBox5.Controls.Add(Me.Button_SetDecKill)
        Me.GroupBox5.Controls.Add(Me.Button_SetDec)
        Me.GroupBox5.Controls.Add(Me.Button_SetAcc)
        Me.GroupBox5.Controls.Add(Me.Button_SetVel)
        Me.GroupBox5.Controls.Add(Me.Label_SetInPosWidth_Unit)
        Me.GroupBox5.Controls.Add(Me.Label_SetSmoothTime_Unit)
        Me.GroupBox5.Controls.Add(Me.Label_SetDecKill_Unit)
        Me.GroupBox5.Controls.Add(Me.Label_SetDec_Unit)
        Me.GroupBox5.Controls.Add(Me.Label_SetAcc_Unit)
        Me.GroupBox5.Controls.Add(Me.Label_SetVel_Unit)
        Me.GroupBox5.Location = New System.Drawing.Point(338, 225)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(254, 229)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Axis Parameter"
        '
        'TextBox_SetInPosWidth
        '
        Me.TextBox_SetInPosWidth.Location = New System.Drawing.Point(108, 194)
        Me.TextBox_SetInPosWidth.Name = "TextBox_SetInPosWidth"
        Me.TextBox_SetInPosWidth.Size = New System.Drawing.Size(86, 22)
        Me.TextBox_SetInPosWidth.TabIndex = 3
        Me.TextBox_SetInPosWidth.Text = "0"
        Me.TextBox_SetInPosWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_SetSmoothTime
        '
        Me.TextBox_SetSmoothTime.Location = New System.Drawing.Point(108, 166)
        Me.TextBox_SetSmoothTime.Name = "TextBox_SetSmoothTime"
        Me.TextBox_SetSmoothTime.Size = New System.Drawing.Size(86, 22)
        Me.TextBox_SetSmoothTime.TabIndex = 3
        Me.TextBox_SetSmoothTime.Text = "0"
        Me.TextBox_SetSmoothTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_SetDecKill
        '
        Me.TextBox_SetDecKill.Location = New System.Drawing.Point(108, 137)
        Me.TextBox_SetDecKill.Name = "TextBox_SetDecKill"
        Me.TextBox_SetDecKill.Size = New System.Drawing.Size(86, 22)
        Me.TextBox_SetDecKill.TabIndex = 3
        Me.TextBox_SetDecKill.Text = "0"
        Me.TextBox_SetDecKill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_SetDec
        '
        Me.TextBox_SetDec.Location = New System.Drawing.Point(108, 109)
        Me.TextBox_SetDec.Name = "TextBox_SetDec"
        Me.TextBox_SetDec.Size = New System.Drawing.Size(86, 22)
        Me.TextBox_SetDec.TabIndex = 3
        Me.TextBox_SetDec.Text = "0"
        Me.TextBox_SetDec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_SetAcc
        '
        Me.TextBox_SetAcc.Location = New System.Drawing.Point(108, 80)
        Me.TextBox_SetAcc.Name = "TextBox_SetAcc"
        Me.TextBox_SetAcc.Size = New System.Drawing.Size(86, 22)
        Me.TextBox_SetAcc.TabIndex = 3
        Me.TextBox_SetAcc.Text = "0"
        Me.TextBox_SetAcc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_SetVel
        '
        Me.TextBox_SetVel.Location = New System.Drawing.Point(108, 50)
        Me.TextBox_SetVel.Name = "TextBox_SetVel"
        Me.TextBox_SetVel.Size = New System.Drawing.Size(86, 22)
        Me.TextBox_SetVel.TabIndex = 3
        Me.TextBox_SetVel.Text = "0"
        Me.TextBox_SetVel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_UpdateParameter
        '
        Me.Button_UpdateParameter.Location = New System.Drawing.Point(9, 21)
        Me.Button_UpdateParameter.Name = "Button_UpdateParameter"
        Me.Button_UpdateParameter.Size = New System.Drawing.Size(114, 23)
        Me.Button_UpdateParameter.TabIndex = 0
        Me.Button_UpdateParameter.Text = "Update Parameter"
        Me.Button_UpdateParameter.UseVisualStyleBackColor = True
        '
        'Button_SetInPosWidth
        '
        Me.Button_SetInPosWidth.Location = New System.Drawing.Point(7, 195)
        Me.Button_SetInPosWidth.Name = "Button_SetInPosWidth"
        Me.Button_SetInPosWidth.Size = New System.Drawing.Size(95, 23)
        Me.Button_SetInPosWidth.TabIndex = 0
        Me.Button_SetInPosWidth.Text = "Set InPosWidth"
        Me.Button_SetInPosWidth.UseVisualStyleBackColor = True
        '
        'Button_SetSmoothTime
        '
        Me.Button_SetSmoothTime.Location = New System.Drawing.Point(9, 166)
        Me.Button_SetSmoothTime.Name = "Button_SetSmoothTime"
        Me.Button_SetSmoothTime.Size = New System.Drawing.Size(93, 23)
        Me.Button_SetSmoothTime.TabIndex = 0
        Me.Button_SetSmoothTime.Text = "Set SmoothTime"
        Me.Button_SetSmoothTime.UseVisualStyleBackColor = True
        '
        'Button_SetDecKill
        '
        Me.Button_SetDecKill.Location = New System.Drawing.Point(9, 137)
        Me.Button_SetDecKill.Name = "Button_SetDecKill"
        Me.Button_SetDecKill.Size = New System.Drawing.Size(93, 23)
        Me.Button_SetDecKill.TabIndex = 0
        Me.Button_SetDecKill.Text = "Set DecKill"
        Me.Button_SetDecKill.UseVisualStyleBackColor = True
        '
        'Button_SetDec
        '
        Me.Button_SetDec.Location = New System.Drawing.Point(9, 108)
        Me.Button_SetDec.Name = "Button_SetDec"
        Me.Button_SetDec.Size = New System.Drawing.Size(93, 23)
        Me.Button_SetDec.TabIndex = 0
        Me.Button_SetDec.Text = "Set Dec"
        Me.Button_SetDec.UseVisualStyleBackColor = True
        '
        'Button_SetAcc
        '
        Me.Button_SetAcc.Location = New System.Drawing.Point(9, 79)
        Me.Button_SetAcc.Name = "Button_SetAcc"
        Me.Button_SetAcc.Size = New System.Drawing.Size(93, 23)
        Me.Button_SetAcc.TabIndex = 0
        Me.Button_SetAcc.Text = "Set Acc"
        Me.Button_SetAcc.UseVisualStyleBackColor = True
        '
        'Button_SetVel
        '
        Me.Button_SetVel.Location = New System.Drawing.Point(9, 50)
        Me.Button_SetVel.Name = "Button_SetVel"
        Me.Button_SetVel.Size = New System.Drawing.Size(93, 23)
        Me.Button_SetVel.TabIndex = 0
        Me.Button_SetVel.Text = "Set Vel"
        Me.Button_SetVel.UseVisualStyleBackColor = True
        '
        'Label_SetInPosWidth_Unit
        '
        Me.Label_SetInPosWidth_Unit.AutoSize = True
        Me.Label_SetInPosWidth_Unit.Location = New System.Drawing.Point(205, 200)
        Me.Label_SetInPosWidth_Unit.Name = "Label_SetInPosWidth_Unit"
        Me.Label_SetInPosWidth_Unit.Size = New System.Drawing.Size(23, 12)
        Me.Label_SetInPosWidth_Unit.TabIndex = 0
        Me.Label_SetInPosWidth_Unit.Text = "mm"
        '
        'Label_SetSmoothTime_Unit
        '
        Me.Label_SetSmoothTime_Unit.AutoSize = True
        Me.Label_SetSmoothTime_Unit.Location = New System.Drawing.Point(205, 171)
        Me.Label_SetSmoothTime_Unit.Name = "Label_SetSmoothTime_Unit"
        Me.Label_SetSmoothTime_Unit.Size = New System.Drawing.Size(18, 12)
        Me.Label_SetSmoothTime_Unit.TabIndex = 0
        Me.Label_SetSmoothTime_Unit.Text = "ms"
        '
        'Label_SetDecKill_Unit
        '
        Me.Label_SetDecKill_Unit.AutoSize = True
        Me.Label_SetDecKill_Unit.Location = New System.Drawing.Point(205, 142)
        Me.Label_SetDecKill_Unit.Name = "Label_SetDecKill_Unit"
        Me.Label_SetDecKill_Unit.Size = New System.Drawing.Size(46, 12)
        Me.Label_SetDecKill_Unit.TabIndex = 0
        Me.Label_SetDecKill_Unit.Text = "mm/sec2"
        '
        'Label_SetDec_Unit
        '
        Me.Label_SetDec_Unit.AutoSize = True
        Me.Label_SetDec_Unit.Location = New System.Drawing.Point(205, 113)
        Me.Label_SetDec_Unit.Name = "Label_SetDec_Unit"
        Me.Label_SetDec_Unit.Size = New System.Drawing.Size(46, 12)
        Me.Label_SetDec_Unit.TabIndex = 0
        Me.Label_SetDec_Unit.Text = "mm/sec2"
        '
        'Label_SetAcc_Unit
        '
        Me.Label_SetAcc_Unit.AutoSize = True
        Me.Label_SetAcc_Unit.Location = New System.Drawing.Point(205, 84)
        Me.Label_SetAcc_Unit.Name = "Label_SetAcc_Unit"
        Me.Label_SetAcc_Unit.Size = New System.Drawing.Size(46, 12)
        Me.Label_SetAcc_Unit.TabIndex = 0
        Me.Label_SetAcc_Unit.Text = "mm/sec2"
        '
        'Label_SetVel_Unit
        '
        Me.Label_SetVel_Unit.AutoSize = True
        Me.Label_SetVel_Unit.Location = New System.Drawing.Point(205, 55)
        Me.Label_SetVel_Unit.Name = "Label_SetVel_Unit"
        Me.Label_SetVel_Unit.Size = New System.Drawing.Size(40, 12)
        Me.Label_SetVel_Unit.TabIndex = 0
        Me.Label_SetVel_Unit.Text = "mm/sec"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton2)
        Me.GroupBox6.Controls.Add(Me.RadioButton1)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(75, 71)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Root folder"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("新細明體", 8.0!)
        Me.RadioButton2.Location = New System.Drawing.Point(3, 46)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(70, 15)
        Me.RadioButton2.TabIndex = 12
        Me.RadioButton2.Text = "C:\Thunder"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("新細明體", 8.0!)
        Me.RadioButton1.Location = New System.Drawing.Point(3, 21)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(66, 15)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "C:\SOLVEVIK"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 651)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button_TestSlave)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox_Log)
        Me.Controls.Add(Me.Label_Ver)
        Me.Controls.Add(Me.RichTextBox_Ver)
        Me.Controls.Add(Me.GroupBox_Axis)
        Me.Controls.Add(Me.Button_Connect)
        Me.Controls.Add(Me.CheckBox_First)
        Me.Name = "MainForm"
        Me.Text = "Example Program VB for Axis.dll 1.3"
        Me.GroupBox_Axis.ResumeLayout(False)
        Me.GroupBox_Axis.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox_First As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Connect As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Axis As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Y As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_X As System.Windows.Forms.RadioButton
    Friend WithEvents RichTextBox_Ver As System.Windows.Forms.RichTextBox
    Friend WithEvents Label_Ver As System.Windows.Forms.Label
    Friend WithEvents TextBox_Log As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Ready As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_FeedbackVel As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_FeedbackPos As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label_FeedbackVel_Unit As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label_FeedbackPos_Unit As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label_Error As System.Windows.Forms.Label
    Friend WithEvents Label_Moving As System.Windows.Forms.Label
    Friend WithEvents Label_Stopped As System.Windows.Forms.Label
    Friend WithEvents Label_Homed As System.Windows.Forms.Label
    Friend WithEvents Label_SwRL As System.Windows.Forms.Label
    Friend WithEvents Label_HwRL As System.Windows.Forms.Label
    Friend WithEvents Label_HwLL As System.Windows.Forms.Label
    Friend WithEvents Label_SwLL As System.Windows.Forms.Label
    Friend WithEvents Label_SW_Limit_En As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_In12 As System.Windows.Forms.Label
    Friend WithEvents Label_In11 As System.Windows.Forms.Label
    Friend WithEvents Label_In10 As System.Windows.Forms.Label
    Friend WithEvents Label_In09 As System.Windows.Forms.Label
    Friend WithEvents Label_In08 As System.Windows.Forms.Label
    Friend WithEvents Label_In07 As System.Windows.Forms.Label
    Friend WithEvents Label_In06 As System.Windows.Forms.Label
    Friend WithEvents Label_In05 As System.Windows.Forms.Label
    Friend WithEvents Label_In04 As System.Windows.Forms.Label
    Friend WithEvents Label_In03 As System.Windows.Forms.Label
    Friend WithEvents Label_In02 As System.Windows.Forms.Label
    Friend WithEvents Label_Out05 As System.Windows.Forms.Label
    Friend WithEvents Label_Out04 As System.Windows.Forms.Label
    Friend WithEvents Label_Out03 As System.Windows.Forms.Label
    Friend WithEvents Label_Out02 As System.Windows.Forms.Label
    Friend WithEvents Label_Out01 As System.Windows.Forms.Label
    Friend WithEvents Label_In01 As System.Windows.Forms.Label
    Friend WithEvents Button_TestSlave As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Move_Unit As System.Windows.Forms.Label
    Friend WithEvents Button_Disable As System.Windows.Forms.Button
    Friend WithEvents Button_Reset As System.Windows.Forms.Button
    Friend WithEvents Button_SwLimitDis As System.Windows.Forms.Button
    Friend WithEvents Button_StopMotion As System.Windows.Forms.Button
    Friend WithEvents Button_JogNeg As System.Windows.Forms.Button
    Friend WithEvents Button_JogPos As System.Windows.Forms.Button
    Friend WithEvents Button_Move As System.Windows.Forms.Button
    Friend WithEvents Button_Zero As System.Windows.Forms.Button
    Friend WithEvents Button_Home As System.Windows.Forms.Button
    Friend WithEvents Button_SwLimitEn As System.Windows.Forms.Button
    Friend WithEvents Button_Enable As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_UpdateParameter As System.Windows.Forms.Button
    Friend WithEvents Button_SetInPosWidth As System.Windows.Forms.Button
    Friend WithEvents Button_SetSmoothTime As System.Windows.Forms.Button
    Friend WithEvents Button_SetDecKill As System.Windows.Forms.Button
    Friend WithEvents Button_SetDec As System.Windows.Forms.Button
    Friend WithEvents Button_SetAcc As System.Windows.Forms.Button
    Friend WithEvents Button_SetVel As System.Windows.Forms.Button
    Friend WithEvents Label_SetVel_Unit As System.Windows.Forms.Label
    Friend WithEvents Label_SetInPosWidth_Unit As System.Windows.Forms.Label
    Friend WithEvents Label_SetSmoothTime_Unit As System.Windows.Forms.Label
    Friend WithEvents Label_SetDecKill_Unit As System.Windows.Forms.Label
    Friend WithEvents Label_SetDec_Unit As System.Windows.Forms.Label
    Friend WithEvents Label_SetAcc_Unit As System.Windows.Forms.Label
    Friend WithEvents TextBox_Move As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SetInPosWidth As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SetSmoothTime As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SetDecKill As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SetDec As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SetAcc As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SetVel As System.Windows.Forms.TextBox
    Friend WithEvents CBEnableX As System.Windows.Forms.CheckBox
    Friend WithEvents CoBRLY As System.Windows.Forms.ComboBox
    Friend WithEvents TBNameY As System.Windows.Forms.TextBox
    Friend WithEvents CoBTypeY As System.Windows.Forms.ComboBox
    Friend WithEvents CBEnableY As System.Windows.Forms.CheckBox
    Friend WithEvents CoBRLX As System.Windows.Forms.ComboBox
    Friend WithEvents TBNameX As System.Windows.Forms.TextBox
    Friend WithEvents CoBTypeX As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton

End Class
