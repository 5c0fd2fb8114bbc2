' Declares the controls and shared state of a Windows Forms window that shows ChartDirector charts
' in five WinChartViewer controls, next to labels, navigation buttons and panels. The constructor
' builds the control tree through InitializeComponent. Dispose releases the components container
' before handing cleanup to the base Form. Two XYChart objects and several arrays, counters and
' flags live at class level, so every handler in the partial class shares them. Option Strict Off
' permits late binding and implicit narrowing across that shared state.
Option Strict Off
Option Explicit On

Imports ChartDirector
Imports System.Windows.Forms

Partial Public Class frm_analysis1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend WithEvents lets handlers in this class bind to these controls with Handles clauses.
    ''' Assigning a new control to a field moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents lbl_msg2 As System.Windows.Forms.Label
    Friend WithEvents lbl_msg As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbl_zoomreqd As System.Windows.Forms.Label
    Friend WithEvents cmd_dataexport As System.Windows.Forms.Button
    Friend WithEvents cmd_nextmode As System.Windows.Forms.Button
    Friend WithEvents lbl_replaytitle As System.Windows.Forms.Label
    Friend WithEvents cmd_prevmode As System.Windows.Forms.Button
    Friend WithEvents lbl_viewoption As System.Windows.Forms.Label
    Friend WithEvents lbl_viewmode As System.Windows.Forms.Label
    Friend WithEvents lbl_mainheading As System.Windows.Forms.Label
    Friend WithEvents lbl_ch1h As System.Windows.Forms.Label
    Friend WithEvents lbl_voltmeter As System.Windows.Forms.Label
    Friend WithEvents cmd_replaymodeman As System.Windows.Forms.Button
    Friend WithEvents lbl_ampmeter As System.Windows.Forms.Label
    Friend WithEvents panel_digitaloptions As System.Windows.Forms.Panel
    Friend WithEvents lbl_wfsmeter As System.Windows.Forms.Label
    Friend WithEvents panel_graphoptions As System.Windows.Forms.Panel
    Friend WithEvents panel_graphs As System.Windows.Forms.Panel
    Friend WithEvents lbl_ch4meter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch5meter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch6meter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch8meter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch7meter As System.Windows.Forms.Label
    Friend WithEvents lbl_ch2h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch1 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch3h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch4h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch4 As System.Windows.Forms.Label
    Friend WithEvents WinChartViewer4 As ChartDirector.WinChartViewer
    Friend WithEvents lbl_ch5h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch5 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch6h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch6 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch7h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ch8h As System.Windows.Forms.Label
    Friend WithEvents lbl_ch8 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms7 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms1 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms2 As System.Windows.Forms.Label
    Friend WithEvents WinChartViewer3 As ChartDirector.WinChartViewer
    Friend WithEvents lbl_rms3 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms4 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms5 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms6 As System.Windows.Forms.Label
    Friend WithEvents lbl_rms8 As System.Windows.Forms.Label
    Friend WithEvents panel_digitaldisplay As System.Windows.Forms.Panel
    Friend WithEvents lbl_optionsgrf As System.Windows.Forms.Label
    Friend WithEvents cmd_digital As System.Windows.Forms.Button
    Friend WithEvents cmd_load As System.Windows.Forms.Button
    Friend WithEvents cmd_procsumm As System.Windows.Forms.Button
    Friend WithEvents cmd_nextarc As System.Windows.Forms.Button
    Friend WithEvents WinChartViewer2 As ChartDirector.WinChartViewer
    Friend WithEvents lbl_arcno As System.Windows.Forms.Label
    Friend WithEvents cmd_prevarc As System.Windows.Forms.Button
    Friend WithEvents cmd_returntomain As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents WinChartViewer1 As ChartDirector.WinChartViewer
    Friend WithEvents lbl_graphtitle As System.Windows.Forms.Label
    Friend WithEvents WinChartViewer5 As ChartDirector.WinChartViewer
    Friend WithEvents lbl_messagegrf As System.Windows.Forms.Label
    Friend WithEvents cmd_optionnext As System.Windows.Forms.Button
    Friend WithEvents cmd_optionprev As System.Windows.Forms.Button
    Friend WithEvents cmd_replaymode As System.Windows.Forms.Button
    Friend WithEvents lbl_opttiltle As System.Windows.Forms.Label
    Friend WithEvents lbl_arcnotitle As System.Windows.Forms.Label
    Friend WithEvents lbl_arcnum As System.Windows.Forms.Label
    Friend WithEvents cmd_arcnoprev As System.Windows.Forms.Button
    Friend WithEvents cmd_arcnonext As System.Windows.Forms.Button
    Friend WithEvents lbl_replattitle As System.Windows.Forms.Label
    Friend WithEvents lbl_selarcno As System.Windows.Forms.Label
    Friend WithEvents cmd_blockprev As System.Windows.Forms.Button
    Friend WithEvents cmd_blocknext As System.Windows.Forms.Button
    Friend WithEvents lbl_zoommodetitle As System.Windows.Forms.Label
    Friend WithEvents cmd_zoomprev As System.Windows.Forms.Button
    Friend WithEvents cmd_zoomnext As System.Windows.Forms.Button
    Friend WithEvents cmd_print As System.Windows.Forms.Button
    Friend WithEvents cmd_nextblock As System.Windows.Forms.Button
    Friend WithEvents cmd_waveform As System.Windows.Forms.Button

    ''' <summary>
    ''' Holds components that need disposal alongside the form. It stays Nothing if none were
    ''' registered, which Dispose checks for.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Starts at 1 rather than 0, so code reading it before any assignment sees 1.
    ''' </summary>
    Dim aview_mode_prev As Integer = 1
    ''' <summary>
    ''' Built with width 508 and height 444, a light grey background (&amp;HC0C0C0), a black edge
    ''' (&amp;H0) and a raised border effect of 1. c5 below uses the same colours at exactly half
    ''' the size, 254 by 222.
    ''' </summary>
    Dim cz As New ChartDirector.XYChart(508, 444, &HC0C0C0, &H0, 1)
    Dim c5 As New ChartDirector.XYChart(254, 222, &HC0C0C0, &H0, 1)
    Dim tstr As String
    Dim trends_show As Short = 0
    ''' <summary>
    ''' Has no As clause, so as a field it is typed Object and holds a boxed False. Option Strict
    ''' Off lets it be used as a Boolean through late-bound conversion.
    ''' </summary>
    Dim tmdone_flag = False
    ''' <summary>
    ''' These five arrays are declared without bounds, so each is Nothing until assigned or ReDim'd.
    ''' Indexing one earlier throws a NullReferenceException.
    ''' </summary>
    Dim upperY() As Double
    Dim lowerY() As Double
    Dim zoneX() As Double
    Dim curveY() As Double
    Dim curveX() As Double
    ''' <summary>
    ''' The counters tstcnt, mnofset and trans_block all start at zero and persist for the form's
    ''' lifetime, because they are fields rather than locals.
    ''' </summary>
    Dim tstcnt As Integer = 0
    Dim mnofset As Integer = 0
    Dim trans_block As Short = 0
    Dim show_settings As Boolean = False

    ''' <summary>
    ''' MyBase.New must run first so the Form exists before InitializeComponent creates and attaches
    ''' the child controls. Those controls are only usable after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. Managed members such as components
        ' are touched only then, because during finalization they may already be collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is True, so the base Form always releases its window
        ' handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
