' Partial form class that declares a set of labels, buttons, panels and group boxes as WithEvents
' fields, plus four Short state fields with their start values. Its constructor runs
' InitializeComponent, and its Dispose override releases the components container before handing
' off to the base form.
Imports Microsoft.Win32
Partial Public Class frm_fileprocsummary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring controls WithEvents lets any method with a Handles clause bind to their events.
    ''' </summary>
    Friend WithEvents lbl_procdonehead As System.Windows.Forms.Label
    Friend WithEvents panel_options As System.Windows.Forms.Panel
    Friend WithEvents cmd_gotonewproc As System.Windows.Forms.Button
    Friend WithEvents cmd_analysismenu As System.Windows.Forms.Button
    Friend WithEvents lbl_failuresorange6 As System.Windows.Forms.Label
    Friend WithEvents cmd_returntolog As System.Windows.Forms.Button
    Friend WithEvents panel_statusdata As System.Windows.Forms.Panel
    Friend WithEvents group_comment As System.Windows.Forms.GroupBox
    Friend WithEvents txt_comment As System.Windows.Forms.TextBox
    Friend WithEvents lbl_comment As System.Windows.Forms.Label
    Friend WithEvents group_maindata As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_hiunit1 As System.Windows.Forms.Label
    Friend WithEvents lbl_heatinput As System.Windows.Forms.Label
    Friend WithEvents lbl_heatinputhdr As System.Windows.Forms.Label
    Friend WithEvents lbl_totalfailsorange As System.Windows.Forms.Label
    Friend WithEvents lbl_totalfailsred As System.Windows.Forms.Label
    Friend WithEvents lbl_failures As System.Windows.Forms.Label
    Friend WithEvents lbl_failuresorange4 As System.Windows.Forms.Label
    Friend WithEvents lbl_failuresorange8 As System.Windows.Forms.Label
    Friend WithEvents lbl_failuresorange7 As System.Windows.Forms.Label
    Friend WithEvents lbl_failuresorange5 As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

    Dim show_pulsed As Short = 0
    Dim dispch14 As Short = -1
    Dim indview As Short = 0
    Dim disp_arc As Short = 0

    ''' <summary>
    ''' The WithEvents control fields hold Nothing until assigned, so InitializeComponent runs
    ''' before anything else in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from finalization.
        If disposing Then
            ' The container stays Nothing when nothing was ever added to it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form itself is always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
