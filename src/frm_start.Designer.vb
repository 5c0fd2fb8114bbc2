Partial Class frm_start
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents panel_openscreen As System.Windows.Forms.Panel
    Friend WithEvents txt_passwd As System.Windows.Forms.TextBox
    Friend WithEvents cmd_updateuserinfo As System.Windows.Forms.Button
    Friend WithEvents txt_serialnum As System.Windows.Forms.TextBox
    Friend WithEvents txt_nextcaldate As System.Windows.Forms.TextBox
    Friend WithEvents txt_lastcaldate As System.Windows.Forms.TextBox
    Friend WithEvents txt_swversion As System.Windows.Forms.TextBox
    Friend WithEvents txt_purchasedate As System.Windows.Forms.TextBox
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents pic_portugueseflag As System.Windows.Forms.PictureBox
    Friend WithEvents pic_spanishflag As System.Windows.Forms.PictureBox
    Friend WithEvents pic_italianflag As System.Windows.Forms.PictureBox
    Friend WithEvents pic_germanflag As System.Windows.Forms.PictureBox
    Friend WithEvents pic_frenchflag As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_nextcaldate As System.Windows.Forms.Label
    Friend WithEvents cmd_changelang As System.Windows.Forms.Button
    Friend WithEvents cmd_gotonext As System.Windows.Forms.Button
    Friend WithEvents lbl_nextcalhdr As System.Windows.Forms.Label
    Friend WithEvents lbl_lastcalhdr As System.Windows.Forms.Label
    Friend WithEvents lbl_swvershdr As System.Windows.Forms.Label
    Friend WithEvents lbl_purchasedatehdr As System.Windows.Forms.Label
    Friend WithEvents lbl_copyright As System.Windows.Forms.Label
    Friend WithEvents lbl_title As System.Windows.Forms.Label
    Friend WithEvents timer_init As System.Windows.Forms.Timer
    Friend WithEvents timer_del As System.Windows.Forms.Timer
    Friend WithEvents timer_startup As System.Windows.Forms.Timer
    Friend WithEvents lbl_language As System.Windows.Forms.Label
    Friend WithEvents lbl_serielnohdr As System.Windows.Forms.Label
    Friend WithEvents lbl_serialnum As System.Windows.Forms.Label
    Friend WithEvents lbl_purchasedate As System.Windows.Forms.Label
    Friend WithEvents lbl_swversion As System.Windows.Forms.Label
    Friend WithEvents lbl_lastcaldate As System.Windows.Forms.Label
    Friend WithEvents pic_ukflag As System.Windows.Forms.PictureBox
    Friend WithEvents pic_valsafen As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_start))
        Me.panel_openscreen = New System.Windows.Forms.Panel
        Me.txt_passwd = New System.Windows.Forms.TextBox
        Me.cmd_updateuserinfo = New System.Windows.Forms.Button
        Me.txt_serialnum = New System.Windows.Forms.TextBox
        Me.txt_nextcaldate = New System.Windows.Forms.TextBox
        Me.txt_lastcaldate = New System.Windows.Forms.TextBox
        Me.txt_swversion = New System.Windows.Forms.TextBox
        Me.txt_purchasedate = New System.Windows.Forms.TextBox
        Me.lbl_message = New System.Windows.Forms.Label
        Me.pic_portugueseflag = New System.Windows.Forms.PictureBox
        Me.pic_spanishflag = New System.Windows.Forms.PictureBox
        Me.pic_italianflag = New System.Windows.Forms.PictureBox
        Me.pic_germanflag = New System.Windows.Forms.PictureBox
        Me.pic_frenchflag = New System.Windows.Forms.PictureBox
        Me.lbl_language = New System.Windows.Forms.Label
        Me.pic_ukflag = New System.Windows.Forms.PictureBox
        Me.lbl_nextcaldate = New System.Windows.Forms.Label
        Me.lbl_lastcaldate = New System.Windows.Forms.Label
        Me.lbl_swversion = New System.Windows.Forms.Label
        Me.lbl_purchasedate = New System.Windows.Forms.Label
        Me.lbl_serialnum = New System.Windows.Forms.Label
        Me.lbl_serielnohdr = New System.Windows.Forms.Label
        Me.pic_valsafen = New System.Windows.Forms.PictureBox
        Me.cmd_changelang = New System.Windows.Forms.Button
        Me.cmd_gotonext = New System.Windows.Forms.Button
        Me.lbl_nextcalhdr = New System.Windows.Forms.Label
        Me.lbl_lastcalhdr = New System.Windows.Forms.Label
        Me.lbl_swvershdr = New System.Windows.Forms.Label
        Me.lbl_purchasedatehdr = New System.Windows.Forms.Label
        Me.lbl_copyright = New System.Windows.Forms.Label
        Me.lbl_title = New System.Windows.Forms.Label
        Me.timer_init = New System.Windows.Forms.Timer(Me.components)
        Me.timer_del = New System.Windows.Forms.Timer(Me.components)
        Me.timer_startup = New System.Windows.Forms.Timer(Me.components)
        Me.panel_openscreen.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_openscreen
        '
        Me.panel_openscreen.BackColor = System.Drawing.Color.SlateGray
        Me.panel_openscreen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_openscreen.Controls.Add(Me.txt_passwd)
        Me.panel_openscreen.Controls.Add(Me.cmd_updateuserinfo)
        Me.panel_openscreen.Controls.Add(Me.txt_serialnum)
        Me.panel_openscreen.Controls.Add(Me.txt_nextcaldate)
        Me.panel_openscreen.Controls.Add(Me.txt_lastcaldate)
        Me.panel_openscreen.Controls.Add(Me.txt_swversion)
        Me.panel_openscreen.Controls.Add(Me.txt_purchasedate)
        Me.panel_openscreen.Controls.Add(Me.lbl_message)
        Me.panel_openscreen.Controls.Add(Me.pic_portugueseflag)
        Me.panel_openscreen.Controls.Add(Me.pic_spanishflag)
        Me.panel_openscreen.Controls.Add(Me.pic_italianflag)
        Me.panel_openscreen.Controls.Add(Me.pic_germanflag)
        Me.panel_openscreen.Controls.Add(Me.pic_frenchflag)
        Me.panel_openscreen.Controls.Add(Me.lbl_language)
        Me.panel_openscreen.Controls.Add(Me.pic_ukflag)
        Me.panel_openscreen.Controls.Add(Me.lbl_nextcaldate)
        Me.panel_openscreen.Controls.Add(Me.lbl_lastcaldate)
        Me.panel_openscreen.Controls.Add(Me.lbl_swversion)
        Me.panel_openscreen.Controls.Add(Me.lbl_purchasedate)
        Me.panel_openscreen.Controls.Add(Me.lbl_serialnum)
        Me.panel_openscreen.Controls.Add(Me.lbl_serielnohdr)
        Me.panel_openscreen.Controls.Add(Me.pic_valsafen)
        Me.panel_openscreen.Controls.Add(Me.cmd_changelang)
        Me.panel_openscreen.Controls.Add(Me.cmd_gotonext)
        Me.panel_openscreen.Controls.Add(Me.lbl_nextcalhdr)
        Me.panel_openscreen.Controls.Add(Me.lbl_lastcalhdr)
        Me.panel_openscreen.Controls.Add(Me.lbl_swvershdr)
        Me.panel_openscreen.Controls.Add(Me.lbl_purchasedatehdr)
        Me.panel_openscreen.Controls.Add(Me.lbl_copyright)
        Me.panel_openscreen.Controls.Add(Me.lbl_title)
        Me.panel_openscreen.Location = New System.Drawing.Point(8, 8)
        Me.panel_openscreen.Name = "panel_openscreen"
        Me.panel_openscreen.Size = New System.Drawing.Size(624, 464)
        Me.panel_openscreen.TabIndex = 0
        '
        'txt_passwd
        '
        Me.txt_passwd.BackColor = System.Drawing.Color.Navy
        Me.txt_passwd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_passwd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_passwd.Location = New System.Drawing.Point(376, 296)
        Me.txt_passwd.MaxLength = 10
        Me.txt_passwd.Name = "txt_passwd"
        Me.txt_passwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(88)
        Me.txt_passwd.Size = New System.Drawing.Size(152, 22)
        Me.txt_passwd.TabIndex = 38
        Me.txt_passwd.Text = "TextBox1"
        Me.txt_passwd.Visible = False
        '
        'cmd_updateuserinfo
        '
        Me.cmd_updateuserinfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_updateuserinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_updateuserinfo.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_updateuserinfo.Location = New System.Drawing.Point(272, 400)
        Me.cmd_updateuserinfo.Name = "cmd_updateuserinfo"
        Me.cmd_updateuserinfo.Size = New System.Drawing.Size(80, 40)
        Me.cmd_updateuserinfo.TabIndex = 37
        Me.cmd_updateuserinfo.Text = "UPDATE"
        Me.cmd_updateuserinfo.Visible = False
        '
        'txt_serialnum
        '
        Me.txt_serialnum.BackColor = System.Drawing.Color.Navy
        Me.txt_serialnum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_serialnum.ForeColor = System.Drawing.Color.Yellow
        Me.txt_serialnum.Location = New System.Drawing.Point(336, 48)
        Me.txt_serialnum.Name = "txt_serialnum"
        Me.txt_serialnum.Size = New System.Drawing.Size(96, 21)
        Me.txt_serialnum.TabIndex = 36
        Me.txt_serialnum.Text = "UK/060001"
        Me.txt_serialnum.Visible = False
        '
        'txt_nextcaldate
        '
        Me.txt_nextcaldate.BackColor = System.Drawing.Color.Navy
        Me.txt_nextcaldate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txt_nextcaldate.ForeColor = System.Drawing.Color.Yellow
        Me.txt_nextcaldate.Location = New System.Drawing.Point(536, 424)
        Me.txt_nextcaldate.Name = "txt_nextcaldate"
        Me.txt_nextcaldate.Size = New System.Drawing.Size(80, 21)
        Me.txt_nextcaldate.TabIndex = 35
        Me.txt_nextcaldate.Text = "01/01/2007"
        Me.txt_nextcaldate.Visible = False
        '
        'txt_lastcaldate
        '
        Me.txt_lastcaldate.BackColor = System.Drawing.Color.Navy
        Me.txt_lastcaldate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txt_lastcaldate.ForeColor = System.Drawing.Color.Yellow
        Me.txt_lastcaldate.Location = New System.Drawing.Point(536, 400)
        Me.txt_lastcaldate.Name = "txt_lastcaldate"
        Me.txt_lastcaldate.Size = New System.Drawing.Size(80, 21)
        Me.txt_lastcaldate.TabIndex = 34
        Me.txt_lastcaldate.Text = "01/01/2006"
        Me.txt_lastcaldate.Visible = False
        '
        'txt_swversion
        '
        Me.txt_swversion.BackColor = System.Drawing.Color.Navy
        Me.txt_swversion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txt_swversion.ForeColor = System.Drawing.Color.Yellow
        Me.txt_swversion.Location = New System.Drawing.Point(184, 424)
        Me.txt_swversion.Name = "txt_swversion"
        Me.txt_swversion.Size = New System.Drawing.Size(80, 21)
        Me.txt_swversion.TabIndex = 33
        Me.txt_swversion.Text = "1.1"
        Me.txt_swversion.Visible = False
        '
        'txt_purchasedate
        '
        Me.txt_purchasedate.BackColor = System.Drawing.Color.Navy
        Me.txt_purchasedate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txt_purchasedate.ForeColor = System.Drawing.Color.Yellow
        Me.txt_purchasedate.Location = New System.Drawing.Point(184, 400)
        Me.txt_purchasedate.Name = "txt_purchasedate"
        Me.txt_purchasedate.Size = New System.Drawing.Size(80, 21)
        Me.txt_purchasedate.TabIndex = 32
        Me.txt_purchasedate.Text = "01/01/2006"
        Me.txt_purchasedate.Visible = False
        '
        'lbl_message
        '
        Me.lbl_message.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_message.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl_message.Location = New System.Drawing.Point(136, 296)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(344, 24)
        Me.lbl_message.TabIndex = 31
        Me.lbl_message.Text = "Please Wait..   (Approx 1 minute)"
        Me.lbl_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_portugueseflag
        '
        Me.pic_portugueseflag.Image = CType(resources.GetObject("pic_portugueseflag.Image"), System.Drawing.Image)
        Me.pic_portugueseflag.Location = New System.Drawing.Point(280, 336)
        Me.pic_portugueseflag.Name = "pic_portugueseflag"
        Me.pic_portugueseflag.Size = New System.Drawing.Size(64, 32)
        Me.pic_portugueseflag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_portugueseflag.TabIndex = 30
        Me.pic_portugueseflag.TabStop = False
        Me.pic_portugueseflag.Visible = False
        '
        'pic_spanishflag
        '
        Me.pic_spanishflag.Image = CType(resources.GetObject("pic_spanishflag.Image"), System.Drawing.Image)
        Me.pic_spanishflag.Location = New System.Drawing.Point(280, 336)
        Me.pic_spanishflag.Name = "pic_spanishflag"
        Me.pic_spanishflag.Size = New System.Drawing.Size(64, 32)
        Me.pic_spanishflag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_spanishflag.TabIndex = 29
        Me.pic_spanishflag.TabStop = False
        Me.pic_spanishflag.Visible = False
        '
        'pic_italianflag
        '
        Me.pic_italianflag.Image = CType(resources.GetObject("pic_italianflag.Image"), System.Drawing.Image)
        Me.pic_italianflag.Location = New System.Drawing.Point(280, 336)
        Me.pic_italianflag.Name = "pic_italianflag"
        Me.pic_italianflag.Size = New System.Drawing.Size(64, 32)
        Me.pic_italianflag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_italianflag.TabIndex = 28
        Me.pic_italianflag.TabStop = False
        Me.pic_italianflag.Visible = False
        '
        'pic_germanflag
        '
        Me.pic_germanflag.Image = CType(resources.GetObject("pic_germanflag.Image"), System.Drawing.Image)
        Me.pic_germanflag.Location = New System.Drawing.Point(280, 336)
        Me.pic_germanflag.Name = "pic_germanflag"
        Me.pic_germanflag.Size = New System.Drawing.Size(64, 32)
        Me.pic_germanflag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_germanflag.TabIndex = 27
        Me.pic_germanflag.TabStop = False
        Me.pic_germanflag.Visible = False
        '
        'pic_frenchflag
        '
        Me.pic_frenchflag.Image = CType(resources.GetObject("pic_frenchflag.Image"), System.Drawing.Image)
        Me.pic_frenchflag.Location = New System.Drawing.Point(280, 336)
        Me.pic_frenchflag.Name = "pic_frenchflag"
        Me.pic_frenchflag.Size = New System.Drawing.Size(64, 32)
        Me.pic_frenchflag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_frenchflag.TabIndex = 26
        Me.pic_frenchflag.TabStop = False
        Me.pic_frenchflag.Visible = False
        '
        'lbl_language
        '
        Me.lbl_language.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_language.ForeColor = System.Drawing.Color.Gold
        Me.lbl_language.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_language.Location = New System.Drawing.Point(264, 376)
        Me.lbl_language.Name = "lbl_language"
        Me.lbl_language.Size = New System.Drawing.Size(96, 16)
        Me.lbl_language.TabIndex = 25
        Me.lbl_language.Text = "ENGLISH"
        Me.lbl_language.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pic_ukflag
        '
        Me.pic_ukflag.Image = CType(resources.GetObject("pic_ukflag.Image"), System.Drawing.Image)
        Me.pic_ukflag.Location = New System.Drawing.Point(280, 336)
        Me.pic_ukflag.Name = "pic_ukflag"
        Me.pic_ukflag.Size = New System.Drawing.Size(64, 32)
        Me.pic_ukflag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_ukflag.TabIndex = 24
        Me.pic_ukflag.TabStop = False
        '
        'lbl_nextcaldate
        '
        Me.lbl_nextcaldate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nextcaldate.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_nextcaldate.Location = New System.Drawing.Point(536, 424)
        Me.lbl_nextcaldate.Name = "lbl_nextcaldate"
        Me.lbl_nextcaldate.Size = New System.Drawing.Size(80, 16)
        Me.lbl_nextcaldate.TabIndex = 23
        Me.lbl_nextcaldate.Text = "01/01/2007"
        Me.lbl_nextcaldate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_lastcaldate
        '
        Me.lbl_lastcaldate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lastcaldate.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_lastcaldate.Location = New System.Drawing.Point(536, 400)
        Me.lbl_lastcaldate.Name = "lbl_lastcaldate"
        Me.lbl_lastcaldate.Size = New System.Drawing.Size(80, 16)
        Me.lbl_lastcaldate.TabIndex = 22
        Me.lbl_lastcaldate.Text = "01/01/2006"
        Me.lbl_lastcaldate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_swversion
        '
        Me.lbl_swversion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_swversion.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_swversion.Location = New System.Drawing.Point(184, 424)
        Me.lbl_swversion.Name = "lbl_swversion"
        Me.lbl_swversion.Size = New System.Drawing.Size(80, 16)
        Me.lbl_swversion.TabIndex = 21
        Me.lbl_swversion.Text = "1.1"
        Me.lbl_swversion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_purchasedate
        '
        Me.lbl_purchasedate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_purchasedate.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_purchasedate.Location = New System.Drawing.Point(184, 400)
        Me.lbl_purchasedate.Name = "lbl_purchasedate"
        Me.lbl_purchasedate.Size = New System.Drawing.Size(80, 16)
        Me.lbl_purchasedate.TabIndex = 20
        Me.lbl_purchasedate.Text = "01/01/2006"
        Me.lbl_purchasedate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_serialnum
        '
        Me.lbl_serialnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_serialnum.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbl_serialnum.Location = New System.Drawing.Point(336, 48)
        Me.lbl_serialnum.Name = "lbl_serialnum"
        Me.lbl_serialnum.Size = New System.Drawing.Size(96, 16)
        Me.lbl_serialnum.TabIndex = 19
        Me.lbl_serialnum.Text = "UK/060001"
        Me.lbl_serialnum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_serielnohdr
        '
        Me.lbl_serielnohdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_serielnohdr.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbl_serielnohdr.Location = New System.Drawing.Point(200, 48)
        Me.lbl_serielnohdr.Name = "lbl_serielnohdr"
        Me.lbl_serielnohdr.Size = New System.Drawing.Size(114, 16)
        Me.lbl_serielnohdr.TabIndex = 18
        Me.lbl_serielnohdr.Text = "SERIAL NUMBER:"
        Me.lbl_serielnohdr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pic_valsafen
        '
        Me.pic_valsafen.Image = CType(resources.GetObject("pic_valsafen.Image"), System.Drawing.Image)
        Me.pic_valsafen.Location = New System.Drawing.Point(200, 72)
        Me.pic_valsafen.Name = "pic_valsafen"
        Me.pic_valsafen.Size = New System.Drawing.Size(232, 216)
        Me.pic_valsafen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_valsafen.TabIndex = 17
        Me.pic_valsafen.TabStop = False
        '
        'cmd_changelang
        '
        Me.cmd_changelang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_changelang.ForeColor = System.Drawing.Color.Gold
        Me.cmd_changelang.Location = New System.Drawing.Point(360, 328)
        Me.cmd_changelang.Name = "cmd_changelang"
        Me.cmd_changelang.Size = New System.Drawing.Size(240, 48)
        Me.cmd_changelang.TabIndex = 16
        Me.cmd_changelang.Text = "PRESS HERE TO CHANGE LANGUAGE"
        Me.cmd_changelang.Visible = False
        '
        'cmd_gotonext
        '
        Me.cmd_gotonext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_gotonext.ForeColor = System.Drawing.Color.White
        Me.cmd_gotonext.Location = New System.Drawing.Point(24, 328)
        Me.cmd_gotonext.Name = "cmd_gotonext"
        Me.cmd_gotonext.Size = New System.Drawing.Size(240, 48)
        Me.cmd_gotonext.TabIndex = 15
        Me.cmd_gotonext.Text = "PRESS HERE TO CONTINUE"
        Me.cmd_gotonext.Visible = False
        '
        'lbl_nextcalhdr
        '
        Me.lbl_nextcalhdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nextcalhdr.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_nextcalhdr.Location = New System.Drawing.Point(360, 424)
        Me.lbl_nextcalhdr.Name = "lbl_nextcalhdr"
        Me.lbl_nextcalhdr.Size = New System.Drawing.Size(158, 16)
        Me.lbl_nextcalhdr.TabIndex = 14
        Me.lbl_nextcalhdr.Text = "NEXT CALIBRATION DUE : "
        Me.lbl_nextcalhdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_lastcalhdr
        '
        Me.lbl_lastcalhdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lastcalhdr.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_lastcalhdr.Location = New System.Drawing.Point(360, 400)
        Me.lbl_lastcalhdr.Name = "lbl_lastcalhdr"
        Me.lbl_lastcalhdr.Size = New System.Drawing.Size(160, 16)
        Me.lbl_lastcalhdr.TabIndex = 13
        Me.lbl_lastcalhdr.Text = "LAST CALIBRATION DATE: "
        Me.lbl_lastcalhdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_swvershdr
        '
        Me.lbl_swvershdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_swvershdr.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_swvershdr.Location = New System.Drawing.Point(24, 424)
        Me.lbl_swvershdr.Name = "lbl_swvershdr"
        Me.lbl_swvershdr.Size = New System.Drawing.Size(134, 16)
        Me.lbl_swvershdr.TabIndex = 12
        Me.lbl_swvershdr.Text = "SOFTWARE VERSION:"
        Me.lbl_swvershdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_purchasedatehdr
        '
        Me.lbl_purchasedatehdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_purchasedatehdr.ForeColor = System.Drawing.Color.Cyan
        Me.lbl_purchasedatehdr.Location = New System.Drawing.Point(24, 400)
        Me.lbl_purchasedatehdr.Name = "lbl_purchasedatehdr"
        Me.lbl_purchasedatehdr.Size = New System.Drawing.Size(134, 16)
        Me.lbl_purchasedatehdr.TabIndex = 11
        Me.lbl_purchasedatehdr.Text = "PURCHASE DATE: "
        Me.lbl_purchasedatehdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_copyright
        '
        Me.lbl_copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_copyright.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbl_copyright.Location = New System.Drawing.Point(64, 440)
        Me.lbl_copyright.Name = "lbl_copyright"
        Me.lbl_copyright.Size = New System.Drawing.Size(488, 16)
        Me.lbl_copyright.TabIndex = 10
        Me.lbl_copyright.Text = "Copyright (C) Syvora Electronics Ltd 2006-"
        Me.lbl_copyright.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl_title
        '
        Me.lbl_title.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_title.ForeColor = System.Drawing.Color.PowderBlue
        Me.lbl_title.Location = New System.Drawing.Point(10, 8)
        Me.lbl_title.Name = "lbl_title"
        Me.lbl_title.Size = New System.Drawing.Size(600, 48)
        Me.lbl_title.TabIndex = 9
        Me.lbl_title.Text = "PELREVEX 4000 REAL TIME WELD QUALITY ANALYSER"
        Me.lbl_title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timer_init
        '
        Me.timer_init.Enabled = True
        Me.timer_init.Interval = 1000
        '
        'timer_startup
        '
        Me.timer_startup.Enabled = True
        Me.timer_startup.Interval = 1000
        '
        'frm_start
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSlateGray
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.panel_openscreen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.Name = "frm_start"
        Me.Text = "VALSAFEN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_openscreen.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
