' Declares part of a Windows Forms window: two Short fields, controls exposed WithEvents, a
' constructor that runs InitializeComponent after the base Form is built, and a Dispose override
' that releases the component container before the base form disposes itself.
Option Strict Off
Option Explicit On 
Partial Public Class frm_proccomplete
	Inherits System.Windows.Forms.Form
	Private show_pulsed As Short = 0
	Private dispch14 As Short = -1
	''' <summary>
	''' WithEvents lets methods in this class bind to these controls' events through Handles
	''' clauses.
	''' </summary>
	Friend WithEvents lbl_procname As System.Windows.Forms.Label
	Friend WithEvents lbl_operatorname As System.Windows.Forms.Label
	Friend WithEvents txt_operatorname As System.Windows.Forms.TextBox
	Friend WithEvents group_weldlength As System.Windows.Forms.GroupBox
	Friend WithEvents txt_mm As System.Windows.Forms.Label
	Friend WithEvents txt_arccount As System.Windows.Forms.TextBox
	Friend WithEvents txt_timecompleted As System.Windows.Forms.TextBox
	Friend WithEvents txt_timestarted As System.Windows.Forms.TextBox
	Friend WithEvents txt_datecompleted As System.Windows.Forms.TextBox
	Friend WithEvents txt_datestarted As System.Windows.Forms.TextBox
	Friend WithEvents txt_procedurename As System.Windows.Forms.TextBox
	Friend WithEvents lbl_datecompleted As System.Windows.Forms.Label
	Friend WithEvents lbl_timecompleted As System.Windows.Forms.Label
	Friend WithEvents lbl_arccount As System.Windows.Forms.Label
	Friend WithEvents lbl_timestarted As System.Windows.Forms.Label
	Friend WithEvents lbl_datestarted As System.Windows.Forms.Label
	Friend WithEvents lbl_procdonehead As System.Windows.Forms.Label
	Friend WithEvents panel_options As System.Windows.Forms.Panel
	Friend WithEvents cmd_analysismenu As System.Windows.Forms.Button
	Friend WithEvents cmd_returntolog As System.Windows.Forms.Button
	Friend WithEvents panel_statusdata As System.Windows.Forms.Panel
	Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call, with disposing True, releases the container; the Nothing
        ' check covers a container that was never created.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base Form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

End Class
