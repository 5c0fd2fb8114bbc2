Imports informer
Imports System.Configuration.Install
Imports System.IO

Partial Public Class frm_filemangement
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.panel_Filelists = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.group_zcomments = New System.Windows.Forms.GroupBox
        Me.lbl_zcomments = New System.Windows.Forms.Label
        Me.txt_zcomments = New System.Windows.Forms.TextBox
        Me.lbl_details = New System.Windows.Forms.Label
        Me.lbl_commentshdr = New System.Windows.Forms.Label
        Me.txt_comments = New System.Windows.Forms.TextBox
        Me.lbl_savemodehdr = New System.Windows.Forms.Label
        Me.txt_savemode = New System.Windows.Forms.TextBox
        Me.lbl_weldprochdr = New System.Windows.Forms.Label
        Me.txt_weldproc = New System.Windows.Forms.TextBox
        Me.lbl_datecompdhr = New System.Windows.Forms.Label
        Me.txt_datecomp = New System.Windows.Forms.TextBox
        Me.lbl_deschdr = New System.Windows.Forms.Label
        Me.txt_description = New System.Windows.Forms.TextBox
        Me.lbl_renohdr = New System.Windows.Forms.Label
        Me.txt_refno = New System.Windows.Forms.TextBox
        Me.lbl_operatorhdr = New System.Windows.Forms.Label
        Me.txt_operatorname = New System.Windows.Forms.TextBox
        Me.lbl_procnamehdr = New System.Windows.Forms.Label
        Me.txt_procname = New System.Windows.Forms.TextBox
        Me.cmd_loadproc = New System.Windows.Forms.Button
        Me.cmd_deleteproc = New System.Windows.Forms.Button
        Me.cmd_backup = New System.Windows.Forms.Button
        Me.group_procdata = New System.Windows.Forms.GroupBox
        Me.cmd_setbackupdrive = New System.Windows.Forms.Button
        Me.cmd_viewbackupdrv = New System.Windows.Forms.Button
        Me.lbl_numfilesfound = New System.Windows.Forms.Label
        Me.lbl_pageno = New System.Windows.Forms.Label
        Me.lbl_select = New System.Windows.Forms.Label
        Me.cmd_moreleft = New System.Windows.Forms.Button
        Me.cmd_moreright = New System.Windows.Forms.Button
        Me.cmd_return = New System.Windows.Forms.Button
        Me.txt_file21 = New System.Windows.Forms.TextBox
        Me.txt_file20 = New System.Windows.Forms.TextBox
        Me.txt_file19 = New System.Windows.Forms.TextBox
        Me.txt_file18 = New System.Windows.Forms.TextBox
        Me.txt_file17 = New System.Windows.Forms.TextBox
        Me.txt_file16 = New System.Windows.Forms.TextBox
        Me.txt_file14 = New System.Windows.Forms.TextBox
        Me.txt_file13 = New System.Windows.Forms.TextBox
        Me.txt_file12 = New System.Windows.Forms.TextBox
        Me.txt_file11 = New System.Windows.Forms.TextBox
        Me.txt_file10 = New System.Windows.Forms.TextBox
        Me.txt_file9 = New System.Windows.Forms.TextBox
        Me.txt_file15 = New System.Windows.Forms.TextBox
        Me.txt_file8 = New System.Windows.Forms.TextBox
        Me.txt_file7 = New System.Windows.Forms.TextBox
        Me.txt_file6 = New System.Windows.Forms.TextBox
        Me.txt_file5 = New System.Windows.Forms.TextBox
        Me.txt_file4 = New System.Windows.Forms.TextBox
        Me.txt_file3 = New System.Windows.Forms.TextBox
        Me.txt_file2 = New System.Windows.Forms.TextBox
        Me.txt_file1 = New System.Windows.Forms.TextBox
        Me.lbl_filesfound = New System.Windows.Forms.Label
        Me.lbl_fileheading = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.timer_delay = New System.Windows.Forms.Timer(Me.components)
        Me.panel_Filelists.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.group_zcomments.SuspendLayout()
        Me.group_procdata.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_Filelists
        '
        Me.panel_Filelists.BackColor = System.Drawing.Color.Gray
        Me.panel_Filelists.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_Filelists.Controls.Add(Me.GroupBox2)
        Me.panel_Filelists.Controls.Add(Me.group_procdata)
        Me.panel_Filelists.Controls.Add(Me.lbl_fileheading)
        Me.panel_Filelists.ForeColor = System.Drawing.Color.Black
        Me.panel_Filelists.Location = New System.Drawing.Point(4, 4)
        Me.panel_Filelists.Name = "panel_Filelists"
        Me.panel_Filelists.Size = New System.Drawing.Size(632, 472)
        Me.panel_Filelists.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Gray
        Me.GroupBox2.Controls.Add(Me.group_zcomments)
        Me.GroupBox2.Controls.Add(Me.lbl_details)
        Me.GroupBox2.Controls.Add(Me.lbl_commentshdr)
        Me.GroupBox2.Controls.Add(Me.txt_comments)
        Me.GroupBox2.Controls.Add(Me.lbl_savemodehdr)
        Me.GroupBox2.Controls.Add(Me.txt_savemode)
        Me.GroupBox2.Controls.Add(Me.lbl_weldprochdr)
        Me.GroupBox2.Controls.Add(Me.txt_weldproc)
        Me.GroupBox2.Controls.Add(Me.lbl_datecompdhr)
        Me.GroupBox2.Controls.Add(Me.txt_datecomp)
        Me.GroupBox2.Controls.Add(Me.lbl_deschdr)
        Me.GroupBox2.Controls.Add(Me.txt_description)
        Me.GroupBox2.Controls.Add(Me.lbl_renohdr)
        Me.GroupBox2.Controls.Add(Me.txt_refno)
        Me.GroupBox2.Controls.Add(Me.lbl_operatorhdr)
        Me.GroupBox2.Controls.Add(Me.txt_operatorname)
        Me.GroupBox2.Controls.Add(Me.lbl_procnamehdr)
        Me.GroupBox2.Controls.Add(Me.txt_procname)
        Me.GroupBox2.Controls.Add(Me.cmd_loadproc)
        Me.GroupBox2.Controls.Add(Me.cmd_deleteproc)
        Me.GroupBox2.Controls.Add(Me.cmd_backup)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(624, 168)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'group_zcomments
        '
        Me.group_zcomments.Controls.Add(Me.lbl_zcomments)
        Me.group_zcomments.Controls.Add(Me.txt_zcomments)
        Me.group_zcomments.Location = New System.Drawing.Point(304, 48)
        Me.group_zcomments.Name = "group_zcomments"
        Me.group_zcomments.Size = New System.Drawing.Size(312, 72)
        Me.group_zcomments.TabIndex = 20
        Me.group_zcomments.TabStop = False
        Me.group_zcomments.Visible = False
        '
        'lbl_zcomments
        '
        Me.lbl_zcomments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zcomments.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_zcomments.Location = New System.Drawing.Point(16, 10)
        Me.lbl_zcomments.Name = "lbl_zcomments"
        Me.lbl_zcomments.Size = New System.Drawing.Size(280, 16)
        Me.lbl_zcomments.TabIndex = 1
        Me.lbl_zcomments.Text = "COMMENTS:"
        Me.lbl_zcomments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_zcomments
        '
        Me.txt_zcomments.BackColor = System.Drawing.Color.Navy
        Me.txt_zcomments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_zcomments.ForeColor = System.Drawing.Color.White
        Me.txt_zcomments.Location = New System.Drawing.Point(8, 32)
        Me.txt_zcomments.Multiline = True
        Me.txt_zcomments.Name = "txt_zcomments"
        Me.txt_zcomments.ReadOnly = True
        Me.txt_zcomments.Size = New System.Drawing.Size(296, 32)
        Me.txt_zcomments.TabIndex = 0
        Me.txt_zcomments.Text = ""
        '
        'lbl_details
        '
        Me.lbl_details.BackColor = System.Drawing.Color.Gray
        Me.lbl_details.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_details.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_details.Location = New System.Drawing.Point(16, 8)
        Me.lbl_details.Name = "lbl_details"
        Me.lbl_details.Size = New System.Drawing.Size(600, 16)
        Me.lbl_details.TabIndex = 19
        Me.lbl_details.Text = "SELECTED PROCEDURE DATA DETAILS:"
        Me.lbl_details.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_commentshdr
        '
        Me.lbl_commentshdr.BackColor = System.Drawing.Color.Gray
        Me.lbl_commentshdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_commentshdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_commentshdr.Location = New System.Drawing.Point(320, 104)
        Me.lbl_commentshdr.Name = "lbl_commentshdr"
        Me.lbl_commentshdr.Size = New System.Drawing.Size(136, 13)
        Me.lbl_commentshdr.TabIndex = 18
        Me.lbl_commentshdr.Text = "COMMENTS:"
        Me.lbl_commentshdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_comments
        '
        Me.txt_comments.BackColor = System.Drawing.Color.Gray
        Me.txt_comments.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_comments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_comments.ForeColor = System.Drawing.Color.White
        Me.txt_comments.Location = New System.Drawing.Point(464, 104)
        Me.txt_comments.MaxLength = 60
        Me.txt_comments.Name = "txt_comments"
        Me.txt_comments.ReadOnly = True
        Me.txt_comments.Size = New System.Drawing.Size(152, 13)
        Me.txt_comments.TabIndex = 17
        Me.txt_comments.Text = "SPATTER"
        '
        'lbl_savemodehdr
        '
        Me.lbl_savemodehdr.BackColor = System.Drawing.Color.Gray
        Me.lbl_savemodehdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_savemodehdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_savemodehdr.Location = New System.Drawing.Point(320, 80)
        Me.lbl_savemodehdr.Name = "lbl_savemodehdr"
        Me.lbl_savemodehdr.Size = New System.Drawing.Size(136, 13)
        Me.lbl_savemodehdr.TabIndex = 16
        Me.lbl_savemodehdr.Text = "DATA  AVAILABLE:"
        Me.lbl_savemodehdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_savemode
        '
        Me.txt_savemode.BackColor = System.Drawing.Color.Gray
        Me.txt_savemode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_savemode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_savemode.ForeColor = System.Drawing.Color.White
        Me.txt_savemode.Location = New System.Drawing.Point(464, 80)
        Me.txt_savemode.Name = "txt_savemode"
        Me.txt_savemode.ReadOnly = True
        Me.txt_savemode.Size = New System.Drawing.Size(152, 13)
        Me.txt_savemode.TabIndex = 15
        Me.txt_savemode.Text = "STANDARD"
        '
        'lbl_weldprochdr
        '
        Me.lbl_weldprochdr.BackColor = System.Drawing.Color.Gray
        Me.lbl_weldprochdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_weldprochdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_weldprochdr.Location = New System.Drawing.Point(320, 56)
        Me.lbl_weldprochdr.Name = "lbl_weldprochdr"
        Me.lbl_weldprochdr.Size = New System.Drawing.Size(136, 13)
        Me.lbl_weldprochdr.TabIndex = 14
        Me.lbl_weldprochdr.Text = "WELDING PROCESS:"
        Me.lbl_weldprochdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_weldproc
        '
        Me.txt_weldproc.BackColor = System.Drawing.Color.Gray
        Me.txt_weldproc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_weldproc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_weldproc.ForeColor = System.Drawing.Color.White
        Me.txt_weldproc.Location = New System.Drawing.Point(464, 56)
        Me.txt_weldproc.Name = "txt_weldproc"
        Me.txt_weldproc.ReadOnly = True
        Me.txt_weldproc.Size = New System.Drawing.Size(152, 13)
        Me.txt_weldproc.TabIndex = 13
        Me.txt_weldproc.Text = "MIG (DIP TRANSFER)"
        '
        'lbl_datecompdhr
        '
        Me.lbl_datecompdhr.BackColor = System.Drawing.Color.Gray
        Me.lbl_datecompdhr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_datecompdhr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_datecompdhr.Location = New System.Drawing.Point(320, 32)
        Me.lbl_datecompdhr.Name = "lbl_datecompdhr"
        Me.lbl_datecompdhr.Size = New System.Drawing.Size(136, 13)
        Me.lbl_datecompdhr.TabIndex = 12
        Me.lbl_datecompdhr.Text = "DATE COMPLETED:"
        Me.lbl_datecompdhr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_datecomp
        '
        Me.txt_datecomp.BackColor = System.Drawing.Color.Gray
        Me.txt_datecomp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_datecomp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_datecomp.ForeColor = System.Drawing.Color.White
        Me.txt_datecomp.Location = New System.Drawing.Point(464, 32)
        Me.txt_datecomp.Name = "txt_datecomp"
        Me.txt_datecomp.ReadOnly = True
        Me.txt_datecomp.Size = New System.Drawing.Size(152, 13)
        Me.txt_datecomp.TabIndex = 11
        Me.txt_datecomp.Text = "01/01/2006"
        '
        'lbl_deschdr
        '
        Me.lbl_deschdr.BackColor = System.Drawing.Color.Gray
        Me.lbl_deschdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_deschdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_deschdr.Location = New System.Drawing.Point(8, 104)
        Me.lbl_deschdr.Name = "lbl_deschdr"
        Me.lbl_deschdr.Size = New System.Drawing.Size(136, 13)
        Me.lbl_deschdr.TabIndex = 10
        Me.lbl_deschdr.Text = "DESCRIPTION:"
        Me.lbl_deschdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_description
        '
        Me.txt_description.BackColor = System.Drawing.Color.Gray
        Me.txt_description.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_description.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_description.ForeColor = System.Drawing.Color.White
        Me.txt_description.Location = New System.Drawing.Point(152, 104)
        Me.txt_description.Name = "txt_description"
        Me.txt_description.ReadOnly = True
        Me.txt_description.Size = New System.Drawing.Size(152, 13)
        Me.txt_description.TabIndex = 9
        Me.txt_description.Text = "New Data 4"
        '
        'lbl_renohdr
        '
        Me.lbl_renohdr.BackColor = System.Drawing.Color.Gray
        Me.lbl_renohdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_renohdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_renohdr.Location = New System.Drawing.Point(8, 80)
        Me.lbl_renohdr.Name = "lbl_renohdr"
        Me.lbl_renohdr.Size = New System.Drawing.Size(136, 13)
        Me.lbl_renohdr.TabIndex = 8
        Me.lbl_renohdr.Text = "REFERENCE NUMBER:"
        Me.lbl_renohdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_refno
        '
        Me.txt_refno.BackColor = System.Drawing.Color.Gray
        Me.txt_refno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_refno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_refno.ForeColor = System.Drawing.Color.White
        Me.txt_refno.Location = New System.Drawing.Point(152, 80)
        Me.txt_refno.Name = "txt_refno"
        Me.txt_refno.ReadOnly = True
        Me.txt_refno.Size = New System.Drawing.Size(152, 13)
        Me.txt_refno.TabIndex = 7
        Me.txt_refno.Text = "New Data 3"
        '
        'lbl_operatorhdr
        '
        Me.lbl_operatorhdr.BackColor = System.Drawing.Color.Gray
        Me.lbl_operatorhdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_operatorhdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_operatorhdr.Location = New System.Drawing.Point(8, 56)
        Me.lbl_operatorhdr.Name = "lbl_operatorhdr"
        Me.lbl_operatorhdr.Size = New System.Drawing.Size(136, 13)
        Me.lbl_operatorhdr.TabIndex = 6
        Me.lbl_operatorhdr.Text = "OPERATOR NAME:"
        Me.lbl_operatorhdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_operatorname
        '
        Me.txt_operatorname.BackColor = System.Drawing.Color.Gray
        Me.txt_operatorname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_operatorname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_operatorname.ForeColor = System.Drawing.Color.White
        Me.txt_operatorname.Location = New System.Drawing.Point(152, 56)
        Me.txt_operatorname.Name = "txt_operatorname"
        Me.txt_operatorname.ReadOnly = True
        Me.txt_operatorname.Size = New System.Drawing.Size(152, 13)
        Me.txt_operatorname.TabIndex = 5
        Me.txt_operatorname.Text = "Operator 1"
        '
        'lbl_procnamehdr
        '
        Me.lbl_procnamehdr.BackColor = System.Drawing.Color.Gray
        Me.lbl_procnamehdr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_procnamehdr.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_procnamehdr.Location = New System.Drawing.Point(8, 32)
        Me.lbl_procnamehdr.Name = "lbl_procnamehdr"
        Me.lbl_procnamehdr.Size = New System.Drawing.Size(136, 13)
        Me.lbl_procnamehdr.TabIndex = 4
        Me.lbl_procnamehdr.Text = "PROCEDURE NAME:"
        Me.lbl_procnamehdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_procname
        '
        Me.txt_procname.BackColor = System.Drawing.Color.Gray
        Me.txt_procname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_procname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_procname.ForeColor = System.Drawing.Color.White
        Me.txt_procname.Location = New System.Drawing.Point(152, 32)
        Me.txt_procname.Name = "txt_procname"
        Me.txt_procname.ReadOnly = True
        Me.txt_procname.Size = New System.Drawing.Size(152, 13)
        Me.txt_procname.TabIndex = 3
        Me.txt_procname.Text = "Procedure 1"
        '
        'cmd_loadproc
        '
        Me.cmd_loadproc.BackColor = System.Drawing.Color.SlateGray
        Me.cmd_loadproc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_loadproc.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_loadproc.Location = New System.Drawing.Point(213, 128)
        Me.cmd_loadproc.Name = "cmd_loadproc"
        Me.cmd_loadproc.Size = New System.Drawing.Size(204, 32)
        Me.cmd_loadproc.TabIndex = 2
        Me.cmd_loadproc.Text = "LOAD THIS PROCEDURE DATA"
        '
        'cmd_deleteproc
        '
        Me.cmd_deleteproc.BackColor = System.Drawing.Color.Maroon
        Me.cmd_deleteproc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_deleteproc.ForeColor = System.Drawing.Color.White
        Me.cmd_deleteproc.Location = New System.Drawing.Point(418, 128)
        Me.cmd_deleteproc.Name = "cmd_deleteproc"
        Me.cmd_deleteproc.Size = New System.Drawing.Size(204, 32)
        Me.cmd_deleteproc.TabIndex = 1
        Me.cmd_deleteproc.Text = "DELETE THIS PROCEDURE DATA"
        '
        'cmd_backup
        '
        Me.cmd_backup.BackColor = System.Drawing.Color.Navy
        Me.cmd_backup.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_backup.ForeColor = System.Drawing.Color.White
        Me.cmd_backup.Location = New System.Drawing.Point(8, 128)
        Me.cmd_backup.Name = "cmd_backup"
        Me.cmd_backup.Size = New System.Drawing.Size(204, 32)
        Me.cmd_backup.TabIndex = 0
        Me.cmd_backup.Text = "BACK UP THIS PROCEDURE DATA"
        '
        'group_procdata
        '
        Me.group_procdata.BackColor = System.Drawing.Color.Gray
        Me.group_procdata.Controls.Add(Me.cmd_setbackupdrive)
        Me.group_procdata.Controls.Add(Me.cmd_viewbackupdrv)
        Me.group_procdata.Controls.Add(Me.lbl_numfilesfound)
        Me.group_procdata.Controls.Add(Me.lbl_pageno)
        Me.group_procdata.Controls.Add(Me.lbl_select)
        Me.group_procdata.Controls.Add(Me.cmd_moreleft)
        Me.group_procdata.Controls.Add(Me.cmd_moreright)
        Me.group_procdata.Controls.Add(Me.cmd_return)
        Me.group_procdata.Controls.Add(Me.txt_file21)
        Me.group_procdata.Controls.Add(Me.txt_file20)
        Me.group_procdata.Controls.Add(Me.txt_file19)
        Me.group_procdata.Controls.Add(Me.txt_file18)
        Me.group_procdata.Controls.Add(Me.txt_file17)
        Me.group_procdata.Controls.Add(Me.txt_file16)
        Me.group_procdata.Controls.Add(Me.txt_file14)
        Me.group_procdata.Controls.Add(Me.txt_file13)
        Me.group_procdata.Controls.Add(Me.txt_file12)
        Me.group_procdata.Controls.Add(Me.txt_file11)
        Me.group_procdata.Controls.Add(Me.txt_file10)
        Me.group_procdata.Controls.Add(Me.txt_file9)
        Me.group_procdata.Controls.Add(Me.txt_file15)
        Me.group_procdata.Controls.Add(Me.txt_file8)
        Me.group_procdata.Controls.Add(Me.txt_file7)
        Me.group_procdata.Controls.Add(Me.txt_file6)
        Me.group_procdata.Controls.Add(Me.txt_file5)
        Me.group_procdata.Controls.Add(Me.txt_file4)
        Me.group_procdata.Controls.Add(Me.txt_file3)
        Me.group_procdata.Controls.Add(Me.txt_file2)
        Me.group_procdata.Controls.Add(Me.txt_file1)
        Me.group_procdata.Controls.Add(Me.lbl_filesfound)
        Me.group_procdata.Location = New System.Drawing.Point(0, 184)
        Me.group_procdata.Name = "group_procdata"
        Me.group_procdata.Size = New System.Drawing.Size(624, 280)
        Me.group_procdata.TabIndex = 6
        Me.group_procdata.TabStop = False
        '
        'cmd_setbackupdrive
        '
        Me.cmd_setbackupdrive.BackColor = System.Drawing.Color.Navy
        Me.cmd_setbackupdrive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_setbackupdrive.ForeColor = System.Drawing.Color.White
        Me.cmd_setbackupdrive.Location = New System.Drawing.Point(264, 240)
        Me.cmd_setbackupdrive.Name = "cmd_setbackupdrive"
        Me.cmd_setbackupdrive.Size = New System.Drawing.Size(120, 32)
        Me.cmd_setbackupdrive.TabIndex = 34
        Me.cmd_setbackupdrive.Text = "SELECT BACK UP DRIVE: D:"
        Me.cmd_setbackupdrive.Visible = False
        '
        'cmd_viewbackupdrv
        '
        Me.cmd_viewbackupdrv.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_viewbackupdrv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_viewbackupdrv.ForeColor = System.Drawing.Color.MintCream
        Me.cmd_viewbackupdrv.Location = New System.Drawing.Point(136, 240)
        Me.cmd_viewbackupdrv.Name = "cmd_viewbackupdrv"
        Me.cmd_viewbackupdrv.Size = New System.Drawing.Size(120, 32)
        Me.cmd_viewbackupdrv.TabIndex = 33
        Me.cmd_viewbackupdrv.Text = "VIEW BACK UP DRIVE"
        '
        'lbl_numfilesfound
        '
        Me.lbl_numfilesfound.BackColor = System.Drawing.Color.Gray
        Me.lbl_numfilesfound.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_numfilesfound.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_numfilesfound.Location = New System.Drawing.Point(32, 216)
        Me.lbl_numfilesfound.Name = "lbl_numfilesfound"
        Me.lbl_numfilesfound.Size = New System.Drawing.Size(120, 13)
        Me.lbl_numfilesfound.TabIndex = 32
        Me.lbl_numfilesfound.Text = "212 Files Found"
        Me.lbl_numfilesfound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pageno
        '
        Me.lbl_pageno.BackColor = System.Drawing.Color.Gray
        Me.lbl_pageno.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pageno.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_pageno.Location = New System.Drawing.Point(488, 216)
        Me.lbl_pageno.Name = "lbl_pageno"
        Me.lbl_pageno.Size = New System.Drawing.Size(104, 13)
        Me.lbl_pageno.TabIndex = 31
        Me.lbl_pageno.Text = "Page 1 of 11"
        Me.lbl_pageno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_select
        '
        Me.lbl_select.BackColor = System.Drawing.Color.Gray
        Me.lbl_select.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_select.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl_select.Location = New System.Drawing.Point(144, 216)
        Me.lbl_select.Name = "lbl_select"
        Me.lbl_select.Size = New System.Drawing.Size(352, 13)
        Me.lbl_select.TabIndex = 30
        Me.lbl_select.Text = "PLEASE SELECT A PROCEDURE NAME FOR MORE DETAILS"
        Me.lbl_select.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_moreleft
        '
        Me.cmd_moreleft.BackColor = System.Drawing.Color.SlateGray
        Me.cmd_moreleft.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_moreleft.ForeColor = System.Drawing.Color.Lime
        Me.cmd_moreleft.Location = New System.Drawing.Point(392, 240)
        Me.cmd_moreleft.Name = "cmd_moreleft"
        Me.cmd_moreleft.Size = New System.Drawing.Size(114, 32)
        Me.cmd_moreleft.TabIndex = 29
        Me.cmd_moreleft.Text = "<  Previous Page"
        Me.cmd_moreleft.Visible = False
        '
        'cmd_moreright
        '
        Me.cmd_moreright.BackColor = System.Drawing.Color.SlateGray
        Me.cmd_moreright.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_moreright.ForeColor = System.Drawing.Color.Lime
        Me.cmd_moreright.Location = New System.Drawing.Point(506, 240)
        Me.cmd_moreright.Name = "cmd_moreright"
        Me.cmd_moreright.Size = New System.Drawing.Size(114, 32)
        Me.cmd_moreright.TabIndex = 28
        Me.cmd_moreright.Text = "Next Page  >"
        Me.cmd_moreright.Visible = False
        '
        'cmd_return
        '
        Me.cmd_return.BackColor = System.Drawing.Color.Silver
        Me.cmd_return.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_return.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_return.Location = New System.Drawing.Point(8, 240)
        Me.cmd_return.Name = "cmd_return"
        Me.cmd_return.Size = New System.Drawing.Size(120, 32)
        Me.cmd_return.TabIndex = 27
        Me.cmd_return.Text = "< RETURN TO ANALYSIS"
        '
        'txt_file21
        '
        Me.txt_file21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file21.ForeColor = System.Drawing.Color.White
        Me.txt_file21.Location = New System.Drawing.Point(416, 184)
        Me.txt_file21.MaxLength = 20
        Me.txt_file21.Name = "txt_file21"
        Me.txt_file21.Size = New System.Drawing.Size(184, 20)
        Me.txt_file21.TabIndex = 26
        Me.txt_file21.Text = "Procedure 21"
        '
        'txt_file20
        '
        Me.txt_file20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file20.ForeColor = System.Drawing.Color.White
        Me.txt_file20.Location = New System.Drawing.Point(224, 184)
        Me.txt_file20.MaxLength = 20
        Me.txt_file20.Name = "txt_file20"
        Me.txt_file20.Size = New System.Drawing.Size(184, 20)
        Me.txt_file20.TabIndex = 25
        Me.txt_file20.Text = "Procedure 20"
        '
        'txt_file19
        '
        Me.txt_file19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file19.ForeColor = System.Drawing.Color.White
        Me.txt_file19.Location = New System.Drawing.Point(32, 184)
        Me.txt_file19.MaxLength = 20
        Me.txt_file19.Name = "txt_file19"
        Me.txt_file19.Size = New System.Drawing.Size(184, 20)
        Me.txt_file19.TabIndex = 24
        Me.txt_file19.Text = "Procedure 19"
        '
        'txt_file18
        '
        Me.txt_file18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file18.ForeColor = System.Drawing.Color.White
        Me.txt_file18.Location = New System.Drawing.Point(416, 160)
        Me.txt_file18.MaxLength = 20
        Me.txt_file18.Name = "txt_file18"
        Me.txt_file18.Size = New System.Drawing.Size(184, 20)
        Me.txt_file18.TabIndex = 23
        Me.txt_file18.Text = "Procedure 18"
        '
        'txt_file17
        '
        Me.txt_file17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file17.ForeColor = System.Drawing.Color.White
        Me.txt_file17.Location = New System.Drawing.Point(224, 160)
        Me.txt_file17.MaxLength = 20
        Me.txt_file17.Name = "txt_file17"
        Me.txt_file17.Size = New System.Drawing.Size(184, 20)
        Me.txt_file17.TabIndex = 22
        Me.txt_file17.Text = "Procedure 17"
        '
        'txt_file16
        '
        Me.txt_file16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file16.ForeColor = System.Drawing.Color.White
        Me.txt_file16.Location = New System.Drawing.Point(32, 160)
        Me.txt_file16.MaxLength = 20
        Me.txt_file16.Name = "txt_file16"
        Me.txt_file16.Size = New System.Drawing.Size(184, 20)
        Me.txt_file16.TabIndex = 21
        Me.txt_file16.Text = "Procedure 16"
        '
        'txt_file14
        '
        Me.txt_file14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file14.ForeColor = System.Drawing.Color.White
        Me.txt_file14.Location = New System.Drawing.Point(224, 136)
        Me.txt_file14.MaxLength = 20
        Me.txt_file14.Name = "txt_file14"
        Me.txt_file14.Size = New System.Drawing.Size(184, 20)
        Me.txt_file14.TabIndex = 20
        Me.txt_file14.Text = "Procedure 14"
        '
        'txt_file13
        '
        Me.txt_file13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file13.ForeColor = System.Drawing.Color.White
        Me.txt_file13.Location = New System.Drawing.Point(32, 136)
        Me.txt_file13.MaxLength = 20
        Me.txt_file13.Name = "txt_file13"
        Me.txt_file13.Size = New System.Drawing.Size(184, 20)
        Me.txt_file13.TabIndex = 19
        Me.txt_file13.Text = "Procedure 13"
        '
        'txt_file12
        '
        Me.txt_file12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file12.ForeColor = System.Drawing.Color.White
        Me.txt_file12.Location = New System.Drawing.Point(416, 112)
        Me.txt_file12.MaxLength = 20
        Me.txt_file12.Name = "txt_file12"
        Me.txt_file12.Size = New System.Drawing.Size(184, 20)
        Me.txt_file12.TabIndex = 18
        Me.txt_file12.Text = "Procedure 12"
        '
        'txt_file11
        '
        Me.txt_file11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file11.ForeColor = System.Drawing.Color.White
        Me.txt_file11.Location = New System.Drawing.Point(224, 112)
        Me.txt_file11.MaxLength = 20
        Me.txt_file11.Name = "txt_file11"
        Me.txt_file11.Size = New System.Drawing.Size(184, 20)
        Me.txt_file11.TabIndex = 17
        Me.txt_file11.Text = "Procedure 11"
        '
        'txt_file10
        '
        Me.txt_file10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file10.ForeColor = System.Drawing.Color.White
        Me.txt_file10.Location = New System.Drawing.Point(32, 112)
        Me.txt_file10.MaxLength = 20
        Me.txt_file10.Name = "txt_file10"
        Me.txt_file10.Size = New System.Drawing.Size(184, 20)
        Me.txt_file10.TabIndex = 16
        Me.txt_file10.Text = "Procedure 10"
        '
        'txt_file9
        '
        Me.txt_file9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file9.ForeColor = System.Drawing.Color.White
        Me.txt_file9.Location = New System.Drawing.Point(416, 88)
        Me.txt_file9.MaxLength = 20
        Me.txt_file9.Name = "txt_file9"
        Me.txt_file9.Size = New System.Drawing.Size(184, 20)
        Me.txt_file9.TabIndex = 15
        Me.txt_file9.Text = "Procedure 9"
        '
        'txt_file15
        '
        Me.txt_file15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file15.ForeColor = System.Drawing.Color.White
        Me.txt_file15.Location = New System.Drawing.Point(416, 136)
        Me.txt_file15.MaxLength = 20
        Me.txt_file15.Name = "txt_file15"
        Me.txt_file15.Size = New System.Drawing.Size(184, 20)
        Me.txt_file15.TabIndex = 14
        Me.txt_file15.Text = "Procedure 15"
        '
        'txt_file8
        '
        Me.txt_file8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file8.ForeColor = System.Drawing.Color.White
        Me.txt_file8.Location = New System.Drawing.Point(224, 88)
        Me.txt_file8.MaxLength = 20
        Me.txt_file8.Name = "txt_file8"
        Me.txt_file8.Size = New System.Drawing.Size(184, 20)
        Me.txt_file8.TabIndex = 13
        Me.txt_file8.Text = "Procedure 8"
        '
        'txt_file7
        '
        Me.txt_file7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file7.ForeColor = System.Drawing.Color.White
        Me.txt_file7.Location = New System.Drawing.Point(32, 88)
        Me.txt_file7.MaxLength = 20
        Me.txt_file7.Name = "txt_file7"
        Me.txt_file7.Size = New System.Drawing.Size(184, 20)
        Me.txt_file7.TabIndex = 12
        Me.txt_file7.Text = "Procedure 7"
        '
        'txt_file6
        '
        Me.txt_file6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file6.ForeColor = System.Drawing.Color.White
        Me.txt_file6.Location = New System.Drawing.Point(416, 64)
        Me.txt_file6.MaxLength = 20
        Me.txt_file6.Name = "txt_file6"
        Me.txt_file6.Size = New System.Drawing.Size(184, 20)
        Me.txt_file6.TabIndex = 11
        Me.txt_file6.Text = "Procedure 6"
        '
        'txt_file5
        '
        Me.txt_file5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file5.ForeColor = System.Drawing.Color.White
        Me.txt_file5.Location = New System.Drawing.Point(224, 64)
        Me.txt_file5.MaxLength = 20
        Me.txt_file5.Name = "txt_file5"
        Me.txt_file5.Size = New System.Drawing.Size(184, 20)
        Me.txt_file5.TabIndex = 10
        Me.txt_file5.Text = "Procedure 5"
        '
        'txt_file4
        '
        Me.txt_file4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file4.ForeColor = System.Drawing.Color.White
        Me.txt_file4.Location = New System.Drawing.Point(32, 64)
        Me.txt_file4.MaxLength = 20
        Me.txt_file4.Name = "txt_file4"
        Me.txt_file4.Size = New System.Drawing.Size(184, 20)
        Me.txt_file4.TabIndex = 9
        Me.txt_file4.Text = "Procedure 4"
        '
        'txt_file3
        '
        Me.txt_file3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_file3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file3.ForeColor = System.Drawing.Color.White
        Me.txt_file3.Location = New System.Drawing.Point(416, 40)
        Me.txt_file3.MaxLength = 20
        Me.txt_file3.Name = "txt_file3"
        Me.txt_file3.Size = New System.Drawing.Size(184, 20)
        Me.txt_file3.TabIndex = 8
        Me.txt_file3.Text = "Procedure 3"
        '
        'txt_file2
        '
        Me.txt_file2.BackColor = System.Drawing.Color.MediumBlue
        Me.txt_file2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file2.ForeColor = System.Drawing.Color.White
        Me.txt_file2.Location = New System.Drawing.Point(224, 40)
        Me.txt_file2.MaxLength = 20
        Me.txt_file2.Name = "txt_file2"
        Me.txt_file2.Size = New System.Drawing.Size(184, 20)
        Me.txt_file2.TabIndex = 7
        Me.txt_file2.Text = "Procedure 2"
        '
        'txt_file1
        '
        Me.txt_file1.BackColor = System.Drawing.Color.Maroon
        Me.txt_file1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_file1.ForeColor = System.Drawing.Color.White
        Me.txt_file1.Location = New System.Drawing.Point(32, 40)
        Me.txt_file1.MaxLength = 20
        Me.txt_file1.Name = "txt_file1"
        Me.txt_file1.Size = New System.Drawing.Size(184, 20)
        Me.txt_file1.TabIndex = 6
        Me.txt_file1.Text = "Procedure 1"
        '
        'lbl_filesfound
        '
        Me.lbl_filesfound.BackColor = System.Drawing.Color.Gray
        Me.lbl_filesfound.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_filesfound.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_filesfound.Location = New System.Drawing.Point(16, 16)
        Me.lbl_filesfound.Name = "lbl_filesfound"
        Me.lbl_filesfound.Size = New System.Drawing.Size(600, 13)
        Me.lbl_filesfound.TabIndex = 5
        Me.lbl_filesfound.Text = "THE FOLLOWING PROCEDURE DATA FILES WERE FOUND ON THE LOCAL DRIVE:"
        Me.lbl_filesfound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_fileheading
        '
        Me.lbl_fileheading.BackColor = System.Drawing.Color.Purple
        Me.lbl_fileheading.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_fileheading.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_fileheading.ForeColor = System.Drawing.Color.Aqua
        Me.lbl_fileheading.Location = New System.Drawing.Point(0, 0)
        Me.lbl_fileheading.Name = "lbl_fileheading"
        Me.lbl_fileheading.Size = New System.Drawing.Size(628, 24)
        Me.lbl_fileheading.TabIndex = 5
        Me.lbl_fileheading.Text = "PELREVEX 4000 V1.1 DATA MANAGEMENT"
        Me.lbl_fileheading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "amvinf"
        Me.OpenFileDialog1.InitialDirectory = "C:/VALSAFEN/DATA"
        Me.OpenFileDialog1.ReadOnlyChecked = True
        Me.OpenFileDialog1.Title = "PELREVEX 4000 FILE MANAGEMENT"
        '
        'frm_filemangement
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.panel_Filelists)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.Name = "frm_filemangement"
        Me.Text = "PELREVEX 4000 V1.1:  File Management"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_Filelists.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.group_zcomments.ResumeLayout(False)
        Me.group_procdata.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
