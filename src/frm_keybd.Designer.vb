Partial Class frm_keybd
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmd_q2 As System.Windows.Forms.Button
    Friend WithEvents cmd_ENTER As System.Windows.Forms.Button
    Friend WithEvents cmd_MINUS As System.Windows.Forms.Button
    Friend WithEvents cmd_FWDDEL As System.Windows.Forms.Button
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents cmd_W As System.Windows.Forms.Button
End Class
