Partial Class frm_filemangement
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_file13 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file12 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file11 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file10 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file9 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file21 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file20 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file19 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file18 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file17 As System.Windows.Forms.TextBox
    Friend WithEvents txt_file16 As System.Windows.Forms.TextBox
    Friend WithEvents cmd_return As System.Windows.Forms.Button
    Friend WithEvents cmd_moreright As System.Windows.Forms.Button
    Friend WithEvents cmd_moreleft As System.Windows.Forms.Button
    Friend WithEvents lbl_select As System.Windows.Forms.Label
    Friend WithEvents lbl_pageno As System.Windows.Forms.Label
    Friend WithEvents lbl_numfilesfound As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmd_viewbackupdrv As System.Windows.Forms.Button
    Friend WithEvents timer_delay As System.Windows.Forms.Timer
    Friend WithEvents group_procdata As System.Windows.Forms.GroupBox
    Friend WithEvents txt_zcomments As System.Windows.Forms.TextBox
    Friend WithEvents lbl_zcomments As System.Windows.Forms.Label
    Friend WithEvents group_zcomments As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_setbackupdrive As System.Windows.Forms.Button
End Class
