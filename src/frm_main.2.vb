Imports System.Math
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.collections
Imports ChartDirector
Imports Microsoft.Win32.SafeHandles
Imports System.Security.Permissions
Imports Microsoft.Win32

Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_main))
        Me.panel_digitaloptions = New System.Windows.Forms.Panel
        Me.panel_digstatus = New System.Windows.Forms.Panel
        Me.lbl_orangefail = New System.Windows.Forms.Label
        Me.lbl_redfail = New System.Windows.Forms.Label
        Me.lbl_date = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.lbl_failures = New System.Windows.Forms.Label
        Me.lbl_duration = New System.Windows.Forms.Label
        Me.lbl_arccount = New System.Windows.Forms.Label
        Me.lbl_clock = New System.Windows.Forms.Label
        Me.lbl_statushead = New System.Windows.Forms.Label
        Me.cmd_procdone = New System.Windows.Forms.Button
        Me.cmd_scopemode = New System.Windows.Forms.Button
        Me.cmd_waveform = New System.Windows.Forms.Button
        Me.cmd_analysis = New System.Windows.Forms.Button
        Me.cmd_status = New System.Windows.Forms.Button
        Me.lbl_opts = New System.Windows.Forms.Label
        Me.cmd_configure = New System.Windows.Forms.Button
        Me.panel_digitaldisplay = New System.Windows.Forms.Panel
        Me.lbl_rms8 = New System.Windows.Forms.Label
        Me.lbl_rms6 = New System.Windows.Forms.Label
        Me.lbl_rms5 = New System.Windows.Forms.Label
        Me.lbl_rms4 = New System.Windows.Forms.Label
        Me.lbl_rms3 = New System.Windows.Forms.Label
        Me.lbl_rms2 = New System.Windows.Forms.Label
        Me.lbl_rms1 = New System.Windows.Forms.Label
        Me.lbl_rms7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_scopemode = New System.Windows.Forms.Label
        Me.lbl_4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmd_simulate = New System.Windows.Forms.Button
        Me.lbl_message = New System.Windows.Forms.Label
        Me.lbl_ch8 = New System.Windows.Forms.Label
        Me.lbl_ch8h = New System.Windows.Forms.Label
        Me.lbl_ch7 = New System.Windows.Forms.Label
        Me.lbl_ch7h = New System.Windows.Forms.Label
        Me.lbl_ch6 = New System.Windows.Forms.Label
        Me.lbl_ch6h = New System.Windows.Forms.Label
        Me.lbl_ch5 = New System.Windows.Forms.Label
        Me.lbl_ch5h = New System.Windows.Forms.Label
        Me.lbl_ch4 = New System.Windows.Forms.Label
        Me.lbl_ch4h = New System.Windows.Forms.Label
        Me.lbl_ch3 = New System.Windows.Forms.Label
        Me.lbl_ch3h = New System.Windows.Forms.Label
        Me.lbl_ch1 = New System.Windows.Forms.Label
        Me.lbl_ch2 = New System.Windows.Forms.Label
        Me.lbl_ch2h = New System.Windows.Forms.Label
        Me.lbl_ch7meter = New System.Windows.Forms.Label
        Me.lbl_ch8meter = New System.Windows.Forms.Label
        Me.lbl_ch6meter = New System.Windows.Forms.Label
        Me.lbl_ch5meter = New System.Windows.Forms.Label
        Me.lbl_ch4meter = New System.Windows.Forms.Label
        Me.lbl_wfsmeter = New System.Windows.Forms.Label
        Me.lbl_ampmeter = New System.Windows.Forms.Label
        Me.lbl_voltmeter = New System.Windows.Forms.Label
        Me.lbl_ch1h = New System.Windows.Forms.Label
        Me.timer_trigdel = New System.Windows.Forms.Timer(Me.components)
        Me.timer_clock = New System.Windows.Forms.Timer(Me.components)
        Me.timer_wait = New System.Windows.Forms.Timer(Me.components)
        Me.timer_mainloop = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_mainheading = New System.Windows.Forms.Label
        Me.timer_arcduration = New System.Windows.Forms.Timer(Me.components)
        Me.panel_graphmenu = New System.Windows.Forms.Panel
        Me.cmd_viewtrends = New System.Windows.Forms.Button
        Me.cmd_chans5to8grf = New System.Windows.Forms.Button
        Me.cmd_zoomch1 = New System.Windows.Forms.Button
        Me.cmd_zoomch2 = New System.Windows.Forms.Button
        Me.cmd_zoomch3 = New System.Windows.Forms.Button
        Me.cmd_zoomch4 = New System.Windows.Forms.Button
        Me.cmd_unzoom = New System.Windows.Forms.Button
        Me.panel_gengrfstatus = New System.Windows.Forms.Panel
        Me.lbl_dategrf = New System.Windows.Forms.Label
        Me.lbl_timegrf = New System.Windows.Forms.Label
        Me.lbl_durationgrf = New System.Windows.Forms.Label
        Me.lbl_messagegrf = New System.Windows.Forms.Label
        Me.lbl_durationtitle = New System.Windows.Forms.Label
        Me.lbl_arccountgrf = New System.Windows.Forms.Label
        Me.lbl_arccounttitle = New System.Windows.Forms.Label
        Me.lbl_orangefailgrf = New System.Windows.Forms.Label
        Me.lbl_redfailgrf = New System.Windows.Forms.Label
        Me.lbl_failurestitle = New System.Windows.Forms.Label
        Me.lbl_status2 = New System.Windows.Forms.Label
        Me.cmd_digital = New System.Windows.Forms.Button
        Me.lbl_optionsgrf = New System.Windows.Forms.Label
        Me.panel_graphs = New System.Windows.Forms.Panel
        Me.WinChartViewer4 = New ChartDirector.WinChartViewer
        Me.WinChartViewer3 = New ChartDirector.WinChartViewer
        Me.WinChartViewer2 = New ChartDirector.WinChartViewer
        Me.WinChartViewer1 = New ChartDirector.WinChartViewer
        Me.lbl_graphtitle = New System.Windows.Forms.Label
        Me.WinChartViewer5 = New ChartDirector.WinChartViewer
        Me.timer_blkintv = New System.Windows.Forms.Timer(Me.components)
        Me.panel_digitaloptions.SuspendLayout()
        Me.panel_digstatus.SuspendLayout()
        Me.panel_digitaldisplay.SuspendLayout()
        Me.panel_graphmenu.SuspendLayout()
        Me.panel_gengrfstatus.SuspendLayout()
        Me.panel_graphs.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_digitaloptions
        '
        Me.panel_digitaloptions.BackColor = System.Drawing.Color.Transparent
        Me.panel_digitaloptions.BackgroundImage = CType(resources.GetObject("panel_digitaloptions.BackgroundImage"), System.Drawing.Image)
        Me.panel_digitaloptions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_digitaloptions.Controls.Add(Me.panel_digstatus)
        Me.panel_digitaloptions.Controls.Add(Me.lbl_statushead)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_procdone)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_scopemode)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_waveform)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_analysis)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_status)
        Me.panel_digitaloptions.Controls.Add(Me.lbl_opts)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_configure)
        Me.panel_digitaloptions.Location = New System.Drawing.Point(472, 32)
        Me.panel_digitaloptions.Name = "panel_digitaloptions"
        Me.panel_digitaloptions.Size = New System.Drawing.Size(152, 432)
        Me.panel_digitaloptions.TabIndex = 0
        '
        'panel_digstatus
        '
        Me.panel_digstatus.BackColor = System.Drawing.Color.Black
        Me.panel_digstatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_digstatus.Controls.Add(Me.lbl_orangefail)
        Me.panel_digstatus.Controls.Add(Me.lbl_redfail)
        Me.panel_digstatus.Controls.Add(Me.lbl_date)
        Me.panel_digstatus.Controls.Add(Me.Button1)
        Me.panel_digstatus.Controls.Add(Me.lbl_failures)
        Me.panel_digstatus.Controls.Add(Me.lbl_duration)
        Me.panel_digstatus.Controls.Add(Me.lbl_arccount)
        Me.panel_digstatus.Controls.Add(Me.lbl_clock)
        Me.panel_digstatus.Location = New System.Drawing.Point(8, 280)
        Me.panel_digstatus.Name = "panel_digstatus"
        Me.panel_digstatus.Size = New System.Drawing.Size(136, 144)
        Me.panel_digstatus.TabIndex = 9
        '
        'lbl_orangefail
        '
        Me.lbl_orangefail.BackColor = System.Drawing.Color.DarkOrange
        Me.lbl_orangefail.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_orangefail.ForeColor = System.Drawing.Color.White
        Me.lbl_orangefail.Location = New System.Drawing.Point(72, 56)
        Me.lbl_orangefail.Name = "lbl_orangefail"
        Me.lbl_orangefail.Size = New System.Drawing.Size(56, 16)
        Me.lbl_orangefail.TabIndex = 67
        Me.lbl_orangefail.Text = "0"
        Me.lbl_orangefail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_redfail
        '
        Me.lbl_redfail.BackColor = System.Drawing.Color.Red
        Me.lbl_redfail.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_redfail.ForeColor = System.Drawing.Color.White
        Me.lbl_redfail.Location = New System.Drawing.Point(8, 56)
        Me.lbl_redfail.Name = "lbl_redfail"
        Me.lbl_redfail.Size = New System.Drawing.Size(56, 16)
        Me.lbl_redfail.TabIndex = 66
        Me.lbl_redfail.Text = "0"
        Me.lbl_redfail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_date
        '
        Me.lbl_date.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_date.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_date.Location = New System.Drawing.Point(0, 120)
        Me.lbl_date.Name = "lbl_date"
        Me.lbl_date.Size = New System.Drawing.Size(128, 16)
        Me.lbl_date.TabIndex = 65
        Me.lbl_date.Text = "DATE: 09/06/2005"
        Me.lbl_date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(8, 80)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 24)
        Me.Button1.TabIndex = 64
        Me.Button1.Text = "QUIT"
        '
        'lbl_failures
        '
        Me.lbl_failures.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failures.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_failures.Location = New System.Drawing.Point(8, 40)
        Me.lbl_failures.Name = "lbl_failures"
        Me.lbl_failures.Size = New System.Drawing.Size(72, 16)
        Me.lbl_failures.TabIndex = 3
        Me.lbl_failures.Text = "FAILURES: "
        '
        'lbl_duration
        '
        Me.lbl_duration.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_duration.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_duration.Location = New System.Drawing.Point(8, 24)
        Me.lbl_duration.Name = "lbl_duration"
        Me.lbl_duration.Size = New System.Drawing.Size(112, 16)
        Me.lbl_duration.TabIndex = 1
        Me.lbl_duration.Text = "DURATION:  0s"
        '
        'lbl_arccount
        '
        Me.lbl_arccount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arccount.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_arccount.Location = New System.Drawing.Point(8, 8)
        Me.lbl_arccount.Name = "lbl_arccount"
        Me.lbl_arccount.Size = New System.Drawing.Size(112, 16)
        Me.lbl_arccount.TabIndex = 0
        Me.lbl_arccount.Text = "ARC COUNT: 0"
        '
        'lbl_clock
        '
        Me.lbl_clock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_clock.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_clock.Location = New System.Drawing.Point(0, 112)
        Me.lbl_clock.Name = "lbl_clock"
        Me.lbl_clock.Size = New System.Drawing.Size(128, 8)
        Me.lbl_clock.TabIndex = 27
        Me.lbl_clock.Text = "TIME: 17:01"
        Me.lbl_clock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_statushead
        '
        Me.lbl_statushead.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_statushead.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_statushead.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_statushead.Location = New System.Drawing.Point(8, 264)
        Me.lbl_statushead.Name = "lbl_statushead"
        Me.lbl_statushead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_statushead.TabIndex = 8
        Me.lbl_statushead.Text = "STATUS"
        Me.lbl_statushead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_procdone
        '
        Me.cmd_procdone.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd_procdone.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_procdone.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_procdone.Location = New System.Drawing.Point(8, 224)
        Me.cmd_procdone.Name = "cmd_procdone"
        Me.cmd_procdone.Size = New System.Drawing.Size(136, 32)
        Me.cmd_procdone.TabIndex = 6
        Me.cmd_procdone.Text = "PROCEDURE COMPLETE"
        '
        'cmd_scopemode
        '
        Me.cmd_scopemode.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd_scopemode.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_scopemode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_scopemode.Location = New System.Drawing.Point(8, 184)
        Me.cmd_scopemode.Name = "cmd_scopemode"
        Me.cmd_scopemode.Size = New System.Drawing.Size(136, 32)
        Me.cmd_scopemode.TabIndex = 5
        Me.cmd_scopemode.Text = "SCOPE MODE"
        '
        'cmd_waveform
        '
        Me.cmd_waveform.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd_waveform.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_waveform.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_waveform.Location = New System.Drawing.Point(8, 144)
        Me.cmd_waveform.Name = "cmd_waveform"
        Me.cmd_waveform.Size = New System.Drawing.Size(136, 32)
        Me.cmd_waveform.TabIndex = 4
        Me.cmd_waveform.Text = "WAVEFORMS"
        '
        'cmd_analysis
        '
        Me.cmd_analysis.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd_analysis.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_analysis.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_analysis.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_analysis.Location = New System.Drawing.Point(8, 104)
        Me.cmd_analysis.Name = "cmd_analysis"
        Me.cmd_analysis.Size = New System.Drawing.Size(136, 32)
        Me.cmd_analysis.TabIndex = 3
        Me.cmd_analysis.Text = "ANALYSIS"
        '
        'cmd_status
        '
        Me.cmd_status.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd_status.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_status.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_status.Location = New System.Drawing.Point(8, 64)
        Me.cmd_status.Name = "cmd_status"
        Me.cmd_status.Size = New System.Drawing.Size(136, 32)
        Me.cmd_status.TabIndex = 2
        Me.cmd_status.Text = "STATUS"
        '
        'lbl_opts
        '
        Me.lbl_opts.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_opts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_opts.ForeColor = System.Drawing.Color.Lime
        Me.lbl_opts.Location = New System.Drawing.Point(8, 0)
        Me.lbl_opts.Name = "lbl_opts"
        Me.lbl_opts.Size = New System.Drawing.Size(136, 16)
        Me.lbl_opts.TabIndex = 1
        Me.lbl_opts.Text = "Options"
        Me.lbl_opts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_configure
        '
        Me.cmd_configure.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd_configure.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_configure.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_configure.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_configure.Location = New System.Drawing.Point(8, 24)
        Me.cmd_configure.Name = "cmd_configure"
        Me.cmd_configure.Size = New System.Drawing.Size(136, 32)
        Me.cmd_configure.TabIndex = 0
        Me.cmd_configure.Text = "CONFIGURE"
        '
        'panel_digitaldisplay
        '
        Me.panel_digitaldisplay.BackColor = System.Drawing.Color.Transparent
        Me.panel_digitaldisplay.BackgroundImage = CType(resources.GetObject("panel_digitaldisplay.BackgroundImage"), System.Drawing.Image)
        Me.panel_digitaldisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms8)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms6)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms5)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms4)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms3)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms2)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms1)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms7)
        Me.panel_digitaldisplay.Controls.Add(Me.Label1)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_scopemode)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_4)
        Me.panel_digitaldisplay.Controls.Add(Me.Label2)
        Me.panel_digitaldisplay.Controls.Add(Me.cmd_simulate)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_message)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch8)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch8h)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch7)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch7h)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch6)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch6h)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch5)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch5h)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch4)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch4h)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch3)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch3h)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch1)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch2)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch2h)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch7meter)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch8meter)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch6meter)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch5meter)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch4meter)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_wfsmeter)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ampmeter)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_voltmeter)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_ch1h)
        Me.panel_digitaldisplay.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.panel_digitaldisplay.Location = New System.Drawing.Point(16, 32)
        Me.panel_digitaldisplay.Name = "panel_digitaldisplay"
        Me.panel_digitaldisplay.Size = New System.Drawing.Size(448, 432)
        Me.panel_digitaldisplay.TabIndex = 3
        '
        'lbl_rms8
        '
        Me.lbl_rms8.BackColor = System.Drawing.Color.DimGray
        Me.lbl_rms8.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rms8.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_rms8.Location = New System.Drawing.Point(248, 320)
        Me.lbl_rms8.Name = "lbl_rms8"
        Me.lbl_rms8.Size = New System.Drawing.Size(24, 8)
        Me.lbl_rms8.TabIndex = 39
        Me.lbl_rms8.Text = "RMS"
        Me.lbl_rms8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_rms8.Visible = False
        '
        'lbl_rms6
        '
        Me.lbl_rms6.BackColor = System.Drawing.Color.DimGray
        Me.lbl_rms6.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rms6.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_rms6.Location = New System.Drawing.Point(248, 224)
        Me.lbl_rms6.Name = "lbl_rms6"
        Me.lbl_rms6.Size = New System.Drawing.Size(24, 8)
        Me.lbl_rms6.TabIndex = 38
        Me.lbl_rms6.Text = "RMS"
        Me.lbl_rms6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_rms6.Visible = False
        '
        'lbl_rms5
        '
        Me.lbl_rms5.BackColor = System.Drawing.Color.DimGray
        Me.lbl_rms5.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rms5.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_rms5.Location = New System.Drawing.Point(24, 224)
        Me.lbl_rms5.Name = "lbl_rms5"
        Me.lbl_rms5.Size = New System.Drawing.Size(24, 8)
        Me.lbl_rms5.TabIndex = 37
        Me.lbl_rms5.Text = "RMS"
        Me.lbl_rms5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_rms5.Visible = False
        '
        'lbl_rms4
        '
        Me.lbl_rms4.BackColor = System.Drawing.Color.DimGray
        Me.lbl_rms4.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rms4.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_rms4.Location = New System.Drawing.Point(248, 120)
        Me.lbl_rms4.Name = "lbl_rms4"
        Me.lbl_rms4.Size = New System.Drawing.Size(24, 8)
        Me.lbl_rms4.TabIndex = 36
        Me.lbl_rms4.Text = "RMS"
        Me.lbl_rms4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_rms4.Visible = False
        '
        'lbl_rms3
        '
        Me.lbl_rms3.BackColor = System.Drawing.Color.DimGray
        Me.lbl_rms3.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rms3.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_rms3.Location = New System.Drawing.Point(24, 120)
        Me.lbl_rms3.Name = "lbl_rms3"
        Me.lbl_rms3.Size = New System.Drawing.Size(24, 8)
        Me.lbl_rms3.TabIndex = 35
        Me.lbl_rms3.Text = "RMS"
        Me.lbl_rms3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_rms3.Visible = False
        '
        'lbl_rms2
        '
        Me.lbl_rms2.BackColor = System.Drawing.Color.DimGray
        Me.lbl_rms2.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rms2.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_rms2.Location = New System.Drawing.Point(248, 24)
        Me.lbl_rms2.Name = "lbl_rms2"
        Me.lbl_rms2.Size = New System.Drawing.Size(24, 8)
        Me.lbl_rms2.TabIndex = 34
        Me.lbl_rms2.Text = "RMS"
        Me.lbl_rms2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_rms2.Visible = False
        '
        'lbl_rms1
        '
        Me.lbl_rms1.BackColor = System.Drawing.Color.DimGray
        Me.lbl_rms1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rms1.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_rms1.Location = New System.Drawing.Point(24, 24)
        Me.lbl_rms1.Name = "lbl_rms1"
        Me.lbl_rms1.Size = New System.Drawing.Size(24, 8)
        Me.lbl_rms1.TabIndex = 33
        Me.lbl_rms1.Text = "RMS"
        Me.lbl_rms1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_rms1.Visible = False
        '
        'lbl_rms7
        '
        Me.lbl_rms7.BackColor = System.Drawing.Color.DimGray
        Me.lbl_rms7.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rms7.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_rms7.Location = New System.Drawing.Point(24, 320)
        Me.lbl_rms7.Name = "lbl_rms7"
        Me.lbl_rms7.Size = New System.Drawing.Size(24, 8)
        Me.lbl_rms7.TabIndex = 32
        Me.lbl_rms7.Text = "RMS"
        Me.lbl_rms7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_rms7.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Turquoise
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(112, 408)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 16)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'lbl_scopemode
        '
        Me.lbl_scopemode.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lbl_scopemode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_scopemode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_scopemode.ForeColor = System.Drawing.Color.Purple
        Me.lbl_scopemode.Location = New System.Drawing.Point(8, 400)
        Me.lbl_scopemode.Name = "lbl_scopemode"
        Me.lbl_scopemode.Size = New System.Drawing.Size(416, 24)
        Me.lbl_scopemode.TabIndex = 31
        Me.lbl_scopemode.Text = "SCOPE MODE ACTIVE  - LOGGING DISABLED"
        Me.lbl_scopemode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_scopemode.Visible = False
        '
        'lbl_4
        '
        Me.lbl_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_4.Location = New System.Drawing.Point(80, 336)
        Me.lbl_4.Name = "lbl_4"
        Me.lbl_4.Size = New System.Drawing.Size(304, 32)
        Me.lbl_4.TabIndex = 30
        Me.lbl_4.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Turquoise
        Me.Label2.Location = New System.Drawing.Point(256, 408)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Label2"
        Me.Label2.Visible = False
        '
        'cmd_simulate
        '
        Me.cmd_simulate.BackColor = System.Drawing.Color.Brown
        Me.cmd_simulate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_simulate.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmd_simulate.Location = New System.Drawing.Point(152, 192)
        Me.cmd_simulate.Name = "cmd_simulate"
        Me.cmd_simulate.Size = New System.Drawing.Size(144, 24)
        Me.cmd_simulate.TabIndex = 26
        Me.cmd_simulate.Text = "ARC ON"
        Me.cmd_simulate.Visible = False
        '
        'lbl_message
        '
        Me.lbl_message.BackColor = System.Drawing.Color.AliceBlue
        Me.lbl_message.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_message.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_message.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_message.Location = New System.Drawing.Point(8, 400)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(416, 24)
        Me.lbl_message.TabIndex = 17
        Me.lbl_message.Text = "INITIALISING, PLEASE WAT.."
        '
        'lbl_ch8
        '
        Me.lbl_ch8.BackColor = System.Drawing.Color.Black
        Me.lbl_ch8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch8.Font = New System.Drawing.Font("Arial Black", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch8.ForeColor = System.Drawing.Color.PaleGreen
        Me.lbl_ch8.Location = New System.Drawing.Point(248, 328)
        Me.lbl_ch8.Name = "lbl_ch8"
        Me.lbl_ch8.Size = New System.Drawing.Size(176, 56)
        Me.lbl_ch8.TabIndex = 15
        Me.lbl_ch8.Text = "OFF"
        Me.lbl_ch8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch8h
        '
        Me.lbl_ch8h.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch8h.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch8h.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch8h.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ch8h.Location = New System.Drawing.Point(240, 304)
        Me.lbl_ch8h.Name = "lbl_ch8h"
        Me.lbl_ch8h.Size = New System.Drawing.Size(192, 16)
        Me.lbl_ch8h.TabIndex = 16
        Me.lbl_ch8h.Text = "CHANNEL 8"
        Me.lbl_ch8h.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch7
        '
        Me.lbl_ch7.BackColor = System.Drawing.Color.Black
        Me.lbl_ch7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch7.Font = New System.Drawing.Font("Arial Black", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch7.ForeColor = System.Drawing.Color.PaleGreen
        Me.lbl_ch7.Location = New System.Drawing.Point(24, 328)
        Me.lbl_ch7.Name = "lbl_ch7"
        Me.lbl_ch7.Size = New System.Drawing.Size(176, 56)
        Me.lbl_ch7.TabIndex = 13
        Me.lbl_ch7.Text = "OFF"
        Me.lbl_ch7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch7h
        '
        Me.lbl_ch7h.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch7h.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch7h.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch7h.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ch7h.Location = New System.Drawing.Point(16, 304)
        Me.lbl_ch7h.Name = "lbl_ch7h"
        Me.lbl_ch7h.Size = New System.Drawing.Size(192, 16)
        Me.lbl_ch7h.TabIndex = 14
        Me.lbl_ch7h.Text = "CHANNEL 7"
        Me.lbl_ch7h.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch6
        '
        Me.lbl_ch6.BackColor = System.Drawing.Color.Black
        Me.lbl_ch6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch6.Font = New System.Drawing.Font("Arial Black", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch6.ForeColor = System.Drawing.Color.PaleGreen
        Me.lbl_ch6.Location = New System.Drawing.Point(248, 232)
        Me.lbl_ch6.Name = "lbl_ch6"
        Me.lbl_ch6.Size = New System.Drawing.Size(176, 56)
        Me.lbl_ch6.TabIndex = 11
        Me.lbl_ch6.Text = "OFF"
        Me.lbl_ch6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch6h
        '
        Me.lbl_ch6h.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch6h.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch6h.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch6h.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ch6h.Location = New System.Drawing.Point(240, 208)
        Me.lbl_ch6h.Name = "lbl_ch6h"
        Me.lbl_ch6h.Size = New System.Drawing.Size(192, 16)
        Me.lbl_ch6h.TabIndex = 12
        Me.lbl_ch6h.Text = "CHANNEL 6"
        Me.lbl_ch6h.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch5
        '
        Me.lbl_ch5.BackColor = System.Drawing.Color.Black
        Me.lbl_ch5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch5.Font = New System.Drawing.Font("Arial Black", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch5.ForeColor = System.Drawing.Color.PaleGreen
        Me.lbl_ch5.Location = New System.Drawing.Point(24, 232)
        Me.lbl_ch5.Name = "lbl_ch5"
        Me.lbl_ch5.Size = New System.Drawing.Size(176, 56)
        Me.lbl_ch5.TabIndex = 9
        Me.lbl_ch5.Text = "OFF"
        Me.lbl_ch5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch5h
        '
        Me.lbl_ch5h.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch5h.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch5h.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch5h.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ch5h.Location = New System.Drawing.Point(16, 208)
        Me.lbl_ch5h.Name = "lbl_ch5h"
        Me.lbl_ch5h.Size = New System.Drawing.Size(192, 16)
        Me.lbl_ch5h.TabIndex = 10
        Me.lbl_ch5h.Text = "CHANNEL 5"
        Me.lbl_ch5h.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch4
        '
        Me.lbl_ch4.BackColor = System.Drawing.Color.Black
        Me.lbl_ch4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch4.Font = New System.Drawing.Font("Arial Black", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch4.ForeColor = System.Drawing.Color.PaleGreen
        Me.lbl_ch4.Location = New System.Drawing.Point(248, 128)
        Me.lbl_ch4.Name = "lbl_ch4"
        Me.lbl_ch4.Size = New System.Drawing.Size(176, 56)
        Me.lbl_ch4.TabIndex = 7
        Me.lbl_ch4.Text = "OFF"
        Me.lbl_ch4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch4h
        '
        Me.lbl_ch4h.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch4h.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch4h.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch4h.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ch4h.Location = New System.Drawing.Point(240, 104)
        Me.lbl_ch4h.Name = "lbl_ch4h"
        Me.lbl_ch4h.Size = New System.Drawing.Size(192, 16)
        Me.lbl_ch4h.TabIndex = 8
        Me.lbl_ch4h.Text = "CHANNEL 4"
        Me.lbl_ch4h.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch3
        '
        Me.lbl_ch3.BackColor = System.Drawing.Color.Black
        Me.lbl_ch3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch3.Font = New System.Drawing.Font("Arial Black", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch3.ForeColor = System.Drawing.Color.PaleGreen
        Me.lbl_ch3.Location = New System.Drawing.Point(24, 128)
        Me.lbl_ch3.Name = "lbl_ch3"
        Me.lbl_ch3.Size = New System.Drawing.Size(176, 56)
        Me.lbl_ch3.TabIndex = 5
        Me.lbl_ch3.Text = "0.00"
        Me.lbl_ch3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch3h
        '
        Me.lbl_ch3h.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch3h.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch3h.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch3h.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ch3h.Location = New System.Drawing.Point(16, 104)
        Me.lbl_ch3h.Name = "lbl_ch3h"
        Me.lbl_ch3h.Size = New System.Drawing.Size(192, 16)
        Me.lbl_ch3h.TabIndex = 6
        Me.lbl_ch3h.Text = "WIRE FEED SPEED"
        Me.lbl_ch3h.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch1
        '
        Me.lbl_ch1.BackColor = System.Drawing.Color.Black
        Me.lbl_ch1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch1.Font = New System.Drawing.Font("Arial Black", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch1.ForeColor = System.Drawing.Color.PaleGreen
        Me.lbl_ch1.Location = New System.Drawing.Point(24, 32)
        Me.lbl_ch1.Name = "lbl_ch1"
        Me.lbl_ch1.Size = New System.Drawing.Size(176, 56)
        Me.lbl_ch1.TabIndex = 3
        Me.lbl_ch1.Text = "0.0"
        Me.lbl_ch1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch2
        '
        Me.lbl_ch2.BackColor = System.Drawing.Color.Black
        Me.lbl_ch2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch2.Font = New System.Drawing.Font("Arial Black", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch2.ForeColor = System.Drawing.Color.PaleGreen
        Me.lbl_ch2.Location = New System.Drawing.Point(248, 32)
        Me.lbl_ch2.Name = "lbl_ch2"
        Me.lbl_ch2.Size = New System.Drawing.Size(176, 56)
        Me.lbl_ch2.TabIndex = 1
        Me.lbl_ch2.Text = "0"
        Me.lbl_ch2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch2h
        '
        Me.lbl_ch2h.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch2h.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch2h.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch2h.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ch2h.Location = New System.Drawing.Point(240, 8)
        Me.lbl_ch2h.Name = "lbl_ch2h"
        Me.lbl_ch2h.Size = New System.Drawing.Size(192, 16)
        Me.lbl_ch2h.TabIndex = 2
        Me.lbl_ch2h.Text = "ARC CURRENT"
        Me.lbl_ch2h.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ch7meter
        '
        Me.lbl_ch7meter.BackColor = System.Drawing.Color.DimGray
        Me.lbl_ch7meter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch7meter.Location = New System.Drawing.Point(16, 320)
        Me.lbl_ch7meter.Name = "lbl_ch7meter"
        Me.lbl_ch7meter.Size = New System.Drawing.Size(192, 72)
        Me.lbl_ch7meter.TabIndex = 18
        '
        'lbl_ch8meter
        '
        Me.lbl_ch8meter.BackColor = System.Drawing.Color.DimGray
        Me.lbl_ch8meter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch8meter.Location = New System.Drawing.Point(240, 320)
        Me.lbl_ch8meter.Name = "lbl_ch8meter"
        Me.lbl_ch8meter.Size = New System.Drawing.Size(192, 72)
        Me.lbl_ch8meter.TabIndex = 19
        '
        'lbl_ch6meter
        '
        Me.lbl_ch6meter.BackColor = System.Drawing.Color.DimGray
        Me.lbl_ch6meter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch6meter.Location = New System.Drawing.Point(240, 224)
        Me.lbl_ch6meter.Name = "lbl_ch6meter"
        Me.lbl_ch6meter.Size = New System.Drawing.Size(192, 72)
        Me.lbl_ch6meter.TabIndex = 20
        '
        'lbl_ch5meter
        '
        Me.lbl_ch5meter.BackColor = System.Drawing.Color.DimGray
        Me.lbl_ch5meter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch5meter.Location = New System.Drawing.Point(16, 224)
        Me.lbl_ch5meter.Name = "lbl_ch5meter"
        Me.lbl_ch5meter.Size = New System.Drawing.Size(192, 72)
        Me.lbl_ch5meter.TabIndex = 21
        '
        'lbl_ch4meter
        '
        Me.lbl_ch4meter.BackColor = System.Drawing.Color.DimGray
        Me.lbl_ch4meter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch4meter.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ch4meter.Location = New System.Drawing.Point(240, 120)
        Me.lbl_ch4meter.Name = "lbl_ch4meter"
        Me.lbl_ch4meter.Size = New System.Drawing.Size(192, 72)
        Me.lbl_ch4meter.TabIndex = 22
        '
        'lbl_wfsmeter
        '
        Me.lbl_wfsmeter.BackColor = System.Drawing.Color.DimGray
        Me.lbl_wfsmeter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_wfsmeter.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_wfsmeter.Location = New System.Drawing.Point(16, 120)
        Me.lbl_wfsmeter.Name = "lbl_wfsmeter"
        Me.lbl_wfsmeter.Size = New System.Drawing.Size(192, 72)
        Me.lbl_wfsmeter.TabIndex = 23
        '
        'lbl_ampmeter
        '
        Me.lbl_ampmeter.BackColor = System.Drawing.Color.DimGray
        Me.lbl_ampmeter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ampmeter.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ampmeter.Location = New System.Drawing.Point(240, 24)
        Me.lbl_ampmeter.Name = "lbl_ampmeter"
        Me.lbl_ampmeter.Size = New System.Drawing.Size(192, 72)
        Me.lbl_ampmeter.TabIndex = 24
        '
        'lbl_voltmeter
        '
        Me.lbl_voltmeter.BackColor = System.Drawing.Color.DimGray
        Me.lbl_voltmeter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_voltmeter.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_voltmeter.Location = New System.Drawing.Point(16, 24)
        Me.lbl_voltmeter.Name = "lbl_voltmeter"
        Me.lbl_voltmeter.Size = New System.Drawing.Size(192, 72)
        Me.lbl_voltmeter.TabIndex = 25
        '
        'lbl_ch1h
        '
        Me.lbl_ch1h.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_ch1h.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ch1h.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ch1h.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_ch1h.Location = New System.Drawing.Point(16, 8)
        Me.lbl_ch1h.Name = "lbl_ch1h"
        Me.lbl_ch1h.Size = New System.Drawing.Size(192, 16)
        Me.lbl_ch1h.TabIndex = 4
        Me.lbl_ch1h.Text = "ARC VOLTAGE"
        Me.lbl_ch1h.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timer_trigdel
        '
        '
        'timer_clock
        '
        Me.timer_clock.Enabled = True
        Me.timer_clock.Interval = 1000
        '
        'timer_wait
        '
        Me.timer_wait.Interval = 50
        '
        'timer_mainloop
        '
        '
        'lbl_mainheading
        '
        Me.lbl_mainheading.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_mainheading.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mainheading.ForeColor = System.Drawing.Color.White
        Me.lbl_mainheading.Location = New System.Drawing.Point(16, 8)
        Me.lbl_mainheading.Name = "lbl_mainheading"
        Me.lbl_mainheading.Size = New System.Drawing.Size(608, 24)
        Me.lbl_mainheading.TabIndex = 4
        Me.lbl_mainheading.Text = "PELREVEX 4000 V1.1 MAIN LOGGING MENU FOR PROCEDURE: PROCEDURE 1"
        Me.lbl_mainheading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timer_arcduration
        '
        Me.timer_arcduration.Enabled = True
        '
        'panel_graphmenu
        '
        Me.panel_graphmenu.BackColor = System.Drawing.Color.Transparent
        Me.panel_graphmenu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_graphmenu.Controls.Add(Me.cmd_viewtrends)
        Me.panel_graphmenu.Controls.Add(Me.cmd_chans5to8grf)
        Me.panel_graphmenu.Controls.Add(Me.cmd_zoomch1)
        Me.panel_graphmenu.Controls.Add(Me.cmd_zoomch2)
        Me.panel_graphmenu.Controls.Add(Me.cmd_zoomch3)
        Me.panel_graphmenu.Controls.Add(Me.cmd_zoomch4)
        Me.panel_graphmenu.Controls.Add(Me.cmd_unzoom)
        Me.panel_graphmenu.Controls.Add(Me.panel_gengrfstatus)
        Me.panel_graphmenu.Controls.Add(Me.lbl_status2)
        Me.panel_graphmenu.Controls.Add(Me.cmd_digital)
        Me.panel_graphmenu.Controls.Add(Me.lbl_optionsgrf)
        Me.panel_graphmenu.Location = New System.Drawing.Point(528, 2)
        Me.panel_graphmenu.Name = "panel_graphmenu"
        Me.panel_graphmenu.Size = New System.Drawing.Size(110, 476)
        Me.panel_graphmenu.TabIndex = 5
        Me.panel_graphmenu.Visible = False
        '
        'cmd_viewtrends
        '
        Me.cmd_viewtrends.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmd_viewtrends.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_viewtrends.Location = New System.Drawing.Point(4, 240)
        Me.cmd_viewtrends.Name = "cmd_viewtrends"
        Me.cmd_viewtrends.Size = New System.Drawing.Size(100, 32)
        Me.cmd_viewtrends.TabIndex = 40
        Me.cmd_viewtrends.Text = "VIEW TRENDS"
        '
        'cmd_chans5to8grf
        '
        Me.cmd_chans5to8grf.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmd_chans5to8grf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_chans5to8grf.Location = New System.Drawing.Point(4, 208)
        Me.cmd_chans5to8grf.Name = "cmd_chans5to8grf"
        Me.cmd_chans5to8grf.Size = New System.Drawing.Size(100, 32)
        Me.cmd_chans5to8grf.TabIndex = 39
        Me.cmd_chans5to8grf.Text = "VIEW          CHANS 5-8"
        '
        'cmd_zoomch1
        '
        Me.cmd_zoomch1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmd_zoomch1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_zoomch1.Location = New System.Drawing.Point(4, 48)
        Me.cmd_zoomch1.Name = "cmd_zoomch1"
        Me.cmd_zoomch1.Size = New System.Drawing.Size(100, 32)
        Me.cmd_zoomch1.TabIndex = 38
        Me.cmd_zoomch1.Text = "ZOOM 1"
        '
        'cmd_zoomch2
        '
        Me.cmd_zoomch2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmd_zoomch2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_zoomch2.Location = New System.Drawing.Point(4, 80)
        Me.cmd_zoomch2.Name = "cmd_zoomch2"
        Me.cmd_zoomch2.Size = New System.Drawing.Size(100, 32)
        Me.cmd_zoomch2.TabIndex = 37
        Me.cmd_zoomch2.Text = "ZOOM 2"
        '
        'cmd_zoomch3
        '
        Me.cmd_zoomch3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmd_zoomch3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_zoomch3.Location = New System.Drawing.Point(4, 112)
        Me.cmd_zoomch3.Name = "cmd_zoomch3"
        Me.cmd_zoomch3.Size = New System.Drawing.Size(100, 32)
        Me.cmd_zoomch3.TabIndex = 36
        Me.cmd_zoomch3.Text = "ZOOM 3"
        '
        'cmd_zoomch4
        '
        Me.cmd_zoomch4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmd_zoomch4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_zoomch4.Location = New System.Drawing.Point(4, 144)
        Me.cmd_zoomch4.Name = "cmd_zoomch4"
        Me.cmd_zoomch4.Size = New System.Drawing.Size(100, 32)
        Me.cmd_zoomch4.TabIndex = 35
        Me.cmd_zoomch4.Text = "ZOOM 4"
        '
        'cmd_unzoom
        '
        Me.cmd_unzoom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmd_unzoom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_unzoom.Location = New System.Drawing.Point(4, 176)
        Me.cmd_unzoom.Name = "cmd_unzoom"
        Me.cmd_unzoom.Size = New System.Drawing.Size(100, 32)
        Me.cmd_unzoom.TabIndex = 34
        Me.cmd_unzoom.Text = "MULTI VIEW "
        '
        'panel_gengrfstatus
        '
        Me.panel_gengrfstatus.BackColor = System.Drawing.Color.Black
        Me.panel_gengrfstatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_dategrf)
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_timegrf)
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_durationgrf)
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_messagegrf)
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_durationtitle)
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_arccountgrf)
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_arccounttitle)
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_orangefailgrf)
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_redfailgrf)
        Me.panel_gengrfstatus.Controls.Add(Me.lbl_failurestitle)
        Me.panel_gengrfstatus.Location = New System.Drawing.Point(4, 288)
        Me.panel_gengrfstatus.Name = "panel_gengrfstatus"
        Me.panel_gengrfstatus.Size = New System.Drawing.Size(100, 180)
        Me.panel_gengrfstatus.TabIndex = 11
        '
        'lbl_dategrf
        '
        Me.lbl_dategrf.BackColor = System.Drawing.Color.Gray
        Me.lbl_dategrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_dategrf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dategrf.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_dategrf.Location = New System.Drawing.Point(0, 160)
        Me.lbl_dategrf.Name = "lbl_dategrf"
        Me.lbl_dategrf.Size = New System.Drawing.Size(96, 16)
        Me.lbl_dategrf.TabIndex = 17
        Me.lbl_dategrf.Text = "Date: "
        Me.lbl_dategrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_timegrf
        '
        Me.lbl_timegrf.BackColor = System.Drawing.Color.Gray
        Me.lbl_timegrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_timegrf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_timegrf.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_timegrf.Location = New System.Drawing.Point(0, 144)
        Me.lbl_timegrf.Name = "lbl_timegrf"
        Me.lbl_timegrf.Size = New System.Drawing.Size(96, 16)
        Me.lbl_timegrf.TabIndex = 16
        Me.lbl_timegrf.Text = "Time: "
        Me.lbl_timegrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_durationgrf
        '
        Me.lbl_durationgrf.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_durationgrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_durationgrf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_durationgrf.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_durationgrf.Location = New System.Drawing.Point(0, 96)
        Me.lbl_durationgrf.Name = "lbl_durationgrf"
        Me.lbl_durationgrf.Size = New System.Drawing.Size(96, 16)
        Me.lbl_durationgrf.TabIndex = 15
        Me.lbl_durationgrf.Text = "0"
        Me.lbl_durationgrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_messagegrf
        '
        Me.lbl_messagegrf.BackColor = System.Drawing.Color.Black
        Me.lbl_messagegrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_messagegrf.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_messagegrf.Location = New System.Drawing.Point(0, 112)
        Me.lbl_messagegrf.Name = "lbl_messagegrf"
        Me.lbl_messagegrf.Size = New System.Drawing.Size(96, 32)
        Me.lbl_messagegrf.TabIndex = 14
        Me.lbl_messagegrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_durationtitle
        '
        Me.lbl_durationtitle.BackColor = System.Drawing.Color.Navy
        Me.lbl_durationtitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_durationtitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_durationtitle.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_durationtitle.Location = New System.Drawing.Point(0, 80)
        Me.lbl_durationtitle.Name = "lbl_durationtitle"
        Me.lbl_durationtitle.Size = New System.Drawing.Size(96, 16)
        Me.lbl_durationtitle.TabIndex = 13
        Me.lbl_durationtitle.Text = "DURATION: "
        Me.lbl_durationtitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_arccountgrf
        '
        Me.lbl_arccountgrf.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_arccountgrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_arccountgrf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arccountgrf.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_arccountgrf.Location = New System.Drawing.Point(0, 64)
        Me.lbl_arccountgrf.Name = "lbl_arccountgrf"
        Me.lbl_arccountgrf.Size = New System.Drawing.Size(96, 16)
        Me.lbl_arccountgrf.TabIndex = 12
        Me.lbl_arccountgrf.Text = "0"
        Me.lbl_arccountgrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_arccounttitle
        '
        Me.lbl_arccounttitle.BackColor = System.Drawing.Color.Navy
        Me.lbl_arccounttitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_arccounttitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arccounttitle.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_arccounttitle.Location = New System.Drawing.Point(0, 48)
        Me.lbl_arccounttitle.Name = "lbl_arccounttitle"
        Me.lbl_arccounttitle.Size = New System.Drawing.Size(96, 16)
        Me.lbl_arccounttitle.TabIndex = 11
        Me.lbl_arccounttitle.Text = "ARC COUNT: "
        Me.lbl_arccounttitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_orangefailgrf
        '
        Me.lbl_orangefailgrf.BackColor = System.Drawing.Color.DarkOrange
        Me.lbl_orangefailgrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_orangefailgrf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_orangefailgrf.ForeColor = System.Drawing.Color.White
        Me.lbl_orangefailgrf.Location = New System.Drawing.Point(0, 32)
        Me.lbl_orangefailgrf.Name = "lbl_orangefailgrf"
        Me.lbl_orangefailgrf.Size = New System.Drawing.Size(96, 16)
        Me.lbl_orangefailgrf.TabIndex = 10
        Me.lbl_orangefailgrf.Text = "0"
        Me.lbl_orangefailgrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_redfailgrf
        '
        Me.lbl_redfailgrf.BackColor = System.Drawing.Color.Red
        Me.lbl_redfailgrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_redfailgrf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_redfailgrf.ForeColor = System.Drawing.Color.White
        Me.lbl_redfailgrf.Location = New System.Drawing.Point(0, 16)
        Me.lbl_redfailgrf.Name = "lbl_redfailgrf"
        Me.lbl_redfailgrf.Size = New System.Drawing.Size(96, 16)
        Me.lbl_redfailgrf.TabIndex = 7
        Me.lbl_redfailgrf.Text = "0"
        Me.lbl_redfailgrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_failurestitle
        '
        Me.lbl_failurestitle.BackColor = System.Drawing.Color.Navy
        Me.lbl_failurestitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_failurestitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_failurestitle.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_failurestitle.Location = New System.Drawing.Point(0, 0)
        Me.lbl_failurestitle.Name = "lbl_failurestitle"
        Me.lbl_failurestitle.Size = New System.Drawing.Size(96, 16)
        Me.lbl_failurestitle.TabIndex = 4
        Me.lbl_failurestitle.Text = "FAILURES: "
        Me.lbl_failurestitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_status2
        '
        Me.lbl_status2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_status2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_status2.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_status2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_status2.Location = New System.Drawing.Point(4, 272)
        Me.lbl_status2.Name = "lbl_status2"
        Me.lbl_status2.Size = New System.Drawing.Size(100, 16)
        Me.lbl_status2.TabIndex = 10
        Me.lbl_status2.Text = "STATUS"
        Me.lbl_status2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_digital
        '
        Me.cmd_digital.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmd_digital.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_digital.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_digital.Location = New System.Drawing.Point(4, 16)
        Me.cmd_digital.Name = "cmd_digital"
        Me.cmd_digital.Size = New System.Drawing.Size(100, 32)
        Me.cmd_digital.TabIndex = 4
        Me.cmd_digital.Text = "DIGITAL"
        '
        'lbl_optionsgrf
        '
        Me.lbl_optionsgrf.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_optionsgrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_optionsgrf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_optionsgrf.ForeColor = System.Drawing.Color.Lime
        Me.lbl_optionsgrf.Location = New System.Drawing.Point(4, 0)
        Me.lbl_optionsgrf.Name = "lbl_optionsgrf"
        Me.lbl_optionsgrf.Size = New System.Drawing.Size(100, 16)
        Me.lbl_optionsgrf.TabIndex = 1
        Me.lbl_optionsgrf.Text = "Options"
        Me.lbl_optionsgrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel_graphs
        '
        Me.panel_graphs.BackColor = System.Drawing.Color.Transparent
        Me.panel_graphs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_graphs.Controls.Add(Me.WinChartViewer4)
        Me.panel_graphs.Controls.Add(Me.WinChartViewer3)
        Me.panel_graphs.Controls.Add(Me.WinChartViewer2)
        Me.panel_graphs.Controls.Add(Me.WinChartViewer1)
        Me.panel_graphs.Controls.Add(Me.lbl_graphtitle)
        Me.panel_graphs.Controls.Add(Me.WinChartViewer5)
        Me.panel_graphs.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.panel_graphs.Location = New System.Drawing.Point(2, 2)
        Me.panel_graphs.Name = "panel_graphs"
        Me.panel_graphs.Size = New System.Drawing.Size(520, 476)
        Me.panel_graphs.TabIndex = 6
        Me.panel_graphs.Visible = False
        '
        'WinChartViewer4
        '
        Me.WinChartViewer4.AutomaticDelay = 0
        Me.WinChartViewer4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WinChartViewer4.Location = New System.Drawing.Point(258, 246)
        Me.WinChartViewer4.Name = "WinChartViewer4"
        Me.WinChartViewer4.Size = New System.Drawing.Size(254, 222)
        Me.WinChartViewer4.TabIndex = 37
        Me.WinChartViewer4.TabStop = False
        '
        'WinChartViewer3
        '
        Me.WinChartViewer3.AutomaticDelay = 0
        Me.WinChartViewer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WinChartViewer3.Location = New System.Drawing.Point(4, 246)
        Me.WinChartViewer3.Name = "WinChartViewer3"
        Me.WinChartViewer3.Size = New System.Drawing.Size(254, 222)
        Me.WinChartViewer3.TabIndex = 36
        Me.WinChartViewer3.TabStop = False
        '
        'WinChartViewer2
        '
        Me.WinChartViewer2.AutomaticDelay = 0
        Me.WinChartViewer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WinChartViewer2.Location = New System.Drawing.Point(258, 24)
        Me.WinChartViewer2.Name = "WinChartViewer2"
        Me.WinChartViewer2.Size = New System.Drawing.Size(254, 222)
        Me.WinChartViewer2.TabIndex = 35
        Me.WinChartViewer2.TabStop = False
        '
        'WinChartViewer1
        '
        Me.WinChartViewer1.AutomaticDelay = 0
        Me.WinChartViewer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WinChartViewer1.Location = New System.Drawing.Point(4, 24)
        Me.WinChartViewer1.Name = "WinChartViewer1"
        Me.WinChartViewer1.Size = New System.Drawing.Size(254, 222)
        Me.WinChartViewer1.TabIndex = 34
        Me.WinChartViewer1.TabStop = False
        '
        'lbl_graphtitle
        '
        Me.lbl_graphtitle.BackColor = System.Drawing.Color.Yellow
        Me.lbl_graphtitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_graphtitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_graphtitle.Location = New System.Drawing.Point(4, 4)
        Me.lbl_graphtitle.Name = "lbl_graphtitle"
        Me.lbl_graphtitle.Size = New System.Drawing.Size(508, 16)
        Me.lbl_graphtitle.TabIndex = 33
        Me.lbl_graphtitle.Text = "STANDARD TRANSIENT WAVEFORMS FOR PROCEDURE: PROCEDURE 1"
        Me.lbl_graphtitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WinChartViewer5
        '
        Me.WinChartViewer5.AutomaticDelay = 0
        Me.WinChartViewer5.Location = New System.Drawing.Point(4, 16)
        Me.WinChartViewer5.Name = "WinChartViewer5"
        Me.WinChartViewer5.Size = New System.Drawing.Size(508, 444)
        Me.WinChartViewer5.TabIndex = 38
        Me.WinChartViewer5.TabStop = False
        Me.WinChartViewer5.Visible = False
        '
        'timer_blkintv
        '
        '
        'frm_main
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.panel_graphs)
        Me.Controls.Add(Me.panel_graphmenu)
        Me.Controls.Add(Me.panel_digitaldisplay)
        Me.Controls.Add(Me.panel_digitaloptions)
        Me.Controls.Add(Me.lbl_mainheading)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.MinimizeBox = False
        Me.Name = "frm_main"
        Me.Text = "PELREVEX 4000 Main Menu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_digitaloptions.ResumeLayout(False)
        Me.panel_digstatus.ResumeLayout(False)
        Me.panel_digitaldisplay.ResumeLayout(False)
        Me.panel_graphmenu.ResumeLayout(False)
        Me.panel_gengrfstatus.ResumeLayout(False)
        Me.panel_graphs.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
