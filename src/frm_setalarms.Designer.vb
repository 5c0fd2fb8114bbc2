Partial Class frm_setalarms
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_alarm1minch2 As System.Windows.Forms.TextBox
    Friend WithEvents group_ch3alarms As System.Windows.Forms.GroupBox
    Friend WithEvents txt_alarm2maxch3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm2minch3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1maxch3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1minch3 As System.Windows.Forms.TextBox
    Friend WithEvents group_ch4alarms As System.Windows.Forms.GroupBox
    Friend WithEvents txt_alarm2maxch4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm2minch4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1maxch4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1minch4 As System.Windows.Forms.TextBox
    Friend WithEvents group_ch5alarms As System.Windows.Forms.GroupBox
    Friend WithEvents txt_alarm2maxch5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm2minch5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1maxch5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1minch5 As System.Windows.Forms.TextBox
    Friend WithEvents group_ch6alarms As System.Windows.Forms.GroupBox
    Friend WithEvents txt_alarm2maxch6 As System.Windows.Forms.TextBox
End Class
