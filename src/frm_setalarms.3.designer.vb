Partial Class frm_setalarms
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_alarm1minch8 As System.Windows.Forms.TextBox
    Friend WithEvents LBL_HEADING As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents timer_mesgclr As System.Windows.Forms.Timer
End Class
