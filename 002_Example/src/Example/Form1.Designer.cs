namespace Example
{
    partial class Form1
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            XHome = new System.Windows.Forms.Button();
            groupBox1 = new System.Windows.Forms.GroupBox();
            XRotType = new System.Windows.Forms.ComboBox();
            XDriveType = new System.Windows.Forms.ComboBox();
            groupBox6 = new System.Windows.Forms.GroupBox();
            sync = new System.Windows.Forms.CheckBox();
            XServoOn = new System.Windows.Forms.Button();
            label74 = new System.Windows.Forms.Label();
            label36 = new System.Windows.Forms.Label();
            XP1Pos = new System.Windows.Forms.TextBox();
            XFeedbackPos = new System.Windows.Forms.TextBox();
            label13 = new System.Windows.Forms.Label();
            label25 = new System.Windows.Forms.Label();
            label24 = new System.Windows.Forms.Label();
            XStop = new System.Windows.Forms.Button();
            label23 = new System.Windows.Forms.Label();
            XServoOff = new System.Windows.Forms.Button();
            label16 = new System.Windows.Forms.Label();
            label1 = new System.Windows.Forms.Label();
            XRelative = new System.Windows.Forms.TextBox();
            XP2Pos = new System.Windows.Forms.TextBox();
            XRelativePos = new System.Windows.Forms.Button();
            XJogNeg = new System.Windows.Forms.Button();
            XJog = new System.Windows.Forms.TextBox();
            label2 = new System.Windows.Forms.Label();
            XRelativeNeg = new System.Windows.Forms.Button();
            XJogPos = new System.Windows.Forms.Button();
            XToP2 = new System.Windows.Forms.Button();
            XToP1 = new System.Windows.Forms.Button();
            groupBox3 = new System.Windows.Forms.GroupBox();
            label76 = new System.Windows.Forms.Label();
            XDec = new System.Windows.Forms.TextBox();
            label11 = new System.Windows.Forms.Label();
            label12 = new System.Windows.Forms.Label();
            XAcc = new System.Windows.Forms.TextBox();
            label9 = new System.Windows.Forms.Label();
            label10 = new System.Windows.Forms.Label();
            XSmoothTime = new System.Windows.Forms.TextBox();
            XMaxVel = new System.Windows.Forms.TextBox();
            label78 = new System.Windows.Forms.Label();
            label7 = new System.Windows.Forms.Label();
            label75 = new System.Windows.Forms.Label();
            label77 = new System.Windows.Forms.Label();
            label8 = new System.Windows.Forms.Label();
            label83 = new System.Windows.Forms.Label();
            label72 = new System.Windows.Forms.Label();
            label33 = new System.Windows.Forms.Label();
            groupBox5 = new System.Windows.Forms.GroupBox();
            XStopped = new System.Windows.Forms.Panel();
            label43 = new System.Windows.Forms.Label();
            XHomed = new System.Windows.Forms.Panel();
            XMoving = new System.Windows.Forms.Panel();
            label47 = new System.Windows.Forms.Label();
            XError = new System.Windows.Forms.Panel();
            label48 = new System.Windows.Forms.Label();
            label49 = new System.Windows.Forms.Label();
            XReady = new System.Windows.Forms.Panel();
            label50 = new System.Windows.Forms.Label();
            groupBox4 = new System.Windows.Forms.GroupBox();
            XO5 = new System.Windows.Forms.Panel();
            XI10 = new System.Windows.Forms.Panel();
            label35 = new System.Windows.Forms.Label();
            TriggerXO5 = new System.Windows.Forms.CheckBox();
            label28 = new System.Windows.Forms.Label();
            XO4 = new System.Windows.Forms.Panel();
            XI8 = new System.Windows.Forms.Panel();
            label34 = new System.Windows.Forms.Label();
            XI9 = new System.Windows.Forms.Panel();
            XO3 = new System.Windows.Forms.Panel();
            label21 = new System.Windows.Forms.Label();
            TriggerXO4 = new System.Windows.Forms.CheckBox();
            label29 = new System.Windows.Forms.Label();
            XO2 = new System.Windows.Forms.Panel();
            XI4 = new System.Windows.Forms.Panel();
            label32 = new System.Windows.Forms.Label();
            XI6 = new System.Windows.Forms.Panel();
            label31 = new System.Windows.Forms.Label();
            label19 = new System.Windows.Forms.Label();
            XO1 = new System.Windows.Forms.Panel();
            XI7 = new System.Windows.Forms.Panel();
            label30 = new System.Windows.Forms.Label();
            XI2 = new System.Windows.Forms.Panel();
            TriggerXO3 = new System.Windows.Forms.CheckBox();
            label22 = new System.Windows.Forms.Label();
            TriggerXO1 = new System.Windows.Forms.CheckBox();
            XI3 = new System.Windows.Forms.Panel();
            TriggerXO2 = new System.Windows.Forms.CheckBox();
            label26 = new System.Windows.Forms.Label();
            label18 = new System.Windows.Forms.Label();
            XI5 = new System.Windows.Forms.Panel();
            label20 = new System.Windows.Forms.Label();
            label27 = new System.Windows.Forms.Label();
            XI1 = new System.Windows.Forms.Panel();
            label17 = new System.Windows.Forms.Label();
            XAxisName = new System.Windows.Forms.TextBox();
            Connect = new System.Windows.Forms.Button();
            ComStatus = new System.Windows.Forms.Label();
            FirstSetting = new System.Windows.Forms.CheckBox();
            label15 = new System.Windows.Forms.Label();
            message = new System.Windows.Forms.RichTextBox();
            groupBox2 = new System.Windows.Forms.GroupBox();
            YRotType = new System.Windows.Forms.ComboBox();
            YDriveType = new System.Windows.Forms.ComboBox();
            groupBox7 = new System.Windows.Forms.GroupBox();
            YServoOn = new System.Windows.Forms.Button();
            label3 = new System.Windows.Forms.Label();
            YP1Pos = new System.Windows.Forms.TextBox();
            YFeedbackPos = new System.Windows.Forms.TextBox();
            label4 = new System.Windows.Forms.Label();
            label5 = new System.Windows.Forms.Label();
            YHome = new System.Windows.Forms.Button();
            label6 = new System.Windows.Forms.Label();
            YStop = new System.Windows.Forms.Button();
            label14 = new System.Windows.Forms.Label();
            YServoOff = new System.Windows.Forms.Button();
            label37 = new System.Windows.Forms.Label();
            label38 = new System.Windows.Forms.Label();
            YRelative = new System.Windows.Forms.TextBox();
            YP2Pos = new System.Windows.Forms.TextBox();
            YRelativePos = new System.Windows.Forms.Button();
            YJogNeg = new System.Windows.Forms.Button();
            YJog = new System.Windows.Forms.TextBox();
            label39 = new System.Windows.Forms.Label();
            YRelativeNeg = new System.Windows.Forms.Button();
            YJogPos = new System.Windows.Forms.Button();
            YToP2 = new System.Windows.Forms.Button();
            YToP1 = new System.Windows.Forms.Button();
            label51 = new System.Windows.Forms.Label();
            label84 = new System.Windows.Forms.Label();
            groupBox8 = new System.Windows.Forms.GroupBox();
            label79 = new System.Windows.Forms.Label();
            YSmoothTime = new System.Windows.Forms.TextBox();
            label80 = new System.Windows.Forms.Label();
            label81 = new System.Windows.Forms.Label();
            label82 = new System.Windows.Forms.Label();
            YDec = new System.Windows.Forms.TextBox();
            label40 = new System.Windows.Forms.Label();
            label41 = new System.Windows.Forms.Label();
            YAcc = new System.Windows.Forms.TextBox();
            label42 = new System.Windows.Forms.Label();
            label44 = new System.Windows.Forms.Label();
            YMaxVel = new System.Windows.Forms.TextBox();
            label45 = new System.Windows.Forms.Label();
            label46 = new System.Windows.Forms.Label();
            label73 = new System.Windows.Forms.Label();
            YAxisName = new System.Windows.Forms.TextBox();
            groupBox9 = new System.Windows.Forms.GroupBox();
            YStopped = new System.Windows.Forms.Panel();
            label52 = new System.Windows.Forms.Label();
            YHomed = new System.Windows.Forms.Panel();
            YMoving = new System.Windows.Forms.Panel();
            label53 = new System.Windows.Forms.Label();
            YError = new System.Windows.Forms.Panel();
            label54 = new System.Windows.Forms.Label();
            label55 = new System.Windows.Forms.Label();
            YReady = new System.Windows.Forms.Panel();
            label56 = new System.Windows.Forms.Label();
            groupBox10 = new System.Windows.Forms.GroupBox();
            YO5 = new System.Windows.Forms.Panel();
            YI10 = new System.Windows.Forms.Panel();
            label57 = new System.Windows.Forms.Label();
            TriggerYO5 = new System.Windows.Forms.CheckBox();
            label58 = new System.Windows.Forms.Label();
            YO4 = new System.Windows.Forms.Panel();
            YI8 = new System.Windows.Forms.Panel();
            label59 = new System.Windows.Forms.Label();
            YI9 = new System.Windows.Forms.Panel();
            YO3 = new System.Windows.Forms.Panel();
            label60 = new System.Windows.Forms.Label();
            TriggerYO4 = new System.Windows.Forms.CheckBox();
            label61 = new System.Windows.Forms.Label();
            YO2 = new System.Windows.Forms.Panel();
            YI4 = new System.Windows.Forms.Panel();
            label62 = new System.Windows.Forms.Label();
            YI6 = new System.Windows.Forms.Panel();
            label63 = new System.Windows.Forms.Label();
            label64 = new System.Windows.Forms.Label();
            YO1 = new System.Windows.Forms.Panel();
            YI7 = new System.Windows.Forms.Panel();
            label65 = new System.Windows.Forms.Label();
            YI2 = new System.Windows.Forms.Panel();
            TriggerYO3 = new System.Windows.Forms.CheckBox();
            label66 = new System.Windows.Forms.Label();
            TriggerYO1 = new System.Windows.Forms.CheckBox();
            YI3 = new System.Windows.Forms.Panel();
            TriggerYO2 = new System.Windows.Forms.CheckBox();
            label67 = new System.Windows.Forms.Label();
            label68 = new System.Windows.Forms.Label();
            YI5 = new System.Windows.Forms.Panel();
            label69 = new System.Windows.Forms.Label();
            label70 = new System.Windows.Forms.Label();
            YI1 = new System.Windows.Forms.Panel();
            label71 = new System.Windows.Forms.Label();
            XReset = new System.Windows.Forms.Button();
            YReset = new System.Windows.Forms.Button();
            panel1 = new System.Windows.Forms.Panel();
            groupBox11 = new System.Windows.Forms.GroupBox();
            radioButton2 = new System.Windows.Forms.RadioButton();
            radioButton1 = new System.Windows.Forms.RadioButton();
            groupBox1.SuspendLayout();
            groupBox6.SuspendLayout();
            groupBox3.SuspendLayout();
            groupBox5.SuspendLayout();
            groupBox4.SuspendLayout();
            groupBox2.SuspendLayout();
            groupBox7.SuspendLayout();
            groupBox8.SuspendLayout();
            groupBox9.SuspendLayout();
            groupBox10.SuspendLayout();
            panel1.SuspendLayout();
            groupBox11.SuspendLayout();
            SuspendLayout();
            // 
            // XHome
            // 
            XHome.Font = new System.Drawing.Font("新細明體", 10F);
            XHome.Location = new System.Drawing.Point(216, 16);
            XHome.Name = "XHome";
            XHome.Size = new System.Drawing.Size(80, 26);
            XHome.TabIndex = 0;
            XHome.Text = "Home";
            XHome.UseVisualStyleBackColor = true;
            XHome.Click += new System.EventHandler(btnXHoming_Click);
            // 
            // groupBox1
            // 
            groupBox1.Controls.Add(XRotType);
            groupBox1.Controls.Add(XDriveType);
            groupBox1.Controls.Add(groupBox6);
            groupBox1.Controls.Add(groupBox3);
            groupBox1.Controls.Add(label83);
            groupBox1.Controls.Add(label72);
            groupBox1.Controls.Add(label33);
            groupBox1.Controls.Add(groupBox5);
            groupBox1.Controls.Add(groupBox4);
            groupBox1.Controls.Add(XAxisName);
            groupBox1.Font = new System.Drawing.Font("新細明體", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            groupBox1.Location = new System.Drawing.Point(17, 57);
            groupBox1.Name = "groupBox1";
            groupBox1.Size = new System.Drawing.Size(371, 523);
            groupBox1.TabIndex = 3;
            groupBox1.TabStop = false;
            groupBox1.Text = "X-axis";
            // 
            // XRotType
            // 
            XRotType.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "XRotaryType", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            XRotType.FormattingEnabled = true;
            XRotType.Location = new System.Drawing.Point(242, 48);
            XRotType.Name = "XRotType";
            XRotType.Size = new System.Drawing.Size(90, 21);
            XRotType.TabIndex = 41;
            XRotType.Text = global::Example.Properties.Settings.Default.XRotaryType;
            XRotType.SelectedIndexChanged += new System.EventHandler(XRotType_SelectedIndexChanged);
            // 
            // XDriveType
            // 
            XDriveType.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "XDriveType", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            XDriveType.FormattingEnabled = true;
            XDriveType.Location = new System.Drawing.Point(91, 48);
            XDriveType.Name = "XDriveType";
            XDriveType.Size = new System.Drawing.Size(83, 21);
            XDriveType.TabIndex = 41;
            XDriveType.Text = global::Example.Properties.Settings.Default.XDriveType;
            XDriveType.SelectedIndexChanged += new System.EventHandler(XDriveType_SelectedIndexChanged);
            // 
            // groupBox6
            // 
            groupBox6.Controls.Add(sync);
            groupBox6.Controls.Add(XServoOn);
            groupBox6.Controls.Add(label74);
            groupBox6.Controls.Add(label36);
            groupBox6.Controls.Add(XP1Pos);
            groupBox6.Controls.Add(XFeedbackPos);
            groupBox6.Controls.Add(label13);
            groupBox6.Controls.Add(label25);
            groupBox6.Controls.Add(XHome);
            groupBox6.Controls.Add(label24);
            groupBox6.Controls.Add(XStop);
            groupBox6.Controls.Add(label23);
            groupBox6.Controls.Add(XServoOff);
            groupBox6.Controls.Add(label16);
            groupBox6.Controls.Add(label1);
            groupBox6.Controls.Add(XRelative);
            groupBox6.Controls.Add(XP2Pos);
            groupBox6.Controls.Add(XRelativePos);
            groupBox6.Controls.Add(XJogNeg);
            groupBox6.Controls.Add(XJog);
            groupBox6.Controls.Add(label2);
            groupBox6.Controls.Add(XRelativeNeg);
            groupBox6.Controls.Add(XJogPos);
            groupBox6.Controls.Add(XToP2);
            groupBox6.Controls.Add(XToP1);
            groupBox6.Location = new System.Drawing.Point(21, 70);
            groupBox6.Name = "groupBox6";
            groupBox6.Size = new System.Drawing.Size(327, 199);
            groupBox6.TabIndex = 34;
            groupBox6.TabStop = false;
            groupBox6.Text = "Motion";
            // 
            // sync
            // 
            sync.AutoSize = true;
            sync.Location = new System.Drawing.Point(288, 76);
            sync.Name = "sync";
            sync.Size = new System.Drawing.Size(15, 14);
            sync.TabIndex = 34;
            sync.UseVisualStyleBackColor = true;
            sync.CheckedChanged += new System.EventHandler(sync_CheckedChanged);
            // 
            // XServoOn
            // 
            XServoOn.Font = new System.Drawing.Font("新細明體", 10F);
            XServoOn.Location = new System.Drawing.Point(21, 16);
            XServoOn.Name = "XServoOn";
            XServoOn.Size = new System.Drawing.Size(80, 26);
            XServoOn.TabIndex = 16;
            XServoOn.Text = "Servo On";
            XServoOn.UseVisualStyleBackColor = true;
            XServoOn.Click += new System.EventHandler(XServoOn_Click);
            // 
            // label74
            // 
            label74.AutoSize = true;
            label74.Font = new System.Drawing.Font("新細明體", 10F);
            label74.Location = new System.Drawing.Point(278, 60);
            label74.Name = "label74";
            label74.Size = new System.Drawing.Size(34, 14);
            label74.TabIndex = 19;
            label74.Text = "Sync";
            // 
            // label36
            // 
            label36.AutoSize = true;
            label36.Font = new System.Drawing.Font("新細明體", 10F);
            label36.Location = new System.Drawing.Point(249, 164);
            label36.Name = "label36";
            label36.Size = new System.Drawing.Size(27, 14);
            label36.TabIndex = 33;
            label36.Text = "mm";
            // 
            // XP1Pos
            // 
            XP1Pos.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "XP1", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            XP1Pos.Font = new System.Drawing.Font("新細明體", 8F);
            XP1Pos.Location = new System.Drawing.Point(151, 52);
            XP1Pos.Name = "XP1Pos";
            XP1Pos.Size = new System.Drawing.Size(65, 20);
            XP1Pos.TabIndex = 2;
            XP1Pos.Text = global::Example.Properties.Settings.Default.XP1;
            XP1Pos.TextChanged += new System.EventHandler(XP1Pos_TextChanged);
            // 
            // XFeedbackPos
            // 
            XFeedbackPos.Font = new System.Drawing.Font("新細明體", 8F);
            XFeedbackPos.Location = new System.Drawing.Point(172, 159);
            XFeedbackPos.Name = "XFeedbackPos";
            XFeedbackPos.Size = new System.Drawing.Size(77, 20);
            XFeedbackPos.TabIndex = 20;
            // 
            // label13
            // 
            label13.AutoSize = true;
            label13.Font = new System.Drawing.Font("新細明體", 10F);
            label13.Location = new System.Drawing.Point(108, 164);
            label13.Name = "label13";
            label13.Size = new System.Drawing.Size(63, 14);
            label13.TabIndex = 19;
            label13.Text = "Feedback:";
            // 
            // label25
            // 
            label25.AutoSize = true;
            label25.Font = new System.Drawing.Font("新細明體", 10F);
            label25.Location = new System.Drawing.Point(113, 80);
            label25.Name = "label25";
            label25.Size = new System.Drawing.Size(25, 14);
            label25.TabIndex = 32;
            label25.Text = "P2:";
            // 
            // label24
            // 
            label24.AutoSize = true;
            label24.Font = new System.Drawing.Font("新細明體", 10F);
            label24.Location = new System.Drawing.Point(113, 52);
            label24.Name = "label24";
            label24.Size = new System.Drawing.Size(25, 14);
            label24.TabIndex = 32;
            label24.Text = "P1:";
            // 
            // XStop
            // 
            XStop.Font = new System.Drawing.Font("新細明體", 10F);
            XStop.Location = new System.Drawing.Point(21, 156);
            XStop.Name = "XStop";
            XStop.Size = new System.Drawing.Size(80, 26);
            XStop.TabIndex = 8;
            XStop.Text = "Stop";
            XStop.UseVisualStyleBackColor = true;
            XStop.Click += new System.EventHandler(XStop_Click);
            // 
            // label23
            // 
            label23.AutoSize = true;
            label23.Font = new System.Drawing.Font("新細明體", 10F);
            label23.Location = new System.Drawing.Point(275, 140);
            label23.Name = "label23";
            label23.Size = new System.Drawing.Size(36, 14);
            label23.TabIndex = 28;
            label23.Text = "mm/s";
            // 
            // XServoOff
            // 
            XServoOff.Font = new System.Drawing.Font("新細明體", 10F);
            XServoOff.Location = new System.Drawing.Point(116, 17);
            XServoOff.Name = "XServoOff";
            XServoOff.Size = new System.Drawing.Size(80, 26);
            XServoOff.TabIndex = 17;
            XServoOff.Text = "Servo Off";
            XServoOff.UseVisualStyleBackColor = true;
            XServoOff.Click += new System.EventHandler(XServoOff_Click);
            // 
            // label16
            // 
            label16.AutoSize = true;
            label16.Font = new System.Drawing.Font("新細明體", 10F);
            label16.Location = new System.Drawing.Point(275, 112);
            label16.Name = "label16";
            label16.Size = new System.Drawing.Size(27, 14);
            label16.TabIndex = 28;
            label16.Text = "mm";
            // 
            // label1
            // 
            label1.AutoSize = true;
            label1.Font = new System.Drawing.Font("新細明體", 10F);
            label1.Location = new System.Drawing.Point(222, 54);
            label1.Name = "label1";
            label1.Size = new System.Drawing.Size(27, 14);
            label1.TabIndex = 9;
            label1.Text = "mm";
            // 
            // XRelative
            // 
            XRelative.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "XRelative", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            XRelative.Font = new System.Drawing.Font("新細明體", 8F);
            XRelative.Location = new System.Drawing.Point(212, 107);
            XRelative.Name = "XRelative";
            XRelative.Size = new System.Drawing.Size(63, 20);
            XRelative.TabIndex = 27;
            XRelative.Text = global::Example.Properties.Settings.Default.XRelative;
            XRelative.TextChanged += new System.EventHandler(XRelative_TextChanged);
            // 
            // XP2Pos
            // 
            XP2Pos.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "XP2", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            XP2Pos.Font = new System.Drawing.Font("新細明體", 8F);
            XP2Pos.Location = new System.Drawing.Point(151, 80);
            XP2Pos.Name = "XP2Pos";
            XP2Pos.Size = new System.Drawing.Size(65, 20);
            XP2Pos.TabIndex = 10;
            XP2Pos.Text = global::Example.Properties.Settings.Default.XP2;
            XP2Pos.TextChanged += new System.EventHandler(XP2Pos_TextChanged);
            // 
            // XRelativePos
            // 
            XRelativePos.Font = new System.Drawing.Font("新細明體", 10F);
            XRelativePos.Location = new System.Drawing.Point(111, 100);
            XRelativePos.Name = "XRelativePos";
            XRelativePos.Size = new System.Drawing.Size(80, 26);
            XRelativePos.TabIndex = 26;
            XRelativePos.Text = "Relative +";
            XRelativePos.UseVisualStyleBackColor = true;
            XRelativePos.Click += new System.EventHandler(XRelativePos_Click);
            // 
            // XJogNeg
            // 
            XJogNeg.Font = new System.Drawing.Font("新細明體", 10F);
            XJogNeg.Location = new System.Drawing.Point(21, 128);
            XJogNeg.Name = "XJogNeg";
            XJogNeg.Size = new System.Drawing.Size(80, 26);
            XJogNeg.TabIndex = 23;
            XJogNeg.Text = "Jog -";
            XJogNeg.UseVisualStyleBackColor = true;
            XJogNeg.Click += new System.EventHandler(XJogNeg_Click);
            // 
            // XJog
            // 
            XJog.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "XJog", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            XJog.Font = new System.Drawing.Font("新細明體", 8F);
            XJog.Location = new System.Drawing.Point(212, 135);
            XJog.Name = "XJog";
            XJog.Size = new System.Drawing.Size(63, 20);
            XJog.TabIndex = 27;
            XJog.Text = global::Example.Properties.Settings.Default.XJog;
            XJog.TextChanged += new System.EventHandler(XJog_TextChanged);
            // 
            // label2
            // 
            label2.AutoSize = true;
            label2.Font = new System.Drawing.Font("新細明體", 10F);
            label2.Location = new System.Drawing.Point(222, 82);
            label2.Name = "label2";
            label2.Size = new System.Drawing.Size(27, 14);
            label2.TabIndex = 11;
            label2.Text = "mm";
            // 
            // XRelativeNeg
            // 
            XRelativeNeg.Font = new System.Drawing.Font("新細明體", 10F);
            XRelativeNeg.Location = new System.Drawing.Point(21, 100);
            XRelativeNeg.Name = "XRelativeNeg";
            XRelativeNeg.Size = new System.Drawing.Size(80, 26);
            XRelativeNeg.TabIndex = 25;
            XRelativeNeg.Text = "Relative -";
            XRelativeNeg.UseVisualStyleBackColor = true;
            XRelativeNeg.Click += new System.EventHandler(XRelativeNeg_Click);
            // 
            // XJogPos
            // 
            XJogPos.Font = new System.Drawing.Font("新細明體", 10F);
            XJogPos.Location = new System.Drawing.Point(111, 128);
            XJogPos.Name = "XJogPos";
            XJogPos.Size = new System.Drawing.Size(80, 26);
            XJogPos.TabIndex = 24;
            XJogPos.Text = "Jog +";
            XJogPos.UseVisualStyleBackColor = true;
            XJogPos.Click += new System.EventHandler(XJogPos_Click);
            // 
            // XToP2
            // 
            XToP2.Font = new System.Drawing.Font("新細明體", 10F);
            XToP2.Location = new System.Drawing.Point(21, 73);
            XToP2.Name = "XToP2";
            XToP2.Size = new System.Drawing.Size(80, 26);
            XToP2.TabIndex = 22;
            XToP2.Text = "To P2";
            XToP2.UseVisualStyleBackColor = true;
            XToP2.Click += new System.EventHandler(XToP2_Click);
            // 
            // XToP1
            // 
            XToP1.Font = new System.Drawing.Font("新細明體", 10F);
            XToP1.Location = new System.Drawing.Point(21, 45);
            XToP1.Name = "XToP1";
            XToP1.Size = new System.Drawing.Size(80, 26);
            XToP1.TabIndex = 21;
            XToP1.Text = "To P1";
            XToP1.UseVisualStyleBackColor = true;
            XToP1.Click += new System.EventHandler(XToP1_Click);
            // 
            // groupBox3
            // 
            groupBox3.Controls.Add(label76);
            groupBox3.Controls.Add(XDec);
            groupBox3.Controls.Add(label11);
            groupBox3.Controls.Add(label12);
            groupBox3.Controls.Add(XAcc);
            groupBox3.Controls.Add(label9);
            groupBox3.Controls.Add(label10);
            groupBox3.Controls.Add(XSmoothTime);
            groupBox3.Controls.Add(XMaxVel);
            groupBox3.Controls.Add(label78);
            groupBox3.Controls.Add(label7);
            groupBox3.Controls.Add(label75);
            groupBox3.Controls.Add(label77);
            groupBox3.Controls.Add(label8);
            groupBox3.Location = new System.Drawing.Point(21, 275);
            groupBox3.Name = "groupBox3";
            groupBox3.Size = new System.Drawing.Size(327, 83);
            groupBox3.TabIndex = 13;
            groupBox3.TabStop = false;
            groupBox3.Text = "Axis configuration";
            // 
            // label76
            // 
            label76.AutoSize = true;
            label76.Location = new System.Drawing.Point(6, 61);
            label76.Name = "label76";
            label76.Size = new System.Drawing.Size(32, 13);
            label76.TabIndex = 21;
            label76.Text = "Time";
            // 
            // XDec
            // 
            XDec.Location = new System.Drawing.Point(195, 45);
            XDec.Name = "XDec";
            XDec.Size = new System.Drawing.Size(70, 23);
            XDec.TabIndex = 19;
            XDec.TextChanged += new System.EventHandler(XDec_TextChanged);
            // 
            // label11
            // 
            label11.AutoSize = true;
            label11.Location = new System.Drawing.Point(263, 50);
            label11.Name = "label11";
            label11.Size = new System.Drawing.Size(47, 13);
            label11.TabIndex = 20;
            label11.Text = "mm/s^2";
            // 
            // label12
            // 
            label12.AutoSize = true;
            label12.Location = new System.Drawing.Point(157, 50);
            label12.Name = "label12";
            label12.Size = new System.Drawing.Size(29, 13);
            label12.TabIndex = 18;
            label12.Text = "Dec:";
            // 
            // XAcc
            // 
            XAcc.Location = new System.Drawing.Point(195, 17);
            XAcc.Name = "XAcc";
            XAcc.Size = new System.Drawing.Size(70, 23);
            XAcc.TabIndex = 16;
            XAcc.TextChanged += new System.EventHandler(XAcc_TextChanged);
            // 
            // label9
            // 
            label9.AutoSize = true;
            label9.Location = new System.Drawing.Point(263, 22);
            label9.Name = "label9";
            label9.Size = new System.Drawing.Size(47, 13);
            label9.TabIndex = 17;
            label9.Text = "mm/s^2";
            // 
            // label10
            // 
            label10.AutoSize = true;
            label10.Location = new System.Drawing.Point(157, 22);
            label10.Name = "label10";
            label10.Size = new System.Drawing.Size(29, 13);
            label10.TabIndex = 15;
            label10.Text = "Acc:";
            // 
            // XSmoothTime
            // 
            XSmoothTime.Location = new System.Drawing.Point(46, 47);
            XSmoothTime.Name = "XSmoothTime";
            XSmoothTime.Size = new System.Drawing.Size(67, 23);
            XSmoothTime.TabIndex = 13;
            XSmoothTime.TextChanged += new System.EventHandler(XSmoothTime_TextChanged);
            // 
            // XMaxVel
            // 
            XMaxVel.Location = new System.Drawing.Point(46, 17);
            XMaxVel.Name = "XMaxVel";
            XMaxVel.Size = new System.Drawing.Size(67, 23);
            XMaxVel.TabIndex = 13;
            XMaxVel.TextChanged += new System.EventHandler(XMaxVel_TextChanged);
            // 
            // label78
            // 
            label78.AutoSize = true;
            label78.Location = new System.Drawing.Point(113, 53);
            label78.Name = "label78";
            label78.Size = new System.Drawing.Size(22, 13);
            label78.TabIndex = 14;
            label78.Text = "ms";
            // 
            // label7
            // 
            label7.AutoSize = true;
            label7.Location = new System.Drawing.Point(113, 22);
            label7.Name = "label7";
            label7.Size = new System.Drawing.Size(35, 13);
            label7.TabIndex = 14;
            label7.Text = "mm/s";
            // 
            // label75
            // 
            label75.AutoSize = true;
            label75.Location = new System.Drawing.Point(0, 47);
            label75.Name = "label75";
            label75.Size = new System.Drawing.Size(45, 13);
            label75.TabIndex = 12;
            label75.Text = "Smooth";
            // 
            // label77
            // 
            label77.AutoSize = true;
            label77.Location = new System.Drawing.Point(39, 55);
            label77.Name = "label77";
            label77.Size = new System.Drawing.Size(10, 13);
            label77.TabIndex = 12;
            label77.Text = ":";
            // 
            // label8
            // 
            label8.AutoSize = true;
            label8.Location = new System.Drawing.Point(11, 22);
            label8.Name = "label8";
            label8.Size = new System.Drawing.Size(27, 13);
            label8.TabIndex = 12;
            label8.Text = "Vel:";
            // 
            // label83
            // 
            label83.AutoSize = true;
            label83.Font = new System.Drawing.Font("新細明體", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            label83.Location = new System.Drawing.Point(183, 48);
            label83.Name = "label83";
            label83.Size = new System.Drawing.Size(59, 16);
            label83.TabIndex = 40;
            label83.Text = "Rot/Lin:";
            // 
            // label72
            // 
            label72.AutoSize = true;
            label72.Font = new System.Drawing.Font("新細明體", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            label72.Location = new System.Drawing.Point(6, 48);
            label72.Name = "label72";
            label72.Size = new System.Drawing.Size(83, 16);
            label72.TabIndex = 40;
            label72.Text = "Drive Type:";
            // 
            // label33
            // 
            label33.AutoSize = true;
            label33.Font = new System.Drawing.Font("新細明體", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            label33.Location = new System.Drawing.Point(6, 19);
            label33.Name = "label33";
            label33.Size = new System.Drawing.Size(82, 16);
            label33.TabIndex = 40;
            label33.Text = "Axis Name:";
            // 
            // groupBox5
            // 
            groupBox5.Controls.Add(XStopped);
            groupBox5.Controls.Add(label43);
            groupBox5.Controls.Add(XHomed);
            groupBox5.Controls.Add(XMoving);
            groupBox5.Controls.Add(label47);
            groupBox5.Controls.Add(XError);
            groupBox5.Controls.Add(label48);
            groupBox5.Controls.Add(label49);
            groupBox5.Controls.Add(XReady);
            groupBox5.Controls.Add(label50);
            groupBox5.Font = new System.Drawing.Font("新細明體", 10F);
            groupBox5.Location = new System.Drawing.Point(14, 458);
            groupBox5.Name = "groupBox5";
            groupBox5.Size = new System.Drawing.Size(325, 63);
            groupBox5.TabIndex = 40;
            groupBox5.TabStop = false;
            groupBox5.Text = "Status";
            // 
            // XStopped
            // 
            XStopped.BackColor = System.Drawing.Color.Gray;
            XStopped.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XStopped.Location = new System.Drawing.Point(223, 35);
            XStopped.Name = "XStopped";
            XStopped.Size = new System.Drawing.Size(15, 15);
            XStopped.TabIndex = 26;
            // 
            // label43
            // 
            label43.AutoSize = true;
            label43.Location = new System.Drawing.Point(207, 16);
            label43.Name = "label43";
            label43.Size = new System.Drawing.Size(52, 14);
            label43.TabIndex = 27;
            label43.Text = "Stopped";
            // 
            // XHomed
            // 
            XHomed.BackColor = System.Drawing.Color.Gray;
            XHomed.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XHomed.Location = new System.Drawing.Point(95, 35);
            XHomed.Name = "XHomed";
            XHomed.Size = new System.Drawing.Size(15, 15);
            XHomed.TabIndex = 22;
            // 
            // XMoving
            // 
            XMoving.BackColor = System.Drawing.Color.Gray;
            XMoving.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XMoving.Location = new System.Drawing.Point(159, 35);
            XMoving.Name = "XMoving";
            XMoving.Size = new System.Drawing.Size(15, 15);
            XMoving.TabIndex = 24;
            // 
            // label47
            // 
            label47.AutoSize = true;
            label47.Location = new System.Drawing.Point(81, 16);
            label47.Name = "label47";
            label47.Size = new System.Drawing.Size(46, 14);
            label47.TabIndex = 23;
            label47.Text = "Homed";
            // 
            // XError
            // 
            XError.BackColor = System.Drawing.Color.Gray;
            XError.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XError.Location = new System.Drawing.Point(287, 35);
            XError.Name = "XError";
            XError.Size = new System.Drawing.Size(15, 15);
            XError.TabIndex = 28;
            // 
            // label48
            // 
            label48.AutoSize = true;
            label48.Location = new System.Drawing.Point(144, 16);
            label48.Name = "label48";
            label48.Size = new System.Drawing.Size(51, 14);
            label48.TabIndex = 25;
            label48.Text = "Moving";
            // 
            // label49
            // 
            label49.AutoSize = true;
            label49.Location = new System.Drawing.Point(278, 16);
            label49.Name = "label49";
            label49.Size = new System.Drawing.Size(34, 14);
            label49.TabIndex = 29;
            label49.Text = "Error";
            // 
            // XReady
            // 
            XReady.BackColor = System.Drawing.Color.Gray;
            XReady.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XReady.Location = new System.Drawing.Point(31, 35);
            XReady.Name = "XReady";
            XReady.Size = new System.Drawing.Size(15, 15);
            XReady.TabIndex = 0;
            // 
            // label50
            // 
            label50.AutoSize = true;
            label50.Location = new System.Drawing.Point(20, 16);
            label50.Name = "label50";
            label50.Size = new System.Drawing.Size(42, 14);
            label50.TabIndex = 21;
            label50.Text = "Ready";
            // 
            // groupBox4
            // 
            groupBox4.Controls.Add(XO5);
            groupBox4.Controls.Add(XI10);
            groupBox4.Controls.Add(label35);
            groupBox4.Controls.Add(TriggerXO5);
            groupBox4.Controls.Add(label28);
            groupBox4.Controls.Add(XO4);
            groupBox4.Controls.Add(XI8);
            groupBox4.Controls.Add(label34);
            groupBox4.Controls.Add(XI9);
            groupBox4.Controls.Add(XO3);
            groupBox4.Controls.Add(label21);
            groupBox4.Controls.Add(TriggerXO4);
            groupBox4.Controls.Add(label29);
            groupBox4.Controls.Add(XO2);
            groupBox4.Controls.Add(XI4);
            groupBox4.Controls.Add(label32);
            groupBox4.Controls.Add(XI6);
            groupBox4.Controls.Add(label31);
            groupBox4.Controls.Add(label19);
            groupBox4.Controls.Add(XO1);
            groupBox4.Controls.Add(XI7);
            groupBox4.Controls.Add(label30);
            groupBox4.Controls.Add(XI2);
            groupBox4.Controls.Add(TriggerXO3);
            groupBox4.Controls.Add(label22);
            groupBox4.Controls.Add(TriggerXO1);
            groupBox4.Controls.Add(XI3);
            groupBox4.Controls.Add(TriggerXO2);
            groupBox4.Controls.Add(label26);
            groupBox4.Controls.Add(label18);
            groupBox4.Controls.Add(XI5);
            groupBox4.Controls.Add(label20);
            groupBox4.Controls.Add(label27);
            groupBox4.Controls.Add(XI1);
            groupBox4.Controls.Add(label17);
            groupBox4.Font = new System.Drawing.Font("新細明體", 10F);
            groupBox4.Location = new System.Drawing.Point(14, 365);
            groupBox4.Name = "groupBox4";
            groupBox4.Size = new System.Drawing.Size(327, 94);
            groupBox4.TabIndex = 22;
            groupBox4.TabStop = false;
            groupBox4.Text = "Input / Output";
            // 
            // XO5
            // 
            XO5.BackColor = System.Drawing.Color.Gray;
            XO5.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XO5.Location = new System.Drawing.Point(299, 69);
            XO5.Name = "XO5";
            XO5.Size = new System.Drawing.Size(15, 15);
            XO5.TabIndex = 26;
            // 
            // XI10
            // 
            XI10.BackColor = System.Drawing.Color.Gray;
            XI10.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI10.Location = new System.Drawing.Point(152, 72);
            XI10.Name = "XI10";
            XI10.Size = new System.Drawing.Size(15, 15);
            XI10.TabIndex = 38;
            // 
            // label35
            // 
            label35.AutoSize = true;
            label35.Location = new System.Drawing.Point(295, 25);
            label35.Name = "label35";
            label35.Size = new System.Drawing.Size(23, 14);
            label35.TabIndex = 28;
            label35.Text = "O5";
            // 
            // TriggerXO5
            // 
            TriggerXO5.AutoSize = true;
            TriggerXO5.Location = new System.Drawing.Point(299, 45);
            TriggerXO5.Name = "TriggerXO5";
            TriggerXO5.Size = new System.Drawing.Size(15, 14);
            TriggerXO5.TabIndex = 27;
            TriggerXO5.UseVisualStyleBackColor = true;
            TriggerXO5.CheckedChanged += new System.EventHandler(TriggerXO5_CheckedChanged);
            // 
            // label28
            // 
            label28.AutoSize = true;
            label28.Location = new System.Drawing.Point(148, 57);
            label28.Name = "label28";
            label28.Size = new System.Drawing.Size(25, 14);
            label28.TabIndex = 39;
            label28.Text = "I10";
            // 
            // XO4
            // 
            XO4.BackColor = System.Drawing.Color.Gray;
            XO4.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XO4.Location = new System.Drawing.Point(272, 69);
            XO4.Name = "XO4";
            XO4.Size = new System.Drawing.Size(15, 15);
            XO4.TabIndex = 23;
            // 
            // XI8
            // 
            XI8.BackColor = System.Drawing.Color.Gray;
            XI8.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI8.Location = new System.Drawing.Point(80, 72);
            XI8.Name = "XI8";
            XI8.Size = new System.Drawing.Size(15, 15);
            XI8.TabIndex = 34;
            // 
            // label34
            // 
            label34.AutoSize = true;
            label34.Location = new System.Drawing.Point(268, 25);
            label34.Name = "label34";
            label34.Size = new System.Drawing.Size(23, 14);
            label34.TabIndex = 25;
            label34.Text = "O4";
            // 
            // XI9
            // 
            XI9.BackColor = System.Drawing.Color.Gray;
            XI9.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI9.Location = new System.Drawing.Point(116, 72);
            XI9.Name = "XI9";
            XI9.Size = new System.Drawing.Size(15, 15);
            XI9.TabIndex = 36;
            // 
            // XO3
            // 
            XO3.BackColor = System.Drawing.Color.Gray;
            XO3.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XO3.Location = new System.Drawing.Point(245, 69);
            XO3.Name = "XO3";
            XO3.Size = new System.Drawing.Size(15, 15);
            XO3.TabIndex = 2;
            // 
            // label21
            // 
            label21.AutoSize = true;
            label21.Location = new System.Drawing.Point(79, 57);
            label21.Name = "label21";
            label21.Size = new System.Drawing.Size(18, 14);
            label21.TabIndex = 35;
            label21.Text = "I8";
            // 
            // TriggerXO4
            // 
            TriggerXO4.AutoSize = true;
            TriggerXO4.Location = new System.Drawing.Point(272, 45);
            TriggerXO4.Name = "TriggerXO4";
            TriggerXO4.Size = new System.Drawing.Size(15, 14);
            TriggerXO4.TabIndex = 24;
            TriggerXO4.UseVisualStyleBackColor = true;
            TriggerXO4.CheckedChanged += new System.EventHandler(TriggerXO4_CheckedChanged);
            // 
            // label29
            // 
            label29.AutoSize = true;
            label29.Location = new System.Drawing.Point(115, 57);
            label29.Name = "label29";
            label29.Size = new System.Drawing.Size(18, 14);
            label29.TabIndex = 37;
            label29.Text = "I9";
            // 
            // XO2
            // 
            XO2.BackColor = System.Drawing.Color.Gray;
            XO2.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XO2.Location = new System.Drawing.Point(218, 69);
            XO2.Name = "XO2";
            XO2.Size = new System.Drawing.Size(15, 15);
            XO2.TabIndex = 2;
            // 
            // XI4
            // 
            XI4.BackColor = System.Drawing.Color.Gray;
            XI4.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI4.Location = new System.Drawing.Point(116, 34);
            XI4.Name = "XI4";
            XI4.Size = new System.Drawing.Size(15, 15);
            XI4.TabIndex = 26;
            // 
            // label32
            // 
            label32.AutoSize = true;
            label32.Location = new System.Drawing.Point(241, 25);
            label32.Name = "label32";
            label32.Size = new System.Drawing.Size(23, 14);
            label32.TabIndex = 22;
            label32.Text = "O3";
            // 
            // XI6
            // 
            XI6.BackColor = System.Drawing.Color.Gray;
            XI6.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI6.Location = new System.Drawing.Point(8, 72);
            XI6.Name = "XI6";
            XI6.Size = new System.Drawing.Size(15, 15);
            XI6.TabIndex = 30;
            // 
            // label31
            // 
            label31.AutoSize = true;
            label31.Location = new System.Drawing.Point(214, 25);
            label31.Name = "label31";
            label31.Size = new System.Drawing.Size(23, 14);
            label31.TabIndex = 22;
            label31.Text = "O2";
            // 
            // label19
            // 
            label19.AutoSize = true;
            label19.Location = new System.Drawing.Point(115, 19);
            label19.Name = "label19";
            label19.Size = new System.Drawing.Size(18, 14);
            label19.TabIndex = 27;
            label19.Text = "I4";
            // 
            // XO1
            // 
            XO1.BackColor = System.Drawing.Color.Gray;
            XO1.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XO1.Location = new System.Drawing.Point(193, 69);
            XO1.Name = "XO1";
            XO1.Size = new System.Drawing.Size(15, 15);
            XO1.TabIndex = 1;
            // 
            // XI7
            // 
            XI7.BackColor = System.Drawing.Color.Gray;
            XI7.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI7.Location = new System.Drawing.Point(44, 72);
            XI7.Name = "XI7";
            XI7.Size = new System.Drawing.Size(15, 15);
            XI7.TabIndex = 32;
            // 
            // label30
            // 
            label30.AutoSize = true;
            label30.Location = new System.Drawing.Point(189, 25);
            label30.Name = "label30";
            label30.Size = new System.Drawing.Size(23, 14);
            label30.TabIndex = 21;
            label30.Text = "O1";
            // 
            // XI2
            // 
            XI2.BackColor = System.Drawing.Color.Gray;
            XI2.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI2.Location = new System.Drawing.Point(44, 34);
            XI2.Name = "XI2";
            XI2.Size = new System.Drawing.Size(15, 15);
            XI2.TabIndex = 22;
            // 
            // TriggerXO3
            // 
            TriggerXO3.AutoSize = true;
            TriggerXO3.Location = new System.Drawing.Point(245, 45);
            TriggerXO3.Name = "TriggerXO3";
            TriggerXO3.Size = new System.Drawing.Size(15, 14);
            TriggerXO3.TabIndex = 7;
            TriggerXO3.UseVisualStyleBackColor = true;
            TriggerXO3.CheckedChanged += new System.EventHandler(TriggerXO3_CheckedChanged);
            // 
            // label22
            // 
            label22.AutoSize = true;
            label22.Location = new System.Drawing.Point(7, 57);
            label22.Name = "label22";
            label22.Size = new System.Drawing.Size(18, 14);
            label22.TabIndex = 31;
            label22.Text = "I6";
            // 
            // TriggerXO1
            // 
            TriggerXO1.AutoSize = true;
            TriggerXO1.Location = new System.Drawing.Point(193, 45);
            TriggerXO1.Name = "TriggerXO1";
            TriggerXO1.Size = new System.Drawing.Size(15, 14);
            TriggerXO1.TabIndex = 5;
            TriggerXO1.UseVisualStyleBackColor = true;
            TriggerXO1.CheckedChanged += new System.EventHandler(TriggerXO1_CheckedChanged);
            // 
            // XI3
            // 
            XI3.BackColor = System.Drawing.Color.Gray;
            XI3.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI3.Location = new System.Drawing.Point(80, 34);
            XI3.Name = "XI3";
            XI3.Size = new System.Drawing.Size(15, 15);
            XI3.TabIndex = 24;
            // 
            // TriggerXO2
            // 
            TriggerXO2.AutoSize = true;
            TriggerXO2.Location = new System.Drawing.Point(218, 45);
            TriggerXO2.Name = "TriggerXO2";
            TriggerXO2.Size = new System.Drawing.Size(15, 14);
            TriggerXO2.TabIndex = 6;
            TriggerXO2.UseVisualStyleBackColor = true;
            TriggerXO2.CheckedChanged += new System.EventHandler(TriggerXO2_CheckedChanged);
            // 
            // label26
            // 
            label26.AutoSize = true;
            label26.Location = new System.Drawing.Point(43, 57);
            label26.Name = "label26";
            label26.Size = new System.Drawing.Size(18, 14);
            label26.TabIndex = 33;
            label26.Text = "I7";
            // 
            // label18
            // 
            label18.AutoSize = true;
            label18.Location = new System.Drawing.Point(43, 19);
            label18.Name = "label18";
            label18.Size = new System.Drawing.Size(18, 14);
            label18.TabIndex = 23;
            label18.Text = "I2";
            // 
            // XI5
            // 
            XI5.BackColor = System.Drawing.Color.Gray;
            XI5.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI5.Location = new System.Drawing.Point(152, 34);
            XI5.Name = "XI5";
            XI5.Size = new System.Drawing.Size(15, 15);
            XI5.TabIndex = 28;
            // 
            // label20
            // 
            label20.AutoSize = true;
            label20.Location = new System.Drawing.Point(79, 19);
            label20.Name = "label20";
            label20.Size = new System.Drawing.Size(18, 14);
            label20.TabIndex = 25;
            label20.Text = "I3";
            // 
            // label27
            // 
            label27.AutoSize = true;
            label27.Location = new System.Drawing.Point(151, 19);
            label27.Name = "label27";
            label27.Size = new System.Drawing.Size(18, 14);
            label27.TabIndex = 29;
            label27.Text = "I5";
            // 
            // XI1
            // 
            XI1.BackColor = System.Drawing.Color.Gray;
            XI1.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            XI1.Location = new System.Drawing.Point(8, 34);
            XI1.Name = "XI1";
            XI1.Size = new System.Drawing.Size(15, 15);
            XI1.TabIndex = 0;
            // 
            // label17
            // 
            label17.AutoSize = true;
            label17.Location = new System.Drawing.Point(7, 19);
            label17.Name = "label17";
            label17.Size = new System.Drawing.Size(18, 14);
            label17.TabIndex = 21;
            label17.Text = "I1";
            // 
            // XAxisName
            // 
            XAxisName.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "XAxisName", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            XAxisName.Location = new System.Drawing.Point(91, 18);
            XAxisName.Name = "XAxisName";
            XAxisName.Size = new System.Drawing.Size(83, 23);
            XAxisName.TabIndex = 27;
            XAxisName.Text = global::Example.Properties.Settings.Default.XAxisName;
            XAxisName.TextChanged += new System.EventHandler(XAxisName_TextChanged);
            // 
            // Connect
            // 
            Connect.Font = new System.Drawing.Font("新細明體", 10F);
            Connect.Location = new System.Drawing.Point(371, 21);
            Connect.Name = "Connect";
            Connect.Size = new System.Drawing.Size(107, 26);
            Connect.TabIndex = 14;
            Connect.Text = "Connect";
            Connect.UseVisualStyleBackColor = true;
            Connect.Click += new System.EventHandler(Connect_Click);
            // 
            // ComStatus
            // 
            ComStatus.AutoSize = true;
            ComStatus.Font = new System.Drawing.Font("新細明體", 18F);
            ComStatus.Location = new System.Drawing.Point(487, 21);
            ComStatus.Name = "ComStatus";
            ComStatus.Size = new System.Drawing.Size(139, 24);
            ComStatus.TabIndex = 15;
            ComStatus.Text = "Not connected";
            // 
            // FirstSetting
            // 
            FirstSetting.AutoSize = true;
            FirstSetting.Location = new System.Drawing.Point(105, 8);
            FirstSetting.Name = "FirstSetting";
            FirstSetting.Size = new System.Drawing.Size(15, 14);
            FirstSetting.TabIndex = 18;
            FirstSetting.UseVisualStyleBackColor = true;
            // 
            // label15
            // 
            label15.AutoSize = true;
            label15.Font = new System.Drawing.Font("新細明體", 10F);
            label15.Location = new System.Drawing.Point(7, 8);
            label15.Name = "label15";
            label15.Size = new System.Drawing.Size(91, 14);
            label15.TabIndex = 19;
            label15.Text = "Select interface";
            // 
            // message
            // 
            message.Location = new System.Drawing.Point(24, 586);
            message.Name = "message";
            message.ReadOnly = true;
            message.Size = new System.Drawing.Size(781, 57);
            message.TabIndex = 20;
            message.Text = "";
            // 
            // groupBox2
            // 
            groupBox2.Controls.Add(YRotType);
            groupBox2.Controls.Add(YDriveType);
            groupBox2.Controls.Add(groupBox7);
            groupBox2.Controls.Add(label51);
            groupBox2.Controls.Add(label84);
            groupBox2.Controls.Add(groupBox8);
            groupBox2.Controls.Add(label73);
            groupBox2.Controls.Add(YAxisName);
            groupBox2.Controls.Add(groupBox9);
            groupBox2.Controls.Add(groupBox10);
            groupBox2.Font = new System.Drawing.Font("新細明體", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            groupBox2.Location = new System.Drawing.Point(428, 56);
            groupBox2.Name = "groupBox2";
            groupBox2.Size = new System.Drawing.Size(377, 523);
            groupBox2.TabIndex = 41;
            groupBox2.TabStop = false;
            groupBox2.Text = "Y-axis";
            // 
            // YRotType
            // 
            YRotType.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "YRotaryType", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            YRotType.FormattingEnabled = true;
            YRotType.Location = new System.Drawing.Point(247, 46);
            YRotType.Name = "YRotType";
            YRotType.Size = new System.Drawing.Size(89, 21);
            YRotType.TabIndex = 41;
            YRotType.Text = global::Example.Properties.Settings.Default.YRotaryType;
            YRotType.SelectedIndexChanged += new System.EventHandler(YRotType_SelectedIndexChanged);
            // 
            // YDriveType
            // 
            YDriveType.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "YDriveType", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            YDriveType.FormattingEnabled = true;
            YDriveType.Location = new System.Drawing.Point(91, 48);
            YDriveType.Name = "YDriveType";
            YDriveType.Size = new System.Drawing.Size(82, 21);
            YDriveType.TabIndex = 45;
            YDriveType.Text = global::Example.Properties.Settings.Default.YDriveType;
            YDriveType.SelectedIndexChanged += new System.EventHandler(YDriveType_SelectedIndexChanged);
            // 
            // groupBox7
            // 
            groupBox7.Controls.Add(YServoOn);
            groupBox7.Controls.Add(label3);
            groupBox7.Controls.Add(YP1Pos);
            groupBox7.Controls.Add(YFeedbackPos);
            groupBox7.Controls.Add(label4);
            groupBox7.Controls.Add(label5);
            groupBox7.Controls.Add(YHome);
            groupBox7.Controls.Add(label6);
            groupBox7.Controls.Add(YStop);
            groupBox7.Controls.Add(label14);
            groupBox7.Controls.Add(YServoOff);
            groupBox7.Controls.Add(label37);
            groupBox7.Controls.Add(label38);
            groupBox7.Controls.Add(YRelative);
            groupBox7.Controls.Add(YP2Pos);
            groupBox7.Controls.Add(YRelativePos);
            groupBox7.Controls.Add(YJogNeg);
            groupBox7.Controls.Add(YJog);
            groupBox7.Controls.Add(label39);
            groupBox7.Controls.Add(YRelativeNeg);
            groupBox7.Controls.Add(YJogPos);
            groupBox7.Controls.Add(YToP2);
            groupBox7.Controls.Add(YToP1);
            groupBox7.Location = new System.Drawing.Point(24, 73);
            groupBox7.Name = "groupBox7";
            groupBox7.Size = new System.Drawing.Size(327, 199);
            groupBox7.TabIndex = 34;
            groupBox7.TabStop = false;
            groupBox7.Text = "Motion";
            // 
            // YServoOn
            // 
            YServoOn.Font = new System.Drawing.Font("新細明體", 10F);
            YServoOn.Location = new System.Drawing.Point(21, 17);
            YServoOn.Name = "YServoOn";
            YServoOn.Size = new System.Drawing.Size(80, 26);
            YServoOn.TabIndex = 16;
            YServoOn.Text = "Servo On";
            YServoOn.UseVisualStyleBackColor = true;
            YServoOn.Click += new System.EventHandler(YServoOn_Click);
            // 
            // label3
            // 
            label3.AutoSize = true;
            label3.Font = new System.Drawing.Font("新細明體", 10F);
            label3.Location = new System.Drawing.Point(252, 165);
            label3.Name = "label3";
            label3.Size = new System.Drawing.Size(27, 14);
            label3.TabIndex = 33;
            label3.Text = "mm";
            // 
            // YP1Pos
            // 
            YP1Pos.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "YP1", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            YP1Pos.Font = new System.Drawing.Font("新細明體", 8F);
            YP1Pos.Location = new System.Drawing.Point(142, 47);
            YP1Pos.Name = "YP1Pos";
            YP1Pos.Size = new System.Drawing.Size(60, 20);
            YP1Pos.TabIndex = 2;
            YP1Pos.Text = global::Example.Properties.Settings.Default.YP1;
            YP1Pos.TextChanged += new System.EventHandler(YP1Pos_TextChanged);
            // 
            // YFeedbackPos
            // 
            YFeedbackPos.Font = new System.Drawing.Font("新細明體", 8F);
            YFeedbackPos.Location = new System.Drawing.Point(175, 160);
            YFeedbackPos.Name = "YFeedbackPos";
            YFeedbackPos.Size = new System.Drawing.Size(60, 20);
            YFeedbackPos.TabIndex = 20;
            // 
            // label4
            // 
            label4.AutoSize = true;
            label4.Font = new System.Drawing.Font("新細明體", 10F);
            label4.Location = new System.Drawing.Point(111, 165);
            label4.Name = "label4";
            label4.Size = new System.Drawing.Size(63, 14);
            label4.TabIndex = 19;
            label4.Text = "Feedback:";
            // 
            // label5
            // 
            label5.AutoSize = true;
            label5.Font = new System.Drawing.Font("新細明體", 10F);
            label5.Location = new System.Drawing.Point(112, 80);
            label5.Name = "label5";
            label5.Size = new System.Drawing.Size(25, 14);
            label5.TabIndex = 32;
            label5.Text = "P2:";
            // 
            // YHome
            // 
            YHome.Font = new System.Drawing.Font("新細明體", 10F);
            YHome.Location = new System.Drawing.Point(218, 17);
            YHome.Name = "YHome";
            YHome.Size = new System.Drawing.Size(80, 26);
            YHome.TabIndex = 0;
            YHome.Text = "Home";
            YHome.UseVisualStyleBackColor = true;
            YHome.Click += new System.EventHandler(btnYHoming_Click);
            // 
            // label6
            // 
            label6.AutoSize = true;
            label6.Font = new System.Drawing.Font("新細明體", 10F);
            label6.Location = new System.Drawing.Point(112, 52);
            label6.Name = "label6";
            label6.Size = new System.Drawing.Size(25, 14);
            label6.TabIndex = 32;
            label6.Text = "P1:";
            // 
            // YStop
            // 
            YStop.Font = new System.Drawing.Font("新細明體", 10F);
            YStop.Location = new System.Drawing.Point(21, 159);
            YStop.Name = "YStop";
            YStop.Size = new System.Drawing.Size(80, 26);
            YStop.TabIndex = 8;
            YStop.Text = "Stop";
            YStop.UseVisualStyleBackColor = true;
            YStop.Click += new System.EventHandler(YStop_Click);
            // 
            // label14
            // 
            label14.AutoSize = true;
            label14.Font = new System.Drawing.Font("新細明體", 10F);
            label14.Location = new System.Drawing.Point(263, 137);
            label14.Name = "label14";
            label14.Size = new System.Drawing.Size(36, 14);
            label14.TabIndex = 28;
            label14.Text = "mm/s";
            // 
            // YServoOff
            // 
            YServoOff.Font = new System.Drawing.Font("新細明體", 10F);
            YServoOff.Location = new System.Drawing.Point(118, 18);
            YServoOff.Name = "YServoOff";
            YServoOff.Size = new System.Drawing.Size(80, 26);
            YServoOff.TabIndex = 17;
            YServoOff.Text = "Servo Off";
            YServoOff.UseVisualStyleBackColor = true;
            YServoOff.Click += new System.EventHandler(YServoOff_Click);
            // 
            // label37
            // 
            label37.AutoSize = true;
            label37.Font = new System.Drawing.Font("新細明體", 10F);
            label37.Location = new System.Drawing.Point(263, 109);
            label37.Name = "label37";
            label37.Size = new System.Drawing.Size(27, 14);
            label37.TabIndex = 28;
            label37.Text = "mm";
            // 
            // label38
            // 
            label38.AutoSize = true;
            label38.Font = new System.Drawing.Font("新細明體", 10F);
            label38.Location = new System.Drawing.Point(208, 49);
            label38.Name = "label38";
            label38.Size = new System.Drawing.Size(27, 14);
            label38.TabIndex = 9;
            label38.Text = "mm";
            // 
            // YRelative
            // 
            YRelative.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "YRelative", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            YRelative.Font = new System.Drawing.Font("新細明體", 8F);
            YRelative.Location = new System.Drawing.Point(200, 104);
            YRelative.Name = "YRelative";
            YRelative.Size = new System.Drawing.Size(60, 20);
            YRelative.TabIndex = 27;
            YRelative.Text = global::Example.Properties.Settings.Default.YRelative;
            YRelative.TextChanged += new System.EventHandler(YRelative_TextChanged);
            // 
            // YP2Pos
            // 
            YP2Pos.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "YP2", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            YP2Pos.Font = new System.Drawing.Font("新細明體", 8F);
            YP2Pos.Location = new System.Drawing.Point(142, 75);
            YP2Pos.Name = "YP2Pos";
            YP2Pos.Size = new System.Drawing.Size(60, 20);
            YP2Pos.TabIndex = 10;
            YP2Pos.Text = global::Example.Properties.Settings.Default.YP2;
            YP2Pos.TextChanged += new System.EventHandler(YP2Pos_TextChanged);
            // 
            // YRelativePos
            // 
            YRelativePos.Font = new System.Drawing.Font("新細明體", 10F);
            YRelativePos.Location = new System.Drawing.Point(111, 100);
            YRelativePos.Name = "YRelativePos";
            YRelativePos.Size = new System.Drawing.Size(80, 26);
            YRelativePos.TabIndex = 26;
            YRelativePos.Text = "Relative +";
            YRelativePos.UseVisualStyleBackColor = true;
            YRelativePos.Click += new System.EventHandler(YRelativePos_Click);
            // 
            // YJogNeg
            // 
            YJogNeg.Font = new System.Drawing.Font("新細明體", 10F);
            YJogNeg.Location = new System.Drawing.Point(21, 128);
            YJogNeg.Name = "YJogNeg";
            YJogNeg.Size = new System.Drawing.Size(80, 26);
            YJogNeg.TabIndex = 23;
            YJogNeg.Text = "Jog -";
            YJogNeg.UseVisualStyleBackColor = true;
            YJogNeg.Click += new System.EventHandler(YJogNeg_Click);
            // 
            // YJog
            // 
            YJog.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "YJog", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            YJog.Font = new System.Drawing.Font("新細明體", 8F);
            YJog.Location = new System.Drawing.Point(200, 129);
            YJog.Name = "YJog";
            YJog.Size = new System.Drawing.Size(60, 20);
            YJog.TabIndex = 27;
            YJog.Text = global::Example.Properties.Settings.Default.YJog;
            YJog.TextChanged += new System.EventHandler(YJog_TextChanged);
            // 
            // label39
            // 
            label39.AutoSize = true;
            label39.Font = new System.Drawing.Font("新細明體", 10F);
            label39.Location = new System.Drawing.Point(208, 77);
            label39.Name = "label39";
            label39.Size = new System.Drawing.Size(27, 14);
            label39.TabIndex = 11;
            label39.Text = "mm";
            // 
            // YRelativeNeg
            // 
            YRelativeNeg.Font = new System.Drawing.Font("新細明體", 10F);
            YRelativeNeg.Location = new System.Drawing.Point(21, 100);
            YRelativeNeg.Name = "YRelativeNeg";
            YRelativeNeg.Size = new System.Drawing.Size(80, 26);
            YRelativeNeg.TabIndex = 25;
            YRelativeNeg.Text = "Relative -";
            YRelativeNeg.UseVisualStyleBackColor = true;
            YRelativeNeg.Click += new System.EventHandler(YRelativeNeg_Click);
            // 
            // YJogPos
            // 
            YJogPos.Font = new System.Drawing.Font("新細明體", 10F);
            YJogPos.Location = new System.Drawing.Point(111, 128);
            YJogPos.Name = "YJogPos";
            YJogPos.Size = new System.Drawing.Size(80, 26);
            YJogPos.TabIndex = 24;
            YJogPos.Text = "Jog +";
            YJogPos.UseVisualStyleBackColor = true;
            YJogPos.Click += new System.EventHandler(YJogPos_Click);
            // 
            // YToP2
            // 
            YToP2.Font = new System.Drawing.Font("新細明體", 10F);
            YToP2.Location = new System.Drawing.Point(21, 73);
            YToP2.Name = "YToP2";
            YToP2.Size = new System.Drawing.Size(80, 26);
            YToP2.TabIndex = 22;
            YToP2.Text = "To P2";
            YToP2.UseVisualStyleBackColor = true;
            YToP2.Click += new System.EventHandler(YToP2_Click);
            // 
            // YToP1
            // 
            YToP1.Font = new System.Drawing.Font("新細明體", 10F);
            YToP1.Location = new System.Drawing.Point(21, 45);
            YToP1.Name = "YToP1";
            YToP1.Size = new System.Drawing.Size(80, 26);
            YToP1.TabIndex = 21;
            YToP1.Text = "To P1";
            YToP1.UseVisualStyleBackColor = true;
            YToP1.Click += new System.EventHandler(YToP1_Click);
            // 
            // label51
            // 
            label51.AutoSize = true;
            label51.Font = new System.Drawing.Font("新細明體", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            label51.Location = new System.Drawing.Point(6, 48);
            label51.Name = "label51";
            label51.Size = new System.Drawing.Size(83, 16);
            label51.TabIndex = 44;
            label51.Text = "Drive Type:";
            // 
            // label84
            // 
            label84.AutoSize = true;
            label84.Font = new System.Drawing.Font("新細明體", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            label84.Location = new System.Drawing.Point(185, 48);
            label84.Name = "label84";
            label84.Size = new System.Drawing.Size(59, 16);
            label84.TabIndex = 40;
            label84.Text = "Rot/Lin:";
            // 
            // groupBox8
            // 
            groupBox8.Controls.Add(label79);
            groupBox8.Controls.Add(YSmoothTime);
            groupBox8.Controls.Add(label80);
            groupBox8.Controls.Add(label81);
            groupBox8.Controls.Add(label82);
            groupBox8.Controls.Add(YDec);
            groupBox8.Controls.Add(label40);
            groupBox8.Controls.Add(label41);
            groupBox8.Controls.Add(YAcc);
            groupBox8.Controls.Add(label42);
            groupBox8.Controls.Add(label44);
            groupBox8.Controls.Add(YMaxVel);
            groupBox8.Controls.Add(label45);
            groupBox8.Controls.Add(label46);
            groupBox8.Location = new System.Drawing.Point(24, 278);
            groupBox8.Name = "groupBox8";
            groupBox8.Size = new System.Drawing.Size(327, 83);
            groupBox8.TabIndex = 13;
            groupBox8.TabStop = false;
            groupBox8.Text = "Axis configuration";
            // 
            // label79
            // 
            label79.AutoSize = true;
            label79.Location = new System.Drawing.Point(6, 58);
            label79.Name = "label79";
            label79.Size = new System.Drawing.Size(32, 13);
            label79.TabIndex = 26;
            label79.Text = "Time";
            // 
            // YSmoothTime
            // 
            YSmoothTime.Location = new System.Drawing.Point(46, 44);
            YSmoothTime.Name = "YSmoothTime";
            YSmoothTime.Size = new System.Drawing.Size(67, 23);
            YSmoothTime.TabIndex = 24;
            YSmoothTime.TextChanged += new System.EventHandler(YSmoothTime_TextChanged);
            // 
            // label80
            // 
            label80.AutoSize = true;
            label80.Location = new System.Drawing.Point(113, 50);
            label80.Name = "label80";
            label80.Size = new System.Drawing.Size(22, 13);
            label80.TabIndex = 25;
            label80.Text = "ms";
            // 
            // label81
            // 
            label81.AutoSize = true;
            label81.Location = new System.Drawing.Point(0, 44);
            label81.Name = "label81";
            label81.Size = new System.Drawing.Size(45, 13);
            label81.TabIndex = 22;
            label81.Text = "Smooth";
            // 
            // label82
            // 
            label82.AutoSize = true;
            label82.Location = new System.Drawing.Point(39, 52);
            label82.Name = "label82";
            label82.Size = new System.Drawing.Size(10, 13);
            label82.TabIndex = 23;
            label82.Text = ":";
            // 
            // YDec
            // 
            YDec.Location = new System.Drawing.Point(195, 45);
            YDec.Name = "YDec";
            YDec.Size = new System.Drawing.Size(70, 23);
            YDec.TabIndex = 19;
            YDec.TextChanged += new System.EventHandler(YDec_TextChanged);
            // 
            // label40
            // 
            label40.AutoSize = true;
            label40.Location = new System.Drawing.Point(263, 50);
            label40.Name = "label40";
            label40.Size = new System.Drawing.Size(47, 13);
            label40.TabIndex = 20;
            label40.Text = "mm/s^2";
            // 
            // label41
            // 
            label41.AutoSize = true;
            label41.Location = new System.Drawing.Point(157, 50);
            label41.Name = "label41";
            label41.Size = new System.Drawing.Size(29, 13);
            label41.TabIndex = 18;
            label41.Text = "Dec:";
            // 
            // YAcc
            // 
            YAcc.Location = new System.Drawing.Point(195, 17);
            YAcc.Name = "YAcc";
            YAcc.Size = new System.Drawing.Size(70, 23);
            YAcc.TabIndex = 16;
            YAcc.TextChanged += new System.EventHandler(YAcc_TextChanged);
            // 
            // label42
            // 
            label42.AutoSize = true;
            label42.Location = new System.Drawing.Point(263, 22);
            label42.Name = "label42";
            label42.Size = new System.Drawing.Size(47, 13);
            label42.TabIndex = 17;
            label42.Text = "mm/s^2";
            // 
            // label44
            // 
            label44.AutoSize = true;
            label44.Location = new System.Drawing.Point(157, 22);
            label44.Name = "label44";
            label44.Size = new System.Drawing.Size(29, 13);
            label44.TabIndex = 15;
            label44.Text = "Acc:";
            // 
            // YMaxVel
            // 
            YMaxVel.Location = new System.Drawing.Point(46, 16);
            YMaxVel.Name = "YMaxVel";
            YMaxVel.Size = new System.Drawing.Size(67, 23);
            YMaxVel.TabIndex = 13;
            YMaxVel.TextChanged += new System.EventHandler(YMaxVel_TextChanged);
            // 
            // label45
            // 
            label45.AutoSize = true;
            label45.Location = new System.Drawing.Point(113, 21);
            label45.Name = "label45";
            label45.Size = new System.Drawing.Size(35, 13);
            label45.TabIndex = 14;
            label45.Text = "mm/s";
            // 
            // label46
            // 
            label46.AutoSize = true;
            label46.Location = new System.Drawing.Point(7, 21);
            label46.Name = "label46";
            label46.Size = new System.Drawing.Size(27, 13);
            label46.TabIndex = 12;
            label46.Text = "Vel:";
            // 
            // label73
            // 
            label73.AutoSize = true;
            label73.Font = new System.Drawing.Font("新細明體", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
            label73.Location = new System.Drawing.Point(5, 19);
            label73.Name = "label73";
            label73.Size = new System.Drawing.Size(82, 16);
            label73.TabIndex = 43;
            label73.Text = "Axis Name:";
            // 
            // YAxisName
            // 
            YAxisName.DataBindings.Add(new System.Windows.Forms.Binding("Text", global::Example.Properties.Settings.Default, "YAxisName", true, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged));
            YAxisName.Location = new System.Drawing.Point(90, 16);
            YAxisName.Name = "YAxisName";
            YAxisName.Size = new System.Drawing.Size(82, 23);
            YAxisName.TabIndex = 42;
            YAxisName.Text = global::Example.Properties.Settings.Default.YAxisName;
            YAxisName.TextChanged += new System.EventHandler(YAxisName_TextChanged);
            // 
            // groupBox9
            // 
            groupBox9.Controls.Add(YStopped);
            groupBox9.Controls.Add(label52);
            groupBox9.Controls.Add(YHomed);
            groupBox9.Controls.Add(YMoving);
            groupBox9.Controls.Add(label53);
            groupBox9.Controls.Add(YError);
            groupBox9.Controls.Add(label54);
            groupBox9.Controls.Add(label55);
            groupBox9.Controls.Add(YReady);
            groupBox9.Controls.Add(label56);
            groupBox9.Font = new System.Drawing.Font("新細明體", 10F);
            groupBox9.Location = new System.Drawing.Point(24, 460);
            groupBox9.Name = "groupBox9";
            groupBox9.Size = new System.Drawing.Size(325, 63);
            groupBox9.TabIndex = 40;
            groupBox9.TabStop = false;
            groupBox9.Text = "Status";
            // 
            // YStopped
            // 
            YStopped.BackColor = System.Drawing.Color.Gray;
            YStopped.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YStopped.Location = new System.Drawing.Point(223, 35);
            YStopped.Name = "YStopped";
            YStopped.Size = new System.Drawing.Size(15, 15);
            YStopped.TabIndex = 26;
            // 
            // label52
            // 
            label52.AutoSize = true;
            label52.Location = new System.Drawing.Point(207, 16);
            label52.Name = "label52";
            label52.Size = new System.Drawing.Size(52, 14);
            label52.TabIndex = 27;
            label52.Text = "Stopped";
            // 
            // YHomed
            // 
            YHomed.BackColor = System.Drawing.Color.Gray;
            YHomed.Font = new System.Drawing.Font("新細明體", 10F);
            YHomed.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YHomed.Location = new System.Drawing.Point(95, 35);
            YHomed.Name = "YHomed";
            YHomed.Size = new System.Drawing.Size(15, 15);
            YHomed.TabIndex = 22;
            // 
            // YMoving
            // 
            YMoving.BackColor = System.Drawing.Color.Gray;
            YMoving.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YMoving.Location = new System.Drawing.Point(159, 35);
            YMoving.Name = "YMoving";
            YMoving.Size = new System.Drawing.Size(15, 15);
            YMoving.TabIndex = 24;
            // 
            // label53
            // 
            label53.AutoSize = true;
            label53.Font = new System.Drawing.Font("新細明體", 10F);
            label53.Location = new System.Drawing.Point(81, 16);
            label53.Name = "label53";
            label53.Size = new System.Drawing.Size(46, 14);
            label53.TabIndex = 23;
            label53.Text = "Homed";
            // 
            // YError
            // 
            YError.BackColor = System.Drawing.Color.Gray;
            YError.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YError.Location = new System.Drawing.Point(287, 35);
            YError.Name = "YError";
            YError.Size = new System.Drawing.Size(15, 15);
            YError.TabIndex = 28;
            // 
            // label54
            // 
            label54.AutoSize = true;
            label54.Location = new System.Drawing.Point(144, 16);
            label54.Name = "label54";
            label54.Size = new System.Drawing.Size(51, 14);
            label54.TabIndex = 25;
            label54.Text = "Moving";
            // 
            // label55
            // 
            label55.AutoSize = true;
            label55.Location = new System.Drawing.Point(278, 16);
            label55.Name = "label55";
            label55.Size = new System.Drawing.Size(34, 14);
            label55.TabIndex = 29;
            label55.Text = "Error";
            // 
            // YReady
            // 
            YReady.BackColor = System.Drawing.Color.Gray;
            YReady.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YReady.Location = new System.Drawing.Point(31, 35);
            YReady.Name = "YReady";
            YReady.Size = new System.Drawing.Size(15, 15);
            YReady.TabIndex = 0;
            // 
            // label56
            // 
            label56.AutoSize = true;
            label56.Location = new System.Drawing.Point(20, 16);
            label56.Name = "label56";
            label56.Size = new System.Drawing.Size(42, 14);
            label56.TabIndex = 21;
            label56.Text = "Ready";
            // 
            // groupBox10
            // 
            groupBox10.Controls.Add(YO5);
            groupBox10.Controls.Add(YI10);
            groupBox10.Controls.Add(label57);
            groupBox10.Controls.Add(TriggerYO5);
            groupBox10.Controls.Add(label58);
            groupBox10.Controls.Add(YO4);
            groupBox10.Controls.Add(YI8);
            groupBox10.Controls.Add(label59);
            groupBox10.Controls.Add(YI9);
            groupBox10.Controls.Add(YO3);
            groupBox10.Controls.Add(label60);
            groupBox10.Controls.Add(TriggerYO4);
            groupBox10.Controls.Add(label61);
            groupBox10.Controls.Add(YO2);
            groupBox10.Controls.Add(YI4);
            groupBox10.Controls.Add(label62);
            groupBox10.Controls.Add(YI6);
            groupBox10.Controls.Add(label63);
            groupBox10.Controls.Add(label64);
            groupBox10.Controls.Add(YO1);
            groupBox10.Controls.Add(YI7);
            groupBox10.Controls.Add(label65);
            groupBox10.Controls.Add(YI2);
            groupBox10.Controls.Add(TriggerYO3);
            groupBox10.Controls.Add(label66);
            groupBox10.Controls.Add(TriggerYO1);
            groupBox10.Controls.Add(YI3);
            groupBox10.Controls.Add(TriggerYO2);
            groupBox10.Controls.Add(label67);
            groupBox10.Controls.Add(label68);
            groupBox10.Controls.Add(YI5);
            groupBox10.Controls.Add(label69);
            groupBox10.Controls.Add(label70);
            groupBox10.Controls.Add(YI1);
            groupBox10.Controls.Add(label71);
            groupBox10.Font = new System.Drawing.Font("新細明體", 10F);
            groupBox10.Location = new System.Drawing.Point(24, 367);
            groupBox10.Name = "groupBox10";
            groupBox10.Size = new System.Drawing.Size(327, 94);
            groupBox10.TabIndex = 22;
            groupBox10.TabStop = false;
            groupBox10.Text = "Input / Output";
            // 
            // YO5
            // 
            YO5.BackColor = System.Drawing.Color.Gray;
            YO5.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YO5.Location = new System.Drawing.Point(299, 69);
            YO5.Name = "YO5";
            YO5.Size = new System.Drawing.Size(15, 15);
            YO5.TabIndex = 26;
            // 
            // YI10
            // 
            YI10.BackColor = System.Drawing.Color.Gray;
            YI10.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI10.Location = new System.Drawing.Point(152, 72);
            YI10.Name = "YI10";
            YI10.Size = new System.Drawing.Size(15, 15);
            YI10.TabIndex = 38;
            // 
            // label57
            // 
            label57.AutoSize = true;
            label57.Location = new System.Drawing.Point(295, 25);
            label57.Name = "label57";
            label57.Size = new System.Drawing.Size(23, 14);
            label57.TabIndex = 28;
            label57.Text = "O5";
            // 
            // TriggerYO5
            // 
            TriggerYO5.AutoSize = true;
            TriggerYO5.Location = new System.Drawing.Point(299, 45);
            TriggerYO5.Name = "TriggerYO5";
            TriggerYO5.Size = new System.Drawing.Size(15, 14);
            TriggerYO5.TabIndex = 27;
            TriggerYO5.UseVisualStyleBackColor = true;
            TriggerYO5.CheckedChanged += new System.EventHandler(TriggerYO5_CheckedChanged);
            // 
            // label58
            // 
            label58.AutoSize = true;
            label58.Location = new System.Drawing.Point(148, 57);
            label58.Name = "label58";
            label58.Size = new System.Drawing.Size(25, 14);
            label58.TabIndex = 39;
            label58.Text = "I10";
            // 
            // YO4
            // 
            YO4.BackColor = System.Drawing.Color.Gray;
            YO4.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YO4.Location = new System.Drawing.Point(272, 69);
            YO4.Name = "YO4";
            YO4.Size = new System.Drawing.Size(15, 15);
            YO4.TabIndex = 23;
            // 
            // YI8
            // 
            YI8.BackColor = System.Drawing.Color.Gray;
            YI8.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI8.Location = new System.Drawing.Point(80, 72);
            YI8.Name = "YI8";
            YI8.Size = new System.Drawing.Size(15, 15);
            YI8.TabIndex = 34;
            // 
            // label59
            // 
            label59.AutoSize = true;
            label59.Location = new System.Drawing.Point(268, 25);
            label59.Name = "label59";
            label59.Size = new System.Drawing.Size(23, 14);
            label59.TabIndex = 25;
            label59.Text = "O4";
            // 
            // YI9
            // 
            YI9.BackColor = System.Drawing.Color.Gray;
            YI9.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI9.Location = new System.Drawing.Point(116, 72);
            YI9.Name = "YI9";
            YI9.Size = new System.Drawing.Size(15, 15);
            YI9.TabIndex = 36;
            // 
            // YO3
            // 
            YO3.BackColor = System.Drawing.Color.Gray;
            YO3.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YO3.Location = new System.Drawing.Point(245, 69);
            YO3.Name = "YO3";
            YO3.Size = new System.Drawing.Size(15, 15);
            YO3.TabIndex = 2;
            // 
            // label60
            // 
            label60.AutoSize = true;
            label60.Location = new System.Drawing.Point(79, 57);
            label60.Name = "label60";
            label60.Size = new System.Drawing.Size(18, 14);
            label60.TabIndex = 35;
            label60.Text = "I8";
            // 
            // TriggerYO4
            // 
            TriggerYO4.AutoSize = true;
            TriggerYO4.Location = new System.Drawing.Point(272, 45);
            TriggerYO4.Name = "TriggerYO4";
            TriggerYO4.Size = new System.Drawing.Size(15, 14);
            TriggerYO4.TabIndex = 24;
            TriggerYO4.UseVisualStyleBackColor = true;
            TriggerYO4.CheckedChanged += new System.EventHandler(TriggerYO4_CheckedChanged);
            // 
            // label61
            // 
            label61.AutoSize = true;
            label61.Location = new System.Drawing.Point(115, 57);
            label61.Name = "label61";
            label61.Size = new System.Drawing.Size(18, 14);
            label61.TabIndex = 37;
            label61.Text = "I9";
            // 
            // YO2
            // 
            YO2.BackColor = System.Drawing.Color.Gray;
            YO2.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YO2.Location = new System.Drawing.Point(218, 69);
            YO2.Name = "YO2";
            YO2.Size = new System.Drawing.Size(15, 15);
            YO2.TabIndex = 2;
            // 
            // YI4
            // 
            YI4.BackColor = System.Drawing.Color.Gray;
            YI4.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI4.Location = new System.Drawing.Point(116, 34);
            YI4.Name = "YI4";
            YI4.Size = new System.Drawing.Size(15, 15);
            YI4.TabIndex = 26;
            // 
            // label62
            // 
            label62.AutoSize = true;
            label62.Location = new System.Drawing.Point(241, 25);
            label62.Name = "label62";
            label62.Size = new System.Drawing.Size(23, 14);
            label62.TabIndex = 22;
            label62.Text = "O3";
            // 
            // YI6
            // 
            YI6.BackColor = System.Drawing.Color.Gray;
            YI6.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI6.Location = new System.Drawing.Point(8, 72);
            YI6.Name = "YI6";
            YI6.Size = new System.Drawing.Size(15, 15);
            YI6.TabIndex = 30;
            // 
            // label63
            // 
            label63.AutoSize = true;
            label63.Location = new System.Drawing.Point(214, 25);
            label63.Name = "label63";
            label63.Size = new System.Drawing.Size(23, 14);
            label63.TabIndex = 22;
            label63.Text = "O2";
            // 
            // label64
            // 
            label64.AutoSize = true;
            label64.Location = new System.Drawing.Point(115, 19);
            label64.Name = "label64";
            label64.Size = new System.Drawing.Size(18, 14);
            label64.TabIndex = 27;
            label64.Text = "I4";
            // 
            // YO1
            // 
            YO1.BackColor = System.Drawing.Color.Gray;
            YO1.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YO1.Location = new System.Drawing.Point(193, 69);
            YO1.Name = "YO1";
            YO1.Size = new System.Drawing.Size(15, 15);
            YO1.TabIndex = 1;
            // 
            // YI7
            // 
            YI7.BackColor = System.Drawing.Color.Gray;
            YI7.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI7.Location = new System.Drawing.Point(44, 72);
            YI7.Name = "YI7";
            YI7.Size = new System.Drawing.Size(15, 15);
            YI7.TabIndex = 32;
            // 
            // label65
            // 
            label65.AutoSize = true;
            label65.Location = new System.Drawing.Point(189, 25);
            label65.Name = "label65";
            label65.Size = new System.Drawing.Size(23, 14);
            label65.TabIndex = 21;
            label65.Text = "O1";
            // 
            // YI2
            // 
            YI2.BackColor = System.Drawing.Color.Gray;
            YI2.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI2.Location = new System.Drawing.Point(44, 34);
            YI2.Name = "YI2";
            YI2.Size = new System.Drawing.Size(15, 15);
            YI2.TabIndex = 22;
            // 
            // TriggerYO3
            // 
            TriggerYO3.AutoSize = true;
            TriggerYO3.Location = new System.Drawing.Point(245, 45);
            TriggerYO3.Name = "TriggerYO3";
            TriggerYO3.Size = new System.Drawing.Size(15, 14);
            TriggerYO3.TabIndex = 7;
            TriggerYO3.UseVisualStyleBackColor = true;
            TriggerYO3.CheckedChanged += new System.EventHandler(TriggerYO3_CheckedChanged);
            // 
            // label66
            // 
            label66.AutoSize = true;
            label66.Location = new System.Drawing.Point(7, 57);
            label66.Name = "label66";
            label66.Size = new System.Drawing.Size(18, 14);
            label66.TabIndex = 31;
            label66.Text = "I6";
            // 
            // TriggerYO1
            // 
            TriggerYO1.AutoSize = true;
            TriggerYO1.Location = new System.Drawing.Point(193, 45);
            TriggerYO1.Name = "TriggerYO1";
            TriggerYO1.Size = new System.Drawing.Size(15, 14);
            TriggerYO1.TabIndex = 5;
            TriggerYO1.UseVisualStyleBackColor = true;
            TriggerYO1.CheckedChanged += new System.EventHandler(TriggerYO1_CheckedChanged);
            // 
            // YI3
            // 
            YI3.BackColor = System.Drawing.Color.Gray;
            YI3.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI3.Location = new System.Drawing.Point(80, 34);
            YI3.Name = "YI3";
            YI3.Size = new System.Drawing.Size(15, 15);
            YI3.TabIndex = 24;
            // 
            // TriggerYO2
            // 
            TriggerYO2.AutoSize = true;
            TriggerYO2.Location = new System.Drawing.Point(218, 45);
            TriggerYO2.Name = "TriggerYO2";
            TriggerYO2.Size = new System.Drawing.Size(15, 14);
            TriggerYO2.TabIndex = 6;
            TriggerYO2.UseVisualStyleBackColor = true;
            TriggerYO2.CheckedChanged += new System.EventHandler(TriggerYO2_CheckedChanged);
            // 
            // label67
            // 
            label67.AutoSize = true;
            label67.Location = new System.Drawing.Point(43, 57);
            label67.Name = "label67";
            label67.Size = new System.Drawing.Size(18, 14);
            label67.TabIndex = 33;
            label67.Text = "I7";
            // 
            // label68
            // 
            label68.AutoSize = true;
            label68.Location = new System.Drawing.Point(43, 19);
            label68.Name = "label68";
            label68.Size = new System.Drawing.Size(18, 14);
            label68.TabIndex = 23;
            label68.Text = "I2";
            // 
            // YI5
            // 
            YI5.BackColor = System.Drawing.Color.Gray;
            YI5.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI5.Location = new System.Drawing.Point(152, 34);
            YI5.Name = "YI5";
            YI5.Size = new System.Drawing.Size(15, 15);
            YI5.TabIndex = 28;
            // 
            // label69
            // 
            label69.AutoSize = true;
            label69.Location = new System.Drawing.Point(79, 19);
            label69.Name = "label69";
            label69.Size = new System.Drawing.Size(18, 14);
            label69.TabIndex = 25;
            label69.Text = "I3";
            // 
            // label70
            // 
            label70.AutoSize = true;
            label70.Location = new System.Drawing.Point(151, 19);
            label70.Name = "label70";
            label70.Size = new System.Drawing.Size(18, 14);
            label70.TabIndex = 29;
            label70.Text = "I5";
            // 
            // YI1
            // 
            YI1.BackColor = System.Drawing.Color.Gray;
            YI1.ForeColor = System.Drawing.SystemColors.InactiveCaption;
            YI1.Location = new System.Drawing.Point(8, 34);
            YI1.Name = "YI1";
            YI1.Size = new System.Drawing.Size(15, 15);
            YI1.TabIndex = 0;
            // 
            // label71
            // 
            label71.AutoSize = true;
            label71.Location = new System.Drawing.Point(7, 19);
            label71.Name = "label71";
            label71.Size = new System.Drawing.Size(18, 14);
            label71.TabIndex = 21;
            label71.Text = "I1";
            // 
            // XReset
            // 
            XReset.Font = new System.Drawing.Font("新細明體", 10F);
            XReset.Location = new System.Drawing.Point(636, 21);
            XReset.Name = "XReset";
            XReset.Size = new System.Drawing.Size(80, 26);
            XReset.TabIndex = 16;
            XReset.Text = "Reset X";
            XReset.UseVisualStyleBackColor = true;
            XReset.Click += new System.EventHandler(XReset_Click);
            // 
            // YReset
            // 
            YReset.Font = new System.Drawing.Font("新細明體", 10F);
            YReset.Location = new System.Drawing.Point(723, 21);
            YReset.Name = "YReset";
            YReset.Size = new System.Drawing.Size(80, 26);
            YReset.TabIndex = 16;
            YReset.Text = "Reset Y";
            YReset.UseVisualStyleBackColor = true;
            YReset.Click += new System.EventHandler(YReset_Click);
            // 
            // panel1
            // 
            panel1.BackColor = System.Drawing.Color.LightSteelBlue;
            panel1.Controls.Add(FirstSetting);
            panel1.Controls.Add(label15);
            panel1.Location = new System.Drawing.Point(210, 17);
            panel1.Name = "panel1";
            panel1.Size = new System.Drawing.Size(134, 30);
            panel1.TabIndex = 42;
            // 
            // groupBox11
            // 
            groupBox11.Controls.Add(radioButton2);
            groupBox11.Controls.Add(radioButton1);
            groupBox11.Location = new System.Drawing.Point(20, 8);
            groupBox11.Name = "groupBox11";
            groupBox11.Size = new System.Drawing.Size(178, 41);
            groupBox11.TabIndex = 43;
            groupBox11.TabStop = false;
            groupBox11.Text = "Root folder";
            // 
            // radioButton2
            // 
            radioButton2.AutoSize = true;
            radioButton2.Location = new System.Drawing.Point(91, 16);
            radioButton2.Name = "radioButton2";
            radioButton2.Size = new System.Drawing.Size(77, 16);
            radioButton2.TabIndex = 1;
            radioButton2.Text = "C:\\Thunder";
            radioButton2.UseVisualStyleBackColor = true;
            radioButton2.CheckedChanged += new System.EventHandler(radioButton2_CheckedChanged);
            // 
            // radioButton1
            // 
            radioButton1.AutoSize = true;
            radioButton1.Checked = true;
            radioButton1.Location = new System.Drawing.Point(4, 17);
            radioButton1.Name = "radioButton1";
            radioButton1.Size = new System.Drawing.Size(72, 16);
            radioButton1.TabIndex = 0;
            radioButton1.TabStop = true;
            radioButton1.Text = "C:\\SOLVEVIK";
            radioButton1.UseVisualStyleBackColor = true;
            radioButton1.CheckedChanged += new System.EventHandler(radioButton1_CheckedChanged);
            // 
            // Form1
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(827, 655);
            Controls.Add(groupBox11);
            Controls.Add(panel1);
            Controls.Add(groupBox2);
            Controls.Add(YReset);
            Controls.Add(XReset);
            Controls.Add(message);
            Controls.Add(ComStatus);
            Controls.Add(Connect);
            Controls.Add(groupBox1);
            Name = "Form1";
            Text = "Example Program for Axis.dll 1.3";
            FormClosing += new System.Windows.Forms.FormClosingEventHandler(Form1_FormClosing);
            groupBox1.ResumeLayout(false);
            groupBox1.PerformLayout();
            groupBox6.ResumeLayout(false);
            groupBox6.PerformLayout();
            groupBox3.ResumeLayout(false);
            groupBox3.PerformLayout();
            groupBox5.ResumeLayout(false);
            groupBox5.PerformLayout();
            groupBox4.ResumeLayout(false);
            groupBox4.PerformLayout();
            groupBox2.ResumeLayout(false);
            groupBox2.PerformLayout();
            groupBox7.ResumeLayout(false);
            groupBox7.PerformLayout();
            groupBox8.ResumeLayout(false);
            groupBox8.PerformLayout();
            groupBox9.ResumeLayout(false);
            groupBox9.PerformLayout();
            groupBox10.ResumeLayout(false);
            groupBox10.PerformLayout();
            panel1.ResumeLayout(false);
            panel1.PerformLayout();
            groupBox11.ResumeLayout(false);
            groupBox11.PerformLayout();
            ResumeLayout(false);
            PerformLayout();
        }

        private System.Windows.Forms.Button XHome;
        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.TextBox XP1Pos;
        private System.Windows.Forms.Button XStop;
        private System.Windows.Forms.CheckBox TriggerXO1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.TextBox XP2Pos;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.TextBox XMaxVel;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.GroupBox groupBox3;
        private System.Windows.Forms.TextBox XDec;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.Label label12;
        private System.Windows.Forms.TextBox XAcc;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Button Connect;
        private System.Windows.Forms.Label ComStatus;
        private System.Windows.Forms.TextBox XFeedbackPos;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.Button XServoOn;
        private System.Windows.Forms.Button XServoOff;
        private System.Windows.Forms.CheckBox FirstSetting;
        private System.Windows.Forms.Label label15;
        private System.Windows.Forms.Button XJogPos;
        private System.Windows.Forms.Button XJogNeg;
        private System.Windows.Forms.Button XToP2;
        private System.Windows.Forms.Button XToP1;
        private System.Windows.Forms.Label label23;
        private System.Windows.Forms.Label label16;
        private System.Windows.Forms.TextBox XRelative;
        private System.Windows.Forms.Button XRelativePos;
        private System.Windows.Forms.TextBox XJog;
        private System.Windows.Forms.Button XRelativeNeg;
        private System.Windows.Forms.Label label25;
        private System.Windows.Forms.Label label24;
        private System.Windows.Forms.GroupBox groupBox4;
        private System.Windows.Forms.Panel XI10;
        private System.Windows.Forms.Label label28;
        private System.Windows.Forms.Panel XI8;
        private System.Windows.Forms.Panel XI9;
        private System.Windows.Forms.Label label21;
        private System.Windows.Forms.Label label29;
        private System.Windows.Forms.Panel XI4;
        private System.Windows.Forms.Panel XI6;
        private System.Windows.Forms.Label label19;
        private System.Windows.Forms.Panel XI7;
        private System.Windows.Forms.Panel XI2;
        private System.Windows.Forms.Label label22;
        private System.Windows.Forms.Panel XI3;
        private System.Windows.Forms.Label label26;
        private System.Windows.Forms.Label label18;
        private System.Windows.Forms.Panel XI5;
        private System.Windows.Forms.Label label20;
        private System.Windows.Forms.Label label27;
        private System.Windows.Forms.Panel XI1;
        private System.Windows.Forms.Label label17;
        private System.Windows.Forms.Panel XO1;
        private System.Windows.Forms.Label label30;
        private System.Windows.Forms.Panel XO3;
        private System.Windows.Forms.Panel XO2;
        private System.Windows.Forms.Label label32;
        private System.Windows.Forms.Label label31;
        private System.Windows.Forms.CheckBox TriggerXO3;
        private System.Windows.Forms.CheckBox TriggerXO2;
        private System.Windows.Forms.Panel XO5;
        private System.Windows.Forms.Label label35;
        private System.Windows.Forms.CheckBox TriggerXO5;
        private System.Windows.Forms.Panel XO4;
        private System.Windows.Forms.Label label34;
        private System.Windows.Forms.CheckBox TriggerXO4;
        private System.Windows.Forms.Label label33;
        private System.Windows.Forms.GroupBox groupBox6;
        private System.Windows.Forms.Label label36;
        private System.Windows.Forms.GroupBox groupBox5;
        private System.Windows.Forms.Panel XStopped;
        private System.Windows.Forms.Label label43;
        private System.Windows.Forms.Panel XHomed;
        private System.Windows.Forms.Panel XMoving;
        private System.Windows.Forms.Label label47;
        private System.Windows.Forms.Panel XError;
        private System.Windows.Forms.Label label48;
        private System.Windows.Forms.Label label49;
        private System.Windows.Forms.Panel XReady;
        private System.Windows.Forms.Label label50;
        private System.Windows.Forms.TextBox XAxisName;
        private System.Windows.Forms.RichTextBox message;
        private System.Windows.Forms.GroupBox groupBox2;
        private System.Windows.Forms.GroupBox groupBox7;
        private System.Windows.Forms.Button YServoOn;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.TextBox YP1Pos;
        private System.Windows.Forms.TextBox YFeedbackPos;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Button YHome;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Button YStop;
        private System.Windows.Forms.Label label14;
        private System.Windows.Forms.Button YServoOff;
        private System.Windows.Forms.Label label37;
        private System.Windows.Forms.Label label38;
        private System.Windows.Forms.TextBox YRelative;
        private System.Windows.Forms.TextBox YP2Pos;
        private System.Windows.Forms.Button YRelativePos;
        private System.Windows.Forms.Button YJogNeg;
        private System.Windows.Forms.TextBox YJog;
        private System.Windows.Forms.Label label39;
        private System.Windows.Forms.Button YRelativeNeg;
        private System.Windows.Forms.Button YJogPos;
        private System.Windows.Forms.Button YToP2;
        private System.Windows.Forms.Button YToP1;
        private System.Windows.Forms.GroupBox groupBox8;
        private System.Windows.Forms.TextBox YDec;
        private System.Windows.Forms.Label label40;
        private System.Windows.Forms.Label label41;
        private System.Windows.Forms.TextBox YAcc;
        private System.Windows.Forms.Label label42;
        private System.Windows.Forms.Label label44;
        private System.Windows.Forms.TextBox YMaxVel;
        private System.Windows.Forms.Label label45;
        private System.Windows.Forms.Label label46;
        private System.Windows.Forms.GroupBox groupBox9;
        private System.Windows.Forms.Panel YStopped;
        private System.Windows.Forms.Label label52;
        private System.Windows.Forms.Panel YHomed;
        private System.Windows.Forms.Panel YMoving;
        private System.Windows.Forms.Label label53;
        private System.Windows.Forms.Panel YError;
        private System.Windows.Forms.Label label54;
        private System.Windows.Forms.Label label55;
        private System.Windows.Forms.Panel YReady;
        private System.Windows.Forms.Label label56;
        private System.Windows.Forms.GroupBox groupBox10;
        private System.Windows.Forms.Panel YO5;
        private System.Windows.Forms.Panel YI10;
        private System.Windows.Forms.Label label57;
        private System.Windows.Forms.CheckBox TriggerYO5;
        private System.Windows.Forms.Label label58;
        private System.Windows.Forms.Panel YO4;
        private System.Windows.Forms.Panel YI8;
        private System.Windows.Forms.Label label59;
        private System.Windows.Forms.Panel YI9;
        private System.Windows.Forms.Panel YO3;
        private System.Windows.Forms.Label label60;
        private System.Windows.Forms.CheckBox TriggerYO4;
        private System.Windows.Forms.Label label61;
        private System.Windows.Forms.Panel YO2;
        private System.Windows.Forms.Panel YI4;
        private System.Windows.Forms.Label label62;
        private System.Windows.Forms.Panel YI6;
        private System.Windows.Forms.Label label63;
        private System.Windows.Forms.Label label64;
        private System.Windows.Forms.Panel YO1;
        private System.Windows.Forms.Panel YI7;
        private System.Windows.Forms.Label label65;
        private System.Windows.Forms.Panel YI2;
        private System.Windows.Forms.CheckBox TriggerYO3;
        private System.Windows.Forms.Label label66;
        private System.Windows.Forms.CheckBox TriggerYO1;
        private System.Windows.Forms.Panel YI3;
        private System.Windows.Forms.CheckBox TriggerYO2;
        private System.Windows.Forms.Label label67;
        private System.Windows.Forms.Label label68;
        private System.Windows.Forms.Panel YI5;
        private System.Windows.Forms.Label label69;
        private System.Windows.Forms.Label label70;
        private System.Windows.Forms.Panel YI1;
        private System.Windows.Forms.Label label71;
        private System.Windows.Forms.ComboBox XDriveType;
        private System.Windows.Forms.Label label72;
        private System.Windows.Forms.ComboBox YDriveType;
        private System.Windows.Forms.Label label51;
        private System.Windows.Forms.Label label73;
        private System.Windows.Forms.TextBox YAxisName;
        private System.Windows.Forms.CheckBox sync;
        private System.Windows.Forms.Label label74;
        private System.Windows.Forms.Label label76;
        private System.Windows.Forms.Label label75;
        private System.Windows.Forms.TextBox XSmoothTime;
        private System.Windows.Forms.Label label78;
        private System.Windows.Forms.Label label77;
        private System.Windows.Forms.Label label79;
        private System.Windows.Forms.TextBox YSmoothTime;
        private System.Windows.Forms.Label label80;
        private System.Windows.Forms.Label label81;
        private System.Windows.Forms.Label label82;
        private System.Windows.Forms.Button XReset;
        private System.Windows.Forms.Button YReset;
        private System.Windows.Forms.ComboBox XRotType;
        private System.Windows.Forms.Label label83;
        private System.Windows.Forms.ComboBox YRotType;
        private System.Windows.Forms.Label label84;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.GroupBox groupBox11;
        private System.Windows.Forms.RadioButton radioButton2;
        private System.Windows.Forms.RadioButton radioButton1;
    }
}
