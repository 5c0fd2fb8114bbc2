' Holds the designer-side half of the status form. The constructor builds the controls through
' InitializeComponent, and Dispose releases the component container before handing off to the base
' Form. The Friend WithEvents fields hold the form's labels, text boxes, panels, buttons, group
' boxes and print dialog, so event handlers can attach to them with Handles clauses. Option Strict
' Off allows late binding and implicit narrowing conversions in this class, while Option Explicit
' On still requires every variable to be declared. Two Short fields at the end hold per-instance
' state starting at 0 and -1.
Option Strict Off
Option Explicit On
Partial Public Class frm_status
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' By Windows Forms Designer convention, InitializeComponent creates the controls and sets
	''' their properties, so none of the control fields below should be used before the constructor
	''' returns.
	''' </summary>
	Public Sub New()
		' Visual Basic requires the base constructor call to be the first statement, so Form's own
		' setup is complete before InitializeComponent assigns properties and adds child controls.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	''' <summary>
	''' Disposing is True when called through the public Dispose method and False when called from
	''' the finalizer. Managed objects such as the component container are only touched in the True
	''' case, because during finalization they may already have been collected.
	''' </summary>
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			' The components field stays Nothing when the designer created no container-owned
			' components, so calling Dispose on it unchecked would throw a NullReferenceException.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' This runs for both values of Disposing, so the base Form always gets to release its
		' window handle and dispose the child controls in its Controls collection.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Friend makes these controls reachable from any code in the same assembly. WithEvents means
	''' that assigning a new instance to one of these fields moves every Handles-wired handler from
	''' the old object to the new one.
	''' </summary>
	Friend WithEvents lbl_operatorname As System.Windows.Forms.Label
	Friend WithEvents panel_statusdata As System.Windows.Forms.Panel
	Friend WithEvents panel_options As System.Windows.Forms.Panel
	Friend WithEvents cmd_returntolog As System.Windows.Forms.Button
	Friend WithEvents cmd_viewwhat As System.Windows.Forms.Button
	Friend WithEvents lbl_viewwhat As System.Windows.Forms.Label
	Friend WithEvents cmd_prevarcno As System.Windows.Forms.Button
	Friend WithEvents lbl_arcno As System.Windows.Forms.Label
	Friend WithEvents cmd_nextarcno As System.Windows.Forms.Button
	Friend WithEvents lbl_arcnr As System.Windows.Forms.Label
	Friend WithEvents lbl_duration As System.Windows.Forms.Label
	Friend WithEvents lbl_timestarted As System.Windows.Forms.Label
	Friend WithEvents lbl_datestarted As System.Windows.Forms.Label
	Friend WithEvents lbl_title As System.Windows.Forms.Label
	Friend WithEvents txt_procedurename As System.Windows.Forms.TextBox
	Friend WithEvents txt_datestarted As System.Windows.Forms.TextBox
	Friend WithEvents txt_arccount As System.Windows.Forms.TextBox
	Friend WithEvents txt_blockcount As System.Windows.Forms.TextBox
	Friend WithEvents txt_operatorname As System.Windows.Forms.TextBox
	Friend WithEvents txt_timestarted As System.Windows.Forms.TextBox
	Friend WithEvents cmd_viewpulse As System.Windows.Forms.Button
	Friend WithEvents cmd_print As System.Windows.Forms.Button
	Friend WithEvents group_pulsedata As System.Windows.Forms.GroupBox
	Friend WithEvents lbl_top4 As System.Windows.Forms.Label
	Friend WithEvents lbl_up1 As System.Windows.Forms.Label
	Friend WithEvents lbl_bottom1 As System.Windows.Forms.Label
	Friend WithEvents lbl_up4 As System.Windows.Forms.Label
	Friend WithEvents lbl_top1 As System.Windows.Forms.Label
	Friend WithEvents lbl_bottompls2 As System.Windows.Forms.Label
	Friend WithEvents lbl_toppls As System.Windows.Forms.Label
	Friend WithEvents lbl_bottompls As System.Windows.Forms.Label
	Friend WithEvents lbl_upls2 As System.Windows.Forms.Label
	Friend WithEvents lbl_up3 As System.Windows.Forms.Label
	Friend WithEvents lbl_up2 As System.Windows.Forms.Label
	Friend WithEvents lbl_average1 As System.Windows.Forms.Label
	Friend WithEvents lbl_failureshd1 As System.Windows.Forms.Label
	Friend WithEvents lbl_ch3 As System.Windows.Forms.Label
	Friend WithEvents lbl_avghd1 As System.Windows.Forms.Label
	Friend WithEvents group_maindata As System.Windows.Forms.GroupBox
	Friend WithEvents lbl_avg15 As System.Windows.Forms.Label
	Friend WithEvents lbl_avg26 As System.Windows.Forms.Label
	Friend WithEvents lbl_avg37 As System.Windows.Forms.Label
	Friend WithEvents lbl_avg48 As System.Windows.Forms.Label
	Friend WithEvents lbl_pklev15 As System.Windows.Forms.Label
	Friend WithEvents lbl_pklev26 As System.Windows.Forms.Label
	Friend WithEvents lbl_pklev37 As System.Windows.Forms.Label
	Friend WithEvents lbl_pklev48 As System.Windows.Forms.Label
	Friend WithEvents lbl_bklev15 As System.Windows.Forms.Label
	Friend WithEvents lbl_bklev26 As System.Windows.Forms.Label
	Friend WithEvents lbl_bklev37 As System.Windows.Forms.Label
	Friend WithEvents lbl_bklev48 As System.Windows.Forms.Label
	Friend WithEvents lbl_pktime15 As System.Windows.Forms.Label
	Friend WithEvents lbl_pktime26 As System.Windows.Forms.Label
	Friend WithEvents lbl_pktime37 As System.Windows.Forms.Label
	Friend WithEvents lbl_pktime48 As System.Windows.Forms.Label
	Friend WithEvents lbl_average8 As System.Windows.Forms.Label
	Friend WithEvents lbl_average7 As System.Windows.Forms.Label
	Friend WithEvents lbl_average6 As System.Windows.Forms.Label
	Friend WithEvents lbl_average5 As System.Windows.Forms.Label
	Friend WithEvents lbl_average4 As System.Windows.Forms.Label
	Friend WithEvents lbl_average3 As System.Windows.Forms.Label
	Friend WithEvents lbl_average2 As System.Windows.Forms.Label
	Friend WithEvents lbl_bktime15 As System.Windows.Forms.Label
	Friend WithEvents lbl_bktime26 As System.Windows.Forms.Label
	Friend WithEvents lbl_bktime37 As System.Windows.Forms.Label
	Friend WithEvents lbl_bktime48 As System.Windows.Forms.Label
	''' <summary>
	''' This is a component rather than a control, so it is never part of a Controls collection the
	''' way the labels, panels and buttons are.
	''' </summary>
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents cmd_chs5to8 As System.Windows.Forms.Button
	Friend WithEvents lbl_hdrch15 As System.Windows.Forms.Label
	Friend WithEvents lbl_hdrch26 As System.Windows.Forms.Label
	Friend WithEvents lbl_hdrch37 As System.Windows.Forms.Label
	Friend WithEvents lbl_hdrch48 As System.Windows.Forms.Label
	Friend WithEvents lbl_avghdr2 As System.Windows.Forms.Label
	Friend WithEvents lbl_peaklevhdr As System.Windows.Forms.Label
	Friend WithEvents lbl_bkgndtimehdr As System.Windows.Forms.Label
	Friend WithEvents lbl_peaktimehdr As System.Windows.Forms.Label
	Friend WithEvents lbl_totalfailsorange As System.Windows.Forms.Label
	Friend WithEvents lbl_totalfailsred As System.Windows.Forms.Label
	Friend WithEvents lbl_failures As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresorange8 As System.Windows.Forms.Label
	Friend WithEvents lbl_arcdurationhdr2 As System.Windows.Forms.Label
	Friend WithEvents lbl_arcduration2 As System.Windows.Forms.Label
	Friend WithEvents lbl_secs2 As System.Windows.Forms.Label
	Friend WithEvents lbl_mms As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresorange7 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresorange6 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresorange5 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresorange4 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresorange3 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresorange2 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresorange1 As System.Windows.Forms.Label
	Friend WithEvents lbl_s As System.Windows.Forms.Label
	Friend WithEvents lbl_arcduration As System.Windows.Forms.Label
	Friend WithEvents lbl_arcdurhdr As System.Windows.Forms.Label
	Friend WithEvents lbl_avghd2 As System.Windows.Forms.Label
	Friend WithEvents lbl_failureshd2 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresred8 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresred7 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresred6 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresred5 As System.Windows.Forms.Label
	Friend WithEvents lbl_arccount As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresred4 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresred3 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresred2 As System.Windows.Forms.Label
	Friend WithEvents lbl_ch8 As System.Windows.Forms.Label
	Friend WithEvents lbl_failuresred1 As System.Windows.Forms.Label
	Friend WithEvents lbl_ch7 As System.Windows.Forms.Label
	Friend WithEvents lbl_ch6 As System.Windows.Forms.Label
	Friend WithEvents lbl_ch5 As System.Windows.Forms.Label
	Friend WithEvents lbl_ch4 As System.Windows.Forms.Label
	Friend WithEvents lbl_bkgndlevhdr As System.Windows.Forms.Label
	Friend WithEvents lbl_ch1 As System.Windows.Forms.Label
	Friend WithEvents lbl_ch2 As System.Windows.Forms.Label
	Friend WithEvents lbl_procname As System.Windows.Forms.Label
	''' <summary>
	''' Dim at class level declares a Private field. It keeps its value across event handler calls
	''' for as long as this form instance lives, starting at 0.
	''' </summary>
	Dim show_pulsed As Short = 0
	''' <summary>
	''' This Private per-instance field starts at -1 rather than 0, unlike show_pulsed.
	''' </summary>
	Dim dispch14 As Short = -1

#End Region
End Class
