Partial Class frm_advancedconfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.group_advconfig = New System.Windows.Forms.GroupBox
        Me.cmd_blksize5 = New System.Windows.Forms.Button
        Me.cmd_blksize4 = New System.Windows.Forms.Button
        Me.cmd_blksize3 = New System.Windows.Forms.Button
        Me.cmd_blksize2 = New System.Windows.Forms.Button
        Me.cmd_blksize1 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmd_srate16 = New System.Windows.Forms.Button
        Me.cmd_srate12 = New System.Windows.Forms.Button
        Me.cmd_srate8 = New System.Windows.Forms.Button
        Me.cmd_srate4 = New System.Windows.Forms.Button
        Me.lbl_srate = New System.Windows.Forms.Label
        Me.cmd_srate15 = New System.Windows.Forms.Button
        Me.cmd_srate14 = New System.Windows.Forms.Button
        Me.cmd_srate13 = New System.Windows.Forms.Button
        Me.cmd_srate11 = New System.Windows.Forms.Button
        Me.cmd_srate10 = New System.Windows.Forms.Button
        Me.cmd_srate9 = New System.Windows.Forms.Button
        Me.cmd_srate7 = New System.Windows.Forms.Button
        Me.cmd_srate6 = New System.Windows.Forms.Button
        Me.cmd_srate5 = New System.Windows.Forms.Button
        Me.cmd_srate3 = New System.Windows.Forms.Button
        Me.cmd_srate2 = New System.Windows.Forms.Button
        Me.cmd_srate1 = New System.Windows.Forms.Button
        Me.cmd_saveopt3 = New System.Windows.Forms.Button
        Me.cmd_saveopt2 = New System.Windows.Forms.Button
        Me.cmd_saveopt1 = New System.Windows.Forms.Button
        Me.lbl_datasave = New System.Windows.Forms.Label
        Me.lbl_blkintvl = New System.Windows.Forms.Label
        Me.cmd_blkintvl12 = New System.Windows.Forms.Button
        Me.cmd_blkintvl14 = New System.Windows.Forms.Button
        Me.cmd_blkintvl13 = New System.Windows.Forms.Button
        Me.cmd_blkintvl11 = New System.Windows.Forms.Button
        Me.cmd_blkintvl10 = New System.Windows.Forms.Button
        Me.cmd_blkintvl9 = New System.Windows.Forms.Button
        Me.cmd_blkintvl8 = New System.Windows.Forms.Button
        Me.cmd_blkintvl7 = New System.Windows.Forms.Button
        Me.cmd_blkintvl6 = New System.Windows.Forms.Button
        Me.cmd_blkintvl5 = New System.Windows.Forms.Button
        Me.cmd_blkintvl4 = New System.Windows.Forms.Button
        Me.cmd_blkintvl3 = New System.Windows.Forms.Button
        Me.cmd_blkintvl2 = New System.Windows.Forms.Button
        Me.cmd_blkintvl1 = New System.Windows.Forms.Button
        Me.cmd_blkintvl0 = New System.Windows.Forms.Button
        Me.lbl_settriglev2 = New System.Windows.Forms.Label
        Me.cmd_trigdeldn = New System.Windows.Forms.Button
        Me.cmd_trigdelup = New System.Windows.Forms.Button
        Me.lbl_trigdel = New System.Windows.Forms.Label
        Me.lbl_settrigdel = New System.Windows.Forms.Label
        Me.cmd_trigch2dn = New System.Windows.Forms.Button
        Me.cmd_trigch2up = New System.Windows.Forms.Button
        Me.lbl_trigch2set = New System.Windows.Forms.Label
        Me.cmd_trigch1dn = New System.Windows.Forms.Button
        Me.cmd_trigch1up = New System.Windows.Forms.Button
        Me.lbl_trigch1set = New System.Windows.Forms.Label
        Me.lbl_settriglev1 = New System.Windows.Forms.Label
        Me.cmd_trig5 = New System.Windows.Forms.Button
        Me.cmd_trig1 = New System.Windows.Forms.Button
        Me.lbl_trigchan = New System.Windows.Forms.Label
        Me.cmd_trig7 = New System.Windows.Forms.Button
        Me.cmd_trig6 = New System.Windows.Forms.Button
        Me.cmd_trig4 = New System.Windows.Forms.Button
        Me.cmd_trig3 = New System.Windows.Forms.Button
        Me.cmd_trig2 = New System.Windows.Forms.Button
        Me.cmd_trig0 = New System.Windows.Forms.Button
        Me.cmd_trig8 = New System.Windows.Forms.Button
        Me.cmd_trig9 = New System.Windows.Forms.Button
        Me.cmd_advconfig = New System.Windows.Forms.Button
        Me.lbl_title = New System.Windows.Forms.Label
        Me.group_advconfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'group_advconfig
        '
        Me.group_advconfig.BackColor = System.Drawing.Color.MidnightBlue
        Me.group_advconfig.Controls.Add(Me.lbl_title)
        Me.group_advconfig.Controls.Add(Me.cmd_blksize5)
        Me.group_advconfig.Controls.Add(Me.cmd_blksize4)
        Me.group_advconfig.Controls.Add(Me.cmd_blksize3)
        Me.group_advconfig.Controls.Add(Me.cmd_blksize2)
        Me.group_advconfig.Controls.Add(Me.cmd_blksize1)
        Me.group_advconfig.Controls.Add(Me.Label5)
        Me.group_advconfig.Controls.Add(Me.cmd_srate16)
        Me.group_advconfig.Controls.Add(Me.cmd_srate12)
        Me.group_advconfig.Controls.Add(Me.cmd_srate8)
        Me.group_advconfig.Controls.Add(Me.cmd_srate4)
        Me.group_advconfig.Controls.Add(Me.lbl_srate)
        Me.group_advconfig.Controls.Add(Me.cmd_srate15)
        Me.group_advconfig.Controls.Add(Me.cmd_srate14)
        Me.group_advconfig.Controls.Add(Me.cmd_srate13)
        Me.group_advconfig.Controls.Add(Me.cmd_srate11)
        Me.group_advconfig.Controls.Add(Me.cmd_srate10)
        Me.group_advconfig.Controls.Add(Me.cmd_srate9)
        Me.group_advconfig.Controls.Add(Me.cmd_srate7)
        Me.group_advconfig.Controls.Add(Me.cmd_srate6)
        Me.group_advconfig.Controls.Add(Me.cmd_srate5)
        Me.group_advconfig.Controls.Add(Me.cmd_srate3)
        Me.group_advconfig.Controls.Add(Me.cmd_srate2)
        Me.group_advconfig.Controls.Add(Me.cmd_srate1)
        Me.group_advconfig.Controls.Add(Me.cmd_saveopt3)
        Me.group_advconfig.Controls.Add(Me.cmd_saveopt2)
        Me.group_advconfig.Controls.Add(Me.cmd_saveopt1)
        Me.group_advconfig.Controls.Add(Me.lbl_datasave)
        Me.group_advconfig.Controls.Add(Me.lbl_blkintvl)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl12)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl14)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl13)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl11)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl10)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl9)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl8)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl7)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl6)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl5)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl4)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl3)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl2)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl1)
        Me.group_advconfig.Controls.Add(Me.cmd_blkintvl0)
        Me.group_advconfig.Controls.Add(Me.lbl_settriglev2)
        Me.group_advconfig.Controls.Add(Me.cmd_trigdeldn)
        Me.group_advconfig.Controls.Add(Me.cmd_trigdelup)
        Me.group_advconfig.Controls.Add(Me.lbl_trigdel)
        Me.group_advconfig.Controls.Add(Me.lbl_settrigdel)
        Me.group_advconfig.Controls.Add(Me.cmd_trigch2dn)
        Me.group_advconfig.Controls.Add(Me.cmd_trigch2up)
        Me.group_advconfig.Controls.Add(Me.lbl_trigch2set)
        Me.group_advconfig.Controls.Add(Me.cmd_trigch1dn)
        Me.group_advconfig.Controls.Add(Me.cmd_trigch1up)
        Me.group_advconfig.Controls.Add(Me.lbl_trigch1set)
        Me.group_advconfig.Controls.Add(Me.lbl_settriglev1)
        Me.group_advconfig.Controls.Add(Me.cmd_trig5)
        Me.group_advconfig.Controls.Add(Me.cmd_trig1)
        Me.group_advconfig.Controls.Add(Me.lbl_trigchan)
        Me.group_advconfig.Controls.Add(Me.cmd_trig7)
        Me.group_advconfig.Controls.Add(Me.cmd_trig6)
        Me.group_advconfig.Controls.Add(Me.cmd_trig4)
        Me.group_advconfig.Controls.Add(Me.cmd_trig3)
        Me.group_advconfig.Controls.Add(Me.cmd_trig2)
        Me.group_advconfig.Controls.Add(Me.cmd_trig0)
        Me.group_advconfig.Controls.Add(Me.cmd_trig8)
        Me.group_advconfig.Controls.Add(Me.cmd_trig9)
        Me.group_advconfig.Controls.Add(Me.cmd_advconfig)
        Me.group_advconfig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.group_advconfig.Location = New System.Drawing.Point(8, 8)
        Me.group_advconfig.Name = "group_advconfig"
        Me.group_advconfig.Size = New System.Drawing.Size(624, 464)
        Me.group_advconfig.TabIndex = 63
        Me.group_advconfig.TabStop = False
        '
        'cmd_blksize5
        '
        Me.cmd_blksize5.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blksize5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blksize5.Location = New System.Drawing.Point(192, 160)
        Me.cmd_blksize5.Name = "cmd_blksize5"
        Me.cmd_blksize5.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blksize5.TabIndex = 169
        Me.cmd_blksize5.Text = "4096 SAMPLES"
        '
        'cmd_blksize4
        '
        Me.cmd_blksize4.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blksize4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blksize4.Location = New System.Drawing.Point(104, 160)
        Me.cmd_blksize4.Name = "cmd_blksize4"
        Me.cmd_blksize4.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blksize4.TabIndex = 168
        Me.cmd_blksize4.Text = "2048 SAMPLES"
        '
        'cmd_blksize3
        '
        Me.cmd_blksize3.BackColor = System.Drawing.Color.Aqua
        Me.cmd_blksize3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blksize3.Location = New System.Drawing.Point(16, 160)
        Me.cmd_blksize3.Name = "cmd_blksize3"
        Me.cmd_blksize3.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blksize3.TabIndex = 167
        Me.cmd_blksize3.Text = "1024 SAMPLES"
        '
        'cmd_blksize2
        '
        Me.cmd_blksize2.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blksize2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blksize2.Location = New System.Drawing.Point(192, 128)
        Me.cmd_blksize2.Name = "cmd_blksize2"
        Me.cmd_blksize2.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blksize2.TabIndex = 166
        Me.cmd_blksize2.Text = "512 SAMPLES"
        '
        'cmd_blksize1
        '
        Me.cmd_blksize1.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blksize1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blksize1.Location = New System.Drawing.Point(104, 128)
        Me.cmd_blksize1.Name = "cmd_blksize1"
        Me.cmd_blksize1.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blksize1.TabIndex = 165
        Me.cmd_blksize1.Text = "256 SAMPLES"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Azure
        Me.Label5.Location = New System.Drawing.Point(-24, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 24)
        Me.Label5.TabIndex = 164
        Me.Label5.Text = "SET BLOCK SIZE"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_srate16
        '
        Me.cmd_srate16.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate16.Location = New System.Drawing.Point(536, 152)
        Me.cmd_srate16.Name = "cmd_srate16"
        Me.cmd_srate16.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate16.TabIndex = 163
        Me.cmd_srate16.Text = "1 Hz"
        '
        'cmd_srate12
        '
        Me.cmd_srate12.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate12.Location = New System.Drawing.Point(536, 120)
        Me.cmd_srate12.Name = "cmd_srate12"
        Me.cmd_srate12.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate12.TabIndex = 162
        Me.cmd_srate12.Text = "50 Hz"
        '
        'cmd_srate8
        '
        Me.cmd_srate8.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate8.Location = New System.Drawing.Point(536, 88)
        Me.cmd_srate8.Name = "cmd_srate8"
        Me.cmd_srate8.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate8.TabIndex = 161
        Me.cmd_srate8.Text = "1 KHz"
        '
        'cmd_srate4
        '
        Me.cmd_srate4.BackColor = System.Drawing.Color.Aqua
        Me.cmd_srate4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate4.Location = New System.Drawing.Point(536, 56)
        Me.cmd_srate4.Name = "cmd_srate4"
        Me.cmd_srate4.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate4.TabIndex = 160
        Me.cmd_srate4.Text = "20 KHz"
        '
        'lbl_srate
        '
        Me.lbl_srate.BackColor = System.Drawing.Color.MidnightBlue
        Me.lbl_srate.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_srate.ForeColor = System.Drawing.Color.Azure
        Me.lbl_srate.Location = New System.Drawing.Point(272, 32)
        Me.lbl_srate.Name = "lbl_srate"
        Me.lbl_srate.Size = New System.Drawing.Size(192, 24)
        Me.lbl_srate.TabIndex = 159
        Me.lbl_srate.Text = "SET SAMPLE RATE"
        Me.lbl_srate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_srate15
        '
        Me.cmd_srate15.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate15.Location = New System.Drawing.Point(464, 152)
        Me.cmd_srate15.Name = "cmd_srate15"
        Me.cmd_srate15.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate15.TabIndex = 158
        Me.cmd_srate15.Text = "5 Hz"
        '
        'cmd_srate14
        '
        Me.cmd_srate14.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate14.Location = New System.Drawing.Point(392, 152)
        Me.cmd_srate14.Name = "cmd_srate14"
        Me.cmd_srate14.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate14.TabIndex = 157
        Me.cmd_srate14.Text = "10 Hz"
        '
        'cmd_srate13
        '
        Me.cmd_srate13.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate13.Location = New System.Drawing.Point(320, 152)
        Me.cmd_srate13.Name = "cmd_srate13"
        Me.cmd_srate13.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate13.TabIndex = 156
        Me.cmd_srate13.Text = "20 Hz"
        '
        'cmd_srate11
        '
        Me.cmd_srate11.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate11.Location = New System.Drawing.Point(464, 120)
        Me.cmd_srate11.Name = "cmd_srate11"
        Me.cmd_srate11.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate11.TabIndex = 155
        Me.cmd_srate11.Text = "100 Hz"
        '
        'cmd_srate10
        '
        Me.cmd_srate10.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate10.Location = New System.Drawing.Point(392, 120)
        Me.cmd_srate10.Name = "cmd_srate10"
        Me.cmd_srate10.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate10.TabIndex = 154
        Me.cmd_srate10.Text = "200 Hz"
        '
        'cmd_srate9
        '
        Me.cmd_srate9.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate9.Location = New System.Drawing.Point(320, 120)
        Me.cmd_srate9.Name = "cmd_srate9"
        Me.cmd_srate9.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate9.TabIndex = 153
        Me.cmd_srate9.Text = "500 Hz"
        '
        'cmd_srate7
        '
        Me.cmd_srate7.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate7.Location = New System.Drawing.Point(464, 88)
        Me.cmd_srate7.Name = "cmd_srate7"
        Me.cmd_srate7.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate7.TabIndex = 152
        Me.cmd_srate7.Text = "2 KHz"
        '
        'cmd_srate6
        '
        Me.cmd_srate6.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate6.Location = New System.Drawing.Point(392, 88)
        Me.cmd_srate6.Name = "cmd_srate6"
        Me.cmd_srate6.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate6.TabIndex = 151
        Me.cmd_srate6.Text = "5 KHz"
        '
        'cmd_srate5
        '
        Me.cmd_srate5.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate5.Location = New System.Drawing.Point(320, 88)
        Me.cmd_srate5.Name = "cmd_srate5"
        Me.cmd_srate5.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate5.TabIndex = 150
        Me.cmd_srate5.Text = "10 KHz"
        '
        'cmd_srate3
        '
        Me.cmd_srate3.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate3.Location = New System.Drawing.Point(464, 56)
        Me.cmd_srate3.Name = "cmd_srate3"
        Me.cmd_srate3.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate3.TabIndex = 149
        Me.cmd_srate3.Text = "40 KHz"
        '
        'cmd_srate2
        '
        Me.cmd_srate2.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate2.Location = New System.Drawing.Point(392, 56)
        Me.cmd_srate2.Name = "cmd_srate2"
        Me.cmd_srate2.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate2.TabIndex = 148
        Me.cmd_srate2.Text = "50 KHz"
        '
        'cmd_srate1
        '
        Me.cmd_srate1.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_srate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_srate1.Location = New System.Drawing.Point(320, 56)
        Me.cmd_srate1.Name = "cmd_srate1"
        Me.cmd_srate1.Size = New System.Drawing.Size(72, 32)
        Me.cmd_srate1.TabIndex = 147
        Me.cmd_srate1.Text = "100 KHz"
        '
        'cmd_saveopt3
        '
        Me.cmd_saveopt3.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_saveopt3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_saveopt3.Location = New System.Drawing.Point(192, 56)
        Me.cmd_saveopt3.Name = "cmd_saveopt3"
        Me.cmd_saveopt3.Size = New System.Drawing.Size(88, 32)
        Me.cmd_saveopt3.TabIndex = 146
        Me.cmd_saveopt3.Text = "TRANSIENT (FULL)"
        Me.cmd_saveopt3.Visible = False
        '
        'cmd_saveopt2
        '
        Me.cmd_saveopt2.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_saveopt2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_saveopt2.Location = New System.Drawing.Point(104, 56)
        Me.cmd_saveopt2.Name = "cmd_saveopt2"
        Me.cmd_saveopt2.Size = New System.Drawing.Size(88, 32)
        Me.cmd_saveopt2.TabIndex = 145
        Me.cmd_saveopt2.Text = "TRANSIENT (BLOCK)"
        '
        'cmd_saveopt1
        '
        Me.cmd_saveopt1.BackColor = System.Drawing.Color.Aqua
        Me.cmd_saveopt1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_saveopt1.Location = New System.Drawing.Point(16, 56)
        Me.cmd_saveopt1.Name = "cmd_saveopt1"
        Me.cmd_saveopt1.Size = New System.Drawing.Size(88, 32)
        Me.cmd_saveopt1.TabIndex = 144
        Me.cmd_saveopt1.Text = "STANDARD"
        '
        'lbl_datasave
        '
        Me.lbl_datasave.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_datasave.ForeColor = System.Drawing.Color.Azure
        Me.lbl_datasave.Location = New System.Drawing.Point(-32, 32)
        Me.lbl_datasave.Name = "lbl_datasave"
        Me.lbl_datasave.Size = New System.Drawing.Size(232, 24)
        Me.lbl_datasave.TabIndex = 143
        Me.lbl_datasave.Text = "SET DATA SAVE OPTION;"
        Me.lbl_datasave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_blkintvl
        '
        Me.lbl_blkintvl.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blkintvl.ForeColor = System.Drawing.Color.White
        Me.lbl_blkintvl.Location = New System.Drawing.Point(-8, 208)
        Me.lbl_blkintvl.Name = "lbl_blkintvl"
        Me.lbl_blkintvl.Size = New System.Drawing.Size(184, 24)
        Me.lbl_blkintvl.TabIndex = 142
        Me.lbl_blkintvl.Text = "SET BLOCK INTERVAL:"
        Me.lbl_blkintvl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_blkintvl12
        '
        Me.cmd_blkintvl12.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl12.Location = New System.Drawing.Point(16, 360)
        Me.cmd_blkintvl12.Name = "cmd_blkintvl12"
        Me.cmd_blkintvl12.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl12.TabIndex = 141
        Me.cmd_blkintvl12.Text = "2 min"
        '
        'cmd_blkintvl14
        '
        Me.cmd_blkintvl14.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl14.Location = New System.Drawing.Point(192, 360)
        Me.cmd_blkintvl14.Name = "cmd_blkintvl14"
        Me.cmd_blkintvl14.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl14.TabIndex = 140
        Me.cmd_blkintvl14.Text = "10 min"
        '
        'cmd_blkintvl13
        '
        Me.cmd_blkintvl13.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl13.Location = New System.Drawing.Point(104, 360)
        Me.cmd_blkintvl13.Name = "cmd_blkintvl13"
        Me.cmd_blkintvl13.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl13.TabIndex = 139
        Me.cmd_blkintvl13.Text = "5 min"
        '
        'cmd_blkintvl11
        '
        Me.cmd_blkintvl11.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl11.Location = New System.Drawing.Point(192, 328)
        Me.cmd_blkintvl11.Name = "cmd_blkintvl11"
        Me.cmd_blkintvl11.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl11.TabIndex = 138
        Me.cmd_blkintvl11.Text = "1 min"
        '
        'cmd_blkintvl10
        '
        Me.cmd_blkintvl10.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl10.Location = New System.Drawing.Point(104, 328)
        Me.cmd_blkintvl10.Name = "cmd_blkintvl10"
        Me.cmd_blkintvl10.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl10.TabIndex = 137
        Me.cmd_blkintvl10.Text = "40 s"
        '
        'cmd_blkintvl9
        '
        Me.cmd_blkintvl9.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl9.Location = New System.Drawing.Point(16, 328)
        Me.cmd_blkintvl9.Name = "cmd_blkintvl9"
        Me.cmd_blkintvl9.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl9.TabIndex = 136
        Me.cmd_blkintvl9.Text = "30 s"
        '
        'cmd_blkintvl8
        '
        Me.cmd_blkintvl8.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl8.Location = New System.Drawing.Point(192, 296)
        Me.cmd_blkintvl8.Name = "cmd_blkintvl8"
        Me.cmd_blkintvl8.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl8.TabIndex = 135
        Me.cmd_blkintvl8.Text = "20 s"
        '
        'cmd_blkintvl7
        '
        Me.cmd_blkintvl7.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl7.Location = New System.Drawing.Point(104, 296)
        Me.cmd_blkintvl7.Name = "cmd_blkintvl7"
        Me.cmd_blkintvl7.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl7.TabIndex = 134
        Me.cmd_blkintvl7.Text = "15 s"
        '
        'cmd_blkintvl6
        '
        Me.cmd_blkintvl6.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl6.Location = New System.Drawing.Point(16, 296)
        Me.cmd_blkintvl6.Name = "cmd_blkintvl6"
        Me.cmd_blkintvl6.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl6.TabIndex = 133
        Me.cmd_blkintvl6.Text = "10 s"
        '
        'cmd_blkintvl5
        '
        Me.cmd_blkintvl5.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl5.Location = New System.Drawing.Point(192, 264)
        Me.cmd_blkintvl5.Name = "cmd_blkintvl5"
        Me.cmd_blkintvl5.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl5.TabIndex = 132
        Me.cmd_blkintvl5.Text = "5.0 s"
        '
        'cmd_blkintvl4
        '
        Me.cmd_blkintvl4.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl4.Location = New System.Drawing.Point(104, 264)
        Me.cmd_blkintvl4.Name = "cmd_blkintvl4"
        Me.cmd_blkintvl4.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl4.TabIndex = 131
        Me.cmd_blkintvl4.Text = "2.0 s"
        '
        'cmd_blkintvl3
        '
        Me.cmd_blkintvl3.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl3.Location = New System.Drawing.Point(16, 264)
        Me.cmd_blkintvl3.Name = "cmd_blkintvl3"
        Me.cmd_blkintvl3.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl3.TabIndex = 130
        Me.cmd_blkintvl3.Text = "1.0 s"
        '
        'cmd_blkintvl2
        '
        Me.cmd_blkintvl2.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl2.Location = New System.Drawing.Point(192, 232)
        Me.cmd_blkintvl2.Name = "cmd_blkintvl2"
        Me.cmd_blkintvl2.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl2.TabIndex = 129
        Me.cmd_blkintvl2.Text = "0.5 s"
        '
        'cmd_blkintvl1
        '
        Me.cmd_blkintvl1.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_blkintvl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl1.Location = New System.Drawing.Point(104, 232)
        Me.cmd_blkintvl1.Name = "cmd_blkintvl1"
        Me.cmd_blkintvl1.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl1.TabIndex = 128
        Me.cmd_blkintvl1.Text = "0.25 s"
        '
        'cmd_blkintvl0
        '
        Me.cmd_blkintvl0.BackColor = System.Drawing.Color.Aqua
        Me.cmd_blkintvl0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blkintvl0.Location = New System.Drawing.Point(16, 232)
        Me.cmd_blkintvl0.Name = "cmd_blkintvl0"
        Me.cmd_blkintvl0.Size = New System.Drawing.Size(88, 32)
        Me.cmd_blkintvl0.TabIndex = 127
        Me.cmd_blkintvl0.Text = "0 s"
        '
        'lbl_settriglev2
        '
        Me.lbl_settriglev2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_settriglev2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_settriglev2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_settriglev2.ForeColor = System.Drawing.Color.Azure
        Me.lbl_settriglev2.Location = New System.Drawing.Point(320, 376)
        Me.lbl_settriglev2.Name = "lbl_settriglev2"
        Me.lbl_settriglev2.Size = New System.Drawing.Size(120, 24)
        Me.lbl_settriglev2.TabIndex = 126
        Me.lbl_settriglev2.Text = "TRIGGER AMPS (A) >"
        Me.lbl_settriglev2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmd_trigdeldn
        '
        Me.cmd_trigdeldn.BackColor = System.Drawing.Color.LightCyan
        Me.cmd_trigdeldn.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trigdeldn.Location = New System.Drawing.Point(464, 416)
        Me.cmd_trigdeldn.Name = "cmd_trigdeldn"
        Me.cmd_trigdeldn.Size = New System.Drawing.Size(40, 32)
        Me.cmd_trigdeldn.TabIndex = 125
        Me.cmd_trigdeldn.Text = "-"
        '
        'cmd_trigdelup
        '
        Me.cmd_trigdelup.BackColor = System.Drawing.Color.LightCyan
        Me.cmd_trigdelup.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trigdelup.Location = New System.Drawing.Point(568, 416)
        Me.cmd_trigdelup.Name = "cmd_trigdelup"
        Me.cmd_trigdelup.Size = New System.Drawing.Size(40, 32)
        Me.cmd_trigdelup.TabIndex = 124
        Me.cmd_trigdelup.Text = "+"
        '
        'lbl_trigdel
        '
        Me.lbl_trigdel.BackColor = System.Drawing.Color.LightBlue
        Me.lbl_trigdel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_trigdel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_trigdel.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_trigdel.Location = New System.Drawing.Point(504, 416)
        Me.lbl_trigdel.Name = "lbl_trigdel"
        Me.lbl_trigdel.Size = New System.Drawing.Size(64, 32)
        Me.lbl_trigdel.TabIndex = 123
        Me.lbl_trigdel.Text = "0"
        Me.lbl_trigdel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_settrigdel
        '
        Me.lbl_settrigdel.BackColor = System.Drawing.Color.Transparent
        Me.lbl_settrigdel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_settrigdel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_settrigdel.ForeColor = System.Drawing.Color.Azure
        Me.lbl_settrigdel.Location = New System.Drawing.Point(320, 424)
        Me.lbl_settrigdel.Name = "lbl_settrigdel"
        Me.lbl_settrigdel.Size = New System.Drawing.Size(120, 24)
        Me.lbl_settrigdel.TabIndex = 122
        Me.lbl_settrigdel.Text = "TRIGGER DELAY (s)"
        Me.lbl_settrigdel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmd_trigch2dn
        '
        Me.cmd_trigch2dn.BackColor = System.Drawing.Color.LightCyan
        Me.cmd_trigch2dn.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trigch2dn.Location = New System.Drawing.Point(464, 368)
        Me.cmd_trigch2dn.Name = "cmd_trigch2dn"
        Me.cmd_trigch2dn.Size = New System.Drawing.Size(40, 32)
        Me.cmd_trigch2dn.TabIndex = 121
        Me.cmd_trigch2dn.Text = "-"
        '
        'cmd_trigch2up
        '
        Me.cmd_trigch2up.BackColor = System.Drawing.Color.LightCyan
        Me.cmd_trigch2up.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trigch2up.Location = New System.Drawing.Point(568, 368)
        Me.cmd_trigch2up.Name = "cmd_trigch2up"
        Me.cmd_trigch2up.Size = New System.Drawing.Size(40, 32)
        Me.cmd_trigch2up.TabIndex = 120
        Me.cmd_trigch2up.Text = "+"
        '
        'lbl_trigch2set
        '
        Me.lbl_trigch2set.BackColor = System.Drawing.Color.LightBlue
        Me.lbl_trigch2set.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_trigch2set.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_trigch2set.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_trigch2set.Location = New System.Drawing.Point(504, 368)
        Me.lbl_trigch2set.Name = "lbl_trigch2set"
        Me.lbl_trigch2set.Size = New System.Drawing.Size(64, 32)
        Me.lbl_trigch2set.TabIndex = 119
        Me.lbl_trigch2set.Text = "20"
        Me.lbl_trigch2set.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_trigch1dn
        '
        Me.cmd_trigch1dn.BackColor = System.Drawing.Color.LightCyan
        Me.cmd_trigch1dn.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trigch1dn.Location = New System.Drawing.Point(464, 320)
        Me.cmd_trigch1dn.Name = "cmd_trigch1dn"
        Me.cmd_trigch1dn.Size = New System.Drawing.Size(40, 32)
        Me.cmd_trigch1dn.TabIndex = 118
        Me.cmd_trigch1dn.Text = "-"
        '
        'cmd_trigch1up
        '
        Me.cmd_trigch1up.BackColor = System.Drawing.Color.LightCyan
        Me.cmd_trigch1up.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trigch1up.Location = New System.Drawing.Point(568, 320)
        Me.cmd_trigch1up.Name = "cmd_trigch1up"
        Me.cmd_trigch1up.Size = New System.Drawing.Size(40, 32)
        Me.cmd_trigch1up.TabIndex = 117
        Me.cmd_trigch1up.Text = "+"
        '
        'lbl_trigch1set
        '
        Me.lbl_trigch1set.BackColor = System.Drawing.Color.LightBlue
        Me.lbl_trigch1set.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_trigch1set.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_trigch1set.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_trigch1set.Location = New System.Drawing.Point(504, 320)
        Me.lbl_trigch1set.Name = "lbl_trigch1set"
        Me.lbl_trigch1set.Size = New System.Drawing.Size(64, 32)
        Me.lbl_trigch1set.TabIndex = 116
        Me.lbl_trigch1set.Text = "5"
        Me.lbl_trigch1set.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_settriglev1
        '
        Me.lbl_settriglev1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_settriglev1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_settriglev1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_settriglev1.ForeColor = System.Drawing.Color.Azure
        Me.lbl_settriglev1.Location = New System.Drawing.Point(320, 328)
        Me.lbl_settriglev1.Name = "lbl_settriglev1"
        Me.lbl_settriglev1.Size = New System.Drawing.Size(128, 24)
        Me.lbl_settriglev1.TabIndex = 115
        Me.lbl_settriglev1.Text = "TRIGGER VOLTS (V) >"
        Me.lbl_settriglev1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmd_trig5
        '
        Me.cmd_trig5.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_trig5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig5.Location = New System.Drawing.Point(536, 232)
        Me.cmd_trig5.Name = "cmd_trig5"
        Me.cmd_trig5.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig5.TabIndex = 102
        Me.cmd_trig5.Text = "Chan 4"
        '
        'cmd_trig1
        '
        Me.cmd_trig1.BackColor = System.Drawing.Color.Aqua
        Me.cmd_trig1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig1.Location = New System.Drawing.Point(536, 200)
        Me.cmd_trig1.Name = "cmd_trig1"
        Me.cmd_trig1.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig1.TabIndex = 101
        Me.cmd_trig1.Text = "Volts && Amps"
        '
        'lbl_trigchan
        '
        Me.lbl_trigchan.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_trigchan.ForeColor = System.Drawing.Color.Azure
        Me.lbl_trigchan.Location = New System.Drawing.Point(312, 208)
        Me.lbl_trigchan.Name = "lbl_trigchan"
        Me.lbl_trigchan.Size = New System.Drawing.Size(144, 24)
        Me.lbl_trigchan.TabIndex = 100
        Me.lbl_trigchan.Text = "SET TRIGGER CHANNEL"
        Me.lbl_trigchan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_trig7
        '
        Me.cmd_trig7.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_trig7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig7.Location = New System.Drawing.Point(392, 264)
        Me.cmd_trig7.Name = "cmd_trig7"
        Me.cmd_trig7.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig7.TabIndex = 99
        Me.cmd_trig7.Text = "Chan 6"
        '
        'cmd_trig6
        '
        Me.cmd_trig6.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_trig6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig6.Location = New System.Drawing.Point(320, 264)
        Me.cmd_trig6.Name = "cmd_trig6"
        Me.cmd_trig6.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig6.TabIndex = 98
        Me.cmd_trig6.Text = "Chan 5"
        '
        'cmd_trig4
        '
        Me.cmd_trig4.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_trig4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig4.Location = New System.Drawing.Point(464, 232)
        Me.cmd_trig4.Name = "cmd_trig4"
        Me.cmd_trig4.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig4.TabIndex = 97
        Me.cmd_trig4.Text = "WFS"
        '
        'cmd_trig3
        '
        Me.cmd_trig3.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_trig3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig3.Location = New System.Drawing.Point(392, 232)
        Me.cmd_trig3.Name = "cmd_trig3"
        Me.cmd_trig3.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig3.TabIndex = 96
        Me.cmd_trig3.Text = "Amps"
        '
        'cmd_trig2
        '
        Me.cmd_trig2.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_trig2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig2.Location = New System.Drawing.Point(320, 232)
        Me.cmd_trig2.Name = "cmd_trig2"
        Me.cmd_trig2.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig2.TabIndex = 95
        Me.cmd_trig2.Text = "Volts"
        '
        'cmd_trig0
        '
        Me.cmd_trig0.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_trig0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig0.Location = New System.Drawing.Point(464, 200)
        Me.cmd_trig0.Name = "cmd_trig0"
        Me.cmd_trig0.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig0.TabIndex = 94
        Me.cmd_trig0.Text = "No Trigger"
        '
        'cmd_trig8
        '
        Me.cmd_trig8.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_trig8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig8.Location = New System.Drawing.Point(464, 264)
        Me.cmd_trig8.Name = "cmd_trig8"
        Me.cmd_trig8.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig8.TabIndex = 93
        Me.cmd_trig8.Text = "Chan 7"
        '
        'cmd_trig9
        '
        Me.cmd_trig9.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_trig9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_trig9.Location = New System.Drawing.Point(536, 264)
        Me.cmd_trig9.Name = "cmd_trig9"
        Me.cmd_trig9.Size = New System.Drawing.Size(72, 32)
        Me.cmd_trig9.TabIndex = 92
        Me.cmd_trig9.Text = "Chan 8"
        '
        'cmd_advconfig
        '
        Me.cmd_advconfig.BackColor = System.Drawing.Color.LightCyan
        Me.cmd_advconfig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_advconfig.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_advconfig.Location = New System.Drawing.Point(16, 408)
        Me.cmd_advconfig.Name = "cmd_advconfig"
        Me.cmd_advconfig.Size = New System.Drawing.Size(264, 40)
        Me.cmd_advconfig.TabIndex = 91
        Me.cmd_advconfig.Text = "< BACK TO CONFIGURATION MENU"
        '
        'lbl_title
        '
        Me.lbl_title.BackColor = System.Drawing.Color.MidnightBlue
        Me.lbl_title.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_title.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_title.Location = New System.Drawing.Point(8, 8)
        Me.lbl_title.Name = "lbl_title"
        Me.lbl_title.Size = New System.Drawing.Size(592, 16)
        Me.lbl_title.TabIndex = 170
        Me.lbl_title.Text = "PELREVEX 4000 V1.1 ADVANCED CONFIGURATION MENU"
        Me.lbl_title.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_advancedconfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.group_advconfig)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.MinimizeBox = False
        Me.Name = "frm_advancedconfig"
        Me.Text = "PELREVEX 4000 V1.1  ADVANCED CONFIGURATION"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.group_advconfig.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd_advconfig As System.Windows.Forms.Button
    Friend WithEvents group_advconfig As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_trig5 As System.Windows.Forms.Button
    Friend WithEvents cmd_trig1 As System.Windows.Forms.Button
    Friend WithEvents lbl_trigchan As System.Windows.Forms.Label
    Friend WithEvents cmd_trig7 As System.Windows.Forms.Button
    Friend WithEvents cmd_trig6 As System.Windows.Forms.Button
    Friend WithEvents cmd_trig4 As System.Windows.Forms.Button
    Friend WithEvents cmd_trig3 As System.Windows.Forms.Button
    Friend WithEvents cmd_trig2 As System.Windows.Forms.Button
    Friend WithEvents cmd_trig0 As System.Windows.Forms.Button
    Friend WithEvents cmd_trig8 As System.Windows.Forms.Button
    Friend WithEvents cmd_trig9 As System.Windows.Forms.Button
    Friend WithEvents lbl_settriglev2 As System.Windows.Forms.Label
    Friend WithEvents cmd_trigdeldn As System.Windows.Forms.Button
    Friend WithEvents cmd_trigdelup As System.Windows.Forms.Button
    Friend WithEvents lbl_trigdel As System.Windows.Forms.Label
    Friend WithEvents lbl_settrigdel As System.Windows.Forms.Label
    Friend WithEvents cmd_trigch2dn As System.Windows.Forms.Button
    Friend WithEvents cmd_trigch2up As System.Windows.Forms.Button
    Friend WithEvents lbl_trigch2set As System.Windows.Forms.Label
    Friend WithEvents cmd_trigch1dn As System.Windows.Forms.Button
    Friend WithEvents cmd_trigch1up As System.Windows.Forms.Button
    Friend WithEvents lbl_trigch1set As System.Windows.Forms.Label
    Friend WithEvents lbl_settriglev1 As System.Windows.Forms.Label
    Friend WithEvents lbl_blkintvl As System.Windows.Forms.Label
    Friend WithEvents cmd_blkintvl12 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl14 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl13 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl11 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl10 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl9 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl8 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl7 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl6 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl5 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl4 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl3 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl2 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl1 As System.Windows.Forms.Button
    Friend WithEvents cmd_blkintvl0 As System.Windows.Forms.Button
    Friend WithEvents cmd_saveopt3 As System.Windows.Forms.Button
    Friend WithEvents cmd_saveopt2 As System.Windows.Forms.Button
    Friend WithEvents cmd_saveopt1 As System.Windows.Forms.Button
    Friend WithEvents lbl_datasave As System.Windows.Forms.Label
    Friend WithEvents cmd_srate16 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate12 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate8 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate4 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate15 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate14 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate13 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate11 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate10 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate9 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate7 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate6 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate5 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate3 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate2 As System.Windows.Forms.Button
    Friend WithEvents cmd_srate1 As System.Windows.Forms.Button
    Friend WithEvents cmd_blksize5 As System.Windows.Forms.Button
    Friend WithEvents cmd_blksize4 As System.Windows.Forms.Button
    Friend WithEvents cmd_blksize3 As System.Windows.Forms.Button
    Friend WithEvents cmd_blksize2 As System.Windows.Forms.Button
    Friend WithEvents cmd_blksize1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_srate As System.Windows.Forms.Label
    Friend WithEvents lbl_title As System.Windows.Forms.Label
End Class
