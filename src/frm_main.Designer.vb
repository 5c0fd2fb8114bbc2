Partial Class frm_main
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public weld_proc As Short
    Public data_saveopt As Short
    Public delcount As Integer
    Public delcnt As Integer = 0
    Public delreqd As Integer = 0
    Public mnu As Integer = 0
    Private cz As ChartDirector.XYChart = New ChartDirector.XYChart(508, 444, 12632256, 0, 1)
    Private c5 As ChartDirector.XYChart = New ChartDirector.XYChart(254, 222, 12632256, 0, 1)
    Private tstr As String
    Private trends_show As Short = 0
    Private upperY() As Double
    Private lowerY() As Double
    Private zoneX() As Double
    Private curveY() As Double
    Private curveX() As Double
    Private timestr As String
    Private datestr As String
    Private test_count As Integer = 0
    Private tcnt As Integer = 0
    Private testcnt As Integer = 0
    Private tdel_flag As Boolean
    Private just_stopped As Boolean = False
    Private sec_done As Boolean = True
    Private tflag As Boolean = False
    Private trigdeldone As Boolean = False
    Private refresh_count As Integer = 0
    Private blkintv As Integer = 0
    Private blkintv_started As Object = False
    Private current_trbuffer As Integer = 0
    Private show_trendsall As Short = 0
    Private lcnt As Integer = 0
    Private blkintv_flag As Object = False
    Public Shared triggered As Integer = -1
    Public Shared trigger_prev As Integer = 0
    Public Shared sim_mode As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents panel_digstatus As System.Windows.Forms.Panel
    Friend WithEvents lbl_duration As System.Windows.Forms.Label
    Friend WithEvents lbl_arccount As System.Windows.Forms.Label
    Friend WithEvents lbl_statushead As System.Windows.Forms.Label
    Friend WithEvents cmd_procdone As System.Windows.Forms.Button
    Friend WithEvents cmd_scopemode As System.Windows.Forms.Button
    Friend WithEvents cmd_waveform As System.Windows.Forms.Button
    Friend WithEvents cmd_analysis As System.Windows.Forms.Button
    Friend WithEvents cmd_status As System.Windows.Forms.Button
    Friend WithEvents cmd_configure As System.Windows.Forms.Button
    Friend WithEvents lbl_failures As System.Windows.Forms.Label
    Friend WithEvents cmd_simulate As System.Windows.Forms.Button
    Friend WithEvents lbl_opts As System.Windows.Forms.Label
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents lbl_ch8 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch8h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch7h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch6 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch5 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch6h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch5h As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents timer_trigdel As System.Windows.Forms.Timer
    Friend WithEvents lbl_clock As System.Windows.Forms.Label
    Friend WithEvents lbl_date As System.Windows.Forms.Label
    Friend WithEvents timer_clock As System.Windows.Forms.Timer
    Friend WithEvents timer_wait As System.Windows.Forms.Timer
    Friend WithEvents lbl_ch4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch4h As System.Windows.Forms.Label
    Friend WithEvents lbl_graphtitle As System.Windows.Forms.Label
    Friend WithEvents cmd_zoomch1 As System.Windows.Forms.Button
    Friend WithEvents WinChartViewer1 As ChartDirector.WinChartViewer
    Friend WithEvents cmd_viewtrends As System.Windows.Forms.Button
    Friend WithEvents WinChartViewer2 As ChartDirector.WinChartViewer
    Friend WithEvents panel_graphmenu As System.Windows.Forms.Panel
    Friend WithEvents WinChartViewer5 As ChartDirector.WinChartViewer
    Friend WithEvents cmd_zoomch3 As System.Windows.Forms.Button
    Friend WithEvents WinChartViewer3 As ChartDirector.WinChartViewer
    Friend WithEvents lbl_orangefail As System.Windows.Forms.Label
    Friend WithEvents lbl_messagegrf As System.Windows.Forms.Label
    Friend WithEvents cmd_zoomch4 As System.Windows.Forms.Button
    Friend WithEvents cmd_unzoom As System.Windows.Forms.Button
    Friend WithEvents panel_gengrfstatus As System.Windows.Forms.Panel
    Friend WithEvents lbl_durationtitle As System.Windows.Forms.Label
    Friend WithEvents WinChartViewer4 As ChartDirector.WinChartViewer
    Friend WithEvents lbl_redfail As System.Windows.Forms.Label
    Friend WithEvents lbl_arccounttitle As System.Windows.Forms.Label
    Friend WithEvents panel_graphs As System.Windows.Forms.Panel
    Friend WithEvents timer_arcduration As System.Windows.Forms.Timer
    Friend WithEvents lbl_scopemode As System.Windows.Forms.Label
    Friend WithEvents lbl_failurestitle As System.Windows.Forms.Label
    Friend WithEvents cmd_chans5to8grf As System.Windows.Forms.Button
    Friend WithEvents lbl_dategrf As System.Windows.Forms.Label
    Friend WithEvents lbl_timegrf As System.Windows.Forms.Label
    Friend WithEvents lbl_durationgrf As System.Windows.Forms.Label
    Friend WithEvents panel_digitaloptions As System.Windows.Forms.Panel
    Friend WithEvents timer_mainloop As System.Windows.Forms.Timer
    Friend WithEvents lbl_arccountgrf As System.Windows.Forms.Label
    Friend WithEvents lbl_orangefailgrf As System.Windows.Forms.Label
    Friend WithEvents lbl_redfailgrf As System.Windows.Forms.Label
    Friend WithEvents lbl_status2 As System.Windows.Forms.Label
    Friend WithEvents timer_blkintv As System.Windows.Forms.Timer
    Friend WithEvents cmd_zoomch2 As System.Windows.Forms.Button
    Friend WithEvents cmd_digital As System.Windows.Forms.Button
    Friend WithEvents lbl_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_optionsgrf As System.Windows.Forms.Label
    Friend WithEvents panel_digitaldisplay As System.Windows.Forms.Panel
    Friend WithEvents lbl_rms8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms6 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms5 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms4 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms3 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms2 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms1 As System.Windows.Forms.Label
    Friend WithEvents lbl_mainheading As System.Windows.Forms.Label
    Friend WithEvents lbl_ch1h As System.Windows.Forms.Label
    Friend WithEvents lbl_voltmeter As System.Windows.Forms.Label
    Friend WithEvents lbl_ampmeter As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_wfsmeter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch4meter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch5meter As System.Windows.Forms.Label
    Friend WithEvents lbl_rms7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch6meter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch8meter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch7meter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch2h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch1 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch3h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch3 As System.Windows.Forms.Label
End Class
