Partial Class frm_setalarms
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.group_alarms = New System.Windows.Forms.GroupBox()
        Me.group_ch8alarms = New System.Windows.Forms.GroupBox()
        Me.txt_alarm2maxch8 = New System.Windows.Forms.TextBox()
        Me.txt_alarm2minch8 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1maxch8 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1minch8 = New System.Windows.Forms.TextBox()
        Me.lbl_ch8alarmset = New System.Windows.Forms.Label()
        Me.cmd_ch8alarmset = New System.Windows.Forms.Button()
        Me.lbl_ch7alarmset = New System.Windows.Forms.Label()
        Me.cmd_ch7alarmset = New System.Windows.Forms.Button()
        Me.lbl_ch6alarmset = New System.Windows.Forms.Label()
        Me.cmd_ch6alarmset = New System.Windows.Forms.Button()
        Me.lbl_ch5alarmset = New System.Windows.Forms.Label()
        Me.cmd_ch5alarmset = New System.Windows.Forms.Button()
        Me.lbl_ch4alarmset = New System.Windows.Forms.Label()
        Me.cmd_ch4alarmset = New System.Windows.Forms.Button()
        Me.lbl_ch3alarmset = New System.Windows.Forms.Label()
        Me.cmd_ch3alarmset = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_ch2alarmset = New System.Windows.Forms.Label()
        Me.cmd_ch2alarmset = New System.Windows.Forms.Button()
        Me.cmd_ch1alarmset = New System.Windows.Forms.Button()
        Me.lbl_ch1alarmset = New System.Windows.Forms.Label()
        Me.group_ch7alarms = New System.Windows.Forms.GroupBox()
        Me.txt_alarm2maxch7 = New System.Windows.Forms.TextBox()
        Me.txt_alarm2minch7 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1maxch7 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1minch7 = New System.Windows.Forms.TextBox()
        Me.group_ch6alarms = New System.Windows.Forms.GroupBox()
        Me.txt_alarm2maxch6 = New System.Windows.Forms.TextBox()
        Me.txt_alarm2minch6 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1maxch6 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1minch6 = New System.Windows.Forms.TextBox()
        Me.group_ch5alarms = New System.Windows.Forms.GroupBox()
        Me.txt_alarm2maxch5 = New System.Windows.Forms.TextBox()
        Me.txt_alarm2minch5 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1maxch5 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1minch5 = New System.Windows.Forms.TextBox()
        Me.group_ch4alarms = New System.Windows.Forms.GroupBox()
        Me.txt_alarm2maxch4 = New System.Windows.Forms.TextBox()
        Me.txt_alarm2minch4 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1maxch4 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1minch4 = New System.Windows.Forms.TextBox()
        Me.group_ch3alarms = New System.Windows.Forms.GroupBox()
        Me.txt_alarm2maxch3 = New System.Windows.Forms.TextBox()
        Me.txt_alarm2minch3 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1maxch3 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1minch3 = New System.Windows.Forms.TextBox()
        Me.group_ch2alarms = New System.Windows.Forms.GroupBox()
        Me.txt_alarm2maxch2 = New System.Windows.Forms.TextBox()
        Me.txt_alarm2minch2 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1maxch2 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1minch2 = New System.Windows.Forms.TextBox()
        Me.group_ch1alarms = New System.Windows.Forms.GroupBox()
        Me.txt_alarm1maxch1 = New System.Windows.Forms.TextBox()
        Me.txt_alarm2maxch1 = New System.Windows.Forms.TextBox()
        Me.txt_alarm2minch1 = New System.Windows.Forms.TextBox()
        Me.txt_alarm1minch1 = New System.Windows.Forms.TextBox()
        Me.lbl_errmessage = New System.Windows.Forms.Label()
        Me.cmd_alarmsdone = New System.Windows.Forms.Button()
        Me.lbl_al2max = New System.Windows.Forms.Label()
        Me.lbl_al2min = New System.Windows.Forms.Label()
        Me.lbl_al1max = New System.Windows.Forms.Label()
        Me.lbl_chanhead = New System.Windows.Forms.Label()
        Me.lbl_al1min = New System.Windows.Forms.Label()
        Me.LBL_HEADING = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.timer_mesgclr = New System.Windows.Forms.Timer(Me.components)
        Me.group_alarms.SuspendLayout()
        Me.group_ch8alarms.SuspendLayout()
        Me.group_ch7alarms.SuspendLayout()
        Me.group_ch6alarms.SuspendLayout()
        Me.group_ch5alarms.SuspendLayout()
        Me.group_ch4alarms.SuspendLayout()
        Me.group_ch3alarms.SuspendLayout()
        Me.group_ch2alarms.SuspendLayout()
        Me.group_ch1alarms.SuspendLayout()
        Me.SuspendLayout()
        '
        'group_alarms
        '
        Me.group_alarms.Controls.Add(Me.group_ch8alarms)
        Me.group_alarms.Controls.Add(Me.lbl_ch8alarmset)
        Me.group_alarms.Controls.Add(Me.cmd_ch8alarmset)
        Me.group_alarms.Controls.Add(Me.lbl_ch7alarmset)
        Me.group_alarms.Controls.Add(Me.cmd_ch7alarmset)
        Me.group_alarms.Controls.Add(Me.lbl_ch6alarmset)
        Me.group_alarms.Controls.Add(Me.cmd_ch6alarmset)
        Me.group_alarms.Controls.Add(Me.lbl_ch5alarmset)
        Me.group_alarms.Controls.Add(Me.cmd_ch5alarmset)
        Me.group_alarms.Controls.Add(Me.lbl_ch4alarmset)
        Me.group_alarms.Controls.Add(Me.cmd_ch4alarmset)
        Me.group_alarms.Controls.Add(Me.lbl_ch3alarmset)
        Me.group_alarms.Controls.Add(Me.cmd_ch3alarmset)
        Me.group_alarms.Controls.Add(Me.Label2)
        Me.group_alarms.Controls.Add(Me.lbl_ch2alarmset)
        Me.group_alarms.Controls.Add(Me.cmd_ch2alarmset)
        Me.group_alarms.Controls.Add(Me.cmd_ch1alarmset)
        Me.group_alarms.Controls.Add(Me.lbl_ch1alarmset)
        Me.group_alarms.Controls.Add(Me.group_ch7alarms)
        Me.group_alarms.Controls.Add(Me.group_ch6alarms)
        Me.group_alarms.Controls.Add(Me.group_ch5alarms)
        Me.group_alarms.Controls.Add(Me.group_ch4alarms)
        Me.group_alarms.Controls.Add(Me.group_ch3alarms)
        Me.group_alarms.Controls.Add(Me.group_ch2alarms)
        Me.group_alarms.Controls.Add(Me.group_ch1alarms)
        Me.group_alarms.Controls.Add(Me.lbl_errmessage)
        Me.group_alarms.Controls.Add(Me.cmd_alarmsdone)
        Me.group_alarms.Controls.Add(Me.lbl_al2max)
        Me.group_alarms.Controls.Add(Me.lbl_al2min)
        Me.group_alarms.Controls.Add(Me.lbl_al1max)
        Me.group_alarms.Controls.Add(Me.lbl_chanhead)
        Me.group_alarms.Controls.Add(Me.lbl_al1min)
        Me.group_alarms.Location = New System.Drawing.Point(56, 40)
        Me.group_alarms.Name = "group_alarms"
        Me.group_alarms.Size = New System.Drawing.Size(552, 432)
        Me.group_alarms.TabIndex = 2
        Me.group_alarms.TabStop = False
        '
        'group_ch8alarms
        '
        Me.group_ch8alarms.Controls.Add(Me.txt_alarm2maxch8)
        Me.group_ch8alarms.Controls.Add(Me.txt_alarm2minch8)
        Me.group_ch8alarms.Controls.Add(Me.txt_alarm1maxch8)
        Me.group_ch8alarms.Controls.Add(Me.txt_alarm1minch8)
        Me.group_ch8alarms.Enabled = False
        Me.group_ch8alarms.Location = New System.Drawing.Point(168, 336)
        Me.group_ch8alarms.Name = "group_ch8alarms"
        Me.group_ch8alarms.Size = New System.Drawing.Size(368, 40)
        Me.group_ch8alarms.TabIndex = 105
        Me.group_ch8alarms.TabStop = False
        '
        'txt_alarm2maxch8
        '
        Me.txt_alarm2maxch8.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2maxch8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2maxch8.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2maxch8.Location = New System.Drawing.Point(296, 7)
        Me.txt_alarm2maxch8.MaxLength = 4
        Me.txt_alarm2maxch8.Name = "txt_alarm2maxch8"
        Me.txt_alarm2maxch8.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2maxch8.TabIndex = 72
        Me.txt_alarm2maxch8.Text = "100"
        '
        'txt_alarm2minch8
        '
        Me.txt_alarm2minch8.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2minch8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2minch8.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2minch8.Location = New System.Drawing.Point(200, 7)
        Me.txt_alarm2minch8.MaxLength = 4
        Me.txt_alarm2minch8.Name = "txt_alarm2minch8"
        Me.txt_alarm2minch8.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2minch8.TabIndex = 71
        Me.txt_alarm2minch8.Text = "0"
        '
        'txt_alarm1maxch8
        '
        Me.txt_alarm1maxch8.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1maxch8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1maxch8.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1maxch8.Location = New System.Drawing.Point(104, 7)
        Me.txt_alarm1maxch8.MaxLength = 4
        Me.txt_alarm1maxch8.Name = "txt_alarm1maxch8"
        Me.txt_alarm1maxch8.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1maxch8.TabIndex = 70
        Me.txt_alarm1maxch8.Text = "100"
        '
        'txt_alarm1minch8
        '
        Me.txt_alarm1minch8.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1minch8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1minch8.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1minch8.Location = New System.Drawing.Point(8, 7)
        Me.txt_alarm1minch8.MaxLength = 4
        Me.txt_alarm1minch8.Name = "txt_alarm1minch8"
        Me.txt_alarm1minch8.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1minch8.TabIndex = 69
        Me.txt_alarm1minch8.Text = "0"
        '
        'lbl_ch8alarmset
        '
        Me.lbl_ch8alarmset.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch8alarmset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch8alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch8alarmset.ForeColor = System.Drawing.Color.Lavender
        Me.lbl_ch8alarmset.Location = New System.Drawing.Point(96, 344)
        Me.lbl_ch8alarmset.Name = "lbl_ch8alarmset"
        Me.lbl_ch8alarmset.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ch8alarmset.TabIndex = 104
        Me.lbl_ch8alarmset.Text = "DISABLED"
        Me.lbl_ch8alarmset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_ch8alarmset
        '
        Me.cmd_ch8alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch8alarmset.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch8alarmset.Location = New System.Drawing.Point(16, 344)
        Me.cmd_ch8alarmset.Name = "cmd_ch8alarmset"
        Me.cmd_ch8alarmset.Size = New System.Drawing.Size(64, 24)
        Me.cmd_ch8alarmset.TabIndex = 103
        Me.cmd_ch8alarmset.Text = "CHAN 8:"
        '
        'lbl_ch7alarmset
        '
        Me.lbl_ch7alarmset.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch7alarmset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch7alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch7alarmset.ForeColor = System.Drawing.Color.Lavender
        Me.lbl_ch7alarmset.Location = New System.Drawing.Point(96, 296)
        Me.lbl_ch7alarmset.Name = "lbl_ch7alarmset"
        Me.lbl_ch7alarmset.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ch7alarmset.TabIndex = 102
        Me.lbl_ch7alarmset.Text = "DISABLED"
        Me.lbl_ch7alarmset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_ch7alarmset
        '
        Me.cmd_ch7alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch7alarmset.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch7alarmset.Location = New System.Drawing.Point(16, 296)
        Me.cmd_ch7alarmset.Name = "cmd_ch7alarmset"
        Me.cmd_ch7alarmset.Size = New System.Drawing.Size(64, 24)
        Me.cmd_ch7alarmset.TabIndex = 101
        Me.cmd_ch7alarmset.Text = "CHAN 7:"
        '
        'lbl_ch6alarmset
        '
        Me.lbl_ch6alarmset.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch6alarmset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch6alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch6alarmset.ForeColor = System.Drawing.Color.Lavender
        Me.lbl_ch6alarmset.Location = New System.Drawing.Point(96, 256)
        Me.lbl_ch6alarmset.Name = "lbl_ch6alarmset"
        Me.lbl_ch6alarmset.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ch6alarmset.TabIndex = 100
        Me.lbl_ch6alarmset.Text = "DISABLED"
        Me.lbl_ch6alarmset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_ch6alarmset
        '
        Me.cmd_ch6alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch6alarmset.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch6alarmset.Location = New System.Drawing.Point(16, 256)
        Me.cmd_ch6alarmset.Name = "cmd_ch6alarmset"
        Me.cmd_ch6alarmset.Size = New System.Drawing.Size(64, 24)
        Me.cmd_ch6alarmset.TabIndex = 99
        Me.cmd_ch6alarmset.Text = "CHAN 6:"
        '
        'lbl_ch5alarmset
        '
        Me.lbl_ch5alarmset.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch5alarmset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch5alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch5alarmset.ForeColor = System.Drawing.Color.Lavender
        Me.lbl_ch5alarmset.Location = New System.Drawing.Point(96, 216)
        Me.lbl_ch5alarmset.Name = "lbl_ch5alarmset"
        Me.lbl_ch5alarmset.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ch5alarmset.TabIndex = 98
        Me.lbl_ch5alarmset.Text = "DISABLED"
        Me.lbl_ch5alarmset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_ch5alarmset
        '
        Me.cmd_ch5alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch5alarmset.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch5alarmset.Location = New System.Drawing.Point(16, 216)
        Me.cmd_ch5alarmset.Name = "cmd_ch5alarmset"
        Me.cmd_ch5alarmset.Size = New System.Drawing.Size(64, 24)
        Me.cmd_ch5alarmset.TabIndex = 97
        Me.cmd_ch5alarmset.Text = "CHAN 5:"
        '
        'lbl_ch4alarmset
        '
        Me.lbl_ch4alarmset.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch4alarmset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch4alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch4alarmset.ForeColor = System.Drawing.Color.Lavender
        Me.lbl_ch4alarmset.Location = New System.Drawing.Point(96, 176)
        Me.lbl_ch4alarmset.Name = "lbl_ch4alarmset"
        Me.lbl_ch4alarmset.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ch4alarmset.TabIndex = 96
        Me.lbl_ch4alarmset.Text = "DISABLED"
        Me.lbl_ch4alarmset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_ch4alarmset
        '
        Me.cmd_ch4alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch4alarmset.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch4alarmset.Location = New System.Drawing.Point(16, 176)
        Me.cmd_ch4alarmset.Name = "cmd_ch4alarmset"
        Me.cmd_ch4alarmset.Size = New System.Drawing.Size(64, 24)
        Me.cmd_ch4alarmset.TabIndex = 95
        Me.cmd_ch4alarmset.Text = "CHAN 4:"
        '
        'lbl_ch3alarmset
        '
        Me.lbl_ch3alarmset.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbl_ch3alarmset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch3alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch3alarmset.ForeColor = System.Drawing.Color.Lavender
        Me.lbl_ch3alarmset.Location = New System.Drawing.Point(96, 136)
        Me.lbl_ch3alarmset.Name = "lbl_ch3alarmset"
        Me.lbl_ch3alarmset.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ch3alarmset.TabIndex = 94
        Me.lbl_ch3alarmset.Text = "ENABLED"
        Me.lbl_ch3alarmset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_ch3alarmset
        '
        Me.cmd_ch3alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch3alarmset.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch3alarmset.Location = New System.Drawing.Point(16, 136)
        Me.cmd_ch3alarmset.Name = "cmd_ch3alarmset"
        Me.cmd_ch3alarmset.Size = New System.Drawing.Size(64, 24)
        Me.cmd_ch3alarmset.TabIndex = 93
        Me.cmd_ch3alarmset.Text = "WFS:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(96, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "STATUS"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ch2alarmset
        '
        Me.lbl_ch2alarmset.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbl_ch2alarmset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch2alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch2alarmset.ForeColor = System.Drawing.Color.Lavender
        Me.lbl_ch2alarmset.Location = New System.Drawing.Point(96, 96)
        Me.lbl_ch2alarmset.Name = "lbl_ch2alarmset"
        Me.lbl_ch2alarmset.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ch2alarmset.TabIndex = 91
        Me.lbl_ch2alarmset.Text = "ENABLED"
        Me.lbl_ch2alarmset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_ch2alarmset
        '
        Me.cmd_ch2alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch2alarmset.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch2alarmset.Location = New System.Drawing.Point(16, 96)
        Me.cmd_ch2alarmset.Name = "cmd_ch2alarmset"
        Me.cmd_ch2alarmset.Size = New System.Drawing.Size(64, 24)
        Me.cmd_ch2alarmset.TabIndex = 90
        Me.cmd_ch2alarmset.Text = "AMPS:"
        '
        'cmd_ch1alarmset
        '
        Me.cmd_ch1alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch1alarmset.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch1alarmset.Location = New System.Drawing.Point(16, 56)
        Me.cmd_ch1alarmset.Name = "cmd_ch1alarmset"
        Me.cmd_ch1alarmset.Size = New System.Drawing.Size(64, 24)
        Me.cmd_ch1alarmset.TabIndex = 89
        Me.cmd_ch1alarmset.Text = "VOLTS:"
        '
        'lbl_ch1alarmset
        '
        Me.lbl_ch1alarmset.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbl_ch1alarmset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch1alarmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch1alarmset.ForeColor = System.Drawing.Color.Lavender
        Me.lbl_ch1alarmset.Location = New System.Drawing.Point(96, 56)
        Me.lbl_ch1alarmset.Name = "lbl_ch1alarmset"
        Me.lbl_ch1alarmset.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ch1alarmset.TabIndex = 88
        Me.lbl_ch1alarmset.Text = "ENABLED"
        Me.lbl_ch1alarmset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'group_ch7alarms
        '
        Me.group_ch7alarms.Controls.Add(Me.txt_alarm2maxch7)
        Me.group_ch7alarms.Controls.Add(Me.txt_alarm2minch7)
        Me.group_ch7alarms.Controls.Add(Me.txt_alarm1maxch7)
        Me.group_ch7alarms.Controls.Add(Me.txt_alarm1minch7)
        Me.group_ch7alarms.Enabled = False
        Me.group_ch7alarms.Location = New System.Drawing.Point(168, 288)
        Me.group_ch7alarms.Name = "group_ch7alarms"
        Me.group_ch7alarms.Size = New System.Drawing.Size(368, 48)
        Me.group_ch7alarms.TabIndex = 85
        Me.group_ch7alarms.TabStop = False
        '
        'txt_alarm2maxch7
        '
        Me.txt_alarm2maxch7.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2maxch7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2maxch7.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2maxch7.Location = New System.Drawing.Point(296, 11)
        Me.txt_alarm2maxch7.MaxLength = 4
        Me.txt_alarm2maxch7.Name = "txt_alarm2maxch7"
        Me.txt_alarm2maxch7.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2maxch7.TabIndex = 66
        Me.txt_alarm2maxch7.Text = "100"
        '
        'txt_alarm2minch7
        '
        Me.txt_alarm2minch7.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2minch7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2minch7.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2minch7.Location = New System.Drawing.Point(200, 11)
        Me.txt_alarm2minch7.MaxLength = 4
        Me.txt_alarm2minch7.Name = "txt_alarm2minch7"
        Me.txt_alarm2minch7.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2minch7.TabIndex = 65
        Me.txt_alarm2minch7.Text = "0"
        '
        'txt_alarm1maxch7
        '
        Me.txt_alarm1maxch7.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1maxch7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1maxch7.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1maxch7.Location = New System.Drawing.Point(104, 11)
        Me.txt_alarm1maxch7.MaxLength = 4
        Me.txt_alarm1maxch7.Name = "txt_alarm1maxch7"
        Me.txt_alarm1maxch7.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1maxch7.TabIndex = 64
        Me.txt_alarm1maxch7.Text = "100"
        '
        'txt_alarm1minch7
        '
        Me.txt_alarm1minch7.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1minch7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1minch7.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1minch7.Location = New System.Drawing.Point(8, 11)
        Me.txt_alarm1minch7.MaxLength = 4
        Me.txt_alarm1minch7.Name = "txt_alarm1minch7"
        Me.txt_alarm1minch7.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1minch7.TabIndex = 63
        Me.txt_alarm1minch7.Text = "0"
        '
        'group_ch6alarms
        '
        Me.group_ch6alarms.Controls.Add(Me.txt_alarm2maxch6)
        Me.group_ch6alarms.Controls.Add(Me.txt_alarm2minch6)
        Me.group_ch6alarms.Controls.Add(Me.txt_alarm1maxch6)
        Me.group_ch6alarms.Controls.Add(Me.txt_alarm1minch6)
        Me.group_ch6alarms.Enabled = False
        Me.group_ch6alarms.Location = New System.Drawing.Point(168, 248)
        Me.group_ch6alarms.Name = "group_ch6alarms"
        Me.group_ch6alarms.Size = New System.Drawing.Size(368, 40)
        Me.group_ch6alarms.TabIndex = 83
        Me.group_ch6alarms.TabStop = False
        '
        'txt_alarm2maxch6
        '
        Me.txt_alarm2maxch6.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2maxch6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2maxch6.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2maxch6.Location = New System.Drawing.Point(296, 7)
        Me.txt_alarm2maxch6.MaxLength = 4
        Me.txt_alarm2maxch6.Name = "txt_alarm2maxch6"
        Me.txt_alarm2maxch6.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2maxch6.TabIndex = 60
        Me.txt_alarm2maxch6.Text = "100"
        '
        'txt_alarm2minch6
        '
        Me.txt_alarm2minch6.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2minch6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2minch6.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2minch6.Location = New System.Drawing.Point(200, 7)
        Me.txt_alarm2minch6.MaxLength = 4
        Me.txt_alarm2minch6.Name = "txt_alarm2minch6"
        Me.txt_alarm2minch6.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2minch6.TabIndex = 59
        Me.txt_alarm2minch6.Text = "0"
        '
        'txt_alarm1maxch6
        '
        Me.txt_alarm1maxch6.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1maxch6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1maxch6.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1maxch6.Location = New System.Drawing.Point(104, 7)
        Me.txt_alarm1maxch6.MaxLength = 4
        Me.txt_alarm1maxch6.Name = "txt_alarm1maxch6"
        Me.txt_alarm1maxch6.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1maxch6.TabIndex = 58
        Me.txt_alarm1maxch6.Text = "100"
        '
        'txt_alarm1minch6
        '
        Me.txt_alarm1minch6.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1minch6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1minch6.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1minch6.Location = New System.Drawing.Point(8, 7)
        Me.txt_alarm1minch6.MaxLength = 4
        Me.txt_alarm1minch6.Name = "txt_alarm1minch6"
        Me.txt_alarm1minch6.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1minch6.TabIndex = 57
        Me.txt_alarm1minch6.Text = "0"
        '
        'group_ch5alarms
        '
        Me.group_ch5alarms.Controls.Add(Me.txt_alarm2maxch5)
        Me.group_ch5alarms.Controls.Add(Me.txt_alarm2minch5)
        Me.group_ch5alarms.Controls.Add(Me.txt_alarm1maxch5)
        Me.group_ch5alarms.Controls.Add(Me.txt_alarm1minch5)
        Me.group_ch5alarms.Enabled = False
        Me.group_ch5alarms.Location = New System.Drawing.Point(168, 208)
        Me.group_ch5alarms.Name = "group_ch5alarms"
        Me.group_ch5alarms.Size = New System.Drawing.Size(368, 40)
        Me.group_ch5alarms.TabIndex = 80
        Me.group_ch5alarms.TabStop = False
        '
        'txt_alarm2maxch5
        '
        Me.txt_alarm2maxch5.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2maxch5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2maxch5.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2maxch5.Location = New System.Drawing.Point(296, 7)
        Me.txt_alarm2maxch5.MaxLength = 4
        Me.txt_alarm2maxch5.Name = "txt_alarm2maxch5"
        Me.txt_alarm2maxch5.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2maxch5.TabIndex = 54
        Me.txt_alarm2maxch5.Text = "100"
        '
        'txt_alarm2minch5
        '
        Me.txt_alarm2minch5.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2minch5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2minch5.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2minch5.Location = New System.Drawing.Point(200, 7)
        Me.txt_alarm2minch5.MaxLength = 4
        Me.txt_alarm2minch5.Name = "txt_alarm2minch5"
        Me.txt_alarm2minch5.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2minch5.TabIndex = 53
        Me.txt_alarm2minch5.Text = "0"
        '
        'txt_alarm1maxch5
        '
        Me.txt_alarm1maxch5.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1maxch5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1maxch5.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1maxch5.Location = New System.Drawing.Point(104, 7)
        Me.txt_alarm1maxch5.MaxLength = 4
        Me.txt_alarm1maxch5.Name = "txt_alarm1maxch5"
        Me.txt_alarm1maxch5.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1maxch5.TabIndex = 52
        Me.txt_alarm1maxch5.Text = "100"
        '
        'txt_alarm1minch5
        '
        Me.txt_alarm1minch5.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1minch5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1minch5.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1minch5.Location = New System.Drawing.Point(8, 7)
        Me.txt_alarm1minch5.MaxLength = 4
        Me.txt_alarm1minch5.Name = "txt_alarm1minch5"
        Me.txt_alarm1minch5.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1minch5.TabIndex = 51
        Me.txt_alarm1minch5.Text = "0"
        '
        'group_ch4alarms
        '
        Me.group_ch4alarms.Controls.Add(Me.txt_alarm2maxch4)
        Me.group_ch4alarms.Controls.Add(Me.txt_alarm2minch4)
        Me.group_ch4alarms.Controls.Add(Me.txt_alarm1maxch4)
        Me.group_ch4alarms.Controls.Add(Me.txt_alarm1minch4)
        Me.group_ch4alarms.Enabled = False
        Me.group_ch4alarms.Location = New System.Drawing.Point(168, 168)
        Me.group_ch4alarms.Name = "group_ch4alarms"
        Me.group_ch4alarms.Size = New System.Drawing.Size(368, 40)
        Me.group_ch4alarms.TabIndex = 78
        Me.group_ch4alarms.TabStop = False
        '
        'txt_alarm2maxch4
        '
        Me.txt_alarm2maxch4.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2maxch4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2maxch4.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2maxch4.Location = New System.Drawing.Point(296, 7)
        Me.txt_alarm2maxch4.MaxLength = 4
        Me.txt_alarm2maxch4.Name = "txt_alarm2maxch4"
        Me.txt_alarm2maxch4.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2maxch4.TabIndex = 45
        Me.txt_alarm2maxch4.Text = "100"
        '
        'txt_alarm2minch4
        '
        Me.txt_alarm2minch4.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2minch4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2minch4.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2minch4.Location = New System.Drawing.Point(200, 7)
        Me.txt_alarm2minch4.MaxLength = 4
        Me.txt_alarm2minch4.Name = "txt_alarm2minch4"
        Me.txt_alarm2minch4.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2minch4.TabIndex = 44
        Me.txt_alarm2minch4.Text = "0"
        '
        'txt_alarm1maxch4
        '
        Me.txt_alarm1maxch4.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1maxch4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1maxch4.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1maxch4.Location = New System.Drawing.Point(104, 7)
        Me.txt_alarm1maxch4.MaxLength = 4
        Me.txt_alarm1maxch4.Name = "txt_alarm1maxch4"
        Me.txt_alarm1maxch4.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1maxch4.TabIndex = 43
        Me.txt_alarm1maxch4.Text = "100"
        '
        'txt_alarm1minch4
        '
        Me.txt_alarm1minch4.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1minch4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1minch4.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1minch4.Location = New System.Drawing.Point(8, 7)
        Me.txt_alarm1minch4.MaxLength = 4
        Me.txt_alarm1minch4.Name = "txt_alarm1minch4"
        Me.txt_alarm1minch4.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1minch4.TabIndex = 42
        Me.txt_alarm1minch4.Text = "0"
        '
        'group_ch3alarms
        '
        Me.group_ch3alarms.BackColor = System.Drawing.Color.DodgerBlue
        Me.group_ch3alarms.Controls.Add(Me.txt_alarm2maxch3)
        Me.group_ch3alarms.Controls.Add(Me.txt_alarm2minch3)
        Me.group_ch3alarms.Controls.Add(Me.txt_alarm1maxch3)
        Me.group_ch3alarms.Controls.Add(Me.txt_alarm1minch3)
        Me.group_ch3alarms.Location = New System.Drawing.Point(168, 128)
        Me.group_ch3alarms.Name = "group_ch3alarms"
        Me.group_ch3alarms.Size = New System.Drawing.Size(368, 40)
        Me.group_ch3alarms.TabIndex = 76
        Me.group_ch3alarms.TabStop = False
        '
        'txt_alarm2maxch3
        '
        Me.txt_alarm2maxch3.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2maxch3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2maxch3.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2maxch3.Location = New System.Drawing.Point(296, 7)
        Me.txt_alarm2maxch3.MaxLength = 4
        Me.txt_alarm2maxch3.Name = "txt_alarm2maxch3"
        Me.txt_alarm2maxch3.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2maxch3.TabIndex = 36
        Me.txt_alarm2maxch3.Text = "7"
        '
        'txt_alarm2minch3
        '
        Me.txt_alarm2minch3.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2minch3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2minch3.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2minch3.Location = New System.Drawing.Point(200, 7)
        Me.txt_alarm2minch3.MaxLength = 4
        Me.txt_alarm2minch3.Name = "txt_alarm2minch3"
        Me.txt_alarm2minch3.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2minch3.TabIndex = 35
        Me.txt_alarm2minch3.Text = "0"
        '
        'txt_alarm1maxch3
        '
        Me.txt_alarm1maxch3.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1maxch3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1maxch3.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1maxch3.Location = New System.Drawing.Point(104, 7)
        Me.txt_alarm1maxch3.MaxLength = 4
        Me.txt_alarm1maxch3.Name = "txt_alarm1maxch3"
        Me.txt_alarm1maxch3.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1maxch3.TabIndex = 34
        Me.txt_alarm1maxch3.Text = "7.5"
        '
        'txt_alarm1minch3
        '
        Me.txt_alarm1minch3.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1minch3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1minch3.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1minch3.Location = New System.Drawing.Point(8, 7)
        Me.txt_alarm1minch3.MaxLength = 4
        Me.txt_alarm1minch3.Name = "txt_alarm1minch3"
        Me.txt_alarm1minch3.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1minch3.TabIndex = 33
        Me.txt_alarm1minch3.Text = "0"
        '
        'group_ch2alarms
        '
        Me.group_ch2alarms.BackColor = System.Drawing.Color.DodgerBlue
        Me.group_ch2alarms.Controls.Add(Me.txt_alarm2maxch2)
        Me.group_ch2alarms.Controls.Add(Me.txt_alarm2minch2)
        Me.group_ch2alarms.Controls.Add(Me.txt_alarm1maxch2)
        Me.group_ch2alarms.Controls.Add(Me.txt_alarm1minch2)
        Me.group_ch2alarms.Location = New System.Drawing.Point(168, 88)
        Me.group_ch2alarms.Name = "group_ch2alarms"
        Me.group_ch2alarms.Size = New System.Drawing.Size(368, 40)
        Me.group_ch2alarms.TabIndex = 74
        Me.group_ch2alarms.TabStop = False
        '
        'txt_alarm2maxch2
        '
        Me.txt_alarm2maxch2.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2maxch2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2maxch2.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2maxch2.Location = New System.Drawing.Point(296, 7)
        Me.txt_alarm2maxch2.MaxLength = 4
        Me.txt_alarm2maxch2.Name = "txt_alarm2maxch2"
        Me.txt_alarm2maxch2.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2maxch2.TabIndex = 27
        Me.txt_alarm2maxch2.Text = "130"
        '
        'txt_alarm2minch2
        '
        Me.txt_alarm2minch2.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2minch2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2minch2.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm2minch2.Location = New System.Drawing.Point(200, 7)
        Me.txt_alarm2minch2.MaxLength = 4
        Me.txt_alarm2minch2.Name = "txt_alarm2minch2"
        Me.txt_alarm2minch2.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2minch2.TabIndex = 26
        Me.txt_alarm2minch2.Text = "0"
        '
        'txt_alarm1maxch2
        '
        Me.txt_alarm1maxch2.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1maxch2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1maxch2.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1maxch2.Location = New System.Drawing.Point(104, 7)
        Me.txt_alarm1maxch2.MaxLength = 4
        Me.txt_alarm1maxch2.Name = "txt_alarm1maxch2"
        Me.txt_alarm1maxch2.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1maxch2.TabIndex = 25
        Me.txt_alarm1maxch2.Text = "140"
        '
        'txt_alarm1minch2
        '
        Me.txt_alarm1minch2.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1minch2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1minch2.ForeColor = System.Drawing.Color.LightYellow
        Me.txt_alarm1minch2.Location = New System.Drawing.Point(8, 7)
        Me.txt_alarm1minch2.MaxLength = 4
        Me.txt_alarm1minch2.Name = "txt_alarm1minch2"
        Me.txt_alarm1minch2.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1minch2.TabIndex = 24
        Me.txt_alarm1minch2.Text = "0"
        '
        'group_ch1alarms
        '
        Me.group_ch1alarms.BackColor = System.Drawing.Color.DodgerBlue
        Me.group_ch1alarms.Controls.Add(Me.txt_alarm1maxch1)
        Me.group_ch1alarms.Controls.Add(Me.txt_alarm2maxch1)
        Me.group_ch1alarms.Controls.Add(Me.txt_alarm2minch1)
        Me.group_ch1alarms.Controls.Add(Me.txt_alarm1minch1)
        Me.group_ch1alarms.Location = New System.Drawing.Point(168, 48)
        Me.group_ch1alarms.Name = "group_ch1alarms"
        Me.group_ch1alarms.Size = New System.Drawing.Size(368, 40)
        Me.group_ch1alarms.TabIndex = 72
        Me.group_ch1alarms.TabStop = False
        '
        'txt_alarm1maxch1
        '
        Me.txt_alarm1maxch1.BackColor = System.Drawing.Color.Maroon
        Me.txt_alarm1maxch1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1maxch1.ForeColor = System.Drawing.Color.Lavender
        Me.txt_alarm1maxch1.Location = New System.Drawing.Point(104, 7)
        Me.txt_alarm1maxch1.MaxLength = 4
        Me.txt_alarm1maxch1.Name = "txt_alarm1maxch1"
        Me.txt_alarm1maxch1.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1maxch1.TabIndex = 19
        Me.txt_alarm1maxch1.Text = "25"
        '
        'txt_alarm2maxch1
        '
        Me.txt_alarm2maxch1.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2maxch1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2maxch1.ForeColor = System.Drawing.Color.Lavender
        Me.txt_alarm2maxch1.Location = New System.Drawing.Point(296, 7)
        Me.txt_alarm2maxch1.MaxLength = 4
        Me.txt_alarm2maxch1.Name = "txt_alarm2maxch1"
        Me.txt_alarm2maxch1.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2maxch1.TabIndex = 21
        Me.txt_alarm2maxch1.Text = "23"
        '
        'txt_alarm2minch1
        '
        Me.txt_alarm2minch1.BackColor = System.Drawing.Color.SandyBrown
        Me.txt_alarm2minch1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm2minch1.ForeColor = System.Drawing.Color.Lavender
        Me.txt_alarm2minch1.Location = New System.Drawing.Point(200, 7)
        Me.txt_alarm2minch1.MaxLength = 4
        Me.txt_alarm2minch1.Name = "txt_alarm2minch1"
        Me.txt_alarm2minch1.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm2minch1.TabIndex = 20
        Me.txt_alarm2minch1.Text = "0"
        '
        'txt_alarm1minch1
        '
        Me.txt_alarm1minch1.BackColor = System.Drawing.Color.DarkRed
        Me.txt_alarm1minch1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarm1minch1.ForeColor = System.Drawing.Color.Lavender
        Me.txt_alarm1minch1.Location = New System.Drawing.Point(8, 7)
        Me.txt_alarm1minch1.MaxLength = 4
        Me.txt_alarm1minch1.Name = "txt_alarm1minch1"
        Me.txt_alarm1minch1.Size = New System.Drawing.Size(64, 26)
        Me.txt_alarm1minch1.TabIndex = 18
        Me.txt_alarm1minch1.Text = "0"
        '
        'lbl_errmessage
        '
        Me.lbl_errmessage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_errmessage.ForeColor = System.Drawing.Color.Blue
        Me.lbl_errmessage.Location = New System.Drawing.Point(184, 392)
        Me.lbl_errmessage.Name = "lbl_errmessage"
        Me.lbl_errmessage.Size = New System.Drawing.Size(344, 24)
        Me.lbl_errmessage.TabIndex = 70
        Me.lbl_errmessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_alarmsdone
        '
        Me.cmd_alarmsdone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_alarmsdone.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_alarmsdone.Location = New System.Drawing.Point(16, 384)
        Me.cmd_alarmsdone.Name = "cmd_alarmsdone"
        Me.cmd_alarmsdone.Size = New System.Drawing.Size(104, 32)
        Me.cmd_alarmsdone.TabIndex = 69
        Me.cmd_alarmsdone.Text = "DONE"
        '
        'lbl_al2max
        '
        Me.lbl_al2max.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_al2max.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_al2max.Location = New System.Drawing.Point(456, 24)
        Me.lbl_al2max.Name = "lbl_al2max"
        Me.lbl_al2max.Size = New System.Drawing.Size(88, 16)
        Me.lbl_al2max.TabIndex = 15
        Me.lbl_al2max.Text = "MAX. ALARM 2"
        Me.lbl_al2max.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_al2min
        '
        Me.lbl_al2min.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_al2min.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_al2min.Location = New System.Drawing.Point(360, 24)
        Me.lbl_al2min.Name = "lbl_al2min"
        Me.lbl_al2min.Size = New System.Drawing.Size(88, 16)
        Me.lbl_al2min.TabIndex = 12
        Me.lbl_al2min.Text = "MIN. ALARM 2"
        Me.lbl_al2min.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_al1max
        '
        Me.lbl_al1max.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_al1max.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_al1max.Location = New System.Drawing.Point(256, 24)
        Me.lbl_al1max.Name = "lbl_al1max"
        Me.lbl_al1max.Size = New System.Drawing.Size(88, 16)
        Me.lbl_al1max.TabIndex = 9
        Me.lbl_al1max.Text = "MAX. ALARM 1"
        Me.lbl_al1max.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_chanhead
        '
        Me.lbl_chanhead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chanhead.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_chanhead.Location = New System.Drawing.Point(24, 24)
        Me.lbl_chanhead.Name = "lbl_chanhead"
        Me.lbl_chanhead.Size = New System.Drawing.Size(64, 16)
        Me.lbl_chanhead.TabIndex = 5
        Me.lbl_chanhead.Text = "CHANNEL"
        Me.lbl_chanhead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_al1min
        '
        Me.lbl_al1min.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_al1min.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_al1min.Location = New System.Drawing.Point(168, 24)
        Me.lbl_al1min.Name = "lbl_al1min"
        Me.lbl_al1min.Size = New System.Drawing.Size(88, 16)
        Me.lbl_al1min.TabIndex = 4
        Me.lbl_al1min.Text = "MIN. ALARM 1"
        Me.lbl_al1min.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL_HEADING
        '
        Me.LBL_HEADING.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_HEADING.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LBL_HEADING.Location = New System.Drawing.Point(0, 24)
        Me.LBL_HEADING.Name = "LBL_HEADING"
        Me.LBL_HEADING.Size = New System.Drawing.Size(640, 32)
        Me.LBL_HEADING.TabIndex = 71
        Me.LBL_HEADING.Text = "PRESS  REQUIRED CHANNEL BUTTON TO ENABLE CHANNEL ALARM && THEN SET THE ALARM TRIG" & _
        "GER LEVELS"
        Me.LBL_HEADING.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(232, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 16)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "ALARM TRIGGER SET UP MENU "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timer_mesgclr
        '
        Me.timer_mesgclr.Interval = 2000
        '
        'frm_setalarms
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LBL_HEADING)
        Me.Controls.Add(Me.group_alarms)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.MinimizeBox = False
        Me.Name = "frm_setalarms"
        Me.Text = "PELREVEX 4000 V1.1  SET ALARM LEVELS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.group_alarms.ResumeLayout(False)
        Me.group_ch8alarms.ResumeLayout(False)
        Me.group_ch7alarms.ResumeLayout(False)
        Me.group_ch6alarms.ResumeLayout(False)
        Me.group_ch5alarms.ResumeLayout(False)
        Me.group_ch4alarms.ResumeLayout(False)
        Me.group_ch3alarms.ResumeLayout(False)
        Me.group_ch2alarms.ResumeLayout(False)
        Me.group_ch1alarms.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
