Partial Public Class frm_status
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbl_title = New System.Windows.Forms.Label()
        Me.panel_statusdata = New System.Windows.Forms.Panel()
        Me.group_maindata = New System.Windows.Forms.GroupBox()
        Me.lbl_totalfailsorange = New System.Windows.Forms.Label()
        Me.lbl_totalfailsred = New System.Windows.Forms.Label()
        Me.lbl_failures = New System.Windows.Forms.Label()
        Me.lbl_failuresorange8 = New System.Windows.Forms.Label()
        Me.lbl_failuresorange7 = New System.Windows.Forms.Label()
        Me.lbl_failuresorange6 = New System.Windows.Forms.Label()
        Me.lbl_failuresorange5 = New System.Windows.Forms.Label()
        Me.lbl_failuresorange4 = New System.Windows.Forms.Label()
        Me.lbl_failuresorange3 = New System.Windows.Forms.Label()
        Me.lbl_failuresorange2 = New System.Windows.Forms.Label()
        Me.lbl_failuresorange1 = New System.Windows.Forms.Label()
        Me.lbl_s = New System.Windows.Forms.Label()
        Me.lbl_arcduration = New System.Windows.Forms.Label()
        Me.lbl_arcdurhdr = New System.Windows.Forms.Label()
        Me.lbl_avghd2 = New System.Windows.Forms.Label()
        Me.lbl_failureshd2 = New System.Windows.Forms.Label()
        Me.lbl_failuresred8 = New System.Windows.Forms.Label()
        Me.lbl_failuresred7 = New System.Windows.Forms.Label()
        Me.lbl_failuresred6 = New System.Windows.Forms.Label()
        Me.lbl_failuresred5 = New System.Windows.Forms.Label()
        Me.lbl_failuresred4 = New System.Windows.Forms.Label()
        Me.lbl_failuresred3 = New System.Windows.Forms.Label()
        Me.lbl_failuresred2 = New System.Windows.Forms.Label()
        Me.lbl_failuresred1 = New System.Windows.Forms.Label()
        Me.lbl_average8 = New System.Windows.Forms.Label()
        Me.lbl_average7 = New System.Windows.Forms.Label()
        Me.lbl_average6 = New System.Windows.Forms.Label()
        Me.lbl_average5 = New System.Windows.Forms.Label()
        Me.lbl_average4 = New System.Windows.Forms.Label()
        Me.lbl_average3 = New System.Windows.Forms.Label()
        Me.lbl_average2 = New System.Windows.Forms.Label()
        Me.lbl_average1 = New System.Windows.Forms.Label()
        Me.lbl_ch8 = New System.Windows.Forms.Label()
        Me.lbl_ch7 = New System.Windows.Forms.Label()
        Me.lbl_ch6 = New System.Windows.Forms.Label()
        Me.lbl_ch5 = New System.Windows.Forms.Label()
        Me.lbl_ch4 = New System.Windows.Forms.Label()
        Me.lbl_ch3 = New System.Windows.Forms.Label()
        Me.lbl_ch2 = New System.Windows.Forms.Label()
        Me.lbl_ch1 = New System.Windows.Forms.Label()
        Me.lbl_failureshd1 = New System.Windows.Forms.Label()
        Me.lbl_avghd1 = New System.Windows.Forms.Label()
        Me.group_pulsedata = New System.Windows.Forms.GroupBox()
        Me.lbl_mms = New System.Windows.Forms.Label()
        Me.lbl_top4 = New System.Windows.Forms.Label()
        Me.lbl_up1 = New System.Windows.Forms.Label()
        Me.lbl_bottom1 = New System.Windows.Forms.Label()
        Me.lbl_up4 = New System.Windows.Forms.Label()
        Me.lbl_top1 = New System.Windows.Forms.Label()
        Me.lbl_bottompls2 = New System.Windows.Forms.Label()
        Me.lbl_toppls = New System.Windows.Forms.Label()
        Me.lbl_bottompls = New System.Windows.Forms.Label()
        Me.lbl_upls2 = New System.Windows.Forms.Label()
        Me.lbl_up3 = New System.Windows.Forms.Label()
        Me.lbl_up2 = New System.Windows.Forms.Label()
        Me.cmd_chs5to8 = New System.Windows.Forms.Button()
        Me.lbl_bkgndlevhdr = New System.Windows.Forms.Label()
        Me.lbl_bktime48 = New System.Windows.Forms.Label()
        Me.lbl_bktime37 = New System.Windows.Forms.Label()
        Me.lbl_bktime26 = New System.Windows.Forms.Label()
        Me.lbl_bktime15 = New System.Windows.Forms.Label()
        Me.lbl_pktime48 = New System.Windows.Forms.Label()
        Me.lbl_pktime37 = New System.Windows.Forms.Label()
        Me.lbl_pktime26 = New System.Windows.Forms.Label()
        Me.lbl_pktime15 = New System.Windows.Forms.Label()
        Me.lbl_bklev48 = New System.Windows.Forms.Label()
        Me.lbl_bklev37 = New System.Windows.Forms.Label()
        Me.lbl_bklev26 = New System.Windows.Forms.Label()
        Me.lbl_bklev15 = New System.Windows.Forms.Label()
        Me.lbl_secs2 = New System.Windows.Forms.Label()
        Me.lbl_arcduration2 = New System.Windows.Forms.Label()
        Me.lbl_arcdurationhdr2 = New System.Windows.Forms.Label()
        Me.lbl_peaktimehdr = New System.Windows.Forms.Label()
        Me.lbl_bkgndtimehdr = New System.Windows.Forms.Label()
        Me.lbl_pklev48 = New System.Windows.Forms.Label()
        Me.lbl_pklev37 = New System.Windows.Forms.Label()
        Me.lbl_pklev26 = New System.Windows.Forms.Label()
        Me.lbl_pklev15 = New System.Windows.Forms.Label()
        Me.lbl_avg48 = New System.Windows.Forms.Label()
        Me.lbl_avg37 = New System.Windows.Forms.Label()
        Me.lbl_avg26 = New System.Windows.Forms.Label()
        Me.lbl_avg15 = New System.Windows.Forms.Label()
        Me.lbl_hdrch48 = New System.Windows.Forms.Label()
        Me.lbl_hdrch37 = New System.Windows.Forms.Label()
        Me.lbl_hdrch26 = New System.Windows.Forms.Label()
        Me.lbl_hdrch15 = New System.Windows.Forms.Label()
        Me.lbl_peaklevhdr = New System.Windows.Forms.Label()
        Me.lbl_avghdr2 = New System.Windows.Forms.Label()
        Me.txt_blockcount = New System.Windows.Forms.TextBox()
        Me.txt_timestarted = New System.Windows.Forms.TextBox()
        Me.txt_operatorname = New System.Windows.Forms.TextBox()
        Me.txt_arccount = New System.Windows.Forms.TextBox()
        Me.txt_datestarted = New System.Windows.Forms.TextBox()
        Me.txt_procedurename = New System.Windows.Forms.TextBox()
        Me.lbl_duration = New System.Windows.Forms.Label()
        Me.lbl_arcnr = New System.Windows.Forms.Label()
        Me.cmd_nextarcno = New System.Windows.Forms.Button()
        Me.lbl_arcno = New System.Windows.Forms.Label()
        Me.cmd_prevarcno = New System.Windows.Forms.Button()
        Me.lbl_viewwhat = New System.Windows.Forms.Label()
        Me.cmd_viewwhat = New System.Windows.Forms.Button()
        Me.lbl_arccount = New System.Windows.Forms.Label()
        Me.lbl_timestarted = New System.Windows.Forms.Label()
        Me.lbl_datestarted = New System.Windows.Forms.Label()
        Me.lbl_operatorname = New System.Windows.Forms.Label()
        Me.lbl_procname = New System.Windows.Forms.Label()
        Me.panel_options = New System.Windows.Forms.Panel()
        Me.cmd_viewpulse = New System.Windows.Forms.Button()
        Me.cmd_print = New System.Windows.Forms.Button()
        Me.cmd_returntolog = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.panel_statusdata.SuspendLayout()
        Me.group_maindata.SuspendLayout()
        Me.group_pulsedata.SuspendLayout()
        Me.panel_options.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_title
        '
        Me.lbl_title.BackColor = System.Drawing.Color.DimGray
        Me.lbl_title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_title.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_title.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_title.Location = New System.Drawing.Point(12, 8)
        Me.lbl_title.Name = "lbl_title"
        Me.lbl_title.Size = New System.Drawing.Size(616, 16)
        Me.lbl_title.TabIndex = 0
        Me.lbl_title.Text = "SUMMARY STATUS OF WELDING SO FAR"
        Me.lbl_title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel_statusdata
        '
        Me.panel_statusdata.BackColor = System.Drawing.Color.Transparent
        Me.panel_statusdata.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_statusdata.Controls.Add(Me.group_pulsedata)
        Me.panel_statusdata.Controls.Add(Me.group_maindata)
        Me.panel_statusdata.Controls.Add(Me.txt_blockcount)
        Me.panel_statusdata.Controls.Add(Me.txt_timestarted)
        Me.panel_statusdata.Controls.Add(Me.txt_operatorname)
        Me.panel_statusdata.Controls.Add(Me.txt_arccount)
        Me.panel_statusdata.Controls.Add(Me.txt_datestarted)
        Me.panel_statusdata.Controls.Add(Me.txt_procedurename)
        Me.panel_statusdata.Controls.Add(Me.lbl_duration)
        Me.panel_statusdata.Controls.Add(Me.lbl_arcnr)
        Me.panel_statusdata.Controls.Add(Me.cmd_nextarcno)
        Me.panel_statusdata.Controls.Add(Me.lbl_arcno)
        Me.panel_statusdata.Controls.Add(Me.cmd_prevarcno)
        Me.panel_statusdata.Controls.Add(Me.lbl_viewwhat)
        Me.panel_statusdata.Controls.Add(Me.cmd_viewwhat)
        Me.panel_statusdata.Controls.Add(Me.lbl_arccount)
        Me.panel_statusdata.Controls.Add(Me.lbl_timestarted)
        Me.panel_statusdata.Controls.Add(Me.lbl_datestarted)
        Me.panel_statusdata.Controls.Add(Me.lbl_operatorname)
        Me.panel_statusdata.Controls.Add(Me.lbl_procname)
        Me.panel_statusdata.Location = New System.Drawing.Point(12, 24)
        Me.panel_statusdata.Name = "panel_statusdata"
        Me.panel_statusdata.Size = New System.Drawing.Size(616, 352)
        Me.panel_statusdata.TabIndex = 1
        '
        'group_maindata
        '
        Me.group_maindata.Controls.Add(Me.lbl_totalfailsorange)
        Me.group_maindata.Controls.Add(Me.lbl_totalfailsred)
        Me.group_maindata.Controls.Add(Me.lbl_failures)
        Me.group_maindata.Controls.Add(Me.lbl_failuresorange8)
        Me.group_maindata.Controls.Add(Me.lbl_failuresorange7)
        Me.group_maindata.Controls.Add(Me.lbl_failuresorange6)
        Me.group_maindata.Controls.Add(Me.lbl_failuresorange5)
        Me.group_maindata.Controls.Add(Me.lbl_failuresorange4)
        Me.group_maindata.Controls.Add(Me.lbl_failuresorange3)
        Me.group_maindata.Controls.Add(Me.lbl_failuresorange2)
        Me.group_maindata.Controls.Add(Me.lbl_failuresorange1)
        Me.group_maindata.Controls.Add(Me.lbl_s)
        Me.group_maindata.Controls.Add(Me.lbl_arcduration)
        Me.group_maindata.Controls.Add(Me.lbl_arcdurhdr)
        Me.group_maindata.Controls.Add(Me.lbl_avghd2)
        Me.group_maindata.Controls.Add(Me.lbl_failureshd2)
        Me.group_maindata.Controls.Add(Me.lbl_failuresred8)
        Me.group_maindata.Controls.Add(Me.lbl_failuresred7)
        Me.group_maindata.Controls.Add(Me.lbl_failuresred6)
        Me.group_maindata.Controls.Add(Me.lbl_failuresred5)
        Me.group_maindata.Controls.Add(Me.lbl_failuresred4)
        Me.group_maindata.Controls.Add(Me.lbl_failuresred3)
        Me.group_maindata.Controls.Add(Me.lbl_failuresred2)
        Me.group_maindata.Controls.Add(Me.lbl_failuresred1)
        Me.group_maindata.Controls.Add(Me.lbl_average8)
        Me.group_maindata.Controls.Add(Me.lbl_average7)
        Me.group_maindata.Controls.Add(Me.lbl_average6)
        Me.group_maindata.Controls.Add(Me.lbl_average5)
        Me.group_maindata.Controls.Add(Me.lbl_average4)
        Me.group_maindata.Controls.Add(Me.lbl_average3)
        Me.group_maindata.Controls.Add(Me.lbl_average2)
        Me.group_maindata.Controls.Add(Me.lbl_average1)
        Me.group_maindata.Controls.Add(Me.lbl_ch8)
        Me.group_maindata.Controls.Add(Me.lbl_ch7)
        Me.group_maindata.Controls.Add(Me.lbl_ch6)
        Me.group_maindata.Controls.Add(Me.lbl_ch5)
        Me.group_maindata.Controls.Add(Me.lbl_ch4)
        Me.group_maindata.Controls.Add(Me.lbl_ch3)
        Me.group_maindata.Controls.Add(Me.lbl_ch2)
        Me.group_maindata.Controls.Add(Me.lbl_ch1)
        Me.group_maindata.Controls.Add(Me.lbl_failureshd1)
        Me.group_maindata.Controls.Add(Me.lbl_avghd1)
        Me.group_maindata.Location = New System.Drawing.Point(8, 136)
        Me.group_maindata.Name = "group_maindata"
        Me.group_maindata.Size = New System.Drawing.Size(592, 192)
        Me.group_maindata.TabIndex = 87
        Me.group_maindata.TabStop = False
        '
        'lbl_totalfailsorange
        '
        Me.lbl_totalfailsorange.BackColor = System.Drawing.Color.DarkOrange
        Me.lbl_totalfailsorange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_totalfailsorange.ForeColor = System.Drawing.Color.White
        Me.lbl_totalfailsorange.Location = New System.Drawing.Point(232, 144)
        Me.lbl_totalfailsorange.Name = "lbl_totalfailsorange"
        Me.lbl_totalfailsorange.Size = New System.Drawing.Size(40, 16)
        Me.lbl_totalfailsorange.TabIndex = 126
        Me.lbl_totalfailsorange.Text = "0"
        Me.lbl_totalfailsorange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_totalfailsred
        '
        Me.lbl_totalfailsred.BackColor = System.Drawing.Color.Red
        Me.lbl_totalfailsred.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_totalfailsred.ForeColor = System.Drawing.Color.White
        Me.lbl_totalfailsred.Location = New System.Drawing.Point(184, 144)
        Me.lbl_totalfailsred.Name = "lbl_totalfailsred"
        Me.lbl_totalfailsred.Size = New System.Drawing.Size(40, 16)
        Me.lbl_totalfailsred.TabIndex = 125
        Me.lbl_totalfailsred.Text = "0"
        Me.lbl_totalfailsred.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failures
        '
        Me.lbl_failures.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failures.ForeColor = System.Drawing.Color.Lime
        Me.lbl_failures.Location = New System.Drawing.Point(20, 144)
        Me.lbl_failures.Name = "lbl_failures"
        Me.lbl_failures.Size = New System.Drawing.Size(148, 16)
        Me.lbl_failures.TabIndex = 123
        Me.lbl_failures.Text = "TOTAL FAILURES (ARC) :"
        Me.lbl_failures.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresorange8
        '
        Me.lbl_failuresorange8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresorange8.ForeColor = System.Drawing.Color.DarkOrange
        Me.lbl_failuresorange8.Location = New System.Drawing.Point(536, 120)
        Me.lbl_failuresorange8.Name = "lbl_failuresorange8"
        Me.lbl_failuresorange8.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresorange8.TabIndex = 122
        Me.lbl_failuresorange8.Text = "0"
        Me.lbl_failuresorange8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresorange7
        '
        Me.lbl_failuresorange7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresorange7.ForeColor = System.Drawing.Color.DarkOrange
        Me.lbl_failuresorange7.Location = New System.Drawing.Point(536, 96)
        Me.lbl_failuresorange7.Name = "lbl_failuresorange7"
        Me.lbl_failuresorange7.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresorange7.TabIndex = 121
        Me.lbl_failuresorange7.Text = "0"
        Me.lbl_failuresorange7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresorange6
        '
        Me.lbl_failuresorange6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresorange6.ForeColor = System.Drawing.Color.DarkOrange
        Me.lbl_failuresorange6.Location = New System.Drawing.Point(536, 72)
        Me.lbl_failuresorange6.Name = "lbl_failuresorange6"
        Me.lbl_failuresorange6.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresorange6.TabIndex = 120
        Me.lbl_failuresorange6.Text = "0"
        Me.lbl_failuresorange6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresorange5
        '
        Me.lbl_failuresorange5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresorange5.ForeColor = System.Drawing.Color.DarkOrange
        Me.lbl_failuresorange5.Location = New System.Drawing.Point(536, 48)
        Me.lbl_failuresorange5.Name = "lbl_failuresorange5"
        Me.lbl_failuresorange5.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresorange5.TabIndex = 119
        Me.lbl_failuresorange5.Text = "0"
        Me.lbl_failuresorange5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresorange4
        '
        Me.lbl_failuresorange4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresorange4.ForeColor = System.Drawing.Color.DarkOrange
        Me.lbl_failuresorange4.Location = New System.Drawing.Point(232, 120)
        Me.lbl_failuresorange4.Name = "lbl_failuresorange4"
        Me.lbl_failuresorange4.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresorange4.TabIndex = 118
        Me.lbl_failuresorange4.Text = "0"
        Me.lbl_failuresorange4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresorange3
        '
        Me.lbl_failuresorange3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresorange3.ForeColor = System.Drawing.Color.DarkOrange
        Me.lbl_failuresorange3.Location = New System.Drawing.Point(232, 96)
        Me.lbl_failuresorange3.Name = "lbl_failuresorange3"
        Me.lbl_failuresorange3.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresorange3.TabIndex = 117
        Me.lbl_failuresorange3.Text = "0"
        Me.lbl_failuresorange3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresorange2
        '
        Me.lbl_failuresorange2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresorange2.ForeColor = System.Drawing.Color.DarkOrange
        Me.lbl_failuresorange2.Location = New System.Drawing.Point(232, 72)
        Me.lbl_failuresorange2.Name = "lbl_failuresorange2"
        Me.lbl_failuresorange2.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresorange2.TabIndex = 116
        Me.lbl_failuresorange2.Text = "0"
        Me.lbl_failuresorange2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresorange1
        '
        Me.lbl_failuresorange1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresorange1.ForeColor = System.Drawing.Color.DarkOrange
        Me.lbl_failuresorange1.Location = New System.Drawing.Point(232, 48)
        Me.lbl_failuresorange1.Name = "lbl_failuresorange1"
        Me.lbl_failuresorange1.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresorange1.TabIndex = 115
        Me.lbl_failuresorange1.Text = "0"
        Me.lbl_failuresorange1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_s
        '
        Me.lbl_s.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_s.ForeColor = System.Drawing.Color.Lime
        Me.lbl_s.Location = New System.Drawing.Point(184, 168)
        Me.lbl_s.Name = "lbl_s"
        Me.lbl_s.Size = New System.Drawing.Size(48, 16)
        Me.lbl_s.TabIndex = 114
        Me.lbl_s.Text = "secs"
        Me.lbl_s.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_arcduration
        '
        Me.lbl_arcduration.BackColor = System.Drawing.Color.Transparent
        Me.lbl_arcduration.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arcduration.ForeColor = System.Drawing.Color.White
        Me.lbl_arcduration.Location = New System.Drawing.Point(124, 168)
        Me.lbl_arcduration.Name = "lbl_arcduration"
        Me.lbl_arcduration.Size = New System.Drawing.Size(48, 16)
        Me.lbl_arcduration.TabIndex = 113
        Me.lbl_arcduration.Text = "0.0"
        Me.lbl_arcduration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_arcdurhdr
        '
        Me.lbl_arcdurhdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arcdurhdr.ForeColor = System.Drawing.Color.Lime
        Me.lbl_arcdurhdr.Location = New System.Drawing.Point(20, 168)
        Me.lbl_arcdurhdr.Name = "lbl_arcdurhdr"
        Me.lbl_arcdurhdr.Size = New System.Drawing.Size(96, 16)
        Me.lbl_arcdurhdr.TabIndex = 112
        Me.lbl_arcdurhdr.Text = "ARC DURATION:"
        Me.lbl_arcdurhdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_avghd2
        '
        Me.lbl_avghd2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_avghd2.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_avghd2.Location = New System.Drawing.Point(396, 16)
        Me.lbl_avghd2.Name = "lbl_avghd2"
        Me.lbl_avghd2.Size = New System.Drawing.Size(80, 16)
        Me.lbl_avghd2.TabIndex = 108
        Me.lbl_avghd2.Text = "AVERAGE"
        Me.lbl_avghd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_failureshd2
        '
        Me.lbl_failureshd2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failureshd2.ForeColor = System.Drawing.Color.Red
        Me.lbl_failureshd2.Location = New System.Drawing.Point(480, 16)
        Me.lbl_failureshd2.Name = "lbl_failureshd2"
        Me.lbl_failureshd2.Size = New System.Drawing.Size(80, 16)
        Me.lbl_failureshd2.TabIndex = 107
        Me.lbl_failureshd2.Text = "FAILURES"
        Me.lbl_failureshd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_failuresred8
        '
        Me.lbl_failuresred8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresred8.ForeColor = System.Drawing.Color.Red
        Me.lbl_failuresred8.Location = New System.Drawing.Point(488, 120)
        Me.lbl_failuresred8.Name = "lbl_failuresred8"
        Me.lbl_failuresred8.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresred8.TabIndex = 106
        Me.lbl_failuresred8.Text = "0"
        Me.lbl_failuresred8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresred7
        '
        Me.lbl_failuresred7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresred7.ForeColor = System.Drawing.Color.Red
        Me.lbl_failuresred7.Location = New System.Drawing.Point(488, 96)
        Me.lbl_failuresred7.Name = "lbl_failuresred7"
        Me.lbl_failuresred7.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresred7.TabIndex = 105
        Me.lbl_failuresred7.Text = "0"
        Me.lbl_failuresred7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresred6
        '
        Me.lbl_failuresred6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresred6.ForeColor = System.Drawing.Color.Red
        Me.lbl_failuresred6.Location = New System.Drawing.Point(488, 72)
        Me.lbl_failuresred6.Name = "lbl_failuresred6"
        Me.lbl_failuresred6.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresred6.TabIndex = 104
        Me.lbl_failuresred6.Text = "0"
        Me.lbl_failuresred6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresred5
        '
        Me.lbl_failuresred5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresred5.ForeColor = System.Drawing.Color.Red
        Me.lbl_failuresred5.Location = New System.Drawing.Point(488, 48)
        Me.lbl_failuresred5.Name = "lbl_failuresred5"
        Me.lbl_failuresred5.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresred5.TabIndex = 103
        Me.lbl_failuresred5.Text = "0"
        Me.lbl_failuresred5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresred4
        '
        Me.lbl_failuresred4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresred4.ForeColor = System.Drawing.Color.Red
        Me.lbl_failuresred4.Location = New System.Drawing.Point(184, 120)
        Me.lbl_failuresred4.Name = "lbl_failuresred4"
        Me.lbl_failuresred4.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresred4.TabIndex = 102
        Me.lbl_failuresred4.Text = "0"
        Me.lbl_failuresred4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresred3
        '
        Me.lbl_failuresred3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresred3.ForeColor = System.Drawing.Color.Red
        Me.lbl_failuresred3.Location = New System.Drawing.Point(184, 96)
        Me.lbl_failuresred3.Name = "lbl_failuresred3"
        Me.lbl_failuresred3.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresred3.TabIndex = 101
        Me.lbl_failuresred3.Text = "0"
        Me.lbl_failuresred3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresred2
        '
        Me.lbl_failuresred2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresred2.ForeColor = System.Drawing.Color.Red
        Me.lbl_failuresred2.Location = New System.Drawing.Point(184, 72)
        Me.lbl_failuresred2.Name = "lbl_failuresred2"
        Me.lbl_failuresred2.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresred2.TabIndex = 100
        Me.lbl_failuresred2.Text = "0"
        Me.lbl_failuresred2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failuresred1
        '
        Me.lbl_failuresred1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failuresred1.ForeColor = System.Drawing.Color.Red
        Me.lbl_failuresred1.Location = New System.Drawing.Point(184, 48)
        Me.lbl_failuresred1.Name = "lbl_failuresred1"
        Me.lbl_failuresred1.Size = New System.Drawing.Size(40, 16)
        Me.lbl_failuresred1.TabIndex = 99
        Me.lbl_failuresred1.Text = "0"
        Me.lbl_failuresred1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_average8
        '
        Me.lbl_average8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_average8.ForeColor = System.Drawing.Color.White
        Me.lbl_average8.Location = New System.Drawing.Point(420, 120)
        Me.lbl_average8.Name = "lbl_average8"
        Me.lbl_average8.Size = New System.Drawing.Size(56, 16)
        Me.lbl_average8.TabIndex = 98
        Me.lbl_average8.Text = "0.0"
        Me.lbl_average8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_average7
        '
        Me.lbl_average7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_average7.ForeColor = System.Drawing.Color.White
        Me.lbl_average7.Location = New System.Drawing.Point(420, 96)
        Me.lbl_average7.Name = "lbl_average7"
        Me.lbl_average7.Size = New System.Drawing.Size(56, 16)
        Me.lbl_average7.TabIndex = 97
        Me.lbl_average7.Text = "0.0"
        Me.lbl_average7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_average6
        '
        Me.lbl_average6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_average6.ForeColor = System.Drawing.Color.White
        Me.lbl_average6.Location = New System.Drawing.Point(420, 72)
        Me.lbl_average6.Name = "lbl_average6"
        Me.lbl_average6.Size = New System.Drawing.Size(56, 16)
        Me.lbl_average6.TabIndex = 96
        Me.lbl_average6.Text = "0.0"
        Me.lbl_average6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_average5
        '
        Me.lbl_average5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_average5.ForeColor = System.Drawing.Color.White
        Me.lbl_average5.Location = New System.Drawing.Point(420, 48)
        Me.lbl_average5.Name = "lbl_average5"
        Me.lbl_average5.Size = New System.Drawing.Size(56, 16)
        Me.lbl_average5.TabIndex = 95
        Me.lbl_average5.Text = "0.0"
        Me.lbl_average5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_average4
        '
        Me.lbl_average4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_average4.ForeColor = System.Drawing.Color.White
        Me.lbl_average4.Location = New System.Drawing.Point(124, 120)
        Me.lbl_average4.Name = "lbl_average4"
        Me.lbl_average4.Size = New System.Drawing.Size(40, 16)
        Me.lbl_average4.TabIndex = 94
        Me.lbl_average4.Text = "0.0"
        Me.lbl_average4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_average3
        '
        Me.lbl_average3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_average3.ForeColor = System.Drawing.Color.White
        Me.lbl_average3.Location = New System.Drawing.Point(124, 96)
        Me.lbl_average3.Name = "lbl_average3"
        Me.lbl_average3.Size = New System.Drawing.Size(40, 16)
        Me.lbl_average3.TabIndex = 93
        Me.lbl_average3.Text = "0.0"
        Me.lbl_average3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_average2
        '
        Me.lbl_average2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_average2.ForeColor = System.Drawing.Color.White
        Me.lbl_average2.Location = New System.Drawing.Point(124, 72)
        Me.lbl_average2.Name = "lbl_average2"
        Me.lbl_average2.Size = New System.Drawing.Size(40, 16)
        Me.lbl_average2.TabIndex = 92
        Me.lbl_average2.Text = "0.0"
        Me.lbl_average2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_average1
        '
        Me.lbl_average1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_average1.ForeColor = System.Drawing.Color.White
        Me.lbl_average1.Location = New System.Drawing.Point(124, 48)
        Me.lbl_average1.Name = "lbl_average1"
        Me.lbl_average1.Size = New System.Drawing.Size(40, 16)
        Me.lbl_average1.TabIndex = 91
        Me.lbl_average1.Text = "0.0"
        Me.lbl_average1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ch8
        '
        Me.lbl_ch8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch8.ForeColor = System.Drawing.Color.Lime
        Me.lbl_ch8.Location = New System.Drawing.Point(316, 120)
        Me.lbl_ch8.Name = "lbl_ch8"
        Me.lbl_ch8.Size = New System.Drawing.Size(96, 16)
        Me.lbl_ch8.TabIndex = 90
        Me.lbl_ch8.Text = "CH 8:"
        Me.lbl_ch8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ch7
        '
        Me.lbl_ch7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch7.ForeColor = System.Drawing.Color.Lime
        Me.lbl_ch7.Location = New System.Drawing.Point(316, 96)
        Me.lbl_ch7.Name = "lbl_ch7"
        Me.lbl_ch7.Size = New System.Drawing.Size(96, 16)
        Me.lbl_ch7.TabIndex = 89
        Me.lbl_ch7.Text = "CH 7:"
        Me.lbl_ch7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ch6
        '
        Me.lbl_ch6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch6.ForeColor = System.Drawing.Color.Lime
        Me.lbl_ch6.Location = New System.Drawing.Point(316, 72)
        Me.lbl_ch6.Name = "lbl_ch6"
        Me.lbl_ch6.Size = New System.Drawing.Size(96, 16)
        Me.lbl_ch6.TabIndex = 88
        Me.lbl_ch6.Text = "CH 6:"
        Me.lbl_ch6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ch5
        '
        Me.lbl_ch5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch5.ForeColor = System.Drawing.Color.Lime
        Me.lbl_ch5.Location = New System.Drawing.Point(316, 48)
        Me.lbl_ch5.Name = "lbl_ch5"
        Me.lbl_ch5.Size = New System.Drawing.Size(96, 16)
        Me.lbl_ch5.TabIndex = 87
        Me.lbl_ch5.Text = "CH 5:"
        Me.lbl_ch5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ch4
        '
        Me.lbl_ch4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch4.ForeColor = System.Drawing.Color.Lime
        Me.lbl_ch4.Location = New System.Drawing.Point(20, 120)
        Me.lbl_ch4.Name = "lbl_ch4"
        Me.lbl_ch4.Size = New System.Drawing.Size(96, 16)
        Me.lbl_ch4.TabIndex = 86
        Me.lbl_ch4.Text = "CH 4:"
        Me.lbl_ch4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ch3
        '
        Me.lbl_ch3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch3.ForeColor = System.Drawing.Color.Lime
        Me.lbl_ch3.Location = New System.Drawing.Point(20, 96)
        Me.lbl_ch3.Name = "lbl_ch3"
        Me.lbl_ch3.Size = New System.Drawing.Size(96, 16)
        Me.lbl_ch3.TabIndex = 85
        Me.lbl_ch3.Text = "WFS:"
        Me.lbl_ch3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ch2
        '
        Me.lbl_ch2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch2.ForeColor = System.Drawing.Color.Lime
        Me.lbl_ch2.Location = New System.Drawing.Point(20, 72)
        Me.lbl_ch2.Name = "lbl_ch2"
        Me.lbl_ch2.Size = New System.Drawing.Size(96, 16)
        Me.lbl_ch2.TabIndex = 84
        Me.lbl_ch2.Text = "AMPS:"
        Me.lbl_ch2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ch1
        '
        Me.lbl_ch1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch1.ForeColor = System.Drawing.Color.Lime
        Me.lbl_ch1.Location = New System.Drawing.Point(20, 48)
        Me.lbl_ch1.Name = "lbl_ch1"
        Me.lbl_ch1.Size = New System.Drawing.Size(96, 16)
        Me.lbl_ch1.TabIndex = 83
        Me.lbl_ch1.Text = "VOLTS:"
        Me.lbl_ch1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_failureshd1
        '
        Me.lbl_failureshd1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failureshd1.ForeColor = System.Drawing.Color.Red
        Me.lbl_failureshd1.Location = New System.Drawing.Point(176, 16)
        Me.lbl_failureshd1.Name = "lbl_failureshd1"
        Me.lbl_failureshd1.Size = New System.Drawing.Size(80, 16)
        Me.lbl_failureshd1.TabIndex = 82
        Me.lbl_failureshd1.Text = "FAILURES"
        Me.lbl_failureshd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_avghd1
        '
        Me.lbl_avghd1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_avghd1.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_avghd1.Location = New System.Drawing.Point(100, 16)
        Me.lbl_avghd1.Name = "lbl_avghd1"
        Me.lbl_avghd1.Size = New System.Drawing.Size(80, 16)
        Me.lbl_avghd1.TabIndex = 81
        Me.lbl_avghd1.Text = "AVERAGE"
        Me.lbl_avghd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'group_pulsedata
        '
        Me.group_pulsedata.BackColor = System.Drawing.Color.Transparent
        Me.group_pulsedata.Controls.Add(Me.lbl_mms)
        Me.group_pulsedata.Controls.Add(Me.lbl_top4)
        Me.group_pulsedata.Controls.Add(Me.lbl_up1)
        Me.group_pulsedata.Controls.Add(Me.lbl_bottom1)
        Me.group_pulsedata.Controls.Add(Me.lbl_up4)
        Me.group_pulsedata.Controls.Add(Me.lbl_top1)
        Me.group_pulsedata.Controls.Add(Me.lbl_bottompls2)
        Me.group_pulsedata.Controls.Add(Me.lbl_toppls)
        Me.group_pulsedata.Controls.Add(Me.lbl_bottompls)
        Me.group_pulsedata.Controls.Add(Me.lbl_upls2)
        Me.group_pulsedata.Controls.Add(Me.lbl_up3)
        Me.group_pulsedata.Controls.Add(Me.lbl_up2)
        Me.group_pulsedata.Controls.Add(Me.cmd_chs5to8)
        Me.group_pulsedata.Controls.Add(Me.lbl_bkgndlevhdr)
        Me.group_pulsedata.Controls.Add(Me.lbl_bktime48)
        Me.group_pulsedata.Controls.Add(Me.lbl_bktime37)
        Me.group_pulsedata.Controls.Add(Me.lbl_bktime26)
        Me.group_pulsedata.Controls.Add(Me.lbl_bktime15)
        Me.group_pulsedata.Controls.Add(Me.lbl_pktime48)
        Me.group_pulsedata.Controls.Add(Me.lbl_pktime37)
        Me.group_pulsedata.Controls.Add(Me.lbl_pktime26)
        Me.group_pulsedata.Controls.Add(Me.lbl_pktime15)
        Me.group_pulsedata.Controls.Add(Me.lbl_bklev48)
        Me.group_pulsedata.Controls.Add(Me.lbl_bklev37)
        Me.group_pulsedata.Controls.Add(Me.lbl_bklev26)
        Me.group_pulsedata.Controls.Add(Me.lbl_bklev15)
        Me.group_pulsedata.Controls.Add(Me.lbl_secs2)
        Me.group_pulsedata.Controls.Add(Me.lbl_arcduration2)
        Me.group_pulsedata.Controls.Add(Me.lbl_arcdurationhdr2)
        Me.group_pulsedata.Controls.Add(Me.lbl_peaktimehdr)
        Me.group_pulsedata.Controls.Add(Me.lbl_bkgndtimehdr)
        Me.group_pulsedata.Controls.Add(Me.lbl_pklev48)
        Me.group_pulsedata.Controls.Add(Me.lbl_pklev37)
        Me.group_pulsedata.Controls.Add(Me.lbl_pklev26)
        Me.group_pulsedata.Controls.Add(Me.lbl_pklev15)
        Me.group_pulsedata.Controls.Add(Me.lbl_avg48)
        Me.group_pulsedata.Controls.Add(Me.lbl_avg37)
        Me.group_pulsedata.Controls.Add(Me.lbl_avg26)
        Me.group_pulsedata.Controls.Add(Me.lbl_avg15)
        Me.group_pulsedata.Controls.Add(Me.lbl_hdrch48)
        Me.group_pulsedata.Controls.Add(Me.lbl_hdrch37)
        Me.group_pulsedata.Controls.Add(Me.lbl_hdrch26)
        Me.group_pulsedata.Controls.Add(Me.lbl_hdrch15)
        Me.group_pulsedata.Controls.Add(Me.lbl_peaklevhdr)
        Me.group_pulsedata.Controls.Add(Me.lbl_avghdr2)
        Me.group_pulsedata.Location = New System.Drawing.Point(8, 136)
        Me.group_pulsedata.Name = "group_pulsedata"
        Me.group_pulsedata.Size = New System.Drawing.Size(592, 192)
        Me.group_pulsedata.TabIndex = 86
        Me.group_pulsedata.TabStop = False
        Me.group_pulsedata.Visible = False
        '
        'lbl_mms
        '
        Me.lbl_mms.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mms.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_mms.Location = New System.Drawing.Point(512, 16)
        Me.lbl_mms.Name = "lbl_mms"
        Me.lbl_mms.Size = New System.Drawing.Size(40, 16)
        Me.lbl_mms.TabIndex = 181
        Me.lbl_mms.Text = "  (ms)"
        Me.lbl_mms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_top4
        '
        Me.lbl_top4.BackColor = System.Drawing.Color.White
        Me.lbl_top4.Location = New System.Drawing.Point(552, 83)
        Me.lbl_top4.Name = "lbl_top4"
        Me.lbl_top4.Size = New System.Drawing.Size(10, 2)
        Me.lbl_top4.TabIndex = 179
        '
        'lbl_up1
        '
        Me.lbl_up1.BackColor = System.Drawing.Color.White
        Me.lbl_up1.Location = New System.Drawing.Point(520, 83)
        Me.lbl_up1.Name = "lbl_up1"
        Me.lbl_up1.Size = New System.Drawing.Size(2, 25)
        Me.lbl_up1.TabIndex = 178
        '
        'lbl_bottom1
        '
        Me.lbl_bottom1.BackColor = System.Drawing.Color.White
        Me.lbl_bottom1.Location = New System.Drawing.Point(512, 107)
        Me.lbl_bottom1.Name = "lbl_bottom1"
        Me.lbl_bottom1.Size = New System.Drawing.Size(10, 2)
        Me.lbl_bottom1.TabIndex = 177
        '
        'lbl_up4
        '
        Me.lbl_up4.BackColor = System.Drawing.Color.White
        Me.lbl_up4.Location = New System.Drawing.Point(552, 83)
        Me.lbl_up4.Name = "lbl_up4"
        Me.lbl_up4.Size = New System.Drawing.Size(2, 25)
        Me.lbl_up4.TabIndex = 176
        '
        'lbl_top1
        '
        Me.lbl_top1.BackColor = System.Drawing.Color.White
        Me.lbl_top1.Location = New System.Drawing.Point(520, 83)
        Me.lbl_top1.Name = "lbl_top1"
        Me.lbl_top1.Size = New System.Drawing.Size(10, 2)
        Me.lbl_top1.TabIndex = 175
        '
        'lbl_bottompls2
        '
        Me.lbl_bottompls2.BackColor = System.Drawing.Color.White
        Me.lbl_bottompls2.Location = New System.Drawing.Point(544, 107)
        Me.lbl_bottompls2.Name = "lbl_bottompls2"
        Me.lbl_bottompls2.Size = New System.Drawing.Size(10, 2)
        Me.lbl_bottompls2.TabIndex = 174
        '
        'lbl_toppls
        '
        Me.lbl_toppls.BackColor = System.Drawing.Color.White
        Me.lbl_toppls.Location = New System.Drawing.Point(536, 83)
        Me.lbl_toppls.Name = "lbl_toppls"
        Me.lbl_toppls.Size = New System.Drawing.Size(10, 2)
        Me.lbl_toppls.TabIndex = 173
        '
        'lbl_bottompls
        '
        Me.lbl_bottompls.BackColor = System.Drawing.Color.White
        Me.lbl_bottompls.Location = New System.Drawing.Point(528, 107)
        Me.lbl_bottompls.Name = "lbl_bottompls"
        Me.lbl_bottompls.Size = New System.Drawing.Size(10, 2)
        Me.lbl_bottompls.TabIndex = 172
        '
        'lbl_upls2
        '
        Me.lbl_upls2.BackColor = System.Drawing.Color.White
        Me.lbl_upls2.Location = New System.Drawing.Point(544, 83)
        Me.lbl_upls2.Name = "lbl_upls2"
        Me.lbl_upls2.Size = New System.Drawing.Size(2, 25)
        Me.lbl_upls2.TabIndex = 171
        '
        'lbl_up3
        '
        Me.lbl_up3.BackColor = System.Drawing.Color.White
        Me.lbl_up3.Location = New System.Drawing.Point(536, 83)
        Me.lbl_up3.Name = "lbl_up3"
        Me.lbl_up3.Size = New System.Drawing.Size(2, 25)
        Me.lbl_up3.TabIndex = 170
        '
        'lbl_up2
        '
        Me.lbl_up2.BackColor = System.Drawing.Color.White
        Me.lbl_up2.Location = New System.Drawing.Point(528, 83)
        Me.lbl_up2.Name = "lbl_up2"
        Me.lbl_up2.Size = New System.Drawing.Size(2, 25)
        Me.lbl_up2.TabIndex = 169
        '
        'cmd_chs5to8
        '
        Me.cmd_chs5to8.BackColor = System.Drawing.Color.Beige
        Me.cmd_chs5to8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_chs5to8.ForeColor = System.Drawing.Color.DarkCyan
        Me.cmd_chs5to8.Location = New System.Drawing.Point(504, 160)
        Me.cmd_chs5to8.Name = "cmd_chs5to8"
        Me.cmd_chs5to8.Size = New System.Drawing.Size(72, 24)
        Me.cmd_chs5to8.TabIndex = 144
        Me.cmd_chs5to8.Text = "CHANS 5-8"
        '
        'lbl_bkgndlevhdr
        '
        Me.lbl_bkgndlevhdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bkgndlevhdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_bkgndlevhdr.Location = New System.Drawing.Point(268, 16)
        Me.lbl_bkgndlevhdr.Name = "lbl_bkgndlevhdr"
        Me.lbl_bkgndlevhdr.Size = New System.Drawing.Size(88, 16)
        Me.lbl_bkgndlevhdr.TabIndex = 143
        Me.lbl_bkgndlevhdr.Text = "BKGND LEVEL"
        Me.lbl_bkgndlevhdr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_bktime48
        '
        Me.lbl_bktime48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bktime48.ForeColor = System.Drawing.Color.White
        Me.lbl_bktime48.Location = New System.Drawing.Point(460, 120)
        Me.lbl_bktime48.Name = "lbl_bktime48"
        Me.lbl_bktime48.Size = New System.Drawing.Size(40, 16)
        Me.lbl_bktime48.TabIndex = 138
        Me.lbl_bktime48.Text = "0"
        Me.lbl_bktime48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bktime37
        '
        Me.lbl_bktime37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bktime37.ForeColor = System.Drawing.Color.White
        Me.lbl_bktime37.Location = New System.Drawing.Point(460, 96)
        Me.lbl_bktime37.Name = "lbl_bktime37"
        Me.lbl_bktime37.Size = New System.Drawing.Size(40, 16)
        Me.lbl_bktime37.TabIndex = 137
        Me.lbl_bktime37.Text = "0"
        Me.lbl_bktime37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bktime26
        '
        Me.lbl_bktime26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bktime26.ForeColor = System.Drawing.Color.White
        Me.lbl_bktime26.Location = New System.Drawing.Point(460, 72)
        Me.lbl_bktime26.Name = "lbl_bktime26"
        Me.lbl_bktime26.Size = New System.Drawing.Size(40, 16)
        Me.lbl_bktime26.TabIndex = 136
        Me.lbl_bktime26.Text = "0"
        Me.lbl_bktime26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bktime15
        '
        Me.lbl_bktime15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bktime15.ForeColor = System.Drawing.Color.White
        Me.lbl_bktime15.Location = New System.Drawing.Point(460, 48)
        Me.lbl_bktime15.Name = "lbl_bktime15"
        Me.lbl_bktime15.Size = New System.Drawing.Size(40, 16)
        Me.lbl_bktime15.TabIndex = 135
        Me.lbl_bktime15.Text = "0"
        Me.lbl_bktime15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pktime48
        '
        Me.lbl_pktime48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pktime48.ForeColor = System.Drawing.Color.White
        Me.lbl_pktime48.Location = New System.Drawing.Point(376, 120)
        Me.lbl_pktime48.Name = "lbl_pktime48"
        Me.lbl_pktime48.Size = New System.Drawing.Size(40, 16)
        Me.lbl_pktime48.TabIndex = 130
        Me.lbl_pktime48.Text = "0"
        Me.lbl_pktime48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pktime37
        '
        Me.lbl_pktime37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pktime37.ForeColor = System.Drawing.Color.White
        Me.lbl_pktime37.Location = New System.Drawing.Point(376, 96)
        Me.lbl_pktime37.Name = "lbl_pktime37"
        Me.lbl_pktime37.Size = New System.Drawing.Size(40, 16)
        Me.lbl_pktime37.TabIndex = 129
        Me.lbl_pktime37.Text = "0"
        Me.lbl_pktime37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pktime26
        '
        Me.lbl_pktime26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pktime26.ForeColor = System.Drawing.Color.White
        Me.lbl_pktime26.Location = New System.Drawing.Point(376, 72)
        Me.lbl_pktime26.Name = "lbl_pktime26"
        Me.lbl_pktime26.Size = New System.Drawing.Size(40, 16)
        Me.lbl_pktime26.TabIndex = 128
        Me.lbl_pktime26.Text = "0"
        Me.lbl_pktime26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pktime15
        '
        Me.lbl_pktime15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pktime15.ForeColor = System.Drawing.Color.White
        Me.lbl_pktime15.Location = New System.Drawing.Point(376, 48)
        Me.lbl_pktime15.Name = "lbl_pktime15"
        Me.lbl_pktime15.Size = New System.Drawing.Size(40, 16)
        Me.lbl_pktime15.TabIndex = 127
        Me.lbl_pktime15.Text = "0"
        Me.lbl_pktime15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bklev48
        '
        Me.lbl_bklev48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bklev48.ForeColor = System.Drawing.Color.White
        Me.lbl_bklev48.Location = New System.Drawing.Point(292, 120)
        Me.lbl_bklev48.Name = "lbl_bklev48"
        Me.lbl_bklev48.Size = New System.Drawing.Size(40, 16)
        Me.lbl_bklev48.TabIndex = 118
        Me.lbl_bklev48.Text = "0"
        Me.lbl_bklev48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bklev37
        '
        Me.lbl_bklev37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bklev37.ForeColor = System.Drawing.Color.White
        Me.lbl_bklev37.Location = New System.Drawing.Point(292, 96)
        Me.lbl_bklev37.Name = "lbl_bklev37"
        Me.lbl_bklev37.Size = New System.Drawing.Size(40, 16)
        Me.lbl_bklev37.TabIndex = 117
        Me.lbl_bklev37.Text = "0"
        Me.lbl_bklev37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bklev26
        '
        Me.lbl_bklev26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bklev26.ForeColor = System.Drawing.Color.White
        Me.lbl_bklev26.Location = New System.Drawing.Point(292, 72)
        Me.lbl_bklev26.Name = "lbl_bklev26"
        Me.lbl_bklev26.Size = New System.Drawing.Size(40, 16)
        Me.lbl_bklev26.TabIndex = 116
        Me.lbl_bklev26.Text = "0"
        Me.lbl_bklev26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_bklev15
        '
        Me.lbl_bklev15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bklev15.ForeColor = System.Drawing.Color.White
        Me.lbl_bklev15.Location = New System.Drawing.Point(292, 48)
        Me.lbl_bklev15.Name = "lbl_bklev15"
        Me.lbl_bklev15.Size = New System.Drawing.Size(40, 16)
        Me.lbl_bklev15.TabIndex = 115
        Me.lbl_bklev15.Text = "0"
        Me.lbl_bklev15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_secs2
        '
        Me.lbl_secs2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_secs2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_secs2.ForeColor = System.Drawing.Color.Lime
        Me.lbl_secs2.Location = New System.Drawing.Point(184, 168)
        Me.lbl_secs2.Name = "lbl_secs2"
        Me.lbl_secs2.Size = New System.Drawing.Size(48, 16)
        Me.lbl_secs2.TabIndex = 114
        Me.lbl_secs2.Text = "secs"
        Me.lbl_secs2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_arcduration2
        '
        Me.lbl_arcduration2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_arcduration2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arcduration2.ForeColor = System.Drawing.Color.White
        Me.lbl_arcduration2.Location = New System.Drawing.Point(124, 168)
        Me.lbl_arcduration2.Name = "lbl_arcduration2"
        Me.lbl_arcduration2.Size = New System.Drawing.Size(48, 16)
        Me.lbl_arcduration2.TabIndex = 113
        Me.lbl_arcduration2.Text = "0.0"
        Me.lbl_arcduration2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_arcdurationhdr2
        '
        Me.lbl_arcdurationhdr2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_arcdurationhdr2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arcdurationhdr2.ForeColor = System.Drawing.Color.Lime
        Me.lbl_arcdurationhdr2.Location = New System.Drawing.Point(20, 168)
        Me.lbl_arcdurationhdr2.Name = "lbl_arcdurationhdr2"
        Me.lbl_arcdurationhdr2.Size = New System.Drawing.Size(96, 16)
        Me.lbl_arcdurationhdr2.TabIndex = 112
        Me.lbl_arcdurationhdr2.Text = "ARC DURATION:"
        Me.lbl_arcdurationhdr2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_peaktimehdr
        '
        Me.lbl_peaktimehdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_peaktimehdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_peaktimehdr.Location = New System.Drawing.Point(352, 16)
        Me.lbl_peaktimehdr.Name = "lbl_peaktimehdr"
        Me.lbl_peaktimehdr.Size = New System.Drawing.Size(80, 16)
        Me.lbl_peaktimehdr.TabIndex = 108
        Me.lbl_peaktimehdr.Text = "PEAK TIME"
        Me.lbl_peaktimehdr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_bkgndtimehdr
        '
        Me.lbl_bkgndtimehdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_bkgndtimehdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_bkgndtimehdr.Location = New System.Drawing.Point(436, 16)
        Me.lbl_bkgndtimehdr.Name = "lbl_bkgndtimehdr"
        Me.lbl_bkgndtimehdr.Size = New System.Drawing.Size(80, 16)
        Me.lbl_bkgndtimehdr.TabIndex = 107
        Me.lbl_bkgndtimehdr.Text = "BKGND TIME"
        Me.lbl_bkgndtimehdr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_pklev48
        '
        Me.lbl_pklev48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pklev48.ForeColor = System.Drawing.Color.White
        Me.lbl_pklev48.Location = New System.Drawing.Point(208, 120)
        Me.lbl_pklev48.Name = "lbl_pklev48"
        Me.lbl_pklev48.Size = New System.Drawing.Size(40, 16)
        Me.lbl_pklev48.TabIndex = 102
        Me.lbl_pklev48.Text = "0"
        Me.lbl_pklev48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pklev37
        '
        Me.lbl_pklev37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pklev37.ForeColor = System.Drawing.Color.White
        Me.lbl_pklev37.Location = New System.Drawing.Point(208, 96)
        Me.lbl_pklev37.Name = "lbl_pklev37"
        Me.lbl_pklev37.Size = New System.Drawing.Size(40, 16)
        Me.lbl_pklev37.TabIndex = 101
        Me.lbl_pklev37.Text = "0"
        Me.lbl_pklev37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pklev26
        '
        Me.lbl_pklev26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pklev26.ForeColor = System.Drawing.Color.White
        Me.lbl_pklev26.Location = New System.Drawing.Point(208, 72)
        Me.lbl_pklev26.Name = "lbl_pklev26"
        Me.lbl_pklev26.Size = New System.Drawing.Size(40, 16)
        Me.lbl_pklev26.TabIndex = 100
        Me.lbl_pklev26.Text = "0"
        Me.lbl_pklev26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pklev15
        '
        Me.lbl_pklev15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pklev15.ForeColor = System.Drawing.Color.White
        Me.lbl_pklev15.Location = New System.Drawing.Point(208, 48)
        Me.lbl_pklev15.Name = "lbl_pklev15"
        Me.lbl_pklev15.Size = New System.Drawing.Size(40, 16)
        Me.lbl_pklev15.TabIndex = 99
        Me.lbl_pklev15.Text = "0"
        Me.lbl_pklev15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_avg48
        '
        Me.lbl_avg48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_avg48.ForeColor = System.Drawing.Color.White
        Me.lbl_avg48.Location = New System.Drawing.Point(124, 120)
        Me.lbl_avg48.Name = "lbl_avg48"
        Me.lbl_avg48.Size = New System.Drawing.Size(40, 16)
        Me.lbl_avg48.TabIndex = 94
        Me.lbl_avg48.Text = "0.0"
        Me.lbl_avg48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_avg37
        '
        Me.lbl_avg37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_avg37.ForeColor = System.Drawing.Color.White
        Me.lbl_avg37.Location = New System.Drawing.Point(124, 96)
        Me.lbl_avg37.Name = "lbl_avg37"
        Me.lbl_avg37.Size = New System.Drawing.Size(40, 16)
        Me.lbl_avg37.TabIndex = 93
        Me.lbl_avg37.Text = "0.0"
        Me.lbl_avg37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_avg26
        '
        Me.lbl_avg26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_avg26.ForeColor = System.Drawing.Color.White
        Me.lbl_avg26.Location = New System.Drawing.Point(124, 72)
        Me.lbl_avg26.Name = "lbl_avg26"
        Me.lbl_avg26.Size = New System.Drawing.Size(40, 16)
        Me.lbl_avg26.TabIndex = 92
        Me.lbl_avg26.Text = "0.0"
        Me.lbl_avg26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_avg15
        '
        Me.lbl_avg15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_avg15.ForeColor = System.Drawing.Color.White
        Me.lbl_avg15.Location = New System.Drawing.Point(124, 48)
        Me.lbl_avg15.Name = "lbl_avg15"
        Me.lbl_avg15.Size = New System.Drawing.Size(40, 16)
        Me.lbl_avg15.TabIndex = 91
        Me.lbl_avg15.Text = "0.0"
        Me.lbl_avg15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_hdrch48
        '
        Me.lbl_hdrch48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_hdrch48.ForeColor = System.Drawing.Color.Lime
        Me.lbl_hdrch48.Location = New System.Drawing.Point(20, 120)
        Me.lbl_hdrch48.Name = "lbl_hdrch48"
        Me.lbl_hdrch48.Size = New System.Drawing.Size(96, 16)
        Me.lbl_hdrch48.TabIndex = 86
        Me.lbl_hdrch48.Text = "CH 4:"
        Me.lbl_hdrch48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_hdrch37
        '
        Me.lbl_hdrch37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_hdrch37.ForeColor = System.Drawing.Color.Lime
        Me.lbl_hdrch37.Location = New System.Drawing.Point(20, 96)
        Me.lbl_hdrch37.Name = "lbl_hdrch37"
        Me.lbl_hdrch37.Size = New System.Drawing.Size(96, 16)
        Me.lbl_hdrch37.TabIndex = 85
        Me.lbl_hdrch37.Text = "WFS:"
        Me.lbl_hdrch37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_hdrch26
        '
        Me.lbl_hdrch26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_hdrch26.ForeColor = System.Drawing.Color.Lime
        Me.lbl_hdrch26.Location = New System.Drawing.Point(20, 72)
        Me.lbl_hdrch26.Name = "lbl_hdrch26"
        Me.lbl_hdrch26.Size = New System.Drawing.Size(96, 16)
        Me.lbl_hdrch26.TabIndex = 84
        Me.lbl_hdrch26.Text = "AMPS:"
        Me.lbl_hdrch26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_hdrch15
        '
        Me.lbl_hdrch15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_hdrch15.ForeColor = System.Drawing.Color.Lime
        Me.lbl_hdrch15.Location = New System.Drawing.Point(20, 48)
        Me.lbl_hdrch15.Name = "lbl_hdrch15"
        Me.lbl_hdrch15.Size = New System.Drawing.Size(96, 16)
        Me.lbl_hdrch15.TabIndex = 83
        Me.lbl_hdrch15.Text = "VOLTS:"
        Me.lbl_hdrch15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_peaklevhdr
        '
        Me.lbl_peaklevhdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_peaklevhdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_peaklevhdr.Location = New System.Drawing.Point(184, 16)
        Me.lbl_peaklevhdr.Name = "lbl_peaklevhdr"
        Me.lbl_peaklevhdr.Size = New System.Drawing.Size(80, 16)
        Me.lbl_peaklevhdr.TabIndex = 82
        Me.lbl_peaklevhdr.Text = "PEAK LEVEL"
        Me.lbl_peaklevhdr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_avghdr2
        '
        Me.lbl_avghdr2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_avghdr2.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_avghdr2.Location = New System.Drawing.Point(100, 16)
        Me.lbl_avghdr2.Name = "lbl_avghdr2"
        Me.lbl_avghdr2.Size = New System.Drawing.Size(80, 16)
        Me.lbl_avghdr2.TabIndex = 81
        Me.lbl_avghdr2.Text = "AVERAGE"
        Me.lbl_avghdr2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_blockcount
        '
        Me.txt_blockcount.BackColor = System.Drawing.Color.Black
        Me.txt_blockcount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_blockcount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_blockcount.ForeColor = System.Drawing.Color.White
        Me.txt_blockcount.Location = New System.Drawing.Point(424, 56)
        Me.txt_blockcount.Name = "txt_blockcount"
        Me.txt_blockcount.ReadOnly = True
        Me.txt_blockcount.Size = New System.Drawing.Size(160, 13)
        Me.txt_blockcount.TabIndex = 67
        Me.txt_blockcount.Text = ""
        '
        'txt_timestarted
        '
        Me.txt_timestarted.BackColor = System.Drawing.Color.Black
        Me.txt_timestarted.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_timestarted.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_timestarted.ForeColor = System.Drawing.Color.White
        Me.txt_timestarted.Location = New System.Drawing.Point(424, 32)
        Me.txt_timestarted.Name = "txt_timestarted"
        Me.txt_timestarted.ReadOnly = True
        Me.txt_timestarted.Size = New System.Drawing.Size(160, 13)
        Me.txt_timestarted.TabIndex = 66
        Me.txt_timestarted.Text = ""
        '
        'txt_operatorname
        '
        Me.txt_operatorname.BackColor = System.Drawing.Color.Black
        Me.txt_operatorname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_operatorname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_operatorname.ForeColor = System.Drawing.Color.White
        Me.txt_operatorname.Location = New System.Drawing.Point(424, 8)
        Me.txt_operatorname.Name = "txt_operatorname"
        Me.txt_operatorname.ReadOnly = True
        Me.txt_operatorname.Size = New System.Drawing.Size(160, 13)
        Me.txt_operatorname.TabIndex = 65
        Me.txt_operatorname.Text = ""
        '
        'txt_arccount
        '
        Me.txt_arccount.BackColor = System.Drawing.Color.Black
        Me.txt_arccount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_arccount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_arccount.ForeColor = System.Drawing.Color.White
        Me.txt_arccount.Location = New System.Drawing.Point(136, 56)
        Me.txt_arccount.Name = "txt_arccount"
        Me.txt_arccount.ReadOnly = True
        Me.txt_arccount.Size = New System.Drawing.Size(160, 13)
        Me.txt_arccount.TabIndex = 64
        Me.txt_arccount.Text = ""
        '
        'txt_datestarted
        '
        Me.txt_datestarted.BackColor = System.Drawing.Color.Black
        Me.txt_datestarted.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_datestarted.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_datestarted.ForeColor = System.Drawing.Color.White
        Me.txt_datestarted.Location = New System.Drawing.Point(136, 32)
        Me.txt_datestarted.Name = "txt_datestarted"
        Me.txt_datestarted.ReadOnly = True
        Me.txt_datestarted.Size = New System.Drawing.Size(160, 13)
        Me.txt_datestarted.TabIndex = 63
        Me.txt_datestarted.Text = ""
        '
        'txt_procedurename
        '
        Me.txt_procedurename.BackColor = System.Drawing.Color.Black
        Me.txt_procedurename.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_procedurename.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_procedurename.ForeColor = System.Drawing.Color.White
        Me.txt_procedurename.Location = New System.Drawing.Point(136, 8)
        Me.txt_procedurename.Name = "txt_procedurename"
        Me.txt_procedurename.ReadOnly = True
        Me.txt_procedurename.Size = New System.Drawing.Size(160, 13)
        Me.txt_procedurename.TabIndex = 62
        Me.txt_procedurename.Text = ""
        '
        'lbl_duration
        '
        Me.lbl_duration.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_duration.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_duration.Location = New System.Drawing.Point(304, 56)
        Me.lbl_duration.Name = "lbl_duration"
        Me.lbl_duration.Size = New System.Drawing.Size(112, 16)
        Me.lbl_duration.TabIndex = 42
        Me.lbl_duration.Text = "BLOCK COUNT:"
        Me.lbl_duration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_arcnr
        '
        Me.lbl_arcnr.BackColor = System.Drawing.Color.Transparent
        Me.lbl_arcnr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arcnr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_arcnr.Location = New System.Drawing.Point(304, 96)
        Me.lbl_arcnr.Name = "lbl_arcnr"
        Me.lbl_arcnr.Size = New System.Drawing.Size(112, 24)
        Me.lbl_arcnr.TabIndex = 25
        Me.lbl_arcnr.Text = "ARC NUMBER:"
        Me.lbl_arcnr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_nextarcno
        '
        Me.cmd_nextarcno.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_nextarcno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_nextarcno.ForeColor = System.Drawing.Color.White
        Me.cmd_nextarcno.Location = New System.Drawing.Point(544, 96)
        Me.cmd_nextarcno.Name = "cmd_nextarcno"
        Me.cmd_nextarcno.Size = New System.Drawing.Size(56, 24)
        Me.cmd_nextarcno.TabIndex = 24
        Me.cmd_nextarcno.Text = "NEXT"
        '
        'lbl_arcno
        '
        Me.lbl_arcno.BackColor = System.Drawing.Color.Teal
        Me.lbl_arcno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_arcno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arcno.ForeColor = System.Drawing.Color.White
        Me.lbl_arcno.Location = New System.Drawing.Point(472, 96)
        Me.lbl_arcno.Name = "lbl_arcno"
        Me.lbl_arcno.Size = New System.Drawing.Size(70, 24)
        Me.lbl_arcno.TabIndex = 23
        Me.lbl_arcno.Text = "1"
        Me.lbl_arcno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_prevarcno
        '
        Me.cmd_prevarcno.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_prevarcno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_prevarcno.ForeColor = System.Drawing.Color.White
        Me.cmd_prevarcno.Location = New System.Drawing.Point(416, 96)
        Me.cmd_prevarcno.Name = "cmd_prevarcno"
        Me.cmd_prevarcno.Size = New System.Drawing.Size(56, 24)
        Me.cmd_prevarcno.TabIndex = 22
        Me.cmd_prevarcno.Text = "PREV"
        '
        'lbl_viewwhat
        '
        Me.lbl_viewwhat.BackColor = System.Drawing.Color.Teal
        Me.lbl_viewwhat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_viewwhat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_viewwhat.ForeColor = System.Drawing.Color.White
        Me.lbl_viewwhat.Location = New System.Drawing.Point(136, 96)
        Me.lbl_viewwhat.Name = "lbl_viewwhat"
        Me.lbl_viewwhat.Size = New System.Drawing.Size(160, 24)
        Me.lbl_viewwhat.TabIndex = 21
        Me.lbl_viewwhat.Text = "INDIVIDUAL ARC AVERAGES (DC)"
        Me.lbl_viewwhat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_viewwhat
        '
        Me.cmd_viewwhat.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_viewwhat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_viewwhat.ForeColor = System.Drawing.Color.White
        Me.cmd_viewwhat.Location = New System.Drawing.Point(16, 96)
        Me.cmd_viewwhat.Name = "cmd_viewwhat"
        Me.cmd_viewwhat.Size = New System.Drawing.Size(112, 24)
        Me.cmd_viewwhat.TabIndex = 20
        Me.cmd_viewwhat.Text = "CHANGE VIEW:"
        '
        'lbl_arccount
        '
        Me.lbl_arccount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arccount.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_arccount.Location = New System.Drawing.Point(16, 56)
        Me.lbl_arccount.Name = "lbl_arccount"
        Me.lbl_arccount.Size = New System.Drawing.Size(120, 16)
        Me.lbl_arccount.TabIndex = 9
        Me.lbl_arccount.Text = "ARC COUNT:"
        Me.lbl_arccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_timestarted
        '
        Me.lbl_timestarted.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_timestarted.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_timestarted.Location = New System.Drawing.Point(304, 32)
        Me.lbl_timestarted.Name = "lbl_timestarted"
        Me.lbl_timestarted.Size = New System.Drawing.Size(112, 16)
        Me.lbl_timestarted.TabIndex = 6
        Me.lbl_timestarted.Text = "TIME STARTED:"
        Me.lbl_timestarted.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datestarted
        '
        Me.lbl_datestarted.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_datestarted.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_datestarted.Location = New System.Drawing.Point(16, 32)
        Me.lbl_datestarted.Name = "lbl_datestarted"
        Me.lbl_datestarted.Size = New System.Drawing.Size(120, 16)
        Me.lbl_datestarted.TabIndex = 5
        Me.lbl_datestarted.Text = "DATE STARTED:  "
        Me.lbl_datestarted.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_operatorname
        '
        Me.lbl_operatorname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_operatorname.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_operatorname.Location = New System.Drawing.Point(304, 8)
        Me.lbl_operatorname.Name = "lbl_operatorname"
        Me.lbl_operatorname.Size = New System.Drawing.Size(112, 16)
        Me.lbl_operatorname.TabIndex = 4
        Me.lbl_operatorname.Text = "OPERATOR NAME: "
        Me.lbl_operatorname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_procname
        '
        Me.lbl_procname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_procname.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_procname.Location = New System.Drawing.Point(16, 8)
        Me.lbl_procname.Name = "lbl_procname"
        Me.lbl_procname.Size = New System.Drawing.Size(120, 16)
        Me.lbl_procname.TabIndex = 3
        Me.lbl_procname.Text = "PROCEDURE NAME: "
        Me.lbl_procname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel_options
        '
        Me.panel_options.BackColor = System.Drawing.Color.Transparent
        Me.panel_options.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_options.Controls.Add(Me.cmd_viewpulse)
        Me.panel_options.Controls.Add(Me.cmd_print)
        Me.panel_options.Controls.Add(Me.cmd_returntolog)
        Me.panel_options.Location = New System.Drawing.Point(12, 384)
        Me.panel_options.Name = "panel_options"
        Me.panel_options.Size = New System.Drawing.Size(616, 56)
        Me.panel_options.TabIndex = 2
        '
        'cmd_viewpulse
        '
        Me.cmd_viewpulse.BackColor = System.Drawing.Color.Beige
        Me.cmd_viewpulse.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_viewpulse.ForeColor = System.Drawing.Color.Blue
        Me.cmd_viewpulse.Location = New System.Drawing.Point(416, 8)
        Me.cmd_viewpulse.Name = "cmd_viewpulse"
        Me.cmd_viewpulse.Size = New System.Drawing.Size(184, 40)
        Me.cmd_viewpulse.TabIndex = 92
        Me.cmd_viewpulse.Text = "VIEW PULSE DATA.."
        '
        'cmd_print
        '
        Me.cmd_print.BackColor = System.Drawing.Color.Beige
        Me.cmd_print.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_print.ForeColor = System.Drawing.Color.Teal
        Me.cmd_print.Location = New System.Drawing.Point(216, 8)
        Me.cmd_print.Name = "cmd_print"
        Me.cmd_print.Size = New System.Drawing.Size(184, 40)
        Me.cmd_print.TabIndex = 1
        Me.cmd_print.Text = "PRINT RESULTS"
        '
        'cmd_returntolog
        '
        Me.cmd_returntolog.BackColor = System.Drawing.Color.Beige
        Me.cmd_returntolog.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_returntolog.ForeColor = System.Drawing.Color.Red
        Me.cmd_returntolog.Location = New System.Drawing.Point(16, 8)
        Me.cmd_returntolog.Name = "cmd_returntolog"
        Me.cmd_returntolog.Size = New System.Drawing.Size(184, 40)
        Me.cmd_returntolog.TabIndex = 0
        Me.cmd_returntolog.Text = "RESUME PROCEDURE"
        '
        'frm_status
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.panel_options)
        Me.Controls.Add(Me.panel_statusdata)
        Me.Controls.Add(Me.lbl_title)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.MinimizeBox = False
        Me.Name = "frm_status"
        Me.Text = "PELREVEX 4000 V1.1  CURRENT STATUS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_statusdata.ResumeLayout(False)
        Me.group_maindata.ResumeLayout(False)
        Me.group_pulsedata.ResumeLayout(False)
        Me.panel_options.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
