Option Strict Off
Option Explicit On
Partial Class frm_proccomplete
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Friend WithEvents lbl_up2 As System.Windows.Forms.Label
	Friend WithEvents lbl_up3 As System.Windows.Forms.Label
    Friend WithEvents lbl_upls2 As System.Windows.Forms.Label
    Friend WithEvents lbl_bottompls As System.Windows.Forms.Label
    Friend WithEvents lbl_toppls As System.Windows.Forms.Label
    Friend WithEvents lbl_bottompls2 As System.Windows.Forms.Label
    Friend WithEvents lbl_top1 As System.Windows.Forms.Label
    Friend WithEvents lbl_up4 As System.Windows.Forms.Label
	Friend WithEvents lbl_arcenergy2 As System.Windows.Forms.Label
	Friend WithEvents lbl_bottom1 As System.Windows.Forms.Label
    Friend WithEvents lbl_arcenergyhdr2 As System.Windows.Forms.Label
	Friend WithEvents lbl_pklev26 As System.Windows.Forms.Label
	Friend WithEvents lbl_pklev15 As System.Windows.Forms.Label
	Friend WithEvents lbl_avg48 As System.Windows.Forms.Label
	Friend WithEvents lbl_avg37 As System.Windows.Forms.Label
	Friend WithEvents lbl_avg26 As System.Windows.Forms.Label
	Friend WithEvents lbl_up1 As System.Windows.Forms.Label
	Friend WithEvents lbl_avg15 As System.Windows.Forms.Label
	Friend WithEvents lbl_hdrch48 As System.Windows.Forms.Label
    Friend WithEvents cmd_keybd As System.Windows.Forms.Button
	Friend WithEvents lbl_hdrch37 As System.Windows.Forms.Label
	Friend WithEvents lbl_hdrch26 As System.Windows.Forms.Label
	Friend WithEvents lbl_hdrch15 As System.Windows.Forms.Label
	Friend WithEvents lbl_peaklevhdr As System.Windows.Forms.Label
	Friend WithEvents lbl_top4 As System.Windows.Forms.Label
	Friend WithEvents lbl_avghdr2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ms2 As System.Windows.Forms.Label
    Friend WithEvents lbl_heatinpt2hdr As System.Windows.Forms.Label
    Friend WithEvents lbl_heatinput2 As System.Windows.Forms.Label
    Friend WithEvents lbl_hiunit As System.Windows.Forms.Label
    Friend WithEvents group_pulsedata As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_arcenergyhdr As System.Windows.Forms.Label
    Friend WithEvents lbl_arcenergy As System.Windows.Forms.Label
    Friend WithEvents group_comment As System.Windows.Forms.GroupBox
    Friend WithEvents txt_comment As System.Windows.Forms.TextBox
    Friend WithEvents lbl_comment As System.Windows.Forms.Label
    Friend WithEvents lbl_hiunit1 As System.Windows.Forms.Label
    Friend WithEvents lbl_heatinput As System.Windows.Forms.Label
    Friend WithEvents lbl_heatinputhdr As System.Windows.Forms.Label
#End Region 
End Class
