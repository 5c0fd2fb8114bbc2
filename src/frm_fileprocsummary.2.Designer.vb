Partial Class frm_fileprocsummary
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Friend WithEvents txt_operatorname As System.Windows.Forms.TextBox
    Friend WithEvents lbl_operatorname As System.Windows.Forms.Label
    Friend WithEvents lbl_procname As System.Windows.Forms.Label
    Friend WithEvents cmd_prevarc As System.Windows.Forms.Button
    Friend WithEvents lbl_arcno As System.Windows.Forms.Label
    Friend WithEvents cmd_nextarc As System.Windows.Forms.Button
    Friend WithEvents lbl_pklev26 As System.Windows.Forms.Label
    Friend WithEvents lbl_pklev15 As System.Windows.Forms.Label
    Friend WithEvents lbl_avg48 As System.Windows.Forms.Label
    Friend WithEvents lbl_avg37 As System.Windows.Forms.Label
    Friend WithEvents lbl_avg26 As System.Windows.Forms.Label
    Friend WithEvents lbl_avg15 As System.Windows.Forms.Label
    Friend WithEvents lbl_hdrch48 As System.Windows.Forms.Label
    Friend WithEvents lbl_hdrch37 As System.Windows.Forms.Label
    Friend WithEvents lbl_hdrch26 As System.Windows.Forms.Label
    Friend WithEvents lbl_hdrch15 As System.Windows.Forms.Label
    Friend WithEvents lbl_peaklevhdr As System.Windows.Forms.Label
    Friend WithEvents lbl_avghdr2 As System.Windows.Forms.Label
    Friend WithEvents cmd_viewpulse As System.Windows.Forms.Button
    Friend WithEvents group_weldlength As System.Windows.Forms.GroupBox
    Friend WithEvents txt_mm As System.Windows.Forms.Label
    Friend WithEvents txt_weldlength As System.Windows.Forms.TextBox
    Friend WithEvents lbl_entwleldlen As System.Windows.Forms.Label
    Friend WithEvents txt_blockcount As System.Windows.Forms.TextBox
    Friend WithEvents lbl_blockcount As System.Windows.Forms.Label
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmd_indview As System.Windows.Forms.Button
#End Region
End Class
