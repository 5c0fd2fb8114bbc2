Partial Public Class frm_keybd
    Inherits System.Windows.Forms.Form

    '''<summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_keybd))
        Me.cmd_E = New System.Windows.Forms.Button
        Me.cmd_R = New System.Windows.Forms.Button
        Me.cmd_T = New System.Windows.Forms.Button
        Me.cmd_Y = New System.Windows.Forms.Button
        Me.cmd_I = New System.Windows.Forms.Button
        Me.cmd_O = New System.Windows.Forms.Button
        Me.cmd_P = New System.Windows.Forms.Button
        Me.cmd_K = New System.Windows.Forms.Button
        Me.cmd_J = New System.Windows.Forms.Button
        Me.cmd_H = New System.Windows.Forms.Button
        Me.cmd_G = New System.Windows.Forms.Button
        Me.cmd_F = New System.Windows.Forms.Button
        Me.cmd_D = New System.Windows.Forms.Button
        Me.cmd_S = New System.Windows.Forms.Button
        Me.cmd_A = New System.Windows.Forms.Button
        Me.cmd_U = New System.Windows.Forms.Button
        Me.cmd_L = New System.Windows.Forms.Button
        Me.cmd_COMMA = New System.Windows.Forms.Button
        Me.cmd_M = New System.Windows.Forms.Button
        Me.cmd_N = New System.Windows.Forms.Button
        Me.cmd_B = New System.Windows.Forms.Button
        Me.cmd_V = New System.Windows.Forms.Button
        Me.cmd_C = New System.Windows.Forms.Button
        Me.cmd_X = New System.Windows.Forms.Button
        Me.cmd_Z = New System.Windows.Forms.Button
        Me.cmd_SPACE = New System.Windows.Forms.Button
        Me.cmd_7 = New System.Windows.Forms.Button
        Me.cmd_0 = New System.Windows.Forms.Button
        Me.cmd_9 = New System.Windows.Forms.Button
        Me.cmd_8 = New System.Windows.Forms.Button
        Me.cmd_6 = New System.Windows.Forms.Button
        Me.cmd_5 = New System.Windows.Forms.Button
        Me.cmd_4 = New System.Windows.Forms.Button
        Me.cmd_3 = New System.Windows.Forms.Button
        Me.cmd_2 = New System.Windows.Forms.Button
        Me.cmd_1 = New System.Windows.Forms.Button
        Me.cmd_DOT = New System.Windows.Forms.Button
        Me.cmd_BACKDEL = New System.Windows.Forms.Button
        Me.cms_caps = New System.Windows.Forms.Button
        Me.cmd_fwd = New System.Windows.Forms.Button
        Me.cmd_bkwd = New System.Windows.Forms.Button
        Me.cmd_q2 = New System.Windows.Forms.Button
        Me.cmd_ENTER = New System.Windows.Forms.Button
        Me.cmd_MINUS = New System.Windows.Forms.Button
        Me.cmd_FWDDEL = New System.Windows.Forms.Button
        Me.lbl_message = New System.Windows.Forms.Label
        Me.cmd_W = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmd_E
        '
        Me.cmd_E.AccessibleDescription = resources.GetString("cmd_E.AccessibleDescription")
        Me.cmd_E.AccessibleName = resources.GetString("cmd_E.AccessibleName")
        Me.cmd_E.Anchor = CType(resources.GetObject("cmd_E.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_E.BackColor = System.Drawing.Color.Aqua
        Me.cmd_E.BackgroundImage = CType(resources.GetObject("cmd_E.BackgroundImage"), System.Drawing.Image)
        Me.cmd_E.Dock = CType(resources.GetObject("cmd_E.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_E.Enabled = CType(resources.GetObject("cmd_E.Enabled"), Boolean)
        Me.cmd_E.FlatStyle = CType(resources.GetObject("cmd_E.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_E.Font = CType(resources.GetObject("cmd_E.Font"), System.Drawing.Font)
        Me.cmd_E.Image = CType(resources.GetObject("cmd_E.Image"), System.Drawing.Image)
        Me.cmd_E.ImageAlign = CType(resources.GetObject("cmd_E.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_E.ImageIndex = CType(resources.GetObject("cmd_E.ImageIndex"), Integer)
        Me.cmd_E.ImeMode = CType(resources.GetObject("cmd_E.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_E.Location = CType(resources.GetObject("cmd_E.Location"), System.Drawing.Point)
        Me.cmd_E.Name = "cmd_E"
        Me.cmd_E.RightToLeft = CType(resources.GetObject("cmd_E.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_E.Size = CType(resources.GetObject("cmd_E.Size"), System.Drawing.Size)
        Me.cmd_E.TabIndex = CType(resources.GetObject("cmd_E.TabIndex"), Integer)
        Me.cmd_E.Text = resources.GetString("cmd_E.Text")
        Me.cmd_E.TextAlign = CType(resources.GetObject("cmd_E.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_E.Visible = CType(resources.GetObject("cmd_E.Visible"), Boolean)
        '
        'cmd_R
        '
        Me.cmd_R.AccessibleDescription = resources.GetString("cmd_R.AccessibleDescription")
        Me.cmd_R.AccessibleName = resources.GetString("cmd_R.AccessibleName")
        Me.cmd_R.Anchor = CType(resources.GetObject("cmd_R.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_R.BackColor = System.Drawing.Color.Aqua
        Me.cmd_R.BackgroundImage = CType(resources.GetObject("cmd_R.BackgroundImage"), System.Drawing.Image)
        Me.cmd_R.Dock = CType(resources.GetObject("cmd_R.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_R.Enabled = CType(resources.GetObject("cmd_R.Enabled"), Boolean)
        Me.cmd_R.FlatStyle = CType(resources.GetObject("cmd_R.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_R.Font = CType(resources.GetObject("cmd_R.Font"), System.Drawing.Font)
        Me.cmd_R.Image = CType(resources.GetObject("cmd_R.Image"), System.Drawing.Image)
        Me.cmd_R.ImageAlign = CType(resources.GetObject("cmd_R.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_R.ImageIndex = CType(resources.GetObject("cmd_R.ImageIndex"), Integer)
        Me.cmd_R.ImeMode = CType(resources.GetObject("cmd_R.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_R.Location = CType(resources.GetObject("cmd_R.Location"), System.Drawing.Point)
        Me.cmd_R.Name = "cmd_R"
        Me.cmd_R.RightToLeft = CType(resources.GetObject("cmd_R.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_R.Size = CType(resources.GetObject("cmd_R.Size"), System.Drawing.Size)
        Me.cmd_R.TabIndex = CType(resources.GetObject("cmd_R.TabIndex"), Integer)
        Me.cmd_R.Text = resources.GetString("cmd_R.Text")
        Me.cmd_R.TextAlign = CType(resources.GetObject("cmd_R.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_R.Visible = CType(resources.GetObject("cmd_R.Visible"), Boolean)
        '
        'cmd_T
        '
        Me.cmd_T.AccessibleDescription = resources.GetString("cmd_T.AccessibleDescription")
        Me.cmd_T.AccessibleName = resources.GetString("cmd_T.AccessibleName")
        Me.cmd_T.Anchor = CType(resources.GetObject("cmd_T.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_T.BackColor = System.Drawing.Color.Aqua
        Me.cmd_T.BackgroundImage = CType(resources.GetObject("cmd_T.BackgroundImage"), System.Drawing.Image)
        Me.cmd_T.Dock = CType(resources.GetObject("cmd_T.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_T.Enabled = CType(resources.GetObject("cmd_T.Enabled"), Boolean)
        Me.cmd_T.FlatStyle = CType(resources.GetObject("cmd_T.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_T.Font = CType(resources.GetObject("cmd_T.Font"), System.Drawing.Font)
        Me.cmd_T.Image = CType(resources.GetObject("cmd_T.Image"), System.Drawing.Image)
        Me.cmd_T.ImageAlign = CType(resources.GetObject("cmd_T.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_T.ImageIndex = CType(resources.GetObject("cmd_T.ImageIndex"), Integer)
        Me.cmd_T.ImeMode = CType(resources.GetObject("cmd_T.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_T.Location = CType(resources.GetObject("cmd_T.Location"), System.Drawing.Point)
        Me.cmd_T.Name = "cmd_T"
        Me.cmd_T.RightToLeft = CType(resources.GetObject("cmd_T.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_T.Size = CType(resources.GetObject("cmd_T.Size"), System.Drawing.Size)
        Me.cmd_T.TabIndex = CType(resources.GetObject("cmd_T.TabIndex"), Integer)
        Me.cmd_T.Text = resources.GetString("cmd_T.Text")
        Me.cmd_T.TextAlign = CType(resources.GetObject("cmd_T.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_T.Visible = CType(resources.GetObject("cmd_T.Visible"), Boolean)
        '
        'cmd_Y
        '
        Me.cmd_Y.AccessibleDescription = resources.GetString("cmd_Y.AccessibleDescription")
        Me.cmd_Y.AccessibleName = resources.GetString("cmd_Y.AccessibleName")
        Me.cmd_Y.Anchor = CType(resources.GetObject("cmd_Y.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_Y.BackColor = System.Drawing.Color.Aqua
        Me.cmd_Y.BackgroundImage = CType(resources.GetObject("cmd_Y.BackgroundImage"), System.Drawing.Image)
        Me.cmd_Y.Dock = CType(resources.GetObject("cmd_Y.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_Y.Enabled = CType(resources.GetObject("cmd_Y.Enabled"), Boolean)
        Me.cmd_Y.FlatStyle = CType(resources.GetObject("cmd_Y.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_Y.Font = CType(resources.GetObject("cmd_Y.Font"), System.Drawing.Font)
        Me.cmd_Y.Image = CType(resources.GetObject("cmd_Y.Image"), System.Drawing.Image)
        Me.cmd_Y.ImageAlign = CType(resources.GetObject("cmd_Y.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_Y.ImageIndex = CType(resources.GetObject("cmd_Y.ImageIndex"), Integer)
        Me.cmd_Y.ImeMode = CType(resources.GetObject("cmd_Y.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_Y.Location = CType(resources.GetObject("cmd_Y.Location"), System.Drawing.Point)
        Me.cmd_Y.Name = "cmd_Y"
        Me.cmd_Y.RightToLeft = CType(resources.GetObject("cmd_Y.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_Y.Size = CType(resources.GetObject("cmd_Y.Size"), System.Drawing.Size)
        Me.cmd_Y.TabIndex = CType(resources.GetObject("cmd_Y.TabIndex"), Integer)
        Me.cmd_Y.Text = resources.GetString("cmd_Y.Text")
        Me.cmd_Y.TextAlign = CType(resources.GetObject("cmd_Y.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_Y.Visible = CType(resources.GetObject("cmd_Y.Visible"), Boolean)
        '
        'cmd_I
        '
        Me.cmd_I.AccessibleDescription = resources.GetString("cmd_I.AccessibleDescription")
        Me.cmd_I.AccessibleName = resources.GetString("cmd_I.AccessibleName")
        Me.cmd_I.Anchor = CType(resources.GetObject("cmd_I.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_I.BackColor = System.Drawing.Color.Aqua
        Me.cmd_I.BackgroundImage = CType(resources.GetObject("cmd_I.BackgroundImage"), System.Drawing.Image)
        Me.cmd_I.Dock = CType(resources.GetObject("cmd_I.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_I.Enabled = CType(resources.GetObject("cmd_I.Enabled"), Boolean)
        Me.cmd_I.FlatStyle = CType(resources.GetObject("cmd_I.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_I.Font = CType(resources.GetObject("cmd_I.Font"), System.Drawing.Font)
        Me.cmd_I.Image = CType(resources.GetObject("cmd_I.Image"), System.Drawing.Image)
        Me.cmd_I.ImageAlign = CType(resources.GetObject("cmd_I.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_I.ImageIndex = CType(resources.GetObject("cmd_I.ImageIndex"), Integer)
        Me.cmd_I.ImeMode = CType(resources.GetObject("cmd_I.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_I.Location = CType(resources.GetObject("cmd_I.Location"), System.Drawing.Point)
        Me.cmd_I.Name = "cmd_I"
        Me.cmd_I.RightToLeft = CType(resources.GetObject("cmd_I.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_I.Size = CType(resources.GetObject("cmd_I.Size"), System.Drawing.Size)
        Me.cmd_I.TabIndex = CType(resources.GetObject("cmd_I.TabIndex"), Integer)
        Me.cmd_I.Text = resources.GetString("cmd_I.Text")
        Me.cmd_I.TextAlign = CType(resources.GetObject("cmd_I.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_I.Visible = CType(resources.GetObject("cmd_I.Visible"), Boolean)
        '
        'cmd_O
        '
        Me.cmd_O.AccessibleDescription = resources.GetString("cmd_O.AccessibleDescription")
        Me.cmd_O.AccessibleName = resources.GetString("cmd_O.AccessibleName")
        Me.cmd_O.Anchor = CType(resources.GetObject("cmd_O.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_O.BackColor = System.Drawing.Color.Aqua
        Me.cmd_O.BackgroundImage = CType(resources.GetObject("cmd_O.BackgroundImage"), System.Drawing.Image)
        Me.cmd_O.Dock = CType(resources.GetObject("cmd_O.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_O.Enabled = CType(resources.GetObject("cmd_O.Enabled"), Boolean)
        Me.cmd_O.FlatStyle = CType(resources.GetObject("cmd_O.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_O.Font = CType(resources.GetObject("cmd_O.Font"), System.Drawing.Font)
        Me.cmd_O.Image = CType(resources.GetObject("cmd_O.Image"), System.Drawing.Image)
        Me.cmd_O.ImageAlign = CType(resources.GetObject("cmd_O.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_O.ImageIndex = CType(resources.GetObject("cmd_O.ImageIndex"), Integer)
        Me.cmd_O.ImeMode = CType(resources.GetObject("cmd_O.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_O.Location = CType(resources.GetObject("cmd_O.Location"), System.Drawing.Point)
        Me.cmd_O.Name = "cmd_O"
        Me.cmd_O.RightToLeft = CType(resources.GetObject("cmd_O.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_O.Size = CType(resources.GetObject("cmd_O.Size"), System.Drawing.Size)
        Me.cmd_O.TabIndex = CType(resources.GetObject("cmd_O.TabIndex"), Integer)
        Me.cmd_O.Text = resources.GetString("cmd_O.Text")
        Me.cmd_O.TextAlign = CType(resources.GetObject("cmd_O.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_O.Visible = CType(resources.GetObject("cmd_O.Visible"), Boolean)
        '
        'cmd_P
        '
        Me.cmd_P.AccessibleDescription = resources.GetString("cmd_P.AccessibleDescription")
        Me.cmd_P.AccessibleName = resources.GetString("cmd_P.AccessibleName")
        Me.cmd_P.Anchor = CType(resources.GetObject("cmd_P.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_P.BackColor = System.Drawing.Color.Aqua
        Me.cmd_P.BackgroundImage = CType(resources.GetObject("cmd_P.BackgroundImage"), System.Drawing.Image)
        Me.cmd_P.Dock = CType(resources.GetObject("cmd_P.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_P.Enabled = CType(resources.GetObject("cmd_P.Enabled"), Boolean)
        Me.cmd_P.FlatStyle = CType(resources.GetObject("cmd_P.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_P.Font = CType(resources.GetObject("cmd_P.Font"), System.Drawing.Font)
        Me.cmd_P.Image = CType(resources.GetObject("cmd_P.Image"), System.Drawing.Image)
        Me.cmd_P.ImageAlign = CType(resources.GetObject("cmd_P.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_P.ImageIndex = CType(resources.GetObject("cmd_P.ImageIndex"), Integer)
        Me.cmd_P.ImeMode = CType(resources.GetObject("cmd_P.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_P.Location = CType(resources.GetObject("cmd_P.Location"), System.Drawing.Point)
        Me.cmd_P.Name = "cmd_P"
        Me.cmd_P.RightToLeft = CType(resources.GetObject("cmd_P.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_P.Size = CType(resources.GetObject("cmd_P.Size"), System.Drawing.Size)
        Me.cmd_P.TabIndex = CType(resources.GetObject("cmd_P.TabIndex"), Integer)
        Me.cmd_P.Text = resources.GetString("cmd_P.Text")
        Me.cmd_P.TextAlign = CType(resources.GetObject("cmd_P.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_P.Visible = CType(resources.GetObject("cmd_P.Visible"), Boolean)
        '
        'cmd_K
        '
        Me.cmd_K.AccessibleDescription = resources.GetString("cmd_K.AccessibleDescription")
        Me.cmd_K.AccessibleName = resources.GetString("cmd_K.AccessibleName")
        Me.cmd_K.Anchor = CType(resources.GetObject("cmd_K.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_K.BackColor = System.Drawing.Color.Aqua
        Me.cmd_K.BackgroundImage = CType(resources.GetObject("cmd_K.BackgroundImage"), System.Drawing.Image)
        Me.cmd_K.Dock = CType(resources.GetObject("cmd_K.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_K.Enabled = CType(resources.GetObject("cmd_K.Enabled"), Boolean)
        Me.cmd_K.FlatStyle = CType(resources.GetObject("cmd_K.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_K.Font = CType(resources.GetObject("cmd_K.Font"), System.Drawing.Font)
        Me.cmd_K.Image = CType(resources.GetObject("cmd_K.Image"), System.Drawing.Image)
        Me.cmd_K.ImageAlign = CType(resources.GetObject("cmd_K.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_K.ImageIndex = CType(resources.GetObject("cmd_K.ImageIndex"), Integer)
        Me.cmd_K.ImeMode = CType(resources.GetObject("cmd_K.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_K.Location = CType(resources.GetObject("cmd_K.Location"), System.Drawing.Point)
        Me.cmd_K.Name = "cmd_K"
        Me.cmd_K.RightToLeft = CType(resources.GetObject("cmd_K.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_K.Size = CType(resources.GetObject("cmd_K.Size"), System.Drawing.Size)
        Me.cmd_K.TabIndex = CType(resources.GetObject("cmd_K.TabIndex"), Integer)
        Me.cmd_K.Text = resources.GetString("cmd_K.Text")
        Me.cmd_K.TextAlign = CType(resources.GetObject("cmd_K.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_K.Visible = CType(resources.GetObject("cmd_K.Visible"), Boolean)
        '
        'cmd_J
        '
        Me.cmd_J.AccessibleDescription = resources.GetString("cmd_J.AccessibleDescription")
        Me.cmd_J.AccessibleName = resources.GetString("cmd_J.AccessibleName")
        Me.cmd_J.Anchor = CType(resources.GetObject("cmd_J.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_J.BackColor = System.Drawing.Color.Aqua
        Me.cmd_J.BackgroundImage = CType(resources.GetObject("cmd_J.BackgroundImage"), System.Drawing.Image)
        Me.cmd_J.Dock = CType(resources.GetObject("cmd_J.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_J.Enabled = CType(resources.GetObject("cmd_J.Enabled"), Boolean)
        Me.cmd_J.FlatStyle = CType(resources.GetObject("cmd_J.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_J.Font = CType(resources.GetObject("cmd_J.Font"), System.Drawing.Font)
        Me.cmd_J.Image = CType(resources.GetObject("cmd_J.Image"), System.Drawing.Image)
        Me.cmd_J.ImageAlign = CType(resources.GetObject("cmd_J.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_J.ImageIndex = CType(resources.GetObject("cmd_J.ImageIndex"), Integer)
        Me.cmd_J.ImeMode = CType(resources.GetObject("cmd_J.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_J.Location = CType(resources.GetObject("cmd_J.Location"), System.Drawing.Point)
        Me.cmd_J.Name = "cmd_J"
        Me.cmd_J.RightToLeft = CType(resources.GetObject("cmd_J.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_J.Size = CType(resources.GetObject("cmd_J.Size"), System.Drawing.Size)
        Me.cmd_J.TabIndex = CType(resources.GetObject("cmd_J.TabIndex"), Integer)
        Me.cmd_J.Text = resources.GetString("cmd_J.Text")
        Me.cmd_J.TextAlign = CType(resources.GetObject("cmd_J.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_J.Visible = CType(resources.GetObject("cmd_J.Visible"), Boolean)
        '
        'cmd_H
        '
        Me.cmd_H.AccessibleDescription = resources.GetString("cmd_H.AccessibleDescription")
        Me.cmd_H.AccessibleName = resources.GetString("cmd_H.AccessibleName")
        Me.cmd_H.Anchor = CType(resources.GetObject("cmd_H.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_H.BackColor = System.Drawing.Color.Aqua
        Me.cmd_H.BackgroundImage = CType(resources.GetObject("cmd_H.BackgroundImage"), System.Drawing.Image)
        Me.cmd_H.Dock = CType(resources.GetObject("cmd_H.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_H.Enabled = CType(resources.GetObject("cmd_H.Enabled"), Boolean)
        Me.cmd_H.FlatStyle = CType(resources.GetObject("cmd_H.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_H.Font = CType(resources.GetObject("cmd_H.Font"), System.Drawing.Font)
        Me.cmd_H.Image = CType(resources.GetObject("cmd_H.Image"), System.Drawing.Image)
        Me.cmd_H.ImageAlign = CType(resources.GetObject("cmd_H.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_H.ImageIndex = CType(resources.GetObject("cmd_H.ImageIndex"), Integer)
        Me.cmd_H.ImeMode = CType(resources.GetObject("cmd_H.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_H.Location = CType(resources.GetObject("cmd_H.Location"), System.Drawing.Point)
        Me.cmd_H.Name = "cmd_H"
        Me.cmd_H.RightToLeft = CType(resources.GetObject("cmd_H.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_H.Size = CType(resources.GetObject("cmd_H.Size"), System.Drawing.Size)
        Me.cmd_H.TabIndex = CType(resources.GetObject("cmd_H.TabIndex"), Integer)
        Me.cmd_H.Text = resources.GetString("cmd_H.Text")
        Me.cmd_H.TextAlign = CType(resources.GetObject("cmd_H.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_H.Visible = CType(resources.GetObject("cmd_H.Visible"), Boolean)
        '
        'cmd_G
        '
        Me.cmd_G.AccessibleDescription = resources.GetString("cmd_G.AccessibleDescription")
        Me.cmd_G.AccessibleName = resources.GetString("cmd_G.AccessibleName")
        Me.cmd_G.Anchor = CType(resources.GetObject("cmd_G.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_G.BackColor = System.Drawing.Color.Aqua
        Me.cmd_G.BackgroundImage = CType(resources.GetObject("cmd_G.BackgroundImage"), System.Drawing.Image)
        Me.cmd_G.Dock = CType(resources.GetObject("cmd_G.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_G.Enabled = CType(resources.GetObject("cmd_G.Enabled"), Boolean)
        Me.cmd_G.FlatStyle = CType(resources.GetObject("cmd_G.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_G.Font = CType(resources.GetObject("cmd_G.Font"), System.Drawing.Font)
        Me.cmd_G.Image = CType(resources.GetObject("cmd_G.Image"), System.Drawing.Image)
        Me.cmd_G.ImageAlign = CType(resources.GetObject("cmd_G.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_G.ImageIndex = CType(resources.GetObject("cmd_G.ImageIndex"), Integer)
        Me.cmd_G.ImeMode = CType(resources.GetObject("cmd_G.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_G.Location = CType(resources.GetObject("cmd_G.Location"), System.Drawing.Point)
        Me.cmd_G.Name = "cmd_G"
        Me.cmd_G.RightToLeft = CType(resources.GetObject("cmd_G.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_G.Size = CType(resources.GetObject("cmd_G.Size"), System.Drawing.Size)
        Me.cmd_G.TabIndex = CType(resources.GetObject("cmd_G.TabIndex"), Integer)
        Me.cmd_G.Text = resources.GetString("cmd_G.Text")
        Me.cmd_G.TextAlign = CType(resources.GetObject("cmd_G.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_G.Visible = CType(resources.GetObject("cmd_G.Visible"), Boolean)
        '
        'cmd_F
        '
        Me.cmd_F.AccessibleDescription = resources.GetString("cmd_F.AccessibleDescription")
        Me.cmd_F.AccessibleName = resources.GetString("cmd_F.AccessibleName")
        Me.cmd_F.Anchor = CType(resources.GetObject("cmd_F.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_F.BackColor = System.Drawing.Color.Aqua
        Me.cmd_F.BackgroundImage = CType(resources.GetObject("cmd_F.BackgroundImage"), System.Drawing.Image)
        Me.cmd_F.Dock = CType(resources.GetObject("cmd_F.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_F.Enabled = CType(resources.GetObject("cmd_F.Enabled"), Boolean)
        Me.cmd_F.FlatStyle = CType(resources.GetObject("cmd_F.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_F.Font = CType(resources.GetObject("cmd_F.Font"), System.Drawing.Font)
        Me.cmd_F.Image = CType(resources.GetObject("cmd_F.Image"), System.Drawing.Image)
        Me.cmd_F.ImageAlign = CType(resources.GetObject("cmd_F.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_F.ImageIndex = CType(resources.GetObject("cmd_F.ImageIndex"), Integer)
        Me.cmd_F.ImeMode = CType(resources.GetObject("cmd_F.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_F.Location = CType(resources.GetObject("cmd_F.Location"), System.Drawing.Point)
        Me.cmd_F.Name = "cmd_F"
        Me.cmd_F.RightToLeft = CType(resources.GetObject("cmd_F.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_F.Size = CType(resources.GetObject("cmd_F.Size"), System.Drawing.Size)
        Me.cmd_F.TabIndex = CType(resources.GetObject("cmd_F.TabIndex"), Integer)
        Me.cmd_F.Text = resources.GetString("cmd_F.Text")
        Me.cmd_F.TextAlign = CType(resources.GetObject("cmd_F.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_F.Visible = CType(resources.GetObject("cmd_F.Visible"), Boolean)
        '
        'cmd_D
        '
        Me.cmd_D.AccessibleDescription = resources.GetString("cmd_D.AccessibleDescription")
        Me.cmd_D.AccessibleName = resources.GetString("cmd_D.AccessibleName")
        Me.cmd_D.Anchor = CType(resources.GetObject("cmd_D.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_D.BackColor = System.Drawing.Color.Aqua
        Me.cmd_D.BackgroundImage = CType(resources.GetObject("cmd_D.BackgroundImage"), System.Drawing.Image)
        Me.cmd_D.Dock = CType(resources.GetObject("cmd_D.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_D.Enabled = CType(resources.GetObject("cmd_D.Enabled"), Boolean)
        Me.cmd_D.FlatStyle = CType(resources.GetObject("cmd_D.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_D.Font = CType(resources.GetObject("cmd_D.Font"), System.Drawing.Font)
        Me.cmd_D.Image = CType(resources.GetObject("cmd_D.Image"), System.Drawing.Image)
        Me.cmd_D.ImageAlign = CType(resources.GetObject("cmd_D.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_D.ImageIndex = CType(resources.GetObject("cmd_D.ImageIndex"), Integer)
        Me.cmd_D.ImeMode = CType(resources.GetObject("cmd_D.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_D.Location = CType(resources.GetObject("cmd_D.Location"), System.Drawing.Point)
        Me.cmd_D.Name = "cmd_D"
        Me.cmd_D.RightToLeft = CType(resources.GetObject("cmd_D.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_D.Size = CType(resources.GetObject("cmd_D.Size"), System.Drawing.Size)
        Me.cmd_D.TabIndex = CType(resources.GetObject("cmd_D.TabIndex"), Integer)
        Me.cmd_D.Text = resources.GetString("cmd_D.Text")
        Me.cmd_D.TextAlign = CType(resources.GetObject("cmd_D.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_D.Visible = CType(resources.GetObject("cmd_D.Visible"), Boolean)
        '
        'cmd_S
        '
        Me.cmd_S.AccessibleDescription = resources.GetString("cmd_S.AccessibleDescription")
        Me.cmd_S.AccessibleName = resources.GetString("cmd_S.AccessibleName")
        Me.cmd_S.Anchor = CType(resources.GetObject("cmd_S.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_S.BackColor = System.Drawing.Color.Aqua
        Me.cmd_S.BackgroundImage = CType(resources.GetObject("cmd_S.BackgroundImage"), System.Drawing.Image)
        Me.cmd_S.Dock = CType(resources.GetObject("cmd_S.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_S.Enabled = CType(resources.GetObject("cmd_S.Enabled"), Boolean)
        Me.cmd_S.FlatStyle = CType(resources.GetObject("cmd_S.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_S.Font = CType(resources.GetObject("cmd_S.Font"), System.Drawing.Font)
        Me.cmd_S.Image = CType(resources.GetObject("cmd_S.Image"), System.Drawing.Image)
        Me.cmd_S.ImageAlign = CType(resources.GetObject("cmd_S.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_S.ImageIndex = CType(resources.GetObject("cmd_S.ImageIndex"), Integer)
        Me.cmd_S.ImeMode = CType(resources.GetObject("cmd_S.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_S.Location = CType(resources.GetObject("cmd_S.Location"), System.Drawing.Point)
        Me.cmd_S.Name = "cmd_S"
        Me.cmd_S.RightToLeft = CType(resources.GetObject("cmd_S.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_S.Size = CType(resources.GetObject("cmd_S.Size"), System.Drawing.Size)
        Me.cmd_S.TabIndex = CType(resources.GetObject("cmd_S.TabIndex"), Integer)
        Me.cmd_S.Text = resources.GetString("cmd_S.Text")
        Me.cmd_S.TextAlign = CType(resources.GetObject("cmd_S.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_S.Visible = CType(resources.GetObject("cmd_S.Visible"), Boolean)
        '
        'cmd_A
        '
        Me.cmd_A.AccessibleDescription = resources.GetString("cmd_A.AccessibleDescription")
        Me.cmd_A.AccessibleName = resources.GetString("cmd_A.AccessibleName")
        Me.cmd_A.Anchor = CType(resources.GetObject("cmd_A.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_A.BackColor = System.Drawing.Color.Aqua
        Me.cmd_A.BackgroundImage = CType(resources.GetObject("cmd_A.BackgroundImage"), System.Drawing.Image)
        Me.cmd_A.Dock = CType(resources.GetObject("cmd_A.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_A.Enabled = CType(resources.GetObject("cmd_A.Enabled"), Boolean)
        Me.cmd_A.FlatStyle = CType(resources.GetObject("cmd_A.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_A.Font = CType(resources.GetObject("cmd_A.Font"), System.Drawing.Font)
        Me.cmd_A.Image = CType(resources.GetObject("cmd_A.Image"), System.Drawing.Image)
        Me.cmd_A.ImageAlign = CType(resources.GetObject("cmd_A.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_A.ImageIndex = CType(resources.GetObject("cmd_A.ImageIndex"), Integer)
        Me.cmd_A.ImeMode = CType(resources.GetObject("cmd_A.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_A.Location = CType(resources.GetObject("cmd_A.Location"), System.Drawing.Point)
        Me.cmd_A.Name = "cmd_A"
        Me.cmd_A.RightToLeft = CType(resources.GetObject("cmd_A.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_A.Size = CType(resources.GetObject("cmd_A.Size"), System.Drawing.Size)
        Me.cmd_A.TabIndex = CType(resources.GetObject("cmd_A.TabIndex"), Integer)
        Me.cmd_A.Text = resources.GetString("cmd_A.Text")
        Me.cmd_A.TextAlign = CType(resources.GetObject("cmd_A.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_A.Visible = CType(resources.GetObject("cmd_A.Visible"), Boolean)
        '
        'cmd_U
        '
        Me.cmd_U.AccessibleDescription = resources.GetString("cmd_U.AccessibleDescription")
        Me.cmd_U.AccessibleName = resources.GetString("cmd_U.AccessibleName")
        Me.cmd_U.Anchor = CType(resources.GetObject("cmd_U.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_U.BackColor = System.Drawing.Color.Aqua
        Me.cmd_U.BackgroundImage = CType(resources.GetObject("cmd_U.BackgroundImage"), System.Drawing.Image)
        Me.cmd_U.Dock = CType(resources.GetObject("cmd_U.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_U.Enabled = CType(resources.GetObject("cmd_U.Enabled"), Boolean)
        Me.cmd_U.FlatStyle = CType(resources.GetObject("cmd_U.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_U.Font = CType(resources.GetObject("cmd_U.Font"), System.Drawing.Font)
        Me.cmd_U.Image = CType(resources.GetObject("cmd_U.Image"), System.Drawing.Image)
        Me.cmd_U.ImageAlign = CType(resources.GetObject("cmd_U.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_U.ImageIndex = CType(resources.GetObject("cmd_U.ImageIndex"), Integer)
        Me.cmd_U.ImeMode = CType(resources.GetObject("cmd_U.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_U.Location = CType(resources.GetObject("cmd_U.Location"), System.Drawing.Point)
        Me.cmd_U.Name = "cmd_U"
        Me.cmd_U.RightToLeft = CType(resources.GetObject("cmd_U.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_U.Size = CType(resources.GetObject("cmd_U.Size"), System.Drawing.Size)
        Me.cmd_U.TabIndex = CType(resources.GetObject("cmd_U.TabIndex"), Integer)
        Me.cmd_U.Text = resources.GetString("cmd_U.Text")
        Me.cmd_U.TextAlign = CType(resources.GetObject("cmd_U.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_U.Visible = CType(resources.GetObject("cmd_U.Visible"), Boolean)
        '
        'cmd_L
        '
        Me.cmd_L.AccessibleDescription = resources.GetString("cmd_L.AccessibleDescription")
        Me.cmd_L.AccessibleName = resources.GetString("cmd_L.AccessibleName")
        Me.cmd_L.Anchor = CType(resources.GetObject("cmd_L.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_L.BackColor = System.Drawing.Color.Aqua
        Me.cmd_L.BackgroundImage = CType(resources.GetObject("cmd_L.BackgroundImage"), System.Drawing.Image)
        Me.cmd_L.Dock = CType(resources.GetObject("cmd_L.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_L.Enabled = CType(resources.GetObject("cmd_L.Enabled"), Boolean)
        Me.cmd_L.FlatStyle = CType(resources.GetObject("cmd_L.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_L.Font = CType(resources.GetObject("cmd_L.Font"), System.Drawing.Font)
        Me.cmd_L.Image = CType(resources.GetObject("cmd_L.Image"), System.Drawing.Image)
        Me.cmd_L.ImageAlign = CType(resources.GetObject("cmd_L.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_L.ImageIndex = CType(resources.GetObject("cmd_L.ImageIndex"), Integer)
        Me.cmd_L.ImeMode = CType(resources.GetObject("cmd_L.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_L.Location = CType(resources.GetObject("cmd_L.Location"), System.Drawing.Point)
        Me.cmd_L.Name = "cmd_L"
        Me.cmd_L.RightToLeft = CType(resources.GetObject("cmd_L.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_L.Size = CType(resources.GetObject("cmd_L.Size"), System.Drawing.Size)
        Me.cmd_L.TabIndex = CType(resources.GetObject("cmd_L.TabIndex"), Integer)
        Me.cmd_L.Text = resources.GetString("cmd_L.Text")
        Me.cmd_L.TextAlign = CType(resources.GetObject("cmd_L.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_L.Visible = CType(resources.GetObject("cmd_L.Visible"), Boolean)
        '
        'cmd_COMMA
        '
        Me.cmd_COMMA.AccessibleDescription = resources.GetString("cmd_COMMA.AccessibleDescription")
        Me.cmd_COMMA.AccessibleName = resources.GetString("cmd_COMMA.AccessibleName")
        Me.cmd_COMMA.Anchor = CType(resources.GetObject("cmd_COMMA.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_COMMA.BackColor = System.Drawing.Color.Aqua
        Me.cmd_COMMA.BackgroundImage = CType(resources.GetObject("cmd_COMMA.BackgroundImage"), System.Drawing.Image)
        Me.cmd_COMMA.Dock = CType(resources.GetObject("cmd_COMMA.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_COMMA.Enabled = CType(resources.GetObject("cmd_COMMA.Enabled"), Boolean)
        Me.cmd_COMMA.FlatStyle = CType(resources.GetObject("cmd_COMMA.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_COMMA.Font = CType(resources.GetObject("cmd_COMMA.Font"), System.Drawing.Font)
        Me.cmd_COMMA.Image = CType(resources.GetObject("cmd_COMMA.Image"), System.Drawing.Image)
        Me.cmd_COMMA.ImageAlign = CType(resources.GetObject("cmd_COMMA.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_COMMA.ImageIndex = CType(resources.GetObject("cmd_COMMA.ImageIndex"), Integer)
        Me.cmd_COMMA.ImeMode = CType(resources.GetObject("cmd_COMMA.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_COMMA.Location = CType(resources.GetObject("cmd_COMMA.Location"), System.Drawing.Point)
        Me.cmd_COMMA.Name = "cmd_COMMA"
        Me.cmd_COMMA.RightToLeft = CType(resources.GetObject("cmd_COMMA.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_COMMA.Size = CType(resources.GetObject("cmd_COMMA.Size"), System.Drawing.Size)
        Me.cmd_COMMA.TabIndex = CType(resources.GetObject("cmd_COMMA.TabIndex"), Integer)
        Me.cmd_COMMA.Text = resources.GetString("cmd_COMMA.Text")
        Me.cmd_COMMA.TextAlign = CType(resources.GetObject("cmd_COMMA.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_COMMA.Visible = CType(resources.GetObject("cmd_COMMA.Visible"), Boolean)
        '
        'cmd_M
        '
        Me.cmd_M.AccessibleDescription = resources.GetString("cmd_M.AccessibleDescription")
        Me.cmd_M.AccessibleName = resources.GetString("cmd_M.AccessibleName")
        Me.cmd_M.Anchor = CType(resources.GetObject("cmd_M.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_M.BackColor = System.Drawing.Color.Aqua
        Me.cmd_M.BackgroundImage = CType(resources.GetObject("cmd_M.BackgroundImage"), System.Drawing.Image)
        Me.cmd_M.Dock = CType(resources.GetObject("cmd_M.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_M.Enabled = CType(resources.GetObject("cmd_M.Enabled"), Boolean)
        Me.cmd_M.FlatStyle = CType(resources.GetObject("cmd_M.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_M.Font = CType(resources.GetObject("cmd_M.Font"), System.Drawing.Font)
        Me.cmd_M.Image = CType(resources.GetObject("cmd_M.Image"), System.Drawing.Image)
        Me.cmd_M.ImageAlign = CType(resources.GetObject("cmd_M.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_M.ImageIndex = CType(resources.GetObject("cmd_M.ImageIndex"), Integer)
        Me.cmd_M.ImeMode = CType(resources.GetObject("cmd_M.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_M.Location = CType(resources.GetObject("cmd_M.Location"), System.Drawing.Point)
        Me.cmd_M.Name = "cmd_M"
        Me.cmd_M.RightToLeft = CType(resources.GetObject("cmd_M.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_M.Size = CType(resources.GetObject("cmd_M.Size"), System.Drawing.Size)
        Me.cmd_M.TabIndex = CType(resources.GetObject("cmd_M.TabIndex"), Integer)
        Me.cmd_M.Text = resources.GetString("cmd_M.Text")
        Me.cmd_M.TextAlign = CType(resources.GetObject("cmd_M.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_M.Visible = CType(resources.GetObject("cmd_M.Visible"), Boolean)
        '
        'cmd_N
        '
        Me.cmd_N.AccessibleDescription = resources.GetString("cmd_N.AccessibleDescription")
        Me.cmd_N.AccessibleName = resources.GetString("cmd_N.AccessibleName")
        Me.cmd_N.Anchor = CType(resources.GetObject("cmd_N.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_N.BackColor = System.Drawing.Color.Aqua
        Me.cmd_N.BackgroundImage = CType(resources.GetObject("cmd_N.BackgroundImage"), System.Drawing.Image)
        Me.cmd_N.Dock = CType(resources.GetObject("cmd_N.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_N.Enabled = CType(resources.GetObject("cmd_N.Enabled"), Boolean)
        Me.cmd_N.FlatStyle = CType(resources.GetObject("cmd_N.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_N.Font = CType(resources.GetObject("cmd_N.Font"), System.Drawing.Font)
        Me.cmd_N.Image = CType(resources.GetObject("cmd_N.Image"), System.Drawing.Image)
        Me.cmd_N.ImageAlign = CType(resources.GetObject("cmd_N.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_N.ImageIndex = CType(resources.GetObject("cmd_N.ImageIndex"), Integer)
        Me.cmd_N.ImeMode = CType(resources.GetObject("cmd_N.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_N.Location = CType(resources.GetObject("cmd_N.Location"), System.Drawing.Point)
        Me.cmd_N.Name = "cmd_N"
        Me.cmd_N.RightToLeft = CType(resources.GetObject("cmd_N.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_N.Size = CType(resources.GetObject("cmd_N.Size"), System.Drawing.Size)
        Me.cmd_N.TabIndex = CType(resources.GetObject("cmd_N.TabIndex"), Integer)
        Me.cmd_N.Text = resources.GetString("cmd_N.Text")
        Me.cmd_N.TextAlign = CType(resources.GetObject("cmd_N.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_N.Visible = CType(resources.GetObject("cmd_N.Visible"), Boolean)
        '
        'cmd_B
        '
        Me.cmd_B.AccessibleDescription = resources.GetString("cmd_B.AccessibleDescription")
        Me.cmd_B.AccessibleName = resources.GetString("cmd_B.AccessibleName")
        Me.cmd_B.Anchor = CType(resources.GetObject("cmd_B.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_B.BackColor = System.Drawing.Color.Aqua
        Me.cmd_B.BackgroundImage = CType(resources.GetObject("cmd_B.BackgroundImage"), System.Drawing.Image)
        Me.cmd_B.Dock = CType(resources.GetObject("cmd_B.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_B.Enabled = CType(resources.GetObject("cmd_B.Enabled"), Boolean)
        Me.cmd_B.FlatStyle = CType(resources.GetObject("cmd_B.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_B.Font = CType(resources.GetObject("cmd_B.Font"), System.Drawing.Font)
        Me.cmd_B.Image = CType(resources.GetObject("cmd_B.Image"), System.Drawing.Image)
        Me.cmd_B.ImageAlign = CType(resources.GetObject("cmd_B.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_B.ImageIndex = CType(resources.GetObject("cmd_B.ImageIndex"), Integer)
        Me.cmd_B.ImeMode = CType(resources.GetObject("cmd_B.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_B.Location = CType(resources.GetObject("cmd_B.Location"), System.Drawing.Point)
        Me.cmd_B.Name = "cmd_B"
        Me.cmd_B.RightToLeft = CType(resources.GetObject("cmd_B.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_B.Size = CType(resources.GetObject("cmd_B.Size"), System.Drawing.Size)
        Me.cmd_B.TabIndex = CType(resources.GetObject("cmd_B.TabIndex"), Integer)
        Me.cmd_B.Text = resources.GetString("cmd_B.Text")
        Me.cmd_B.TextAlign = CType(resources.GetObject("cmd_B.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_B.Visible = CType(resources.GetObject("cmd_B.Visible"), Boolean)
        '
        'cmd_V
        '
        Me.cmd_V.AccessibleDescription = resources.GetString("cmd_V.AccessibleDescription")
        Me.cmd_V.AccessibleName = resources.GetString("cmd_V.AccessibleName")
        Me.cmd_V.Anchor = CType(resources.GetObject("cmd_V.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_V.BackColor = System.Drawing.Color.Aqua
        Me.cmd_V.BackgroundImage = CType(resources.GetObject("cmd_V.BackgroundImage"), System.Drawing.Image)
        Me.cmd_V.Dock = CType(resources.GetObject("cmd_V.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_V.Enabled = CType(resources.GetObject("cmd_V.Enabled"), Boolean)
        Me.cmd_V.FlatStyle = CType(resources.GetObject("cmd_V.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_V.Font = CType(resources.GetObject("cmd_V.Font"), System.Drawing.Font)
        Me.cmd_V.Image = CType(resources.GetObject("cmd_V.Image"), System.Drawing.Image)
        Me.cmd_V.ImageAlign = CType(resources.GetObject("cmd_V.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_V.ImageIndex = CType(resources.GetObject("cmd_V.ImageIndex"), Integer)
        Me.cmd_V.ImeMode = CType(resources.GetObject("cmd_V.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_V.Location = CType(resources.GetObject("cmd_V.Location"), System.Drawing.Point)
        Me.cmd_V.Name = "cmd_V"
        Me.cmd_V.RightToLeft = CType(resources.GetObject("cmd_V.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_V.Size = CType(resources.GetObject("cmd_V.Size"), System.Drawing.Size)
        Me.cmd_V.TabIndex = CType(resources.GetObject("cmd_V.TabIndex"), Integer)
        Me.cmd_V.Text = resources.GetString("cmd_V.Text")
        Me.cmd_V.TextAlign = CType(resources.GetObject("cmd_V.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_V.Visible = CType(resources.GetObject("cmd_V.Visible"), Boolean)
        '
        'cmd_C
        '
        Me.cmd_C.AccessibleDescription = resources.GetString("cmd_C.AccessibleDescription")
        Me.cmd_C.AccessibleName = resources.GetString("cmd_C.AccessibleName")
        Me.cmd_C.Anchor = CType(resources.GetObject("cmd_C.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_C.BackColor = System.Drawing.Color.Aqua
        Me.cmd_C.BackgroundImage = CType(resources.GetObject("cmd_C.BackgroundImage"), System.Drawing.Image)
        Me.cmd_C.Dock = CType(resources.GetObject("cmd_C.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_C.Enabled = CType(resources.GetObject("cmd_C.Enabled"), Boolean)
        Me.cmd_C.FlatStyle = CType(resources.GetObject("cmd_C.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_C.Font = CType(resources.GetObject("cmd_C.Font"), System.Drawing.Font)
        Me.cmd_C.Image = CType(resources.GetObject("cmd_C.Image"), System.Drawing.Image)
        Me.cmd_C.ImageAlign = CType(resources.GetObject("cmd_C.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_C.ImageIndex = CType(resources.GetObject("cmd_C.ImageIndex"), Integer)
        Me.cmd_C.ImeMode = CType(resources.GetObject("cmd_C.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_C.Location = CType(resources.GetObject("cmd_C.Location"), System.Drawing.Point)
        Me.cmd_C.Name = "cmd_C"
        Me.cmd_C.RightToLeft = CType(resources.GetObject("cmd_C.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_C.Size = CType(resources.GetObject("cmd_C.Size"), System.Drawing.Size)
        Me.cmd_C.TabIndex = CType(resources.GetObject("cmd_C.TabIndex"), Integer)
        Me.cmd_C.Text = resources.GetString("cmd_C.Text")
        Me.cmd_C.TextAlign = CType(resources.GetObject("cmd_C.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_C.Visible = CType(resources.GetObject("cmd_C.Visible"), Boolean)
        '
        'cmd_X
        '
        Me.cmd_X.AccessibleDescription = resources.GetString("cmd_X.AccessibleDescription")
        Me.cmd_X.AccessibleName = resources.GetString("cmd_X.AccessibleName")
        Me.cmd_X.Anchor = CType(resources.GetObject("cmd_X.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_X.BackColor = System.Drawing.Color.Aqua
        Me.cmd_X.BackgroundImage = CType(resources.GetObject("cmd_X.BackgroundImage"), System.Drawing.Image)
        Me.cmd_X.Dock = CType(resources.GetObject("cmd_X.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_X.Enabled = CType(resources.GetObject("cmd_X.Enabled"), Boolean)
        Me.cmd_X.FlatStyle = CType(resources.GetObject("cmd_X.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_X.Font = CType(resources.GetObject("cmd_X.Font"), System.Drawing.Font)
        Me.cmd_X.Image = CType(resources.GetObject("cmd_X.Image"), System.Drawing.Image)
        Me.cmd_X.ImageAlign = CType(resources.GetObject("cmd_X.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_X.ImageIndex = CType(resources.GetObject("cmd_X.ImageIndex"), Integer)
        Me.cmd_X.ImeMode = CType(resources.GetObject("cmd_X.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_X.Location = CType(resources.GetObject("cmd_X.Location"), System.Drawing.Point)
        Me.cmd_X.Name = "cmd_X"
        Me.cmd_X.RightToLeft = CType(resources.GetObject("cmd_X.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_X.Size = CType(resources.GetObject("cmd_X.Size"), System.Drawing.Size)
        Me.cmd_X.TabIndex = CType(resources.GetObject("cmd_X.TabIndex"), Integer)
        Me.cmd_X.Text = resources.GetString("cmd_X.Text")
        Me.cmd_X.TextAlign = CType(resources.GetObject("cmd_X.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_X.Visible = CType(resources.GetObject("cmd_X.Visible"), Boolean)
        '
        'cmd_Z
        '
        Me.cmd_Z.AccessibleDescription = resources.GetString("cmd_Z.AccessibleDescription")
        Me.cmd_Z.AccessibleName = resources.GetString("cmd_Z.AccessibleName")
        Me.cmd_Z.Anchor = CType(resources.GetObject("cmd_Z.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_Z.BackColor = System.Drawing.Color.Aqua
        Me.cmd_Z.BackgroundImage = CType(resources.GetObject("cmd_Z.BackgroundImage"), System.Drawing.Image)
        Me.cmd_Z.Dock = CType(resources.GetObject("cmd_Z.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_Z.Enabled = CType(resources.GetObject("cmd_Z.Enabled"), Boolean)
        Me.cmd_Z.FlatStyle = CType(resources.GetObject("cmd_Z.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_Z.Font = CType(resources.GetObject("cmd_Z.Font"), System.Drawing.Font)
        Me.cmd_Z.Image = CType(resources.GetObject("cmd_Z.Image"), System.Drawing.Image)
        Me.cmd_Z.ImageAlign = CType(resources.GetObject("cmd_Z.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_Z.ImageIndex = CType(resources.GetObject("cmd_Z.ImageIndex"), Integer)
        Me.cmd_Z.ImeMode = CType(resources.GetObject("cmd_Z.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_Z.Location = CType(resources.GetObject("cmd_Z.Location"), System.Drawing.Point)
        Me.cmd_Z.Name = "cmd_Z"
        Me.cmd_Z.RightToLeft = CType(resources.GetObject("cmd_Z.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_Z.Size = CType(resources.GetObject("cmd_Z.Size"), System.Drawing.Size)
        Me.cmd_Z.TabIndex = CType(resources.GetObject("cmd_Z.TabIndex"), Integer)
        Me.cmd_Z.Text = resources.GetString("cmd_Z.Text")
        Me.cmd_Z.TextAlign = CType(resources.GetObject("cmd_Z.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_Z.Visible = CType(resources.GetObject("cmd_Z.Visible"), Boolean)
        '
        'cmd_SPACE
        '
        Me.cmd_SPACE.AccessibleDescription = resources.GetString("cmd_SPACE.AccessibleDescription")
        Me.cmd_SPACE.AccessibleName = resources.GetString("cmd_SPACE.AccessibleName")
        Me.cmd_SPACE.Anchor = CType(resources.GetObject("cmd_SPACE.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_SPACE.BackColor = System.Drawing.Color.Aqua
        Me.cmd_SPACE.BackgroundImage = CType(resources.GetObject("cmd_SPACE.BackgroundImage"), System.Drawing.Image)
        Me.cmd_SPACE.Dock = CType(resources.GetObject("cmd_SPACE.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_SPACE.Enabled = CType(resources.GetObject("cmd_SPACE.Enabled"), Boolean)
        Me.cmd_SPACE.FlatStyle = CType(resources.GetObject("cmd_SPACE.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_SPACE.Font = CType(resources.GetObject("cmd_SPACE.Font"), System.Drawing.Font)
        Me.cmd_SPACE.Image = CType(resources.GetObject("cmd_SPACE.Image"), System.Drawing.Image)
        Me.cmd_SPACE.ImageAlign = CType(resources.GetObject("cmd_SPACE.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_SPACE.ImageIndex = CType(resources.GetObject("cmd_SPACE.ImageIndex"), Integer)
        Me.cmd_SPACE.ImeMode = CType(resources.GetObject("cmd_SPACE.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_SPACE.Location = CType(resources.GetObject("cmd_SPACE.Location"), System.Drawing.Point)
        Me.cmd_SPACE.Name = "cmd_SPACE"
        Me.cmd_SPACE.RightToLeft = CType(resources.GetObject("cmd_SPACE.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_SPACE.Size = CType(resources.GetObject("cmd_SPACE.Size"), System.Drawing.Size)
        Me.cmd_SPACE.TabIndex = CType(resources.GetObject("cmd_SPACE.TabIndex"), Integer)
        Me.cmd_SPACE.Text = resources.GetString("cmd_SPACE.Text")
        Me.cmd_SPACE.TextAlign = CType(resources.GetObject("cmd_SPACE.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_SPACE.Visible = CType(resources.GetObject("cmd_SPACE.Visible"), Boolean)
        '
        'cmd_7
        '
        Me.cmd_7.AccessibleDescription = resources.GetString("cmd_7.AccessibleDescription")
        Me.cmd_7.AccessibleName = resources.GetString("cmd_7.AccessibleName")
        Me.cmd_7.Anchor = CType(resources.GetObject("cmd_7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_7.BackColor = System.Drawing.Color.Aqua
        Me.cmd_7.BackgroundImage = CType(resources.GetObject("cmd_7.BackgroundImage"), System.Drawing.Image)
        Me.cmd_7.Dock = CType(resources.GetObject("cmd_7.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_7.Enabled = CType(resources.GetObject("cmd_7.Enabled"), Boolean)
        Me.cmd_7.FlatStyle = CType(resources.GetObject("cmd_7.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_7.Font = CType(resources.GetObject("cmd_7.Font"), System.Drawing.Font)
        Me.cmd_7.Image = CType(resources.GetObject("cmd_7.Image"), System.Drawing.Image)
        Me.cmd_7.ImageAlign = CType(resources.GetObject("cmd_7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_7.ImageIndex = CType(resources.GetObject("cmd_7.ImageIndex"), Integer)
        Me.cmd_7.ImeMode = CType(resources.GetObject("cmd_7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_7.Location = CType(resources.GetObject("cmd_7.Location"), System.Drawing.Point)
        Me.cmd_7.Name = "cmd_7"
        Me.cmd_7.RightToLeft = CType(resources.GetObject("cmd_7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_7.Size = CType(resources.GetObject("cmd_7.Size"), System.Drawing.Size)
        Me.cmd_7.TabIndex = CType(resources.GetObject("cmd_7.TabIndex"), Integer)
        Me.cmd_7.Text = resources.GetString("cmd_7.Text")
        Me.cmd_7.TextAlign = CType(resources.GetObject("cmd_7.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_7.Visible = CType(resources.GetObject("cmd_7.Visible"), Boolean)
        '
        'cmd_0
        '
        Me.cmd_0.AccessibleDescription = resources.GetString("cmd_0.AccessibleDescription")
        Me.cmd_0.AccessibleName = resources.GetString("cmd_0.AccessibleName")
        Me.cmd_0.Anchor = CType(resources.GetObject("cmd_0.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_0.BackColor = System.Drawing.Color.Aqua
        Me.cmd_0.BackgroundImage = CType(resources.GetObject("cmd_0.BackgroundImage"), System.Drawing.Image)
        Me.cmd_0.Dock = CType(resources.GetObject("cmd_0.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_0.Enabled = CType(resources.GetObject("cmd_0.Enabled"), Boolean)
        Me.cmd_0.FlatStyle = CType(resources.GetObject("cmd_0.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_0.Font = CType(resources.GetObject("cmd_0.Font"), System.Drawing.Font)
        Me.cmd_0.Image = CType(resources.GetObject("cmd_0.Image"), System.Drawing.Image)
        Me.cmd_0.ImageAlign = CType(resources.GetObject("cmd_0.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_0.ImageIndex = CType(resources.GetObject("cmd_0.ImageIndex"), Integer)
        Me.cmd_0.ImeMode = CType(resources.GetObject("cmd_0.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_0.Location = CType(resources.GetObject("cmd_0.Location"), System.Drawing.Point)
        Me.cmd_0.Name = "cmd_0"
        Me.cmd_0.RightToLeft = CType(resources.GetObject("cmd_0.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_0.Size = CType(resources.GetObject("cmd_0.Size"), System.Drawing.Size)
        Me.cmd_0.TabIndex = CType(resources.GetObject("cmd_0.TabIndex"), Integer)
        Me.cmd_0.Text = resources.GetString("cmd_0.Text")
        Me.cmd_0.TextAlign = CType(resources.GetObject("cmd_0.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_0.Visible = CType(resources.GetObject("cmd_0.Visible"), Boolean)
        '
        'cmd_9
        '
        Me.cmd_9.AccessibleDescription = resources.GetString("cmd_9.AccessibleDescription")
        Me.cmd_9.AccessibleName = resources.GetString("cmd_9.AccessibleName")
        Me.cmd_9.Anchor = CType(resources.GetObject("cmd_9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_9.BackColor = System.Drawing.Color.Aqua
        Me.cmd_9.BackgroundImage = CType(resources.GetObject("cmd_9.BackgroundImage"), System.Drawing.Image)
        Me.cmd_9.Dock = CType(resources.GetObject("cmd_9.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_9.Enabled = CType(resources.GetObject("cmd_9.Enabled"), Boolean)
        Me.cmd_9.FlatStyle = CType(resources.GetObject("cmd_9.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_9.Font = CType(resources.GetObject("cmd_9.Font"), System.Drawing.Font)
        Me.cmd_9.Image = CType(resources.GetObject("cmd_9.Image"), System.Drawing.Image)
        Me.cmd_9.ImageAlign = CType(resources.GetObject("cmd_9.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_9.ImageIndex = CType(resources.GetObject("cmd_9.ImageIndex"), Integer)
        Me.cmd_9.ImeMode = CType(resources.GetObject("cmd_9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_9.Location = CType(resources.GetObject("cmd_9.Location"), System.Drawing.Point)
        Me.cmd_9.Name = "cmd_9"
        Me.cmd_9.RightToLeft = CType(resources.GetObject("cmd_9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_9.Size = CType(resources.GetObject("cmd_9.Size"), System.Drawing.Size)
        Me.cmd_9.TabIndex = CType(resources.GetObject("cmd_9.TabIndex"), Integer)
        Me.cmd_9.Text = resources.GetString("cmd_9.Text")
        Me.cmd_9.TextAlign = CType(resources.GetObject("cmd_9.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_9.Visible = CType(resources.GetObject("cmd_9.Visible"), Boolean)
        '
        'cmd_8
        '
        Me.cmd_8.AccessibleDescription = resources.GetString("cmd_8.AccessibleDescription")
        Me.cmd_8.AccessibleName = resources.GetString("cmd_8.AccessibleName")
        Me.cmd_8.Anchor = CType(resources.GetObject("cmd_8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_8.BackColor = System.Drawing.Color.Aqua
        Me.cmd_8.BackgroundImage = CType(resources.GetObject("cmd_8.BackgroundImage"), System.Drawing.Image)
        Me.cmd_8.Dock = CType(resources.GetObject("cmd_8.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_8.Enabled = CType(resources.GetObject("cmd_8.Enabled"), Boolean)
        Me.cmd_8.FlatStyle = CType(resources.GetObject("cmd_8.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_8.Font = CType(resources.GetObject("cmd_8.Font"), System.Drawing.Font)
        Me.cmd_8.Image = CType(resources.GetObject("cmd_8.Image"), System.Drawing.Image)
        Me.cmd_8.ImageAlign = CType(resources.GetObject("cmd_8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_8.ImageIndex = CType(resources.GetObject("cmd_8.ImageIndex"), Integer)
        Me.cmd_8.ImeMode = CType(resources.GetObject("cmd_8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_8.Location = CType(resources.GetObject("cmd_8.Location"), System.Drawing.Point)
        Me.cmd_8.Name = "cmd_8"
        Me.cmd_8.RightToLeft = CType(resources.GetObject("cmd_8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_8.Size = CType(resources.GetObject("cmd_8.Size"), System.Drawing.Size)
        Me.cmd_8.TabIndex = CType(resources.GetObject("cmd_8.TabIndex"), Integer)
        Me.cmd_8.Text = resources.GetString("cmd_8.Text")
        Me.cmd_8.TextAlign = CType(resources.GetObject("cmd_8.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_8.Visible = CType(resources.GetObject("cmd_8.Visible"), Boolean)
        '
        'cmd_6
        '
        Me.cmd_6.AccessibleDescription = resources.GetString("cmd_6.AccessibleDescription")
        Me.cmd_6.AccessibleName = resources.GetString("cmd_6.AccessibleName")
        Me.cmd_6.Anchor = CType(resources.GetObject("cmd_6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_6.BackColor = System.Drawing.Color.Aqua
        Me.cmd_6.BackgroundImage = CType(resources.GetObject("cmd_6.BackgroundImage"), System.Drawing.Image)
        Me.cmd_6.Dock = CType(resources.GetObject("cmd_6.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_6.Enabled = CType(resources.GetObject("cmd_6.Enabled"), Boolean)
        Me.cmd_6.FlatStyle = CType(resources.GetObject("cmd_6.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_6.Font = CType(resources.GetObject("cmd_6.Font"), System.Drawing.Font)
        Me.cmd_6.Image = CType(resources.GetObject("cmd_6.Image"), System.Drawing.Image)
        Me.cmd_6.ImageAlign = CType(resources.GetObject("cmd_6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_6.ImageIndex = CType(resources.GetObject("cmd_6.ImageIndex"), Integer)
        Me.cmd_6.ImeMode = CType(resources.GetObject("cmd_6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_6.Location = CType(resources.GetObject("cmd_6.Location"), System.Drawing.Point)
        Me.cmd_6.Name = "cmd_6"
        Me.cmd_6.RightToLeft = CType(resources.GetObject("cmd_6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_6.Size = CType(resources.GetObject("cmd_6.Size"), System.Drawing.Size)
        Me.cmd_6.TabIndex = CType(resources.GetObject("cmd_6.TabIndex"), Integer)
        Me.cmd_6.Text = resources.GetString("cmd_6.Text")
        Me.cmd_6.TextAlign = CType(resources.GetObject("cmd_6.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_6.Visible = CType(resources.GetObject("cmd_6.Visible"), Boolean)
        '
        'cmd_5
        '
        Me.cmd_5.AccessibleDescription = resources.GetString("cmd_5.AccessibleDescription")
        Me.cmd_5.AccessibleName = resources.GetString("cmd_5.AccessibleName")
        Me.cmd_5.Anchor = CType(resources.GetObject("cmd_5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_5.BackColor = System.Drawing.Color.Aqua
        Me.cmd_5.BackgroundImage = CType(resources.GetObject("cmd_5.BackgroundImage"), System.Drawing.Image)
        Me.cmd_5.Dock = CType(resources.GetObject("cmd_5.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_5.Enabled = CType(resources.GetObject("cmd_5.Enabled"), Boolean)
        Me.cmd_5.FlatStyle = CType(resources.GetObject("cmd_5.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_5.Font = CType(resources.GetObject("cmd_5.Font"), System.Drawing.Font)
        Me.cmd_5.Image = CType(resources.GetObject("cmd_5.Image"), System.Drawing.Image)
        Me.cmd_5.ImageAlign = CType(resources.GetObject("cmd_5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_5.ImageIndex = CType(resources.GetObject("cmd_5.ImageIndex"), Integer)
        Me.cmd_5.ImeMode = CType(resources.GetObject("cmd_5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_5.Location = CType(resources.GetObject("cmd_5.Location"), System.Drawing.Point)
        Me.cmd_5.Name = "cmd_5"
        Me.cmd_5.RightToLeft = CType(resources.GetObject("cmd_5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_5.Size = CType(resources.GetObject("cmd_5.Size"), System.Drawing.Size)
        Me.cmd_5.TabIndex = CType(resources.GetObject("cmd_5.TabIndex"), Integer)
        Me.cmd_5.Text = resources.GetString("cmd_5.Text")
        Me.cmd_5.TextAlign = CType(resources.GetObject("cmd_5.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_5.Visible = CType(resources.GetObject("cmd_5.Visible"), Boolean)
        '
        'cmd_4
        '
        Me.cmd_4.AccessibleDescription = resources.GetString("cmd_4.AccessibleDescription")
        Me.cmd_4.AccessibleName = resources.GetString("cmd_4.AccessibleName")
        Me.cmd_4.Anchor = CType(resources.GetObject("cmd_4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_4.BackColor = System.Drawing.Color.Aqua
        Me.cmd_4.BackgroundImage = CType(resources.GetObject("cmd_4.BackgroundImage"), System.Drawing.Image)
        Me.cmd_4.Dock = CType(resources.GetObject("cmd_4.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_4.Enabled = CType(resources.GetObject("cmd_4.Enabled"), Boolean)
        Me.cmd_4.FlatStyle = CType(resources.GetObject("cmd_4.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_4.Font = CType(resources.GetObject("cmd_4.Font"), System.Drawing.Font)
        Me.cmd_4.Image = CType(resources.GetObject("cmd_4.Image"), System.Drawing.Image)
        Me.cmd_4.ImageAlign = CType(resources.GetObject("cmd_4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_4.ImageIndex = CType(resources.GetObject("cmd_4.ImageIndex"), Integer)
        Me.cmd_4.ImeMode = CType(resources.GetObject("cmd_4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_4.Location = CType(resources.GetObject("cmd_4.Location"), System.Drawing.Point)
        Me.cmd_4.Name = "cmd_4"
        Me.cmd_4.RightToLeft = CType(resources.GetObject("cmd_4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_4.Size = CType(resources.GetObject("cmd_4.Size"), System.Drawing.Size)
        Me.cmd_4.TabIndex = CType(resources.GetObject("cmd_4.TabIndex"), Integer)
        Me.cmd_4.Text = resources.GetString("cmd_4.Text")
        Me.cmd_4.TextAlign = CType(resources.GetObject("cmd_4.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_4.Visible = CType(resources.GetObject("cmd_4.Visible"), Boolean)
        '
        'cmd_3
        '
        Me.cmd_3.AccessibleDescription = resources.GetString("cmd_3.AccessibleDescription")
        Me.cmd_3.AccessibleName = resources.GetString("cmd_3.AccessibleName")
        Me.cmd_3.Anchor = CType(resources.GetObject("cmd_3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_3.BackColor = System.Drawing.Color.Aqua
        Me.cmd_3.BackgroundImage = CType(resources.GetObject("cmd_3.BackgroundImage"), System.Drawing.Image)
        Me.cmd_3.Dock = CType(resources.GetObject("cmd_3.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_3.Enabled = CType(resources.GetObject("cmd_3.Enabled"), Boolean)
        Me.cmd_3.FlatStyle = CType(resources.GetObject("cmd_3.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_3.Font = CType(resources.GetObject("cmd_3.Font"), System.Drawing.Font)
        Me.cmd_3.Image = CType(resources.GetObject("cmd_3.Image"), System.Drawing.Image)
        Me.cmd_3.ImageAlign = CType(resources.GetObject("cmd_3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_3.ImageIndex = CType(resources.GetObject("cmd_3.ImageIndex"), Integer)
        Me.cmd_3.ImeMode = CType(resources.GetObject("cmd_3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_3.Location = CType(resources.GetObject("cmd_3.Location"), System.Drawing.Point)
        Me.cmd_3.Name = "cmd_3"
        Me.cmd_3.RightToLeft = CType(resources.GetObject("cmd_3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_3.Size = CType(resources.GetObject("cmd_3.Size"), System.Drawing.Size)
        Me.cmd_3.TabIndex = CType(resources.GetObject("cmd_3.TabIndex"), Integer)
        Me.cmd_3.Text = resources.GetString("cmd_3.Text")
        Me.cmd_3.TextAlign = CType(resources.GetObject("cmd_3.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_3.Visible = CType(resources.GetObject("cmd_3.Visible"), Boolean)
        '
        'cmd_2
        '
        Me.cmd_2.AccessibleDescription = resources.GetString("cmd_2.AccessibleDescription")
        Me.cmd_2.AccessibleName = resources.GetString("cmd_2.AccessibleName")
        Me.cmd_2.Anchor = CType(resources.GetObject("cmd_2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_2.BackColor = System.Drawing.Color.Aqua
        Me.cmd_2.BackgroundImage = CType(resources.GetObject("cmd_2.BackgroundImage"), System.Drawing.Image)
        Me.cmd_2.Dock = CType(resources.GetObject("cmd_2.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_2.Enabled = CType(resources.GetObject("cmd_2.Enabled"), Boolean)
        Me.cmd_2.FlatStyle = CType(resources.GetObject("cmd_2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_2.Font = CType(resources.GetObject("cmd_2.Font"), System.Drawing.Font)
        Me.cmd_2.Image = CType(resources.GetObject("cmd_2.Image"), System.Drawing.Image)
        Me.cmd_2.ImageAlign = CType(resources.GetObject("cmd_2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_2.ImageIndex = CType(resources.GetObject("cmd_2.ImageIndex"), Integer)
        Me.cmd_2.ImeMode = CType(resources.GetObject("cmd_2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_2.Location = CType(resources.GetObject("cmd_2.Location"), System.Drawing.Point)
        Me.cmd_2.Name = "cmd_2"
        Me.cmd_2.RightToLeft = CType(resources.GetObject("cmd_2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_2.Size = CType(resources.GetObject("cmd_2.Size"), System.Drawing.Size)
        Me.cmd_2.TabIndex = CType(resources.GetObject("cmd_2.TabIndex"), Integer)
        Me.cmd_2.Text = resources.GetString("cmd_2.Text")
        Me.cmd_2.TextAlign = CType(resources.GetObject("cmd_2.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_2.Visible = CType(resources.GetObject("cmd_2.Visible"), Boolean)
        '
        'cmd_1
        '
        Me.cmd_1.AccessibleDescription = resources.GetString("cmd_1.AccessibleDescription")
        Me.cmd_1.AccessibleName = resources.GetString("cmd_1.AccessibleName")
        Me.cmd_1.Anchor = CType(resources.GetObject("cmd_1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_1.BackColor = System.Drawing.Color.Aqua
        Me.cmd_1.BackgroundImage = CType(resources.GetObject("cmd_1.BackgroundImage"), System.Drawing.Image)
        Me.cmd_1.Dock = CType(resources.GetObject("cmd_1.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_1.Enabled = CType(resources.GetObject("cmd_1.Enabled"), Boolean)
        Me.cmd_1.FlatStyle = CType(resources.GetObject("cmd_1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_1.Font = CType(resources.GetObject("cmd_1.Font"), System.Drawing.Font)
        Me.cmd_1.ForeColor = System.Drawing.Color.Black
        Me.cmd_1.Image = CType(resources.GetObject("cmd_1.Image"), System.Drawing.Image)
        Me.cmd_1.ImageAlign = CType(resources.GetObject("cmd_1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_1.ImageIndex = CType(resources.GetObject("cmd_1.ImageIndex"), Integer)
        Me.cmd_1.ImeMode = CType(resources.GetObject("cmd_1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_1.Location = CType(resources.GetObject("cmd_1.Location"), System.Drawing.Point)
        Me.cmd_1.Name = "cmd_1"
        Me.cmd_1.RightToLeft = CType(resources.GetObject("cmd_1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_1.Size = CType(resources.GetObject("cmd_1.Size"), System.Drawing.Size)
        Me.cmd_1.TabIndex = CType(resources.GetObject("cmd_1.TabIndex"), Integer)
        Me.cmd_1.Text = resources.GetString("cmd_1.Text")
        Me.cmd_1.TextAlign = CType(resources.GetObject("cmd_1.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_1.Visible = CType(resources.GetObject("cmd_1.Visible"), Boolean)
        '
        'cmd_DOT
        '
        Me.cmd_DOT.AccessibleDescription = resources.GetString("cmd_DOT.AccessibleDescription")
        Me.cmd_DOT.AccessibleName = resources.GetString("cmd_DOT.AccessibleName")
        Me.cmd_DOT.Anchor = CType(resources.GetObject("cmd_DOT.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_DOT.BackColor = System.Drawing.Color.Aqua
        Me.cmd_DOT.BackgroundImage = CType(resources.GetObject("cmd_DOT.BackgroundImage"), System.Drawing.Image)
        Me.cmd_DOT.Dock = CType(resources.GetObject("cmd_DOT.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_DOT.Enabled = CType(resources.GetObject("cmd_DOT.Enabled"), Boolean)
        Me.cmd_DOT.FlatStyle = CType(resources.GetObject("cmd_DOT.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_DOT.Font = CType(resources.GetObject("cmd_DOT.Font"), System.Drawing.Font)
        Me.cmd_DOT.Image = CType(resources.GetObject("cmd_DOT.Image"), System.Drawing.Image)
        Me.cmd_DOT.ImageAlign = CType(resources.GetObject("cmd_DOT.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_DOT.ImageIndex = CType(resources.GetObject("cmd_DOT.ImageIndex"), Integer)
        Me.cmd_DOT.ImeMode = CType(resources.GetObject("cmd_DOT.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_DOT.Location = CType(resources.GetObject("cmd_DOT.Location"), System.Drawing.Point)
        Me.cmd_DOT.Name = "cmd_DOT"
        Me.cmd_DOT.RightToLeft = CType(resources.GetObject("cmd_DOT.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_DOT.Size = CType(resources.GetObject("cmd_DOT.Size"), System.Drawing.Size)
        Me.cmd_DOT.TabIndex = CType(resources.GetObject("cmd_DOT.TabIndex"), Integer)
        Me.cmd_DOT.Text = resources.GetString("cmd_DOT.Text")
        Me.cmd_DOT.TextAlign = CType(resources.GetObject("cmd_DOT.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_DOT.Visible = CType(resources.GetObject("cmd_DOT.Visible"), Boolean)
        '
        'cmd_BACKDEL
        '
        Me.cmd_BACKDEL.AccessibleDescription = resources.GetString("cmd_BACKDEL.AccessibleDescription")
        Me.cmd_BACKDEL.AccessibleName = resources.GetString("cmd_BACKDEL.AccessibleName")
        Me.cmd_BACKDEL.Anchor = CType(resources.GetObject("cmd_BACKDEL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_BACKDEL.BackColor = System.Drawing.Color.Aqua
        Me.cmd_BACKDEL.BackgroundImage = CType(resources.GetObject("cmd_BACKDEL.BackgroundImage"), System.Drawing.Image)
        Me.cmd_BACKDEL.Dock = CType(resources.GetObject("cmd_BACKDEL.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_BACKDEL.Enabled = CType(resources.GetObject("cmd_BACKDEL.Enabled"), Boolean)
        Me.cmd_BACKDEL.FlatStyle = CType(resources.GetObject("cmd_BACKDEL.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_BACKDEL.Font = CType(resources.GetObject("cmd_BACKDEL.Font"), System.Drawing.Font)
        Me.cmd_BACKDEL.Image = CType(resources.GetObject("cmd_BACKDEL.Image"), System.Drawing.Image)
        Me.cmd_BACKDEL.ImageAlign = CType(resources.GetObject("cmd_BACKDEL.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_BACKDEL.ImageIndex = CType(resources.GetObject("cmd_BACKDEL.ImageIndex"), Integer)
        Me.cmd_BACKDEL.ImeMode = CType(resources.GetObject("cmd_BACKDEL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_BACKDEL.Location = CType(resources.GetObject("cmd_BACKDEL.Location"), System.Drawing.Point)
        Me.cmd_BACKDEL.Name = "cmd_BACKDEL"
        Me.cmd_BACKDEL.RightToLeft = CType(resources.GetObject("cmd_BACKDEL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_BACKDEL.Size = CType(resources.GetObject("cmd_BACKDEL.Size"), System.Drawing.Size)
        Me.cmd_BACKDEL.TabIndex = CType(resources.GetObject("cmd_BACKDEL.TabIndex"), Integer)
        Me.cmd_BACKDEL.Text = resources.GetString("cmd_BACKDEL.Text")
        Me.cmd_BACKDEL.TextAlign = CType(resources.GetObject("cmd_BACKDEL.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_BACKDEL.Visible = CType(resources.GetObject("cmd_BACKDEL.Visible"), Boolean)
        '
        'cms_caps
        '
        Me.cms_caps.AccessibleDescription = resources.GetString("cms_caps.AccessibleDescription")
        Me.cms_caps.AccessibleName = resources.GetString("cms_caps.AccessibleName")
        Me.cms_caps.Anchor = CType(resources.GetObject("cms_caps.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cms_caps.BackColor = System.Drawing.Color.Aqua
        Me.cms_caps.BackgroundImage = CType(resources.GetObject("cms_caps.BackgroundImage"), System.Drawing.Image)
        Me.cms_caps.Dock = CType(resources.GetObject("cms_caps.Dock"), System.Windows.Forms.DockStyle)
        Me.cms_caps.Enabled = CType(resources.GetObject("cms_caps.Enabled"), Boolean)
        Me.cms_caps.FlatStyle = CType(resources.GetObject("cms_caps.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cms_caps.Font = CType(resources.GetObject("cms_caps.Font"), System.Drawing.Font)
        Me.cms_caps.ForeColor = System.Drawing.Color.Red
        Me.cms_caps.Image = CType(resources.GetObject("cms_caps.Image"), System.Drawing.Image)
        Me.cms_caps.ImageAlign = CType(resources.GetObject("cms_caps.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cms_caps.ImageIndex = CType(resources.GetObject("cms_caps.ImageIndex"), Integer)
        Me.cms_caps.ImeMode = CType(resources.GetObject("cms_caps.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cms_caps.Location = CType(resources.GetObject("cms_caps.Location"), System.Drawing.Point)
        Me.cms_caps.Name = "cms_caps"
        Me.cms_caps.RightToLeft = CType(resources.GetObject("cms_caps.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cms_caps.Size = CType(resources.GetObject("cms_caps.Size"), System.Drawing.Size)
        Me.cms_caps.TabIndex = CType(resources.GetObject("cms_caps.TabIndex"), Integer)
        Me.cms_caps.Text = resources.GetString("cms_caps.Text")
        Me.cms_caps.TextAlign = CType(resources.GetObject("cms_caps.TextAlign"), System.Drawing.ContentAlignment)
        Me.cms_caps.Visible = CType(resources.GetObject("cms_caps.Visible"), Boolean)
        '
        'cmd_fwd
        '
        Me.cmd_fwd.AccessibleDescription = resources.GetString("cmd_fwd.AccessibleDescription")
        Me.cmd_fwd.AccessibleName = resources.GetString("cmd_fwd.AccessibleName")
        Me.cmd_fwd.Anchor = CType(resources.GetObject("cmd_fwd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_fwd.BackColor = System.Drawing.Color.Aqua
        Me.cmd_fwd.BackgroundImage = CType(resources.GetObject("cmd_fwd.BackgroundImage"), System.Drawing.Image)
        Me.cmd_fwd.Dock = CType(resources.GetObject("cmd_fwd.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_fwd.Enabled = CType(resources.GetObject("cmd_fwd.Enabled"), Boolean)
        Me.cmd_fwd.FlatStyle = CType(resources.GetObject("cmd_fwd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_fwd.Font = CType(resources.GetObject("cmd_fwd.Font"), System.Drawing.Font)
        Me.cmd_fwd.ForeColor = System.Drawing.Color.Black
        Me.cmd_fwd.Image = CType(resources.GetObject("cmd_fwd.Image"), System.Drawing.Image)
        Me.cmd_fwd.ImageAlign = CType(resources.GetObject("cmd_fwd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_fwd.ImageIndex = CType(resources.GetObject("cmd_fwd.ImageIndex"), Integer)
        Me.cmd_fwd.ImeMode = CType(resources.GetObject("cmd_fwd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_fwd.Location = CType(resources.GetObject("cmd_fwd.Location"), System.Drawing.Point)
        Me.cmd_fwd.Name = "cmd_fwd"
        Me.cmd_fwd.RightToLeft = CType(resources.GetObject("cmd_fwd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_fwd.Size = CType(resources.GetObject("cmd_fwd.Size"), System.Drawing.Size)
        Me.cmd_fwd.TabIndex = CType(resources.GetObject("cmd_fwd.TabIndex"), Integer)
        Me.cmd_fwd.Text = resources.GetString("cmd_fwd.Text")
        Me.cmd_fwd.TextAlign = CType(resources.GetObject("cmd_fwd.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_fwd.Visible = CType(resources.GetObject("cmd_fwd.Visible"), Boolean)
        '
        'cmd_bkwd
        '
        Me.cmd_bkwd.AccessibleDescription = resources.GetString("cmd_bkwd.AccessibleDescription")
        Me.cmd_bkwd.AccessibleName = resources.GetString("cmd_bkwd.AccessibleName")
        Me.cmd_bkwd.Anchor = CType(resources.GetObject("cmd_bkwd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_bkwd.BackColor = System.Drawing.Color.Aqua
        Me.cmd_bkwd.BackgroundImage = CType(resources.GetObject("cmd_bkwd.BackgroundImage"), System.Drawing.Image)
        Me.cmd_bkwd.Dock = CType(resources.GetObject("cmd_bkwd.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_bkwd.Enabled = CType(resources.GetObject("cmd_bkwd.Enabled"), Boolean)
        Me.cmd_bkwd.FlatStyle = CType(resources.GetObject("cmd_bkwd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_bkwd.Font = CType(resources.GetObject("cmd_bkwd.Font"), System.Drawing.Font)
        Me.cmd_bkwd.Image = CType(resources.GetObject("cmd_bkwd.Image"), System.Drawing.Image)
        Me.cmd_bkwd.ImageAlign = CType(resources.GetObject("cmd_bkwd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_bkwd.ImageIndex = CType(resources.GetObject("cmd_bkwd.ImageIndex"), Integer)
        Me.cmd_bkwd.ImeMode = CType(resources.GetObject("cmd_bkwd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_bkwd.Location = CType(resources.GetObject("cmd_bkwd.Location"), System.Drawing.Point)
        Me.cmd_bkwd.Name = "cmd_bkwd"
        Me.cmd_bkwd.RightToLeft = CType(resources.GetObject("cmd_bkwd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_bkwd.Size = CType(resources.GetObject("cmd_bkwd.Size"), System.Drawing.Size)
        Me.cmd_bkwd.TabIndex = CType(resources.GetObject("cmd_bkwd.TabIndex"), Integer)
        Me.cmd_bkwd.Text = resources.GetString("cmd_bkwd.Text")
        Me.cmd_bkwd.TextAlign = CType(resources.GetObject("cmd_bkwd.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_bkwd.Visible = CType(resources.GetObject("cmd_bkwd.Visible"), Boolean)
        '
        'cmd_q2
        '
        Me.cmd_q2.AccessibleDescription = resources.GetString("cmd_q2.AccessibleDescription")
        Me.cmd_q2.AccessibleName = resources.GetString("cmd_q2.AccessibleName")
        Me.cmd_q2.Anchor = CType(resources.GetObject("cmd_q2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_q2.BackColor = System.Drawing.Color.Aqua
        Me.cmd_q2.BackgroundImage = CType(resources.GetObject("cmd_q2.BackgroundImage"), System.Drawing.Image)
        Me.cmd_q2.Dock = CType(resources.GetObject("cmd_q2.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_q2.Enabled = CType(resources.GetObject("cmd_q2.Enabled"), Boolean)
        Me.cmd_q2.FlatStyle = CType(resources.GetObject("cmd_q2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_q2.Font = CType(resources.GetObject("cmd_q2.Font"), System.Drawing.Font)
        Me.cmd_q2.Image = CType(resources.GetObject("cmd_q2.Image"), System.Drawing.Image)
        Me.cmd_q2.ImageAlign = CType(resources.GetObject("cmd_q2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_q2.ImageIndex = CType(resources.GetObject("cmd_q2.ImageIndex"), Integer)
        Me.cmd_q2.ImeMode = CType(resources.GetObject("cmd_q2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_q2.Location = CType(resources.GetObject("cmd_q2.Location"), System.Drawing.Point)
        Me.cmd_q2.Name = "cmd_q2"
        Me.cmd_q2.RightToLeft = CType(resources.GetObject("cmd_q2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_q2.Size = CType(resources.GetObject("cmd_q2.Size"), System.Drawing.Size)
        Me.cmd_q2.TabIndex = CType(resources.GetObject("cmd_q2.TabIndex"), Integer)
        Me.cmd_q2.Text = resources.GetString("cmd_q2.Text")
        Me.cmd_q2.TextAlign = CType(resources.GetObject("cmd_q2.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_q2.Visible = CType(resources.GetObject("cmd_q2.Visible"), Boolean)
        '
        'cmd_ENTER
        '
        Me.cmd_ENTER.AccessibleDescription = resources.GetString("cmd_ENTER.AccessibleDescription")
        Me.cmd_ENTER.AccessibleName = resources.GetString("cmd_ENTER.AccessibleName")
        Me.cmd_ENTER.Anchor = CType(resources.GetObject("cmd_ENTER.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_ENTER.BackColor = System.Drawing.Color.Aqua
        Me.cmd_ENTER.BackgroundImage = CType(resources.GetObject("cmd_ENTER.BackgroundImage"), System.Drawing.Image)
        Me.cmd_ENTER.Dock = CType(resources.GetObject("cmd_ENTER.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_ENTER.Enabled = CType(resources.GetObject("cmd_ENTER.Enabled"), Boolean)
        Me.cmd_ENTER.FlatStyle = CType(resources.GetObject("cmd_ENTER.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_ENTER.Font = CType(resources.GetObject("cmd_ENTER.Font"), System.Drawing.Font)
        Me.cmd_ENTER.ForeColor = System.Drawing.Color.Red
        Me.cmd_ENTER.Image = CType(resources.GetObject("cmd_ENTER.Image"), System.Drawing.Image)
        Me.cmd_ENTER.ImageAlign = CType(resources.GetObject("cmd_ENTER.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_ENTER.ImageIndex = CType(resources.GetObject("cmd_ENTER.ImageIndex"), Integer)
        Me.cmd_ENTER.ImeMode = CType(resources.GetObject("cmd_ENTER.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_ENTER.Location = CType(resources.GetObject("cmd_ENTER.Location"), System.Drawing.Point)
        Me.cmd_ENTER.Name = "cmd_ENTER"
        Me.cmd_ENTER.RightToLeft = CType(resources.GetObject("cmd_ENTER.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_ENTER.Size = CType(resources.GetObject("cmd_ENTER.Size"), System.Drawing.Size)
        Me.cmd_ENTER.TabIndex = CType(resources.GetObject("cmd_ENTER.TabIndex"), Integer)
        Me.cmd_ENTER.Text = resources.GetString("cmd_ENTER.Text")
        Me.cmd_ENTER.TextAlign = CType(resources.GetObject("cmd_ENTER.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_ENTER.Visible = CType(resources.GetObject("cmd_ENTER.Visible"), Boolean)
        '
        'cmd_MINUS
        '
        Me.cmd_MINUS.AccessibleDescription = resources.GetString("cmd_MINUS.AccessibleDescription")
        Me.cmd_MINUS.AccessibleName = resources.GetString("cmd_MINUS.AccessibleName")
        Me.cmd_MINUS.Anchor = CType(resources.GetObject("cmd_MINUS.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_MINUS.BackColor = System.Drawing.Color.Aqua
        Me.cmd_MINUS.BackgroundImage = CType(resources.GetObject("cmd_MINUS.BackgroundImage"), System.Drawing.Image)
        Me.cmd_MINUS.Dock = CType(resources.GetObject("cmd_MINUS.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_MINUS.Enabled = CType(resources.GetObject("cmd_MINUS.Enabled"), Boolean)
        Me.cmd_MINUS.FlatStyle = CType(resources.GetObject("cmd_MINUS.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_MINUS.Font = CType(resources.GetObject("cmd_MINUS.Font"), System.Drawing.Font)
        Me.cmd_MINUS.Image = CType(resources.GetObject("cmd_MINUS.Image"), System.Drawing.Image)
        Me.cmd_MINUS.ImageAlign = CType(resources.GetObject("cmd_MINUS.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_MINUS.ImageIndex = CType(resources.GetObject("cmd_MINUS.ImageIndex"), Integer)
        Me.cmd_MINUS.ImeMode = CType(resources.GetObject("cmd_MINUS.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_MINUS.Location = CType(resources.GetObject("cmd_MINUS.Location"), System.Drawing.Point)
        Me.cmd_MINUS.Name = "cmd_MINUS"
        Me.cmd_MINUS.RightToLeft = CType(resources.GetObject("cmd_MINUS.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_MINUS.Size = CType(resources.GetObject("cmd_MINUS.Size"), System.Drawing.Size)
        Me.cmd_MINUS.TabIndex = CType(resources.GetObject("cmd_MINUS.TabIndex"), Integer)
        Me.cmd_MINUS.Text = resources.GetString("cmd_MINUS.Text")
        Me.cmd_MINUS.TextAlign = CType(resources.GetObject("cmd_MINUS.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_MINUS.Visible = CType(resources.GetObject("cmd_MINUS.Visible"), Boolean)
        '
        'cmd_FWDDEL
        '
        Me.cmd_FWDDEL.AccessibleDescription = resources.GetString("cmd_FWDDEL.AccessibleDescription")
        Me.cmd_FWDDEL.AccessibleName = resources.GetString("cmd_FWDDEL.AccessibleName")
        Me.cmd_FWDDEL.Anchor = CType(resources.GetObject("cmd_FWDDEL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_FWDDEL.BackColor = System.Drawing.Color.Aqua
        Me.cmd_FWDDEL.BackgroundImage = CType(resources.GetObject("cmd_FWDDEL.BackgroundImage"), System.Drawing.Image)
        Me.cmd_FWDDEL.Dock = CType(resources.GetObject("cmd_FWDDEL.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_FWDDEL.Enabled = CType(resources.GetObject("cmd_FWDDEL.Enabled"), Boolean)
        Me.cmd_FWDDEL.FlatStyle = CType(resources.GetObject("cmd_FWDDEL.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_FWDDEL.Font = CType(resources.GetObject("cmd_FWDDEL.Font"), System.Drawing.Font)
        Me.cmd_FWDDEL.Image = CType(resources.GetObject("cmd_FWDDEL.Image"), System.Drawing.Image)
        Me.cmd_FWDDEL.ImageAlign = CType(resources.GetObject("cmd_FWDDEL.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_FWDDEL.ImageIndex = CType(resources.GetObject("cmd_FWDDEL.ImageIndex"), Integer)
        Me.cmd_FWDDEL.ImeMode = CType(resources.GetObject("cmd_FWDDEL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_FWDDEL.Location = CType(resources.GetObject("cmd_FWDDEL.Location"), System.Drawing.Point)
        Me.cmd_FWDDEL.Name = "cmd_FWDDEL"
        Me.cmd_FWDDEL.RightToLeft = CType(resources.GetObject("cmd_FWDDEL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_FWDDEL.Size = CType(resources.GetObject("cmd_FWDDEL.Size"), System.Drawing.Size)
        Me.cmd_FWDDEL.TabIndex = CType(resources.GetObject("cmd_FWDDEL.TabIndex"), Integer)
        Me.cmd_FWDDEL.Text = resources.GetString("cmd_FWDDEL.Text")
        Me.cmd_FWDDEL.TextAlign = CType(resources.GetObject("cmd_FWDDEL.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_FWDDEL.Visible = CType(resources.GetObject("cmd_FWDDEL.Visible"), Boolean)
        '
        'lbl_message
        '
        Me.lbl_message.AccessibleDescription = resources.GetString("lbl_message.AccessibleDescription")
        Me.lbl_message.AccessibleName = resources.GetString("lbl_message.AccessibleName")
        Me.lbl_message.Anchor = CType(resources.GetObject("lbl_message.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbl_message.AutoSize = CType(resources.GetObject("lbl_message.AutoSize"), Boolean)
        Me.lbl_message.BackColor = System.Drawing.Color.DarkCyan
        Me.lbl_message.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_message.Dock = CType(resources.GetObject("lbl_message.Dock"), System.Windows.Forms.DockStyle)
        Me.lbl_message.Enabled = CType(resources.GetObject("lbl_message.Enabled"), Boolean)
        Me.lbl_message.Font = CType(resources.GetObject("lbl_message.Font"), System.Drawing.Font)
        Me.lbl_message.ForeColor = System.Drawing.Color.White
        Me.lbl_message.Image = CType(resources.GetObject("lbl_message.Image"), System.Drawing.Image)
        Me.lbl_message.ImageAlign = CType(resources.GetObject("lbl_message.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbl_message.ImageIndex = CType(resources.GetObject("lbl_message.ImageIndex"), Integer)
        Me.lbl_message.ImeMode = CType(resources.GetObject("lbl_message.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbl_message.Location = CType(resources.GetObject("lbl_message.Location"), System.Drawing.Point)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.RightToLeft = CType(resources.GetObject("lbl_message.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbl_message.Size = CType(resources.GetObject("lbl_message.Size"), System.Drawing.Size)
        Me.lbl_message.TabIndex = CType(resources.GetObject("lbl_message.TabIndex"), Integer)
        Me.lbl_message.Text = resources.GetString("lbl_message.Text")
        Me.lbl_message.TextAlign = CType(resources.GetObject("lbl_message.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbl_message.Visible = CType(resources.GetObject("lbl_message.Visible"), Boolean)
        '
        'cmd_W
        '
        Me.cmd_W.AccessibleDescription = resources.GetString("cmd_W.AccessibleDescription")
        Me.cmd_W.AccessibleName = resources.GetString("cmd_W.AccessibleName")
        Me.cmd_W.Anchor = CType(resources.GetObject("cmd_W.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmd_W.BackColor = System.Drawing.Color.Aqua
        Me.cmd_W.BackgroundImage = CType(resources.GetObject("cmd_W.BackgroundImage"), System.Drawing.Image)
        Me.cmd_W.Dock = CType(resources.GetObject("cmd_W.Dock"), System.Windows.Forms.DockStyle)
        Me.cmd_W.Enabled = CType(resources.GetObject("cmd_W.Enabled"), Boolean)
        Me.cmd_W.FlatStyle = CType(resources.GetObject("cmd_W.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmd_W.Font = CType(resources.GetObject("cmd_W.Font"), System.Drawing.Font)
        Me.cmd_W.Image = CType(resources.GetObject("cmd_W.Image"), System.Drawing.Image)
        Me.cmd_W.ImageAlign = CType(resources.GetObject("cmd_W.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmd_W.ImageIndex = CType(resources.GetObject("cmd_W.ImageIndex"), Integer)
        Me.cmd_W.ImeMode = CType(resources.GetObject("cmd_W.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmd_W.Location = CType(resources.GetObject("cmd_W.Location"), System.Drawing.Point)
        Me.cmd_W.Name = "cmd_W"
        Me.cmd_W.RightToLeft = CType(resources.GetObject("cmd_W.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmd_W.Size = CType(resources.GetObject("cmd_W.Size"), System.Drawing.Size)
        Me.cmd_W.TabIndex = CType(resources.GetObject("cmd_W.TabIndex"), Integer)
        Me.cmd_W.Text = resources.GetString("cmd_W.Text")
        Me.cmd_W.TextAlign = CType(resources.GetObject("cmd_W.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmd_W.Visible = CType(resources.GetObject("cmd_W.Visible"), Boolean)
        '
        'frm_keybd
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AllowDrop = True
        Me.AutoScale = False
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.Color.Aqua
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmd_W)
        Me.Controls.Add(Me.lbl_message)
        Me.Controls.Add(Me.cmd_FWDDEL)
        Me.Controls.Add(Me.cmd_MINUS)
        Me.Controls.Add(Me.cmd_ENTER)
        Me.Controls.Add(Me.cmd_q2)
        Me.Controls.Add(Me.cmd_bkwd)
        Me.Controls.Add(Me.cmd_fwd)
        Me.Controls.Add(Me.cms_caps)
        Me.Controls.Add(Me.cmd_BACKDEL)
        Me.Controls.Add(Me.cmd_DOT)
        Me.Controls.Add(Me.cmd_7)
        Me.Controls.Add(Me.cmd_0)
        Me.Controls.Add(Me.cmd_9)
        Me.Controls.Add(Me.cmd_8)
        Me.Controls.Add(Me.cmd_6)
        Me.Controls.Add(Me.cmd_5)
        Me.Controls.Add(Me.cmd_4)
        Me.Controls.Add(Me.cmd_3)
        Me.Controls.Add(Me.cmd_2)
        Me.Controls.Add(Me.cmd_1)
        Me.Controls.Add(Me.cmd_SPACE)
        Me.Controls.Add(Me.cmd_COMMA)
        Me.Controls.Add(Me.cmd_M)
        Me.Controls.Add(Me.cmd_N)
        Me.Controls.Add(Me.cmd_B)
        Me.Controls.Add(Me.cmd_V)
        Me.Controls.Add(Me.cmd_C)
        Me.Controls.Add(Me.cmd_X)
        Me.Controls.Add(Me.cmd_Z)
        Me.Controls.Add(Me.cmd_L)
        Me.Controls.Add(Me.cmd_U)
        Me.Controls.Add(Me.cmd_K)
        Me.Controls.Add(Me.cmd_J)
        Me.Controls.Add(Me.cmd_H)
        Me.Controls.Add(Me.cmd_G)
        Me.Controls.Add(Me.cmd_F)
        Me.Controls.Add(Me.cmd_D)
        Me.Controls.Add(Me.cmd_S)
        Me.Controls.Add(Me.cmd_A)
        Me.Controls.Add(Me.cmd_P)
        Me.Controls.Add(Me.cmd_O)
        Me.Controls.Add(Me.cmd_I)
        Me.Controls.Add(Me.cmd_Y)
        Me.Controls.Add(Me.cmd_T)
        Me.Controls.Add(Me.cmd_R)
        Me.Controls.Add(Me.cmd_E)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frm_keybd"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Empty
        Me.ResumeLayout(False)

    End Sub

End Class
