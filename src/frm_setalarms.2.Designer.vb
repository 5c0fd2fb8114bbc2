Partial Class frm_setalarms
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_alarm2minch6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1maxch6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1minch6 As System.Windows.Forms.TextBox
    Friend WithEvents group_ch7alarms As System.Windows.Forms.GroupBox
    Friend WithEvents txt_alarm2maxch7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm2minch7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1maxch7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1minch7 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ch1alarmset As System.Windows.Forms.Label
    Friend WithEvents cmd_ch1alarmset As System.Windows.Forms.Button
    Friend WithEvents cmd_ch2alarmset As System.Windows.Forms.Button
    Friend WithEvents lbl_ch2alarmset As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmd_ch3alarmset As System.Windows.Forms.Button
    Friend WithEvents lbl_ch3alarmset As System.Windows.Forms.Label
    Friend WithEvents cmd_ch4alarmset As System.Windows.Forms.Button
    Friend WithEvents lbl_ch4alarmset As System.Windows.Forms.Label
    Friend WithEvents lbl_ch5alarmset As System.Windows.Forms.Label
    Friend WithEvents cmd_ch5alarmset As System.Windows.Forms.Button
    Friend WithEvents lbl_ch6alarmset As System.Windows.Forms.Label
    Friend WithEvents cmd_ch6alarmset As System.Windows.Forms.Button
    Friend WithEvents lbl_ch7alarmset As System.Windows.Forms.Label
    Friend WithEvents cmd_ch7alarmset As System.Windows.Forms.Button
    Friend WithEvents lbl_ch8alarmset As System.Windows.Forms.Label
    Friend WithEvents cmd_ch8alarmset As System.Windows.Forms.Button
    Friend WithEvents group_ch8alarms As System.Windows.Forms.GroupBox
    Friend WithEvents txt_alarm2maxch8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm2minch8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alarm1maxch8 As System.Windows.Forms.TextBox
End Class
