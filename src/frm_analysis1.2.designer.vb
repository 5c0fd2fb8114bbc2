Partial Public Class frm_analysis1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_analysis1))
        Me.panel_digitaloptions = New System.Windows.Forms.Panel
        Me.cmd_viewsettings = New System.Windows.Forms.Button
        Me.cmd_replaymodeman = New System.Windows.Forms.Button
        Me.cmd_nextblock = New System.Windows.Forms.Button
        Me.lbl_replaytitle = New System.Windows.Forms.Label
        Me.cmd_nextmode = New System.Windows.Forms.Button
        Me.cmd_prevmode = New System.Windows.Forms.Button
        Me.lbl_viewoption = New System.Windows.Forms.Label
        Me.lbl_viewmode = New System.Windows.Forms.Label
        Me.cmd_load = New System.Windows.Forms.Button
        Me.lbl_selarcno = New System.Windows.Forms.Label
        Me.cmd_nextarc = New System.Windows.Forms.Button
        Me.lbl_arcno = New System.Windows.Forms.Label
        Me.cmd_prevarc = New System.Windows.Forms.Button
        Me.cmd_procsumm = New System.Windows.Forms.Button
        Me.cmd_waveform = New System.Windows.Forms.Button
        Me.cmd_prevblock = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmd_returntomain = New System.Windows.Forms.Button
        Me.panel_graphoptions = New System.Windows.Forms.Panel
        Me.cmd_dataexport = New System.Windows.Forms.Button
        Me.cmd_print = New System.Windows.Forms.Button
        Me.cmd_zoomnext = New System.Windows.Forms.Button
        Me.cmd_zoomprev = New System.Windows.Forms.Button
        Me.lbl_zoomreqd = New System.Windows.Forms.Label
        Me.lbl_zoommodetitle = New System.Windows.Forms.Label
        Me.cmd_blocknext = New System.Windows.Forms.Button
        Me.cmd_blockprev = New System.Windows.Forms.Button
        Me.lbl_replattitle = New System.Windows.Forms.Label
        Me.cmd_arcnonext = New System.Windows.Forms.Button
        Me.cmd_arcnoprev = New System.Windows.Forms.Button
        Me.lbl_arcnum = New System.Windows.Forms.Label
        Me.lbl_arcnotitle = New System.Windows.Forms.Label
        Me.cmd_optionnext = New System.Windows.Forms.Button
        Me.lbl_opttiltle = New System.Windows.Forms.Label
        Me.cmd_optionprev = New System.Windows.Forms.Button
        Me.lbl_messagegrf = New System.Windows.Forms.Label
        Me.cmd_replaymode = New System.Windows.Forms.Button
        Me.cmd_digital = New System.Windows.Forms.Button
        Me.lbl_optionsgrf = New System.Windows.Forms.Label
        Me.panel_digitaldisplay = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.lbl_msg = New System.Windows.Forms.Label
        Me.lbl_blocknum = New System.Windows.Forms.Label
        Me.lbl_rms8 = New System.Windows.Forms.Label
        Me.lbl_rms6 = New System.Windows.Forms.Label
        Me.lbl_rms5 = New System.Windows.Forms.Label
        Me.lbl_rms4 = New System.Windows.Forms.Label
        Me.lbl_rms3 = New System.Windows.Forms.Label
        Me.lbl_rms2 = New System.Windows.Forms.Label
        Me.lbl_rms1 = New System.Windows.Forms.Label
        Me.lbl_rms7 = New System.Windows.Forms.Label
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
        Me.lbl_mainheading = New System.Windows.Forms.Label
        Me.panel_graphs = New System.Windows.Forms.Panel
        Me.WinChartViewer4 = New ChartDirector.WinChartViewer
        Me.WinChartViewer3 = New ChartDirector.WinChartViewer
        Me.WinChartViewer2 = New ChartDirector.WinChartViewer
        Me.WinChartViewer1 = New ChartDirector.WinChartViewer
        Me.WinChartViewer5 = New ChartDirector.WinChartViewer
        Me.lbl_msg2 = New System.Windows.Forms.Label
        Me.lbl_graphtitle = New System.Windows.Forms.Label
        Me.timer_restoreoption = New System.Windows.Forms.Timer(Me.components)
        Me.timer_delay = New System.Windows.Forms.Timer(Me.components)
        Me.panel_displaysettings = New System.Windows.Forms.Panel
        Me.lbl_alarm2max8 = New System.Windows.Forms.Label
        Me.lbl_alarm2max7 = New System.Windows.Forms.Label
        Me.lbl_alarm2max6 = New System.Windows.Forms.Label
        Me.lbl_alarm2max5 = New System.Windows.Forms.Label
        Me.lbl_alarm2max4 = New System.Windows.Forms.Label
        Me.lbl_alarm2max3 = New System.Windows.Forms.Label
        Me.lbl_alarm2max2 = New System.Windows.Forms.Label
        Me.lbl_alarm2max1 = New System.Windows.Forms.Label
        Me.lbl_alarm2min8 = New System.Windows.Forms.Label
        Me.lbl_alarm2min7 = New System.Windows.Forms.Label
        Me.lbl_alarm2min6 = New System.Windows.Forms.Label
        Me.lbl_alarm2min5 = New System.Windows.Forms.Label
        Me.lbl_alarm2min4 = New System.Windows.Forms.Label
        Me.lbl_alarm2min3 = New System.Windows.Forms.Label
        Me.lbl_alarm2min2 = New System.Windows.Forms.Label
        Me.lbl_alarm2min1 = New System.Windows.Forms.Label
        Me.lbl_alarm1max8 = New System.Windows.Forms.Label
        Me.lbl_alarm1max7 = New System.Windows.Forms.Label
        Me.lbl_alarm1max6 = New System.Windows.Forms.Label
        Me.lbl_alarm1max5 = New System.Windows.Forms.Label
        Me.lbl_alarm1max4 = New System.Windows.Forms.Label
        Me.lbl_alarm1max3 = New System.Windows.Forms.Label
        Me.lbl_alarm1max2 = New System.Windows.Forms.Label
        Me.lbl_alarm1max1 = New System.Windows.Forms.Label
        Me.lbl_alarm1min8 = New System.Windows.Forms.Label
        Me.lbl_alarm1min7 = New System.Windows.Forms.Label
        Me.lbl_alarm1min6 = New System.Windows.Forms.Label
        Me.lbl_alarm1min5 = New System.Windows.Forms.Label
        Me.lbl_alarm1min4 = New System.Windows.Forms.Label
        Me.lbl_alarm1min3 = New System.Windows.Forms.Label
        Me.lbl_alarm1min2 = New System.Windows.Forms.Label
        Me.lbl_alarm1min1 = New System.Windows.Forms.Label
        Me.lbl_chname8 = New System.Windows.Forms.Label
        Me.lbl_chname7 = New System.Windows.Forms.Label
        Me.lbl_chname6 = New System.Windows.Forms.Label
        Me.lbl_chname5 = New System.Windows.Forms.Label
        Me.lbl_chname4 = New System.Windows.Forms.Label
        Me.lbl_chname3 = New System.Windows.Forms.Label
        Me.lbl_chname2 = New System.Windows.Forms.Label
        Me.lbl_chname1 = New System.Windows.Forms.Label
        Me.lbl_alarm2maxhead = New System.Windows.Forms.Label
        Me.lbl_alarm2minhead = New System.Windows.Forms.Label
        Me.lbl_alarm1maxhead = New System.Windows.Forms.Label
        Me.lbl_alarm1minhead = New System.Windows.Forms.Label
        Me.lbl_chhead = New System.Windows.Forms.Label
        Me.lbl_chanset = New System.Windows.Forms.Label
        Me.lbl_trigdel = New System.Windows.Forms.Label
        Me.lbl_trigdelhead = New System.Windows.Forms.Label
        Me.lbl_trigch = New System.Windows.Forms.Label
        Me.lbl_trigchhead = New System.Windows.Forms.Label
        Me.lbl_srate = New System.Windows.Forms.Label
        Me.lbl_sratehead = New System.Windows.Forms.Label
        Me.lbl_blkint = New System.Windows.Forms.Label
        Me.lbl_blkinthead = New System.Windows.Forms.Label
        Me.lbl_blksize = New System.Windows.Forms.Label
        Me.lbl_blksizehead = New System.Windows.Forms.Label
        Me.lbl_dsave = New System.Windows.Forms.Label
        Me.lbl_dsavehead = New System.Windows.Forms.Label
        Me.lbl_wproc = New System.Windows.Forms.Label
        Me.lbl_wprochead = New System.Windows.Forms.Label
        Me.lbl_descrip = New System.Windows.Forms.Label
        Me.lbl_descriphead = New System.Windows.Forms.Label
        Me.lbl_refno = New System.Windows.Forms.Label
        Me.lbl_refnohead = New System.Windows.Forms.Label
        Me.lbl_operatorname = New System.Windows.Forms.Label
        Me.lbl_operatornamehead = New System.Windows.Forms.Label
        Me.lbl_procname = New System.Windows.Forms.Label
        Me.lbl_procnamehead = New System.Windows.Forms.Label
        Me.lbl_settingstitle = New System.Windows.Forms.Label
        Me.panel_digitaloptions.SuspendLayout()
        Me.panel_graphoptions.SuspendLayout()
        Me.panel_digitaldisplay.SuspendLayout()
        Me.panel_graphs.SuspendLayout()
        Me.panel_displaysettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_digitaloptions
        '
        Me.panel_digitaloptions.BackColor = System.Drawing.Color.Transparent
        Me.panel_digitaloptions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_digitaloptions.Controls.Add(Me.cmd_viewsettings)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_replaymodeman)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_nextblock)
        Me.panel_digitaloptions.Controls.Add(Me.lbl_replaytitle)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_nextmode)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_prevmode)
        Me.panel_digitaloptions.Controls.Add(Me.lbl_viewoption)
        Me.panel_digitaloptions.Controls.Add(Me.lbl_viewmode)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_load)
        Me.panel_digitaloptions.Controls.Add(Me.lbl_selarcno)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_nextarc)
        Me.panel_digitaloptions.Controls.Add(Me.lbl_arcno)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_prevarc)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_procsumm)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_waveform)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_prevblock)
        Me.panel_digitaloptions.Controls.Add(Me.Label17)
        Me.panel_digitaloptions.Controls.Add(Me.cmd_returntomain)
        Me.panel_digitaloptions.Location = New System.Drawing.Point(472, 32)
        Me.panel_digitaloptions.Name = "panel_digitaloptions"
        Me.panel_digitaloptions.Size = New System.Drawing.Size(152, 432)
        Me.panel_digitaloptions.TabIndex = 4
        '
        'cmd_viewsettings
        '
        Me.cmd_viewsettings.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_viewsettings.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_viewsettings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_viewsettings.Location = New System.Drawing.Point(8, 328)
        Me.cmd_viewsettings.Name = "cmd_viewsettings"
        Me.cmd_viewsettings.Size = New System.Drawing.Size(136, 32)
        Me.cmd_viewsettings.TabIndex = 52
        Me.cmd_viewsettings.Text = "VIEW PROCEDURE CONFIGURATION"
        '
        'cmd_replaymodeman
        '
        Me.cmd_replaymodeman.BackColor = System.Drawing.Color.SteelBlue
        Me.cmd_replaymodeman.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_replaymodeman.ForeColor = System.Drawing.Color.White
        Me.cmd_replaymodeman.Location = New System.Drawing.Point(8, 200)
        Me.cmd_replaymodeman.Name = "cmd_replaymodeman"
        Me.cmd_replaymodeman.Size = New System.Drawing.Size(136, 24)
        Me.cmd_replaymodeman.TabIndex = 51
        Me.cmd_replaymodeman.Text = "MANUAL"
        '
        'cmd_nextblock
        '
        Me.cmd_nextblock.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_nextblock.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_nextblock.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_nextblock.Location = New System.Drawing.Point(76, 224)
        Me.cmd_nextblock.Name = "cmd_nextblock"
        Me.cmd_nextblock.Size = New System.Drawing.Size(68, 32)
        Me.cmd_nextblock.TabIndex = 50
        Me.cmd_nextblock.Text = ">>"
        '
        'lbl_replaytitle
        '
        Me.lbl_replaytitle.BackColor = System.Drawing.Color.White
        Me.lbl_replaytitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_replaytitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_replaytitle.ForeColor = System.Drawing.Color.Red
        Me.lbl_replaytitle.Location = New System.Drawing.Point(8, 184)
        Me.lbl_replaytitle.Name = "lbl_replaytitle"
        Me.lbl_replaytitle.Size = New System.Drawing.Size(136, 16)
        Me.lbl_replaytitle.TabIndex = 48
        Me.lbl_replaytitle.Text = "VIEW BLOCK:"
        Me.lbl_replaytitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_nextmode
        '
        Me.cmd_nextmode.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_nextmode.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_nextmode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_nextmode.Location = New System.Drawing.Point(76, 64)
        Me.cmd_nextmode.Name = "cmd_nextmode"
        Me.cmd_nextmode.Size = New System.Drawing.Size(68, 32)
        Me.cmd_nextmode.TabIndex = 46
        Me.cmd_nextmode.Text = "NEXT"
        '
        'cmd_prevmode
        '
        Me.cmd_prevmode.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_prevmode.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_prevmode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_prevmode.Location = New System.Drawing.Point(8, 64)
        Me.cmd_prevmode.Name = "cmd_prevmode"
        Me.cmd_prevmode.Size = New System.Drawing.Size(68, 32)
        Me.cmd_prevmode.TabIndex = 45
        Me.cmd_prevmode.Text = "PREV"
        '
        'lbl_viewoption
        '
        Me.lbl_viewoption.BackColor = System.Drawing.Color.DarkCyan
        Me.lbl_viewoption.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_viewoption.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_viewoption.ForeColor = System.Drawing.Color.Lime
        Me.lbl_viewoption.Location = New System.Drawing.Point(8, 32)
        Me.lbl_viewoption.Name = "lbl_viewoption"
        Me.lbl_viewoption.Size = New System.Drawing.Size(136, 32)
        Me.lbl_viewoption.TabIndex = 44
        Me.lbl_viewoption.Text = "BLOCK AVERAGES"
        Me.lbl_viewoption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_viewmode
        '
        Me.lbl_viewmode.BackColor = System.Drawing.Color.MintCream
        Me.lbl_viewmode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_viewmode.ForeColor = System.Drawing.Color.Red
        Me.lbl_viewmode.Location = New System.Drawing.Point(8, 16)
        Me.lbl_viewmode.Name = "lbl_viewmode"
        Me.lbl_viewmode.Size = New System.Drawing.Size(136, 16)
        Me.lbl_viewmode.TabIndex = 43
        Me.lbl_viewmode.Text = "SELECT VIEW OPTION:"
        Me.lbl_viewmode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_load
        '
        Me.cmd_load.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_load.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_load.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_load.Location = New System.Drawing.Point(8, 360)
        Me.cmd_load.Name = "cmd_load"
        Me.cmd_load.Size = New System.Drawing.Size(136, 32)
        Me.cmd_load.TabIndex = 16
        Me.cmd_load.Text = "DATA MANAGEMENT"
        '
        'lbl_selarcno
        '
        Me.lbl_selarcno.BackColor = System.Drawing.Color.White
        Me.lbl_selarcno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_selarcno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_selarcno.ForeColor = System.Drawing.Color.Red
        Me.lbl_selarcno.Location = New System.Drawing.Point(8, 104)
        Me.lbl_selarcno.Name = "lbl_selarcno"
        Me.lbl_selarcno.Size = New System.Drawing.Size(136, 16)
        Me.lbl_selarcno.TabIndex = 13
        Me.lbl_selarcno.Text = "ARC NUMBER:"
        Me.lbl_selarcno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_nextarc
        '
        Me.cmd_nextarc.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_nextarc.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_nextarc.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_nextarc.Location = New System.Drawing.Point(76, 144)
        Me.cmd_nextarc.Name = "cmd_nextarc"
        Me.cmd_nextarc.Size = New System.Drawing.Size(68, 32)
        Me.cmd_nextarc.TabIndex = 12
        Me.cmd_nextarc.Text = ">>"
        '
        'lbl_arcno
        '
        Me.lbl_arcno.BackColor = System.Drawing.Color.MediumAquamarine
        Me.lbl_arcno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_arcno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arcno.Location = New System.Drawing.Point(8, 120)
        Me.lbl_arcno.Name = "lbl_arcno"
        Me.lbl_arcno.Size = New System.Drawing.Size(136, 24)
        Me.lbl_arcno.TabIndex = 11
        Me.lbl_arcno.Text = "1"
        Me.lbl_arcno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_prevarc
        '
        Me.cmd_prevarc.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_prevarc.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_prevarc.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_prevarc.Location = New System.Drawing.Point(8, 144)
        Me.cmd_prevarc.Name = "cmd_prevarc"
        Me.cmd_prevarc.Size = New System.Drawing.Size(68, 32)
        Me.cmd_prevarc.TabIndex = 10
        Me.cmd_prevarc.Text = "<<"
        '
        'cmd_procsumm
        '
        Me.cmd_procsumm.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_procsumm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_procsumm.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_procsumm.Location = New System.Drawing.Point(8, 296)
        Me.cmd_procsumm.Name = "cmd_procsumm"
        Me.cmd_procsumm.Size = New System.Drawing.Size(136, 32)
        Me.cmd_procsumm.TabIndex = 6
        Me.cmd_procsumm.Text = "VIEW PROCEDURE SUMMARY"
        '
        'cmd_waveform
        '
        Me.cmd_waveform.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_waveform.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_waveform.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_waveform.Location = New System.Drawing.Point(8, 264)
        Me.cmd_waveform.Name = "cmd_waveform"
        Me.cmd_waveform.Size = New System.Drawing.Size(136, 32)
        Me.cmd_waveform.TabIndex = 4
        Me.cmd_waveform.Text = "VIEW WAVEFORMS"
        '
        'cmd_prevblock
        '
        Me.cmd_prevblock.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_prevblock.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_prevblock.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_prevblock.Location = New System.Drawing.Point(8, 224)
        Me.cmd_prevblock.Name = "cmd_prevblock"
        Me.cmd_prevblock.Size = New System.Drawing.Size(68, 32)
        Me.cmd_prevblock.TabIndex = 2
        Me.cmd_prevblock.Text = "<<"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Lime
        Me.Label17.Location = New System.Drawing.Point(8, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 16)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Options"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_returntomain
        '
        Me.cmd_returntomain.BackColor = System.Drawing.Color.PowderBlue
        Me.cmd_returntomain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_returntomain.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_returntomain.Location = New System.Drawing.Point(8, 392)
        Me.cmd_returntomain.Name = "cmd_returntomain"
        Me.cmd_returntomain.Size = New System.Drawing.Size(136, 32)
        Me.cmd_returntomain.TabIndex = 0
        Me.cmd_returntomain.Text = "< RETURN TO MAIN"
        '
        'panel_graphoptions
        '
        Me.panel_graphoptions.BackColor = System.Drawing.Color.Transparent
        Me.panel_graphoptions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_graphoptions.Controls.Add(Me.cmd_dataexport)
        Me.panel_graphoptions.Controls.Add(Me.cmd_print)
        Me.panel_graphoptions.Controls.Add(Me.cmd_zoomnext)
        Me.panel_graphoptions.Controls.Add(Me.cmd_zoomprev)
        Me.panel_graphoptions.Controls.Add(Me.lbl_zoomreqd)
        Me.panel_graphoptions.Controls.Add(Me.lbl_zoommodetitle)
        Me.panel_graphoptions.Controls.Add(Me.cmd_blocknext)
        Me.panel_graphoptions.Controls.Add(Me.cmd_blockprev)
        Me.panel_graphoptions.Controls.Add(Me.lbl_replattitle)
        Me.panel_graphoptions.Controls.Add(Me.cmd_arcnonext)
        Me.panel_graphoptions.Controls.Add(Me.cmd_arcnoprev)
        Me.panel_graphoptions.Controls.Add(Me.lbl_arcnum)
        Me.panel_graphoptions.Controls.Add(Me.lbl_arcnotitle)
        Me.panel_graphoptions.Controls.Add(Me.cmd_optionnext)
        Me.panel_graphoptions.Controls.Add(Me.lbl_opttiltle)
        Me.panel_graphoptions.Controls.Add(Me.cmd_optionprev)
        Me.panel_graphoptions.Controls.Add(Me.lbl_messagegrf)
        Me.panel_graphoptions.Controls.Add(Me.cmd_replaymode)
        Me.panel_graphoptions.Controls.Add(Me.cmd_digital)
        Me.panel_graphoptions.Controls.Add(Me.lbl_optionsgrf)
        Me.panel_graphoptions.Location = New System.Drawing.Point(528, 2)
        Me.panel_graphoptions.Name = "panel_graphoptions"
        Me.panel_graphoptions.Size = New System.Drawing.Size(110, 476)
        Me.panel_graphoptions.TabIndex = 6
        Me.panel_graphoptions.Visible = False
        '
        'cmd_dataexport
        '
        Me.cmd_dataexport.BackColor = System.Drawing.Color.Beige
        Me.cmd_dataexport.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_dataexport.Location = New System.Drawing.Point(3, 376)
        Me.cmd_dataexport.Name = "cmd_dataexport"
        Me.cmd_dataexport.Size = New System.Drawing.Size(100, 32)
        Me.cmd_dataexport.TabIndex = 61
        Me.cmd_dataexport.Text = "DATA EXPORT OPTIONS"
        '
        'cmd_print
        '
        Me.cmd_print.BackColor = System.Drawing.Color.Beige
        Me.cmd_print.Enabled = False
        Me.cmd_print.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_print.Location = New System.Drawing.Point(3, 408)
        Me.cmd_print.Name = "cmd_print"
        Me.cmd_print.Size = New System.Drawing.Size(100, 32)
        Me.cmd_print.TabIndex = 60
        '
        'cmd_zoomnext
        '
        Me.cmd_zoomnext.BackColor = System.Drawing.Color.Beige
        Me.cmd_zoomnext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_zoomnext.Location = New System.Drawing.Point(53, 336)
        Me.cmd_zoomnext.Name = "cmd_zoomnext"
        Me.cmd_zoomnext.Size = New System.Drawing.Size(50, 32)
        Me.cmd_zoomnext.TabIndex = 59
        Me.cmd_zoomnext.Text = ">>"
        '
        'cmd_zoomprev
        '
        Me.cmd_zoomprev.BackColor = System.Drawing.Color.Beige
        Me.cmd_zoomprev.Enabled = False
        Me.cmd_zoomprev.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_zoomprev.Location = New System.Drawing.Point(3, 336)
        Me.cmd_zoomprev.Name = "cmd_zoomprev"
        Me.cmd_zoomprev.Size = New System.Drawing.Size(50, 32)
        Me.cmd_zoomprev.TabIndex = 58
        Me.cmd_zoomprev.Text = "<<"
        '
        'lbl_zoomreqd
        '
        Me.lbl_zoomreqd.BackColor = System.Drawing.Color.Black
        Me.lbl_zoomreqd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_zoomreqd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zoomreqd.ForeColor = System.Drawing.Color.Lime
        Me.lbl_zoomreqd.Location = New System.Drawing.Point(3, 288)
        Me.lbl_zoomreqd.Name = "lbl_zoomreqd"
        Me.lbl_zoomreqd.Size = New System.Drawing.Size(100, 48)
        Me.lbl_zoomreqd.TabIndex = 57
        Me.lbl_zoomreqd.Text = "DISPLAY CHANNELS 1-4"
        Me.lbl_zoomreqd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_zoommodetitle
        '
        Me.lbl_zoommodetitle.BackColor = System.Drawing.Color.SeaGreen
        Me.lbl_zoommodetitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_zoommodetitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zoommodetitle.ForeColor = System.Drawing.Color.White
        Me.lbl_zoommodetitle.Location = New System.Drawing.Point(3, 272)
        Me.lbl_zoommodetitle.Name = "lbl_zoommodetitle"
        Me.lbl_zoommodetitle.Size = New System.Drawing.Size(100, 16)
        Me.lbl_zoommodetitle.TabIndex = 56
        Me.lbl_zoommodetitle.Text = "ZOOM MODE:"
        Me.lbl_zoommodetitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_blocknext
        '
        Me.cmd_blocknext.BackColor = System.Drawing.Color.LightYellow
        Me.cmd_blocknext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blocknext.Location = New System.Drawing.Point(53, 236)
        Me.cmd_blocknext.Name = "cmd_blocknext"
        Me.cmd_blocknext.Size = New System.Drawing.Size(50, 32)
        Me.cmd_blocknext.TabIndex = 55
        Me.cmd_blocknext.Text = ">>"
        '
        'cmd_blockprev
        '
        Me.cmd_blockprev.BackColor = System.Drawing.Color.LightYellow
        Me.cmd_blockprev.Enabled = False
        Me.cmd_blockprev.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_blockprev.Location = New System.Drawing.Point(3, 236)
        Me.cmd_blockprev.Name = "cmd_blockprev"
        Me.cmd_blockprev.Size = New System.Drawing.Size(50, 32)
        Me.cmd_blockprev.TabIndex = 54
        Me.cmd_blockprev.Text = "<<"
        '
        'lbl_replattitle
        '
        Me.lbl_replattitle.BackColor = System.Drawing.Color.SeaGreen
        Me.lbl_replattitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_replattitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_replattitle.ForeColor = System.Drawing.Color.White
        Me.lbl_replattitle.Location = New System.Drawing.Point(3, 188)
        Me.lbl_replattitle.Name = "lbl_replattitle"
        Me.lbl_replattitle.Size = New System.Drawing.Size(100, 16)
        Me.lbl_replattitle.TabIndex = 53
        Me.lbl_replattitle.Text = "SELECT BLOCK:"
        Me.lbl_replattitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_arcnonext
        '
        Me.cmd_arcnonext.BackColor = System.Drawing.Color.Beige
        Me.cmd_arcnonext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_arcnonext.Location = New System.Drawing.Point(53, 152)
        Me.cmd_arcnonext.Name = "cmd_arcnonext"
        Me.cmd_arcnonext.Size = New System.Drawing.Size(50, 32)
        Me.cmd_arcnonext.TabIndex = 52
        Me.cmd_arcnonext.Text = ">>"
        '
        'cmd_arcnoprev
        '
        Me.cmd_arcnoprev.BackColor = System.Drawing.Color.Beige
        Me.cmd_arcnoprev.Enabled = False
        Me.cmd_arcnoprev.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_arcnoprev.Location = New System.Drawing.Point(3, 152)
        Me.cmd_arcnoprev.Name = "cmd_arcnoprev"
        Me.cmd_arcnoprev.Size = New System.Drawing.Size(50, 32)
        Me.cmd_arcnoprev.TabIndex = 51
        Me.cmd_arcnoprev.Text = "<<"
        '
        'lbl_arcnum
        '
        Me.lbl_arcnum.BackColor = System.Drawing.Color.Black
        Me.lbl_arcnum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_arcnum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arcnum.ForeColor = System.Drawing.Color.Lime
        Me.lbl_arcnum.Location = New System.Drawing.Point(3, 132)
        Me.lbl_arcnum.Name = "lbl_arcnum"
        Me.lbl_arcnum.Size = New System.Drawing.Size(100, 20)
        Me.lbl_arcnum.TabIndex = 50
        Me.lbl_arcnum.Text = "1"
        Me.lbl_arcnum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_arcnotitle
        '
        Me.lbl_arcnotitle.BackColor = System.Drawing.Color.SeaGreen
        Me.lbl_arcnotitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_arcnotitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_arcnotitle.ForeColor = System.Drawing.Color.White
        Me.lbl_arcnotitle.Location = New System.Drawing.Point(3, 116)
        Me.lbl_arcnotitle.Name = "lbl_arcnotitle"
        Me.lbl_arcnotitle.Size = New System.Drawing.Size(100, 16)
        Me.lbl_arcnotitle.TabIndex = 49
        Me.lbl_arcnotitle.Text = "ARC NUMBER:"
        Me.lbl_arcnotitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_optionnext
        '
        Me.cmd_optionnext.BackColor = System.Drawing.Color.LightYellow
        Me.cmd_optionnext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_optionnext.Location = New System.Drawing.Point(53, 80)
        Me.cmd_optionnext.Name = "cmd_optionnext"
        Me.cmd_optionnext.Size = New System.Drawing.Size(50, 32)
        Me.cmd_optionnext.TabIndex = 48
        Me.cmd_optionnext.Text = "NEXT"
        '
        'lbl_opttiltle
        '
        Me.lbl_opttiltle.BackColor = System.Drawing.Color.SeaGreen
        Me.lbl_opttiltle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_opttiltle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_opttiltle.ForeColor = System.Drawing.Color.White
        Me.lbl_opttiltle.Location = New System.Drawing.Point(3, 16)
        Me.lbl_opttiltle.Name = "lbl_opttiltle"
        Me.lbl_opttiltle.Size = New System.Drawing.Size(100, 16)
        Me.lbl_opttiltle.TabIndex = 47
        Me.lbl_opttiltle.Text = "VIEW OPTION:"
        Me.lbl_opttiltle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_optionprev
        '
        Me.cmd_optionprev.BackColor = System.Drawing.Color.LightYellow
        Me.cmd_optionprev.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_optionprev.Location = New System.Drawing.Point(3, 80)
        Me.cmd_optionprev.Name = "cmd_optionprev"
        Me.cmd_optionprev.Size = New System.Drawing.Size(50, 32)
        Me.cmd_optionprev.TabIndex = 44
        Me.cmd_optionprev.Text = "PREV"
        '
        'lbl_messagegrf
        '
        Me.lbl_messagegrf.BackColor = System.Drawing.Color.DarkCyan
        Me.lbl_messagegrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_messagegrf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_messagegrf.ForeColor = System.Drawing.Color.Lime
        Me.lbl_messagegrf.Location = New System.Drawing.Point(3, 32)
        Me.lbl_messagegrf.Name = "lbl_messagegrf"
        Me.lbl_messagegrf.Size = New System.Drawing.Size(100, 48)
        Me.lbl_messagegrf.TabIndex = 41
        Me.lbl_messagegrf.Text = "BLOCK AVERAGES"
        Me.lbl_messagegrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_replaymode
        '
        Me.cmd_replaymode.BackColor = System.Drawing.Color.Beige
        Me.cmd_replaymode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_replaymode.Location = New System.Drawing.Point(3, 204)
        Me.cmd_replaymode.Name = "cmd_replaymode"
        Me.cmd_replaymode.Size = New System.Drawing.Size(100, 32)
        Me.cmd_replaymode.TabIndex = 36
        Me.cmd_replaymode.Text = "MANUAL"
        '
        'cmd_digital
        '
        Me.cmd_digital.BackColor = System.Drawing.Color.Beige
        Me.cmd_digital.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_digital.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmd_digital.Location = New System.Drawing.Point(3, 437)
        Me.cmd_digital.Name = "cmd_digital"
        Me.cmd_digital.Size = New System.Drawing.Size(100, 32)
        Me.cmd_digital.TabIndex = 4
        Me.cmd_digital.Text = "DIGITAL"
        '
        'lbl_optionsgrf
        '
        Me.lbl_optionsgrf.BackColor = System.Drawing.Color.Yellow
        Me.lbl_optionsgrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_optionsgrf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_optionsgrf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_optionsgrf.Location = New System.Drawing.Point(4, 0)
        Me.lbl_optionsgrf.Name = "lbl_optionsgrf"
        Me.lbl_optionsgrf.Size = New System.Drawing.Size(100, 16)
        Me.lbl_optionsgrf.TabIndex = 1
        Me.lbl_optionsgrf.Text = "OPTIONS"
        Me.lbl_optionsgrf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel_digitaldisplay
        '
        Me.panel_digitaldisplay.BackColor = System.Drawing.Color.Transparent
        Me.panel_digitaldisplay.BackgroundImage = CType(resources.GetObject("panel_digitaldisplay.BackgroundImage"), System.Drawing.Image)
        Me.panel_digitaldisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_digitaldisplay.Controls.Add(Me.Button1)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_msg)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_blocknum)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms8)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms6)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms5)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms4)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms3)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms2)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms1)
        Me.panel_digitaldisplay.Controls.Add(Me.lbl_rms7)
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
        Me.panel_digitaldisplay.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(112, 344)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 24)
        Me.Button1.TabIndex = 43
        Me.Button1.Text = "Calc"
        Me.Button1.Visible = False
        '
        'lbl_msg
        '
        Me.lbl_msg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_msg.ForeColor = System.Drawing.Color.Navy
        Me.lbl_msg.Location = New System.Drawing.Point(216, 400)
        Me.lbl_msg.Name = "lbl_msg"
        Me.lbl_msg.Size = New System.Drawing.Size(216, 16)
        Me.lbl_msg.TabIndex = 41
        Me.lbl_msg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_blocknum
        '
        Me.lbl_blocknum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_blocknum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blocknum.Location = New System.Drawing.Point(24, 400)
        Me.lbl_blocknum.Name = "lbl_blocknum"
        Me.lbl_blocknum.Size = New System.Drawing.Size(176, 16)
        Me.lbl_blocknum.TabIndex = 40
        Me.lbl_blocknum.Text = "BLOCK: 1 OF 1"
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
        'lbl_ch8
        '
        Me.lbl_ch8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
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
        Me.lbl_ch7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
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
        Me.lbl_ch6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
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
        Me.lbl_ch5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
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
        Me.lbl_ch4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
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
        Me.lbl_ch3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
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
        Me.lbl_ch1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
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
        Me.lbl_ch2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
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
        'lbl_mainheading
        '
        Me.lbl_mainheading.BackColor = System.Drawing.Color.Green
        Me.lbl_mainheading.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_mainheading.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mainheading.ForeColor = System.Drawing.Color.White
        Me.lbl_mainheading.Location = New System.Drawing.Point(16, 8)
        Me.lbl_mainheading.Name = "lbl_mainheading"
        Me.lbl_mainheading.Size = New System.Drawing.Size(608, 24)
        Me.lbl_mainheading.TabIndex = 8
        Me.lbl_mainheading.Text = "PELREVEX 4000 V1.1 ANALYSIS MENU"
        Me.lbl_mainheading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel_graphs
        '
        Me.panel_graphs.BackColor = System.Drawing.Color.Transparent
        Me.panel_graphs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_graphs.Controls.Add(Me.WinChartViewer4)
        Me.panel_graphs.Controls.Add(Me.WinChartViewer3)
        Me.panel_graphs.Controls.Add(Me.WinChartViewer2)
        Me.panel_graphs.Controls.Add(Me.WinChartViewer1)
        Me.panel_graphs.Controls.Add(Me.WinChartViewer5)
        Me.panel_graphs.Controls.Add(Me.lbl_msg2)
        Me.panel_graphs.Controls.Add(Me.lbl_graphtitle)
        Me.panel_graphs.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.panel_graphs.Location = New System.Drawing.Point(2, 2)
        Me.panel_graphs.Name = "panel_graphs"
        Me.panel_graphs.Size = New System.Drawing.Size(520, 476)
        Me.panel_graphs.TabIndex = 9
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
        'lbl_msg2
        '
        Me.lbl_msg2.BackColor = System.Drawing.Color.Turquoise
        Me.lbl_msg2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_msg2.Location = New System.Drawing.Point(120, 72)
        Me.lbl_msg2.Name = "lbl_msg2"
        Me.lbl_msg2.Size = New System.Drawing.Size(216, 24)
        Me.lbl_msg2.TabIndex = 39
        Me.lbl_msg2.Text = "lbl_msg2"
        Me.lbl_msg2.Visible = False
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
        Me.lbl_graphtitle.Text = "WAVEFORMS FOR EACH CHANNEL:"
        Me.lbl_graphtitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timer_restoreoption
        '
        Me.timer_restoreoption.Interval = 5000
        '
        'timer_delay
        '
        Me.timer_delay.Interval = 500
        '
        'panel_displaysettings
        '
        Me.panel_displaysettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_displaysettings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2max8)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2max7)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2max6)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2max5)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2max4)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2max3)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2max2)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2max1)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2min8)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2min7)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2min6)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2min5)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2min4)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2min3)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2min2)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2min1)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1max8)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1max7)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1max6)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1max5)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1max4)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1max3)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1max2)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1max1)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1min8)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1min7)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1min6)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1min5)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1min4)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1min3)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1min2)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1min1)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chname8)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chname7)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chname6)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chname5)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chname4)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chname3)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chname2)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chname1)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2maxhead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm2minhead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1maxhead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_alarm1minhead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chhead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_chanset)
        Me.panel_displaysettings.Controls.Add(Me.lbl_trigdel)
        Me.panel_displaysettings.Controls.Add(Me.lbl_trigdelhead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_trigch)
        Me.panel_displaysettings.Controls.Add(Me.lbl_trigchhead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_srate)
        Me.panel_displaysettings.Controls.Add(Me.lbl_sratehead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_blkint)
        Me.panel_displaysettings.Controls.Add(Me.lbl_blkinthead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_blksize)
        Me.panel_displaysettings.Controls.Add(Me.lbl_blksizehead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_dsave)
        Me.panel_displaysettings.Controls.Add(Me.lbl_dsavehead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_wproc)
        Me.panel_displaysettings.Controls.Add(Me.lbl_wprochead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_descrip)
        Me.panel_displaysettings.Controls.Add(Me.lbl_descriphead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_refno)
        Me.panel_displaysettings.Controls.Add(Me.lbl_refnohead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_operatorname)
        Me.panel_displaysettings.Controls.Add(Me.lbl_operatornamehead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_procname)
        Me.panel_displaysettings.Controls.Add(Me.lbl_procnamehead)
        Me.panel_displaysettings.Controls.Add(Me.lbl_settingstitle)
        Me.panel_displaysettings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.panel_displaysettings.Location = New System.Drawing.Point(16, 32)
        Me.panel_displaysettings.Name = "panel_displaysettings"
        Me.panel_displaysettings.Size = New System.Drawing.Size(448, 432)
        Me.panel_displaysettings.TabIndex = 10
        Me.panel_displaysettings.Visible = False
        '
        'lbl_alarm2max8
        '
        Me.lbl_alarm2max8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2max8.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2max8.Location = New System.Drawing.Point(336, 392)
        Me.lbl_alarm2max8.Name = "lbl_alarm2max8"
        Me.lbl_alarm2max8.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2max8.TabIndex = 68
        Me.lbl_alarm2max8.Text = "0.0"
        Me.lbl_alarm2max8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2max7
        '
        Me.lbl_alarm2max7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2max7.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2max7.Location = New System.Drawing.Point(336, 376)
        Me.lbl_alarm2max7.Name = "lbl_alarm2max7"
        Me.lbl_alarm2max7.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2max7.TabIndex = 67
        Me.lbl_alarm2max7.Text = "0.0"
        Me.lbl_alarm2max7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2max6
        '
        Me.lbl_alarm2max6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2max6.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2max6.Location = New System.Drawing.Point(336, 360)
        Me.lbl_alarm2max6.Name = "lbl_alarm2max6"
        Me.lbl_alarm2max6.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2max6.TabIndex = 66
        Me.lbl_alarm2max6.Text = "0.0"
        Me.lbl_alarm2max6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2max5
        '
        Me.lbl_alarm2max5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2max5.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2max5.Location = New System.Drawing.Point(336, 344)
        Me.lbl_alarm2max5.Name = "lbl_alarm2max5"
        Me.lbl_alarm2max5.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2max5.TabIndex = 65
        Me.lbl_alarm2max5.Text = "0.0"
        Me.lbl_alarm2max5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2max4
        '
        Me.lbl_alarm2max4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2max4.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2max4.Location = New System.Drawing.Point(336, 328)
        Me.lbl_alarm2max4.Name = "lbl_alarm2max4"
        Me.lbl_alarm2max4.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2max4.TabIndex = 64
        Me.lbl_alarm2max4.Text = "0.0"
        Me.lbl_alarm2max4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2max3
        '
        Me.lbl_alarm2max3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2max3.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2max3.Location = New System.Drawing.Point(336, 312)
        Me.lbl_alarm2max3.Name = "lbl_alarm2max3"
        Me.lbl_alarm2max3.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2max3.TabIndex = 63
        Me.lbl_alarm2max3.Text = "0.0"
        Me.lbl_alarm2max3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2max2
        '
        Me.lbl_alarm2max2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2max2.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2max2.Location = New System.Drawing.Point(336, 296)
        Me.lbl_alarm2max2.Name = "lbl_alarm2max2"
        Me.lbl_alarm2max2.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2max2.TabIndex = 62
        Me.lbl_alarm2max2.Text = "0.0"
        Me.lbl_alarm2max2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2max1
        '
        Me.lbl_alarm2max1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2max1.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2max1.Location = New System.Drawing.Point(336, 280)
        Me.lbl_alarm2max1.Name = "lbl_alarm2max1"
        Me.lbl_alarm2max1.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2max1.TabIndex = 61
        Me.lbl_alarm2max1.Text = "0.0"
        Me.lbl_alarm2max1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2min8
        '
        Me.lbl_alarm2min8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2min8.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2min8.Location = New System.Drawing.Point(256, 392)
        Me.lbl_alarm2min8.Name = "lbl_alarm2min8"
        Me.lbl_alarm2min8.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2min8.TabIndex = 60
        Me.lbl_alarm2min8.Text = "0.0"
        Me.lbl_alarm2min8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2min7
        '
        Me.lbl_alarm2min7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2min7.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2min7.Location = New System.Drawing.Point(256, 376)
        Me.lbl_alarm2min7.Name = "lbl_alarm2min7"
        Me.lbl_alarm2min7.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2min7.TabIndex = 59
        Me.lbl_alarm2min7.Text = "0.0"
        Me.lbl_alarm2min7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2min6
        '
        Me.lbl_alarm2min6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2min6.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2min6.Location = New System.Drawing.Point(256, 360)
        Me.lbl_alarm2min6.Name = "lbl_alarm2min6"
        Me.lbl_alarm2min6.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2min6.TabIndex = 58
        Me.lbl_alarm2min6.Text = "0.0"
        Me.lbl_alarm2min6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2min5
        '
        Me.lbl_alarm2min5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2min5.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2min5.Location = New System.Drawing.Point(256, 344)
        Me.lbl_alarm2min5.Name = "lbl_alarm2min5"
        Me.lbl_alarm2min5.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2min5.TabIndex = 57
        Me.lbl_alarm2min5.Text = "0.0"
        Me.lbl_alarm2min5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2min4
        '
        Me.lbl_alarm2min4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2min4.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2min4.Location = New System.Drawing.Point(256, 328)
        Me.lbl_alarm2min4.Name = "lbl_alarm2min4"
        Me.lbl_alarm2min4.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2min4.TabIndex = 56
        Me.lbl_alarm2min4.Text = "0.0"
        Me.lbl_alarm2min4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2min3
        '
        Me.lbl_alarm2min3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2min3.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2min3.Location = New System.Drawing.Point(256, 312)
        Me.lbl_alarm2min3.Name = "lbl_alarm2min3"
        Me.lbl_alarm2min3.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2min3.TabIndex = 55
        Me.lbl_alarm2min3.Text = "0.0"
        Me.lbl_alarm2min3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2min2
        '
        Me.lbl_alarm2min2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2min2.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2min2.Location = New System.Drawing.Point(256, 296)
        Me.lbl_alarm2min2.Name = "lbl_alarm2min2"
        Me.lbl_alarm2min2.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2min2.TabIndex = 54
        Me.lbl_alarm2min2.Text = "0.0"
        Me.lbl_alarm2min2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2min1
        '
        Me.lbl_alarm2min1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2min1.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm2min1.Location = New System.Drawing.Point(256, 280)
        Me.lbl_alarm2min1.Name = "lbl_alarm2min1"
        Me.lbl_alarm2min1.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2min1.TabIndex = 53
        Me.lbl_alarm2min1.Text = "0.0"
        Me.lbl_alarm2min1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1max8
        '
        Me.lbl_alarm1max8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1max8.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1max8.Location = New System.Drawing.Point(178, 392)
        Me.lbl_alarm1max8.Name = "lbl_alarm1max8"
        Me.lbl_alarm1max8.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1max8.TabIndex = 52
        Me.lbl_alarm1max8.Text = "0.0"
        Me.lbl_alarm1max8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1max7
        '
        Me.lbl_alarm1max7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1max7.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1max7.Location = New System.Drawing.Point(178, 376)
        Me.lbl_alarm1max7.Name = "lbl_alarm1max7"
        Me.lbl_alarm1max7.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1max7.TabIndex = 51
        Me.lbl_alarm1max7.Text = "0.0"
        Me.lbl_alarm1max7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1max6
        '
        Me.lbl_alarm1max6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1max6.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1max6.Location = New System.Drawing.Point(178, 360)
        Me.lbl_alarm1max6.Name = "lbl_alarm1max6"
        Me.lbl_alarm1max6.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1max6.TabIndex = 50
        Me.lbl_alarm1max6.Text = "0.0"
        Me.lbl_alarm1max6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1max5
        '
        Me.lbl_alarm1max5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1max5.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1max5.Location = New System.Drawing.Point(178, 344)
        Me.lbl_alarm1max5.Name = "lbl_alarm1max5"
        Me.lbl_alarm1max5.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1max5.TabIndex = 49
        Me.lbl_alarm1max5.Text = "0.0"
        Me.lbl_alarm1max5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1max4
        '
        Me.lbl_alarm1max4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1max4.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1max4.Location = New System.Drawing.Point(178, 328)
        Me.lbl_alarm1max4.Name = "lbl_alarm1max4"
        Me.lbl_alarm1max4.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1max4.TabIndex = 48
        Me.lbl_alarm1max4.Text = "0.0"
        Me.lbl_alarm1max4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1max3
        '
        Me.lbl_alarm1max3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1max3.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1max3.Location = New System.Drawing.Point(178, 312)
        Me.lbl_alarm1max3.Name = "lbl_alarm1max3"
        Me.lbl_alarm1max3.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1max3.TabIndex = 47
        Me.lbl_alarm1max3.Text = "0.0"
        Me.lbl_alarm1max3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1max2
        '
        Me.lbl_alarm1max2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1max2.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1max2.Location = New System.Drawing.Point(178, 296)
        Me.lbl_alarm1max2.Name = "lbl_alarm1max2"
        Me.lbl_alarm1max2.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1max2.TabIndex = 46
        Me.lbl_alarm1max2.Text = "0.0"
        Me.lbl_alarm1max2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1max1
        '
        Me.lbl_alarm1max1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1max1.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1max1.Location = New System.Drawing.Point(178, 280)
        Me.lbl_alarm1max1.Name = "lbl_alarm1max1"
        Me.lbl_alarm1max1.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1max1.TabIndex = 45
        Me.lbl_alarm1max1.Text = "0.0"
        Me.lbl_alarm1max1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1min8
        '
        Me.lbl_alarm1min8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1min8.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1min8.Location = New System.Drawing.Point(96, 392)
        Me.lbl_alarm1min8.Name = "lbl_alarm1min8"
        Me.lbl_alarm1min8.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1min8.TabIndex = 44
        Me.lbl_alarm1min8.Text = "0.0"
        Me.lbl_alarm1min8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1min7
        '
        Me.lbl_alarm1min7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1min7.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1min7.Location = New System.Drawing.Point(96, 376)
        Me.lbl_alarm1min7.Name = "lbl_alarm1min7"
        Me.lbl_alarm1min7.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1min7.TabIndex = 43
        Me.lbl_alarm1min7.Text = "0.0"
        Me.lbl_alarm1min7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1min6
        '
        Me.lbl_alarm1min6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1min6.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1min6.Location = New System.Drawing.Point(96, 360)
        Me.lbl_alarm1min6.Name = "lbl_alarm1min6"
        Me.lbl_alarm1min6.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1min6.TabIndex = 42
        Me.lbl_alarm1min6.Text = "0.0"
        Me.lbl_alarm1min6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1min5
        '
        Me.lbl_alarm1min5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1min5.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1min5.Location = New System.Drawing.Point(96, 344)
        Me.lbl_alarm1min5.Name = "lbl_alarm1min5"
        Me.lbl_alarm1min5.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1min5.TabIndex = 41
        Me.lbl_alarm1min5.Text = "0.0"
        Me.lbl_alarm1min5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1min4
        '
        Me.lbl_alarm1min4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1min4.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1min4.Location = New System.Drawing.Point(96, 328)
        Me.lbl_alarm1min4.Name = "lbl_alarm1min4"
        Me.lbl_alarm1min4.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1min4.TabIndex = 40
        Me.lbl_alarm1min4.Text = "0.0"
        Me.lbl_alarm1min4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1min3
        '
        Me.lbl_alarm1min3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1min3.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1min3.Location = New System.Drawing.Point(96, 312)
        Me.lbl_alarm1min3.Name = "lbl_alarm1min3"
        Me.lbl_alarm1min3.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1min3.TabIndex = 39
        Me.lbl_alarm1min3.Text = "0.0"
        Me.lbl_alarm1min3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1min2
        '
        Me.lbl_alarm1min2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1min2.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1min2.Location = New System.Drawing.Point(96, 296)
        Me.lbl_alarm1min2.Name = "lbl_alarm1min2"
        Me.lbl_alarm1min2.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1min2.TabIndex = 38
        Me.lbl_alarm1min2.Text = "0.0"
        Me.lbl_alarm1min2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1min1
        '
        Me.lbl_alarm1min1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1min1.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_alarm1min1.Location = New System.Drawing.Point(96, 280)
        Me.lbl_alarm1min1.Name = "lbl_alarm1min1"
        Me.lbl_alarm1min1.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1min1.TabIndex = 37
        Me.lbl_alarm1min1.Text = "0.0"
        Me.lbl_alarm1min1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_chname8
        '
        Me.lbl_chname8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chname8.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_chname8.Location = New System.Drawing.Point(8, 392)
        Me.lbl_chname8.Name = "lbl_chname8"
        Me.lbl_chname8.Size = New System.Drawing.Size(88, 16)
        Me.lbl_chname8.TabIndex = 36
        Me.lbl_chname8.Text = "CHANNEL 8"
        Me.lbl_chname8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_chname7
        '
        Me.lbl_chname7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chname7.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_chname7.Location = New System.Drawing.Point(8, 376)
        Me.lbl_chname7.Name = "lbl_chname7"
        Me.lbl_chname7.Size = New System.Drawing.Size(88, 16)
        Me.lbl_chname7.TabIndex = 35
        Me.lbl_chname7.Text = "CHANNEL 7"
        Me.lbl_chname7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_chname6
        '
        Me.lbl_chname6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chname6.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_chname6.Location = New System.Drawing.Point(8, 360)
        Me.lbl_chname6.Name = "lbl_chname6"
        Me.lbl_chname6.Size = New System.Drawing.Size(88, 16)
        Me.lbl_chname6.TabIndex = 34
        Me.lbl_chname6.Text = "CHANNEL 6"
        Me.lbl_chname6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_chname5
        '
        Me.lbl_chname5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chname5.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_chname5.Location = New System.Drawing.Point(8, 344)
        Me.lbl_chname5.Name = "lbl_chname5"
        Me.lbl_chname5.Size = New System.Drawing.Size(88, 16)
        Me.lbl_chname5.TabIndex = 33
        Me.lbl_chname5.Text = "CHANNEL 5"
        Me.lbl_chname5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_chname4
        '
        Me.lbl_chname4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chname4.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_chname4.Location = New System.Drawing.Point(8, 328)
        Me.lbl_chname4.Name = "lbl_chname4"
        Me.lbl_chname4.Size = New System.Drawing.Size(88, 16)
        Me.lbl_chname4.TabIndex = 32
        Me.lbl_chname4.Text = "CHANNEL 4"
        Me.lbl_chname4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_chname3
        '
        Me.lbl_chname3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chname3.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_chname3.Location = New System.Drawing.Point(8, 312)
        Me.lbl_chname3.Name = "lbl_chname3"
        Me.lbl_chname3.Size = New System.Drawing.Size(88, 16)
        Me.lbl_chname3.TabIndex = 31
        Me.lbl_chname3.Text = "CHANNEL 3"
        Me.lbl_chname3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_chname2
        '
        Me.lbl_chname2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chname2.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_chname2.Location = New System.Drawing.Point(8, 296)
        Me.lbl_chname2.Name = "lbl_chname2"
        Me.lbl_chname2.Size = New System.Drawing.Size(88, 16)
        Me.lbl_chname2.TabIndex = 30
        Me.lbl_chname2.Text = "CHANNEL 2"
        Me.lbl_chname2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_chname1
        '
        Me.lbl_chname1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chname1.ForeColor = System.Drawing.Color.DarkCyan
        Me.lbl_chname1.Location = New System.Drawing.Point(8, 280)
        Me.lbl_chname1.Name = "lbl_chname1"
        Me.lbl_chname1.Size = New System.Drawing.Size(88, 16)
        Me.lbl_chname1.TabIndex = 29
        Me.lbl_chname1.Text = "CHANNEL 1"
        Me.lbl_chname1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_alarm2maxhead
        '
        Me.lbl_alarm2maxhead.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2maxhead.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_alarm2maxhead.Location = New System.Drawing.Point(336, 256)
        Me.lbl_alarm2maxhead.Name = "lbl_alarm2maxhead"
        Me.lbl_alarm2maxhead.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2maxhead.TabIndex = 28
        Me.lbl_alarm2maxhead.Text = "ALARM2MAX"
        Me.lbl_alarm2maxhead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm2minhead
        '
        Me.lbl_alarm2minhead.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm2minhead.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_alarm2minhead.Location = New System.Drawing.Point(256, 256)
        Me.lbl_alarm2minhead.Name = "lbl_alarm2minhead"
        Me.lbl_alarm2minhead.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm2minhead.TabIndex = 27
        Me.lbl_alarm2minhead.Text = "ALARM2MIN"
        Me.lbl_alarm2minhead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1maxhead
        '
        Me.lbl_alarm1maxhead.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1maxhead.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_alarm1maxhead.Location = New System.Drawing.Point(178, 256)
        Me.lbl_alarm1maxhead.Name = "lbl_alarm1maxhead"
        Me.lbl_alarm1maxhead.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1maxhead.TabIndex = 26
        Me.lbl_alarm1maxhead.Text = "ALARM1MAX"
        Me.lbl_alarm1maxhead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_alarm1minhead
        '
        Me.lbl_alarm1minhead.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_alarm1minhead.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_alarm1minhead.Location = New System.Drawing.Point(96, 256)
        Me.lbl_alarm1minhead.Name = "lbl_alarm1minhead"
        Me.lbl_alarm1minhead.Size = New System.Drawing.Size(80, 16)
        Me.lbl_alarm1minhead.TabIndex = 25
        Me.lbl_alarm1minhead.Text = "ALARM1MIN"
        Me.lbl_alarm1minhead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_chhead
        '
        Me.lbl_chhead.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chhead.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_chhead.Location = New System.Drawing.Point(8, 256)
        Me.lbl_chhead.Name = "lbl_chhead"
        Me.lbl_chhead.Size = New System.Drawing.Size(80, 16)
        Me.lbl_chhead.TabIndex = 24
        Me.lbl_chhead.Text = "CHANNEL:"
        Me.lbl_chhead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_chanset
        '
        Me.lbl_chanset.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_chanset.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_chanset.Location = New System.Drawing.Point(18, 224)
        Me.lbl_chanset.Name = "lbl_chanset"
        Me.lbl_chanset.Size = New System.Drawing.Size(400, 16)
        Me.lbl_chanset.TabIndex = 23
        Me.lbl_chanset.Text = "CHANNEL SETTINGS:"
        Me.lbl_chanset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_trigdel
        '
        Me.lbl_trigdel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_trigdel.ForeColor = System.Drawing.Color.White
        Me.lbl_trigdel.Location = New System.Drawing.Point(192, 200)
        Me.lbl_trigdel.Name = "lbl_trigdel"
        Me.lbl_trigdel.Size = New System.Drawing.Size(200, 16)
        Me.lbl_trigdel.TabIndex = 22
        Me.lbl_trigdel.Text = "TRIGGER DELAY"
        '
        'lbl_trigdelhead
        '
        Me.lbl_trigdelhead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_trigdelhead.ForeColor = System.Drawing.Color.White
        Me.lbl_trigdelhead.Location = New System.Drawing.Point(48, 200)
        Me.lbl_trigdelhead.Name = "lbl_trigdelhead"
        Me.lbl_trigdelhead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_trigdelhead.TabIndex = 21
        Me.lbl_trigdelhead.Text = "TRIGGER DELAY:"
        '
        'lbl_trigch
        '
        Me.lbl_trigch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_trigch.ForeColor = System.Drawing.Color.White
        Me.lbl_trigch.Location = New System.Drawing.Point(192, 184)
        Me.lbl_trigch.Name = "lbl_trigch"
        Me.lbl_trigch.Size = New System.Drawing.Size(200, 16)
        Me.lbl_trigch.TabIndex = 20
        Me.lbl_trigch.Text = "TRIGGER CHANNEL"
        '
        'lbl_trigchhead
        '
        Me.lbl_trigchhead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_trigchhead.ForeColor = System.Drawing.Color.White
        Me.lbl_trigchhead.Location = New System.Drawing.Point(48, 184)
        Me.lbl_trigchhead.Name = "lbl_trigchhead"
        Me.lbl_trigchhead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_trigchhead.TabIndex = 19
        Me.lbl_trigchhead.Text = "TRIGGER CHANNEL:"
        '
        'lbl_srate
        '
        Me.lbl_srate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_srate.ForeColor = System.Drawing.Color.White
        Me.lbl_srate.Location = New System.Drawing.Point(192, 168)
        Me.lbl_srate.Name = "lbl_srate"
        Me.lbl_srate.Size = New System.Drawing.Size(200, 16)
        Me.lbl_srate.TabIndex = 18
        Me.lbl_srate.Text = "SAMPLE RATE"
        '
        'lbl_sratehead
        '
        Me.lbl_sratehead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sratehead.ForeColor = System.Drawing.Color.White
        Me.lbl_sratehead.Location = New System.Drawing.Point(48, 168)
        Me.lbl_sratehead.Name = "lbl_sratehead"
        Me.lbl_sratehead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_sratehead.TabIndex = 17
        Me.lbl_sratehead.Text = "SAMPLE RATE:"
        '
        'lbl_blkint
        '
        Me.lbl_blkint.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blkint.ForeColor = System.Drawing.Color.White
        Me.lbl_blkint.Location = New System.Drawing.Point(192, 152)
        Me.lbl_blkint.Name = "lbl_blkint"
        Me.lbl_blkint.Size = New System.Drawing.Size(200, 16)
        Me.lbl_blkint.TabIndex = 16
        Me.lbl_blkint.Text = "BLOCK INTERVAL"
        '
        'lbl_blkinthead
        '
        Me.lbl_blkinthead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blkinthead.ForeColor = System.Drawing.Color.White
        Me.lbl_blkinthead.Location = New System.Drawing.Point(48, 152)
        Me.lbl_blkinthead.Name = "lbl_blkinthead"
        Me.lbl_blkinthead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_blkinthead.TabIndex = 15
        Me.lbl_blkinthead.Text = "BLOCK INTERVAL:"
        '
        'lbl_blksize
        '
        Me.lbl_blksize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blksize.ForeColor = System.Drawing.Color.White
        Me.lbl_blksize.Location = New System.Drawing.Point(192, 136)
        Me.lbl_blksize.Name = "lbl_blksize"
        Me.lbl_blksize.Size = New System.Drawing.Size(200, 16)
        Me.lbl_blksize.TabIndex = 14
        Me.lbl_blksize.Text = "BLOCK SIZE"
        '
        'lbl_blksizehead
        '
        Me.lbl_blksizehead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blksizehead.ForeColor = System.Drawing.Color.White
        Me.lbl_blksizehead.Location = New System.Drawing.Point(48, 136)
        Me.lbl_blksizehead.Name = "lbl_blksizehead"
        Me.lbl_blksizehead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_blksizehead.TabIndex = 13
        Me.lbl_blksizehead.Text = "BLOCK SIZE:"
        '
        'lbl_dsave
        '
        Me.lbl_dsave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dsave.ForeColor = System.Drawing.Color.White
        Me.lbl_dsave.Location = New System.Drawing.Point(192, 120)
        Me.lbl_dsave.Name = "lbl_dsave"
        Me.lbl_dsave.Size = New System.Drawing.Size(200, 16)
        Me.lbl_dsave.TabIndex = 12
        Me.lbl_dsave.Text = "DATA SAVE OPTION:"
        '
        'lbl_dsavehead
        '
        Me.lbl_dsavehead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dsavehead.ForeColor = System.Drawing.Color.White
        Me.lbl_dsavehead.Location = New System.Drawing.Point(48, 120)
        Me.lbl_dsavehead.Name = "lbl_dsavehead"
        Me.lbl_dsavehead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_dsavehead.TabIndex = 11
        Me.lbl_dsavehead.Text = "DATA SAVE OPTION:"
        '
        'lbl_wproc
        '
        Me.lbl_wproc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wproc.ForeColor = System.Drawing.Color.White
        Me.lbl_wproc.Location = New System.Drawing.Point(192, 104)
        Me.lbl_wproc.Name = "lbl_wproc"
        Me.lbl_wproc.Size = New System.Drawing.Size(200, 16)
        Me.lbl_wproc.TabIndex = 10
        Me.lbl_wproc.Text = "WELDING PROCESS:"
        '
        'lbl_wprochead
        '
        Me.lbl_wprochead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wprochead.ForeColor = System.Drawing.Color.White
        Me.lbl_wprochead.Location = New System.Drawing.Point(48, 104)
        Me.lbl_wprochead.Name = "lbl_wprochead"
        Me.lbl_wprochead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_wprochead.TabIndex = 9
        Me.lbl_wprochead.Text = "WELDING PROCESS:"
        '
        'lbl_descrip
        '
        Me.lbl_descrip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_descrip.ForeColor = System.Drawing.Color.White
        Me.lbl_descrip.Location = New System.Drawing.Point(192, 88)
        Me.lbl_descrip.Name = "lbl_descrip"
        Me.lbl_descrip.Size = New System.Drawing.Size(200, 16)
        Me.lbl_descrip.TabIndex = 8
        Me.lbl_descrip.Text = "DESCRIPTION:"
        '
        'lbl_descriphead
        '
        Me.lbl_descriphead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_descriphead.ForeColor = System.Drawing.Color.White
        Me.lbl_descriphead.Location = New System.Drawing.Point(48, 88)
        Me.lbl_descriphead.Name = "lbl_descriphead"
        Me.lbl_descriphead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_descriphead.TabIndex = 7
        Me.lbl_descriphead.Text = "DESCRIPTION:"
        '
        'lbl_refno
        '
        Me.lbl_refno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_refno.ForeColor = System.Drawing.Color.White
        Me.lbl_refno.Location = New System.Drawing.Point(192, 72)
        Me.lbl_refno.Name = "lbl_refno"
        Me.lbl_refno.Size = New System.Drawing.Size(200, 16)
        Me.lbl_refno.TabIndex = 6
        Me.lbl_refno.Text = "REFERENCE NO.:"
        '
        'lbl_refnohead
        '
        Me.lbl_refnohead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_refnohead.ForeColor = System.Drawing.Color.White
        Me.lbl_refnohead.Location = New System.Drawing.Point(48, 72)
        Me.lbl_refnohead.Name = "lbl_refnohead"
        Me.lbl_refnohead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_refnohead.TabIndex = 5
        Me.lbl_refnohead.Text = "REFERENCE NO.:"
        '
        'lbl_operatorname
        '
        Me.lbl_operatorname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_operatorname.ForeColor = System.Drawing.Color.White
        Me.lbl_operatorname.Location = New System.Drawing.Point(192, 56)
        Me.lbl_operatorname.Name = "lbl_operatorname"
        Me.lbl_operatorname.Size = New System.Drawing.Size(200, 16)
        Me.lbl_operatorname.TabIndex = 4
        Me.lbl_operatorname.Text = "OPERATOR NAME:"
        '
        'lbl_operatornamehead
        '
        Me.lbl_operatornamehead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_operatornamehead.ForeColor = System.Drawing.Color.White
        Me.lbl_operatornamehead.Location = New System.Drawing.Point(48, 56)
        Me.lbl_operatornamehead.Name = "lbl_operatornamehead"
        Me.lbl_operatornamehead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_operatornamehead.TabIndex = 3
        Me.lbl_operatornamehead.Text = "OPERATOR NAME:"
        '
        'lbl_procname
        '
        Me.lbl_procname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_procname.ForeColor = System.Drawing.Color.White
        Me.lbl_procname.Location = New System.Drawing.Point(192, 40)
        Me.lbl_procname.Name = "lbl_procname"
        Me.lbl_procname.Size = New System.Drawing.Size(200, 16)
        Me.lbl_procname.TabIndex = 2
        Me.lbl_procname.Text = "PROCEDURE NAME:"
        '
        'lbl_procnamehead
        '
        Me.lbl_procnamehead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_procnamehead.ForeColor = System.Drawing.Color.White
        Me.lbl_procnamehead.Location = New System.Drawing.Point(48, 40)
        Me.lbl_procnamehead.Name = "lbl_procnamehead"
        Me.lbl_procnamehead.Size = New System.Drawing.Size(136, 16)
        Me.lbl_procnamehead.TabIndex = 1
        Me.lbl_procnamehead.Text = "PROCEDURE NAME:"
        '
        'lbl_settingstitle
        '
        Me.lbl_settingstitle.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_settingstitle.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_settingstitle.Location = New System.Drawing.Point(16, 8)
        Me.lbl_settingstitle.Name = "lbl_settingstitle"
        Me.lbl_settingstitle.Size = New System.Drawing.Size(400, 16)
        Me.lbl_settingstitle.TabIndex = 0
        Me.lbl_settingstitle.Text = "SETTINGS FOR LOADED PROCEDURE:"
        Me.lbl_settingstitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_analysis1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.panel_graphoptions)
        Me.Controls.Add(Me.panel_graphs)
        Me.Controls.Add(Me.panel_displaysettings)
        Me.Controls.Add(Me.panel_digitaldisplay)
        Me.Controls.Add(Me.lbl_mainheading)
        Me.Controls.Add(Me.panel_digitaloptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.MinimizeBox = False
        Me.Name = "frm_analysis1"
        Me.Text = "PELREVEX 4000 V1.1  ANALYSIS MENU (DIGITAL)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_digitaloptions.ResumeLayout(False)
        Me.panel_graphoptions.ResumeLayout(False)
        Me.panel_digitaldisplay.ResumeLayout(False)
        Me.panel_graphs.ResumeLayout(False)
        Me.panel_displaysettings.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
