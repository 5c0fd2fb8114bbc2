Partial Public Class frm_configchans
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents lbl_channel As System.Windows.Forms.Label
    Friend WithEvents ch1 As System.Windows.Forms.Label
    Friend WithEvents ch2 As System.Windows.Forms.Label
    Friend WithEvents ch3 As System.Windows.Forms.Label
    Friend WithEvents ch4 As System.Windows.Forms.Label
    Friend WithEvents ch5 As System.Windows.Forms.Label
    Friend WithEvents ch6 As System.Windows.Forms.Label
    Friend WithEvents ch7 As System.Windows.Forms.Label
    Friend WithEvents ch8 As System.Windows.Forms.Label
    Friend WithEvents lbl_gain As System.Windows.Forms.Label
    Friend WithEvents lbl_offset As System.Windows.Forms.Label
    Friend WithEvents cmd_return As System.Windows.Forms.Button
    Friend WithEvents group_configchans As System.Windows.Forms.GroupBox
    Friend WithEvents txt_offset8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_offset7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_offset6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_offset5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_offset4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_offset3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_offset2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_offset1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_gain1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chan8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chan7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chan6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chan5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chan4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chan3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chan2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chan1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ch As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_configchans))
        Me.lbl_channel = New System.Windows.Forms.Label
        Me.ch1 = New System.Windows.Forms.Label
        Me.ch2 = New System.Windows.Forms.Label
        Me.ch3 = New System.Windows.Forms.Label
        Me.ch4 = New System.Windows.Forms.Label
        Me.ch5 = New System.Windows.Forms.Label
        Me.ch6 = New System.Windows.Forms.Label
        Me.ch7 = New System.Windows.Forms.Label
        Me.ch8 = New System.Windows.Forms.Label
        Me.lbl_gain = New System.Windows.Forms.Label
        Me.lbl_offset = New System.Windows.Forms.Label
        Me.lbl_ch = New System.Windows.Forms.Label
        Me.cmd_return = New System.Windows.Forms.Button
        Me.group_configchans = New System.Windows.Forms.GroupBox
        Me.txt_offset8 = New System.Windows.Forms.TextBox
        Me.txt_offset7 = New System.Windows.Forms.TextBox
        Me.txt_offset6 = New System.Windows.Forms.TextBox
        Me.txt_offset5 = New System.Windows.Forms.TextBox
        Me.txt_offset4 = New System.Windows.Forms.TextBox
        Me.txt_offset3 = New System.Windows.Forms.TextBox
        Me.txt_offset2 = New System.Windows.Forms.TextBox
        Me.txt_offset1 = New System.Windows.Forms.TextBox
        Me.txt_gain8 = New System.Windows.Forms.TextBox
        Me.txt_gain7 = New System.Windows.Forms.TextBox
        Me.txt_gain6 = New System.Windows.Forms.TextBox
        Me.txt_gain5 = New System.Windows.Forms.TextBox
        Me.txt_gain4 = New System.Windows.Forms.TextBox
        Me.txt_gain3 = New System.Windows.Forms.TextBox
        Me.txt_gain2 = New System.Windows.Forms.TextBox
        Me.txt_gain1 = New System.Windows.Forms.TextBox
        Me.txt_chan8 = New System.Windows.Forms.TextBox
        Me.txt_chan7 = New System.Windows.Forms.TextBox
        Me.txt_chan6 = New System.Windows.Forms.TextBox
        Me.txt_chan5 = New System.Windows.Forms.TextBox
        Me.txt_chan4 = New System.Windows.Forms.TextBox
        Me.txt_chan3 = New System.Windows.Forms.TextBox
        Me.txt_chan2 = New System.Windows.Forms.TextBox
        Me.txt_chan1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.group_configchans.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_channel
        '
        Me.lbl_channel.BackColor = System.Drawing.Color.Transparent
        Me.lbl_channel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_channel.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl_channel.Location = New System.Drawing.Point(136, 16)
        Me.lbl_channel.Name = "lbl_channel"
        Me.lbl_channel.Size = New System.Drawing.Size(128, 24)
        Me.lbl_channel.TabIndex = 0
        Me.lbl_channel.Text = "NAME"
        Me.lbl_channel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ch1
        '
        Me.ch1.BackColor = System.Drawing.Color.Transparent
        Me.ch1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1.ForeColor = System.Drawing.Color.Blue
        Me.ch1.Location = New System.Drawing.Point(80, 56)
        Me.ch1.Name = "ch1"
        Me.ch1.Size = New System.Drawing.Size(16, 24)
        Me.ch1.TabIndex = 9
        Me.ch1.Text = "1"
        Me.ch1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ch2
        '
        Me.ch2.BackColor = System.Drawing.Color.Transparent
        Me.ch2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2.ForeColor = System.Drawing.Color.Blue
        Me.ch2.Location = New System.Drawing.Point(80, 96)
        Me.ch2.Name = "ch2"
        Me.ch2.Size = New System.Drawing.Size(16, 24)
        Me.ch2.TabIndex = 10
        Me.ch2.Text = "2"
        Me.ch2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ch3
        '
        Me.ch3.BackColor = System.Drawing.Color.Transparent
        Me.ch3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch3.ForeColor = System.Drawing.Color.Blue
        Me.ch3.Location = New System.Drawing.Point(80, 136)
        Me.ch3.Name = "ch3"
        Me.ch3.Size = New System.Drawing.Size(16, 24)
        Me.ch3.TabIndex = 11
        Me.ch3.Text = "3"
        Me.ch3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ch4
        '
        Me.ch4.BackColor = System.Drawing.Color.Transparent
        Me.ch4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch4.ForeColor = System.Drawing.Color.Blue
        Me.ch4.Location = New System.Drawing.Point(80, 176)
        Me.ch4.Name = "ch4"
        Me.ch4.Size = New System.Drawing.Size(16, 24)
        Me.ch4.TabIndex = 12
        Me.ch4.Text = "4"
        Me.ch4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ch5
        '
        Me.ch5.BackColor = System.Drawing.Color.Transparent
        Me.ch5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch5.ForeColor = System.Drawing.Color.Blue
        Me.ch5.Location = New System.Drawing.Point(80, 216)
        Me.ch5.Name = "ch5"
        Me.ch5.Size = New System.Drawing.Size(16, 24)
        Me.ch5.TabIndex = 13
        Me.ch5.Text = "5"
        Me.ch5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ch6
        '
        Me.ch6.BackColor = System.Drawing.Color.Transparent
        Me.ch6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch6.ForeColor = System.Drawing.Color.Blue
        Me.ch6.Location = New System.Drawing.Point(80, 256)
        Me.ch6.Name = "ch6"
        Me.ch6.Size = New System.Drawing.Size(16, 24)
        Me.ch6.TabIndex = 14
        Me.ch6.Text = "6"
        Me.ch6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ch7
        '
        Me.ch7.BackColor = System.Drawing.Color.Transparent
        Me.ch7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch7.ForeColor = System.Drawing.Color.Blue
        Me.ch7.Location = New System.Drawing.Point(80, 296)
        Me.ch7.Name = "ch7"
        Me.ch7.Size = New System.Drawing.Size(16, 24)
        Me.ch7.TabIndex = 15
        Me.ch7.Text = "7"
        Me.ch7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ch8
        '
        Me.ch8.BackColor = System.Drawing.Color.Transparent
        Me.ch8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch8.ForeColor = System.Drawing.Color.Blue
        Me.ch8.Location = New System.Drawing.Point(80, 336)
        Me.ch8.Name = "ch8"
        Me.ch8.Size = New System.Drawing.Size(16, 24)
        Me.ch8.TabIndex = 16
        Me.ch8.Text = "8"
        Me.ch8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_gain
        '
        Me.lbl_gain.BackColor = System.Drawing.Color.Transparent
        Me.lbl_gain.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_gain.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl_gain.Location = New System.Drawing.Point(280, 16)
        Me.lbl_gain.Name = "lbl_gain"
        Me.lbl_gain.Size = New System.Drawing.Size(128, 24)
        Me.lbl_gain.TabIndex = 17
        Me.lbl_gain.Text = "GAIN"
        Me.lbl_gain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_offset
        '
        Me.lbl_offset.BackColor = System.Drawing.Color.Transparent
        Me.lbl_offset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_offset.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl_offset.Location = New System.Drawing.Point(424, 16)
        Me.lbl_offset.Name = "lbl_offset"
        Me.lbl_offset.Size = New System.Drawing.Size(128, 24)
        Me.lbl_offset.TabIndex = 18
        Me.lbl_offset.Text = "OFFSET"
        Me.lbl_offset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch
        '
        Me.lbl_ch.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl_ch.Location = New System.Drawing.Point(64, 16)
        Me.lbl_ch.Name = "lbl_ch"
        Me.lbl_ch.Size = New System.Drawing.Size(56, 24)
        Me.lbl_ch.TabIndex = 35
        Me.lbl_ch.Text = "CHAN"
        Me.lbl_ch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_return
        '
        Me.cmd_return.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_return.ForeColor = System.Drawing.Color.Navy
        Me.cmd_return.Location = New System.Drawing.Point(144, 384)
        Me.cmd_return.Name = "cmd_return"
        Me.cmd_return.Size = New System.Drawing.Size(400, 40)
        Me.cmd_return.TabIndex = 36
        Me.cmd_return.Text = "RETURN TO CONFIGURATION MENU"
        '
        'group_configchans
        '
        Me.group_configchans.BackColor = System.Drawing.Color.Transparent
        Me.group_configchans.Controls.Add(Me.txt_offset8)
        Me.group_configchans.Controls.Add(Me.txt_offset7)
        Me.group_configchans.Controls.Add(Me.txt_offset6)
        Me.group_configchans.Controls.Add(Me.txt_offset5)
        Me.group_configchans.Controls.Add(Me.txt_offset4)
        Me.group_configchans.Controls.Add(Me.txt_offset3)
        Me.group_configchans.Controls.Add(Me.txt_offset2)
        Me.group_configchans.Controls.Add(Me.txt_offset1)
        Me.group_configchans.Controls.Add(Me.txt_gain8)
        Me.group_configchans.Controls.Add(Me.txt_gain7)
        Me.group_configchans.Controls.Add(Me.txt_gain6)
        Me.group_configchans.Controls.Add(Me.txt_gain5)
        Me.group_configchans.Controls.Add(Me.txt_gain4)
        Me.group_configchans.Controls.Add(Me.txt_gain3)
        Me.group_configchans.Controls.Add(Me.txt_gain2)
        Me.group_configchans.Controls.Add(Me.txt_gain1)
        Me.group_configchans.Controls.Add(Me.txt_chan8)
        Me.group_configchans.Controls.Add(Me.txt_chan7)
        Me.group_configchans.Controls.Add(Me.txt_chan6)
        Me.group_configchans.Controls.Add(Me.txt_chan5)
        Me.group_configchans.Controls.Add(Me.txt_chan4)
        Me.group_configchans.Controls.Add(Me.txt_chan3)
        Me.group_configchans.Controls.Add(Me.txt_chan2)
        Me.group_configchans.Controls.Add(Me.txt_chan1)
        Me.group_configchans.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.group_configchans.Location = New System.Drawing.Point(136, 40)
        Me.group_configchans.Name = "group_configchans"
        Me.group_configchans.Size = New System.Drawing.Size(416, 328)
        Me.group_configchans.TabIndex = 37
        Me.group_configchans.TabStop = False
        '
        'txt_offset8
        '
        Me.txt_offset8.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_offset8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_offset8.ForeColor = System.Drawing.Color.White
        Me.txt_offset8.Location = New System.Drawing.Point(296, 296)
        Me.txt_offset8.MaxLength = 10
        Me.txt_offset8.Name = "txt_offset8"
        Me.txt_offset8.ReadOnly = True
        Me.txt_offset8.Size = New System.Drawing.Size(112, 22)
        Me.txt_offset8.TabIndex = 47
        Me.txt_offset8.Text = "0.0"
        '
        'txt_offset7
        '
        Me.txt_offset7.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_offset7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_offset7.ForeColor = System.Drawing.Color.White
        Me.txt_offset7.Location = New System.Drawing.Point(296, 256)
        Me.txt_offset7.MaxLength = 10
        Me.txt_offset7.Name = "txt_offset7"
        Me.txt_offset7.ReadOnly = True
        Me.txt_offset7.Size = New System.Drawing.Size(112, 22)
        Me.txt_offset7.TabIndex = 44
        Me.txt_offset7.Text = "0.0"
        '
        'txt_offset6
        '
        Me.txt_offset6.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_offset6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_offset6.ForeColor = System.Drawing.Color.White
        Me.txt_offset6.Location = New System.Drawing.Point(296, 216)
        Me.txt_offset6.MaxLength = 10
        Me.txt_offset6.Name = "txt_offset6"
        Me.txt_offset6.ReadOnly = True
        Me.txt_offset6.Size = New System.Drawing.Size(112, 22)
        Me.txt_offset6.TabIndex = 41
        Me.txt_offset6.Text = "0.0"
        '
        'txt_offset5
        '
        Me.txt_offset5.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_offset5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_offset5.ForeColor = System.Drawing.Color.White
        Me.txt_offset5.Location = New System.Drawing.Point(296, 176)
        Me.txt_offset5.MaxLength = 10
        Me.txt_offset5.Name = "txt_offset5"
        Me.txt_offset5.ReadOnly = True
        Me.txt_offset5.Size = New System.Drawing.Size(112, 22)
        Me.txt_offset5.TabIndex = 38
        Me.txt_offset5.Text = "0.0"
        '
        'txt_offset4
        '
        Me.txt_offset4.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_offset4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_offset4.ForeColor = System.Drawing.Color.White
        Me.txt_offset4.Location = New System.Drawing.Point(296, 136)
        Me.txt_offset4.MaxLength = 10
        Me.txt_offset4.Name = "txt_offset4"
        Me.txt_offset4.ReadOnly = True
        Me.txt_offset4.Size = New System.Drawing.Size(112, 22)
        Me.txt_offset4.TabIndex = 35
        Me.txt_offset4.Text = "0.0"
        '
        'txt_offset3
        '
        Me.txt_offset3.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_offset3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_offset3.ForeColor = System.Drawing.Color.White
        Me.txt_offset3.Location = New System.Drawing.Point(296, 96)
        Me.txt_offset3.MaxLength = 10
        Me.txt_offset3.Name = "txt_offset3"
        Me.txt_offset3.ReadOnly = True
        Me.txt_offset3.Size = New System.Drawing.Size(112, 22)
        Me.txt_offset3.TabIndex = 32
        Me.txt_offset3.Text = "0.0"
        '
        'txt_offset2
        '
        Me.txt_offset2.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_offset2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_offset2.ForeColor = System.Drawing.Color.White
        Me.txt_offset2.Location = New System.Drawing.Point(296, 56)
        Me.txt_offset2.MaxLength = 10
        Me.txt_offset2.Name = "txt_offset2"
        Me.txt_offset2.ReadOnly = True
        Me.txt_offset2.Size = New System.Drawing.Size(112, 22)
        Me.txt_offset2.TabIndex = 29
        Me.txt_offset2.Text = "0.0"
        '
        'txt_offset1
        '
        Me.txt_offset1.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_offset1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_offset1.ForeColor = System.Drawing.Color.White
        Me.txt_offset1.Location = New System.Drawing.Point(296, 16)
        Me.txt_offset1.MaxLength = 10
        Me.txt_offset1.Name = "txt_offset1"
        Me.txt_offset1.ReadOnly = True
        Me.txt_offset1.Size = New System.Drawing.Size(112, 22)
        Me.txt_offset1.TabIndex = 26
        Me.txt_offset1.Text = "0.0"
        '
        'txt_gain8
        '
        Me.txt_gain8.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_gain8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gain8.ForeColor = System.Drawing.Color.White
        Me.txt_gain8.Location = New System.Drawing.Point(152, 296)
        Me.txt_gain8.MaxLength = 10
        Me.txt_gain8.Name = "txt_gain8"
        Me.txt_gain8.ReadOnly = True
        Me.txt_gain8.Size = New System.Drawing.Size(112, 22)
        Me.txt_gain8.TabIndex = 46
        Me.txt_gain8.Text = "20.0"
        '
        'txt_gain7
        '
        Me.txt_gain7.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_gain7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gain7.ForeColor = System.Drawing.Color.White
        Me.txt_gain7.Location = New System.Drawing.Point(152, 256)
        Me.txt_gain7.MaxLength = 10
        Me.txt_gain7.Name = "txt_gain7"
        Me.txt_gain7.ReadOnly = True
        Me.txt_gain7.Size = New System.Drawing.Size(112, 22)
        Me.txt_gain7.TabIndex = 43
        Me.txt_gain7.Text = "20.0"
        '
        'txt_gain6
        '
        Me.txt_gain6.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_gain6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gain6.ForeColor = System.Drawing.Color.White
        Me.txt_gain6.Location = New System.Drawing.Point(152, 216)
        Me.txt_gain6.MaxLength = 10
        Me.txt_gain6.Name = "txt_gain6"
        Me.txt_gain6.ReadOnly = True
        Me.txt_gain6.Size = New System.Drawing.Size(112, 22)
        Me.txt_gain6.TabIndex = 40
        Me.txt_gain6.Text = "20.0"
        '
        'txt_gain5
        '
        Me.txt_gain5.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_gain5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gain5.ForeColor = System.Drawing.Color.White
        Me.txt_gain5.Location = New System.Drawing.Point(152, 176)
        Me.txt_gain5.MaxLength = 10
        Me.txt_gain5.Name = "txt_gain5"
        Me.txt_gain5.ReadOnly = True
        Me.txt_gain5.Size = New System.Drawing.Size(112, 22)
        Me.txt_gain5.TabIndex = 37
        Me.txt_gain5.Text = "20.0"
        '
        'txt_gain4
        '
        Me.txt_gain4.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_gain4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gain4.ForeColor = System.Drawing.Color.White
        Me.txt_gain4.Location = New System.Drawing.Point(152, 136)
        Me.txt_gain4.MaxLength = 10
        Me.txt_gain4.Name = "txt_gain4"
        Me.txt_gain4.ReadOnly = True
        Me.txt_gain4.Size = New System.Drawing.Size(112, 22)
        Me.txt_gain4.TabIndex = 34
        Me.txt_gain4.Text = "20.0"
        '
        'txt_gain3
        '
        Me.txt_gain3.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_gain3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gain3.ForeColor = System.Drawing.Color.White
        Me.txt_gain3.Location = New System.Drawing.Point(152, 96)
        Me.txt_gain3.MaxLength = 10
        Me.txt_gain3.Name = "txt_gain3"
        Me.txt_gain3.ReadOnly = True
        Me.txt_gain3.Size = New System.Drawing.Size(112, 22)
        Me.txt_gain3.TabIndex = 31
        Me.txt_gain3.Text = "50.0"
        '
        'txt_gain2
        '
        Me.txt_gain2.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_gain2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gain2.ForeColor = System.Drawing.Color.White
        Me.txt_gain2.Location = New System.Drawing.Point(152, 56)
        Me.txt_gain2.MaxLength = 10
        Me.txt_gain2.Name = "txt_gain2"
        Me.txt_gain2.ReadOnly = True
        Me.txt_gain2.Size = New System.Drawing.Size(112, 22)
        Me.txt_gain2.TabIndex = 28
        Me.txt_gain2.Text = "2000.0"
        '
        'txt_gain1
        '
        Me.txt_gain1.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_gain1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gain1.ForeColor = System.Drawing.Color.White
        Me.txt_gain1.Location = New System.Drawing.Point(152, 16)
        Me.txt_gain1.MaxLength = 10
        Me.txt_gain1.Name = "txt_gain1"
        Me.txt_gain1.ReadOnly = True
        Me.txt_gain1.Size = New System.Drawing.Size(112, 22)
        Me.txt_gain1.TabIndex = 25
        Me.txt_gain1.Text = "200.0"
        '
        'txt_chan8
        '
        Me.txt_chan8.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_chan8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chan8.ForeColor = System.Drawing.Color.White
        Me.txt_chan8.Location = New System.Drawing.Point(8, 296)
        Me.txt_chan8.MaxLength = 12
        Me.txt_chan8.Name = "txt_chan8"
        Me.txt_chan8.ReadOnly = True
        Me.txt_chan8.Size = New System.Drawing.Size(112, 22)
        Me.txt_chan8.TabIndex = 45
        Me.txt_chan8.Text = "CHANNEL 8"
        '
        'txt_chan7
        '
        Me.txt_chan7.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_chan7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chan7.ForeColor = System.Drawing.Color.White
        Me.txt_chan7.Location = New System.Drawing.Point(8, 256)
        Me.txt_chan7.MaxLength = 12
        Me.txt_chan7.Name = "txt_chan7"
        Me.txt_chan7.ReadOnly = True
        Me.txt_chan7.Size = New System.Drawing.Size(112, 22)
        Me.txt_chan7.TabIndex = 42
        Me.txt_chan7.Text = "CHANNEL 7"
        '
        'txt_chan6
        '
        Me.txt_chan6.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_chan6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chan6.ForeColor = System.Drawing.Color.White
        Me.txt_chan6.Location = New System.Drawing.Point(8, 216)
        Me.txt_chan6.MaxLength = 12
        Me.txt_chan6.Name = "txt_chan6"
        Me.txt_chan6.ReadOnly = True
        Me.txt_chan6.Size = New System.Drawing.Size(112, 22)
        Me.txt_chan6.TabIndex = 39
        Me.txt_chan6.Text = "CHANNEL 6"
        '
        'txt_chan5
        '
        Me.txt_chan5.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_chan5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chan5.ForeColor = System.Drawing.Color.White
        Me.txt_chan5.Location = New System.Drawing.Point(8, 176)
        Me.txt_chan5.MaxLength = 12
        Me.txt_chan5.Name = "txt_chan5"
        Me.txt_chan5.ReadOnly = True
        Me.txt_chan5.Size = New System.Drawing.Size(112, 22)
        Me.txt_chan5.TabIndex = 36
        Me.txt_chan5.Text = "CHANNEL 5"
        '
        'txt_chan4
        '
        Me.txt_chan4.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_chan4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chan4.ForeColor = System.Drawing.Color.White
        Me.txt_chan4.Location = New System.Drawing.Point(8, 136)
        Me.txt_chan4.MaxLength = 12
        Me.txt_chan4.Name = "txt_chan4"
        Me.txt_chan4.ReadOnly = True
        Me.txt_chan4.Size = New System.Drawing.Size(112, 22)
        Me.txt_chan4.TabIndex = 33
        Me.txt_chan4.Text = "CHANNEL 4"
        '
        'txt_chan3
        '
        Me.txt_chan3.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_chan3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chan3.ForeColor = System.Drawing.Color.White
        Me.txt_chan3.Location = New System.Drawing.Point(8, 96)
        Me.txt_chan3.MaxLength = 12
        Me.txt_chan3.Name = "txt_chan3"
        Me.txt_chan3.ReadOnly = True
        Me.txt_chan3.Size = New System.Drawing.Size(112, 22)
        Me.txt_chan3.TabIndex = 30
        Me.txt_chan3.Text = "WIRE FEED"
        '
        'txt_chan2
        '
        Me.txt_chan2.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_chan2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chan2.ForeColor = System.Drawing.Color.White
        Me.txt_chan2.Location = New System.Drawing.Point(8, 56)
        Me.txt_chan2.MaxLength = 12
        Me.txt_chan2.Name = "txt_chan2"
        Me.txt_chan2.ReadOnly = True
        Me.txt_chan2.Size = New System.Drawing.Size(112, 22)
        Me.txt_chan2.TabIndex = 27
        Me.txt_chan2.Text = "ARC CURRENT"
        '
        'txt_chan1
        '
        Me.txt_chan1.BackColor = System.Drawing.Color.DarkBlue
        Me.txt_chan1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chan1.ForeColor = System.Drawing.Color.White
        Me.txt_chan1.Location = New System.Drawing.Point(8, 16)
        Me.txt_chan1.MaxLength = 12
        Me.txt_chan1.Name = "txt_chan1"
        Me.txt_chan1.ReadOnly = True
        Me.txt_chan1.Size = New System.Drawing.Size(112, 22)
        Me.txt_chan1.TabIndex = 24
        Me.txt_chan1.Text = "ARC VOLTAGE"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(648, 448)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 24)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Label1"
        '
        'frm_configchans
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(632, 448)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.group_configchans)
        Me.Controls.Add(Me.cmd_return)
        Me.Controls.Add(Me.lbl_ch)
        Me.Controls.Add(Me.lbl_offset)
        Me.Controls.Add(Me.lbl_gain)
        Me.Controls.Add(Me.ch8)
        Me.Controls.Add(Me.ch7)
        Me.Controls.Add(Me.ch6)
        Me.Controls.Add(Me.ch5)
        Me.Controls.Add(Me.ch4)
        Me.Controls.Add(Me.ch3)
        Me.Controls.Add(Me.ch2)
        Me.Controls.Add(Me.ch1)
        Me.Controls.Add(Me.lbl_channel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.MinimizeBox = False
        Me.Name = "frm_configchans"
        Me.Text = "PELREVEX 4000 V1.1  CONFIGURE CHANNELS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.group_configchans.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
