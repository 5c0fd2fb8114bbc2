' Declares the controls of a Windows Forms dialog: per-channel group boxes of alarm text boxes,
' header labels, a done button and an error label. The constructor builds them through
' InitializeComponent, and Dispose releases the shared components container before the base form
' cleans up.
Partial Public Class frm_setalarms
    Inherits System.Windows.Forms.Form

    Friend WithEvents group_alarms As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_al1min As System.Windows.Forms.Label
    Friend WithEvents lbl_chanhead As System.Windows.Forms.Label
    Friend WithEvents lbl_al1max As System.Windows.Forms.Label
    Friend WithEvents lbl_al2min As System.Windows.Forms.Label
    Friend WithEvents lbl_al2max As System.Windows.Forms.Label
    Friend WithEvents cmd_alarmsdone As System.Windows.Forms.Button
    Friend WithEvents lbl_errmessage As System.Windows.Forms.Label
    Friend WithEvents group_ch1alarms As System.Windows.Forms.GroupBox
    Friend WithEvents txt_alarm1maxch1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm2maxch1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm2minch1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1minch1 As System.Windows.Forms.TextBox
    Friend WithEvents group_ch2alarms As System.Windows.Forms.GroupBox
    Friend WithEvents txt_alarm2maxch2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm2minch2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1maxch2 As System.Windows.Forms.TextBox
    Private components As System.ComponentModel.IContainer
    Dim text_prev As String

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent runs, so it must come
    ''' first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from a finalizer.
        If disposing Then
            ' The container can be Nothing if no component was ever added to it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
