Partial Class frm_configure1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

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
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents group_procedure As System.Windows.Forms.GroupBox
    Friend WithEvents txt_operatorname As System.Windows.Forms.TextBox
    Friend WithEvents lbl_operatorname As System.Windows.Forms.Label
    Friend WithEvents txt_procname As System.Windows.Forms.TextBox
    Friend WithEvents lbl_procname As System.Windows.Forms.Label
    Friend WithEvents lbl_data3 As System.Windows.Forms.Label
    Friend WithEvents lbl_data4 As System.Windows.Forms.Label
    Friend WithEvents txt_data4 As System.Windows.Forms.TextBox
    Friend WithEvents group_configopts As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_options As System.Windows.Forms.Label
    Friend WithEvents cmd_savesetup As System.Windows.Forms.Button
    Friend WithEvents cmd_restoredefaults As System.Windows.Forms.Button
    Friend WithEvents cmd_setupdone As System.Windows.Forms.Button
    Friend WithEvents lbl_procheading As System.Windows.Forms.Label
    Friend WithEvents cmd_advanced As System.Windows.Forms.Button
    Friend WithEvents lbl_weldproched As System.Windows.Forms.Label
    Friend WithEvents txt_data3 As System.Windows.Forms.TextBox
    Friend WithEvents cmd_weldproc1 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc2 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc3 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc4 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc5 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc6 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc8 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc9 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc10 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc7 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc11 As System.Windows.Forms.Button
    Friend WithEvents cmd_weldproc12 As System.Windows.Forms.Button
    Friend WithEvents lbl_title As System.Windows.Forms.Label
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents cmd_keybd As System.Windows.Forms.Button
    Friend WithEvents group_chanstolog As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_ch8 As System.Windows.Forms.Button
    Friend WithEvents cmd_ch7 As System.Windows.Forms.Button
    Friend WithEvents cmd_ch6 As System.Windows.Forms.Button
    Friend WithEvents cmd_ch5 As System.Windows.Forms.Button
    Friend WithEvents cmd_ch4 As System.Windows.Forms.Button
    Friend WithEvents cmd_ch1 As System.Windows.Forms.Button
    Friend WithEvents cmd_ch2 As System.Windows.Forms.Button
    Friend WithEvents cmd_ch3 As System.Windows.Forms.Button
    Friend WithEvents lbl_selectchannel As System.Windows.Forms.Label
    Friend WithEvents cmd_configchans As System.Windows.Forms.Button
    Friend WithEvents cmd_setalarms As System.Windows.Forms.Button
    Friend WithEvents cmd_newprocdone As System.Windows.Forms.Button
    Friend WithEvents cmd_newprocadvanced As System.Windows.Forms.Button
    Friend WithEvents cmd_newproc As System.Windows.Forms.Button
    Friend WithEvents group_channels As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_configure1))
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.group_procedure = New System.Windows.Forms.GroupBox
        Me.cmd_weldproc12 = New System.Windows.Forms.Button
        Me.cmd_weldproc11 = New System.Windows.Forms.Button
        Me.cmd_weldproc7 = New System.Windows.Forms.Button
        Me.cmd_weldproc10 = New System.Windows.Forms.Button
        Me.cmd_weldproc9 = New System.Windows.Forms.Button
        Me.cmd_weldproc8 = New System.Windows.Forms.Button
        Me.cmd_weldproc6 = New System.Windows.Forms.Button
        Me.cmd_weldproc5 = New System.Windows.Forms.Button
        Me.cmd_weldproc4 = New System.Windows.Forms.Button
        Me.cmd_weldproc3 = New System.Windows.Forms.Button
        Me.cmd_weldproc2 = New System.Windows.Forms.Button
        Me.cmd_weldproc1 = New System.Windows.Forms.Button
        Me.lbl_weldproched = New System.Windows.Forms.Label
        Me.txt_data4 = New System.Windows.Forms.TextBox
        Me.lbl_data4 = New System.Windows.Forms.Label
        Me.txt_data3 = New System.Windows.Forms.TextBox
        Me.lbl_data3 = New System.Windows.Forms.Label
        Me.txt_operatorname = New System.Windows.Forms.TextBox
        Me.lbl_operatorname = New System.Windows.Forms.Label
        Me.txt_procname = New System.Windows.Forms.TextBox
        Me.lbl_procname = New System.Windows.Forms.Label
        Me.lbl_procheading = New System.Windows.Forms.Label
        Me.group_configopts = New System.Windows.Forms.GroupBox
        Me.lbl_options = New System.Windows.Forms.Label
        Me.cmd_savesetup = New System.Windows.Forms.Button
        Me.cmd_restoredefaults = New System.Windows.Forms.Button
        Me.cmd_setupdone = New System.Windows.Forms.Button
        Me.cmd_advanced = New System.Windows.Forms.Button
        Me.lbl_title = New System.Windows.Forms.Label
        Me.lbl_message = New System.Windows.Forms.Label
        Me.cmd_keybd = New System.Windows.Forms.Button
        Me.group_chanstolog = New System.Windows.Forms.GroupBox
        Me.cmd_ch8 = New System.Windows.Forms.Button
        Me.cmd_ch7 = New System.Windows.Forms.Button
        Me.cmd_ch6 = New System.Windows.Forms.Button
        Me.cmd_ch5 = New System.Windows.Forms.Button
        Me.cmd_ch4 = New System.Windows.Forms.Button
        Me.cmd_ch1 = New System.Windows.Forms.Button
        Me.cmd_ch2 = New System.Windows.Forms.Button
        Me.cmd_ch3 = New System.Windows.Forms.Button
        Me.lbl_selectchannel = New System.Windows.Forms.Label
        Me.cmd_configchans = New System.Windows.Forms.Button
        Me.cmd_setalarms = New System.Windows.Forms.Button
        Me.cmd_newprocdone = New System.Windows.Forms.Button
        Me.cmd_newprocadvanced = New System.Windows.Forms.Button
        Me.cmd_newproc = New System.Windows.Forms.Button
        Me.group_channels = New System.Windows.Forms.GroupBox
        Me.group_procedure.SuspendLayout()
        Me.group_configopts.SuspendLayout()
        Me.group_chanstolog.SuspendLayout()
        Me.group_channels.SuspendLayout()
        Me.SuspendLayout()
        '
        'group_procedure
        '
        Me.group_procedure.Controls.Add(Me.cmd_weldproc12)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc11)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc7)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc10)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc9)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc8)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc6)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc5)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc4)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc3)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc2)
        Me.group_procedure.Controls.Add(Me.cmd_weldproc1)
        Me.group_procedure.Controls.Add(Me.lbl_weldproched)
        Me.group_procedure.Controls.Add(Me.txt_data4)
        Me.group_procedure.Controls.Add(Me.lbl_data4)
        Me.group_procedure.Controls.Add(Me.txt_data3)
        Me.group_procedure.Controls.Add(Me.lbl_data3)
        Me.group_procedure.Controls.Add(Me.txt_operatorname)
        Me.group_procedure.Controls.Add(Me.lbl_operatorname)
        Me.group_procedure.Controls.Add(Me.txt_procname)
        Me.group_procedure.Controls.Add(Me.lbl_procname)
        Me.group_procedure.Controls.Add(Me.lbl_procheading)
        Me.group_procedure.Location = New System.Drawing.Point(8, 8)
        Me.group_procedure.Name = "group_procedure"
        Me.group_procedure.Size = New System.Drawing.Size(368, 400)
        Me.group_procedure.TabIndex = 56
        Me.group_procedure.TabStop = False
        '
        'cmd_weldproc12
        '
        Me.cmd_weldproc12.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc12.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc12.Location = New System.Drawing.Point(184, 360)
        Me.cmd_weldproc12.Name = "cmd_weldproc12"
        Me.cmd_weldproc12.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc12.TabIndex = 76
        Me.cmd_weldproc12.Text = "OTHER PROCESS"
        '
        'cmd_weldproc11
        '
        Me.cmd_weldproc11.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc11.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc11.Location = New System.Drawing.Point(184, 328)
        Me.cmd_weldproc11.Name = "cmd_weldproc11"
        Me.cmd_weldproc11.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc11.TabIndex = 75
        Me.cmd_weldproc11.Text = "SUBMERGED ARC"
        '
        'cmd_weldproc7
        '
        Me.cmd_weldproc7.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc7.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc7.Location = New System.Drawing.Point(184, 232)
        Me.cmd_weldproc7.Name = "cmd_weldproc7"
        Me.cmd_weldproc7.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc7.TabIndex = 74
        Me.cmd_weldproc7.Text = "TIG  (PULSED)"
        '
        'cmd_weldproc10
        '
        Me.cmd_weldproc10.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc10.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc10.Location = New System.Drawing.Point(16, 360)
        Me.cmd_weldproc10.Name = "cmd_weldproc10"
        Me.cmd_weldproc10.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc10.TabIndex = 73
        Me.cmd_weldproc10.Text = "MANUAL METAL ARC"
        '
        'cmd_weldproc9
        '
        Me.cmd_weldproc9.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc9.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc9.Location = New System.Drawing.Point(184, 296)
        Me.cmd_weldproc9.Name = "cmd_weldproc9"
        Me.cmd_weldproc9.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc9.TabIndex = 72
        Me.cmd_weldproc9.Text = "TIG  (PLASMA)"
        '
        'cmd_weldproc8
        '
        Me.cmd_weldproc8.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc8.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc8.Location = New System.Drawing.Point(184, 264)
        Me.cmd_weldproc8.Name = "cmd_weldproc8"
        Me.cmd_weldproc8.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc8.TabIndex = 71
        Me.cmd_weldproc8.Text = "TIG (AC)"
        '
        'cmd_weldproc6
        '
        Me.cmd_weldproc6.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc6.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc6.Location = New System.Drawing.Point(184, 200)
        Me.cmd_weldproc6.Name = "cmd_weldproc6"
        Me.cmd_weldproc6.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc6.TabIndex = 70
        Me.cmd_weldproc6.Text = "TIG (DC)"
        '
        'cmd_weldproc5
        '
        Me.cmd_weldproc5.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc5.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc5.Location = New System.Drawing.Point(16, 328)
        Me.cmd_weldproc5.Name = "cmd_weldproc5"
        Me.cmd_weldproc5.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc5.TabIndex = 69
        Me.cmd_weldproc5.Text = "MIG (AC)"
        '
        'cmd_weldproc4
        '
        Me.cmd_weldproc4.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc4.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc4.Location = New System.Drawing.Point(16, 296)
        Me.cmd_weldproc4.Name = "cmd_weldproc4"
        Me.cmd_weldproc4.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc4.TabIndex = 68
        Me.cmd_weldproc4.Text = "MIG (PULSED)"
        '
        'cmd_weldproc3
        '
        Me.cmd_weldproc3.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc3.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc3.Location = New System.Drawing.Point(16, 264)
        Me.cmd_weldproc3.Name = "cmd_weldproc3"
        Me.cmd_weldproc3.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc3.TabIndex = 67
        Me.cmd_weldproc3.Text = "MIG (SPRAY)"
        '
        'cmd_weldproc2
        '
        Me.cmd_weldproc2.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_weldproc2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc2.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_weldproc2.Location = New System.Drawing.Point(16, 232)
        Me.cmd_weldproc2.Name = "cmd_weldproc2"
        Me.cmd_weldproc2.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc2.TabIndex = 66
        Me.cmd_weldproc2.Text = "MIG (GLOBULAR)"
        '
        'cmd_weldproc1
        '
        Me.cmd_weldproc1.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmd_weldproc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_weldproc1.ForeColor = System.Drawing.Color.Azure
        Me.cmd_weldproc1.Location = New System.Drawing.Point(16, 200)
        Me.cmd_weldproc1.Name = "cmd_weldproc1"
        Me.cmd_weldproc1.Size = New System.Drawing.Size(168, 32)
        Me.cmd_weldproc1.TabIndex = 65
        Me.cmd_weldproc1.Text = "MIG (DIP TRANSFER)"
        '
        'lbl_weldproched
        '
        Me.lbl_weldproched.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_weldproched.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_weldproched.ForeColor = System.Drawing.Color.Black
        Me.lbl_weldproched.Location = New System.Drawing.Point(8, 176)
        Me.lbl_weldproched.Name = "lbl_weldproched"
        Me.lbl_weldproched.Size = New System.Drawing.Size(352, 16)
        Me.lbl_weldproched.TabIndex = 17
        Me.lbl_weldproched.Text = "WELDING PROCESS:"
        Me.lbl_weldproched.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_data4
        '
        Me.txt_data4.BackColor = System.Drawing.Color.Blue
        Me.txt_data4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_data4.ForeColor = System.Drawing.Color.White
        Me.txt_data4.Location = New System.Drawing.Point(192, 144)
        Me.txt_data4.MaxLength = 16
        Me.txt_data4.Name = "txt_data4"
        Me.txt_data4.Size = New System.Drawing.Size(160, 25)
        Me.txt_data4.TabIndex = 15
        Me.txt_data4.Text = ""
        '
        'lbl_data4
        '
        Me.lbl_data4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_data4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_data4.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_data4.Location = New System.Drawing.Point(8, 144)
        Me.lbl_data4.Name = "lbl_data4"
        Me.lbl_data4.Size = New System.Drawing.Size(168, 24)
        Me.lbl_data4.TabIndex = 14
        Me.lbl_data4.Text = "DESCRIPTION:"
        Me.lbl_data4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_data3
        '
        Me.txt_data3.BackColor = System.Drawing.Color.Blue
        Me.txt_data3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_data3.ForeColor = System.Drawing.Color.White
        Me.txt_data3.Location = New System.Drawing.Point(192, 112)
        Me.txt_data3.MaxLength = 16
        Me.txt_data3.Name = "txt_data3"
        Me.txt_data3.Size = New System.Drawing.Size(160, 25)
        Me.txt_data3.TabIndex = 13
        Me.txt_data3.Text = ""
        '
        'lbl_data3
        '
        Me.lbl_data3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_data3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_data3.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_data3.Location = New System.Drawing.Point(8, 112)
        Me.lbl_data3.Name = "lbl_data3"
        Me.lbl_data3.Size = New System.Drawing.Size(168, 24)
        Me.lbl_data3.TabIndex = 12
        Me.lbl_data3.Text = "REFERENCE NO:"
        Me.lbl_data3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_operatorname
        '
        Me.txt_operatorname.BackColor = System.Drawing.Color.Blue
        Me.txt_operatorname.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_operatorname.ForeColor = System.Drawing.Color.White
        Me.txt_operatorname.Location = New System.Drawing.Point(192, 80)
        Me.txt_operatorname.MaxLength = 16
        Me.txt_operatorname.Name = "txt_operatorname"
        Me.txt_operatorname.Size = New System.Drawing.Size(160, 25)
        Me.txt_operatorname.TabIndex = 10
        Me.txt_operatorname.Text = ""
        '
        'lbl_operatorname
        '
        Me.lbl_operatorname.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_operatorname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_operatorname.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_operatorname.Location = New System.Drawing.Point(8, 80)
        Me.lbl_operatorname.Name = "lbl_operatorname"
        Me.lbl_operatorname.Size = New System.Drawing.Size(168, 24)
        Me.lbl_operatorname.TabIndex = 9
        Me.lbl_operatorname.Text = "OPERATOR NAME:"
        Me.lbl_operatorname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_procname
        '
        Me.txt_procname.BackColor = System.Drawing.Color.Blue
        Me.txt_procname.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_procname.ForeColor = System.Drawing.Color.White
        Me.txt_procname.Location = New System.Drawing.Point(192, 48)
        Me.txt_procname.MaxLength = 16
        Me.txt_procname.Name = "txt_procname"
        Me.txt_procname.Size = New System.Drawing.Size(160, 25)
        Me.txt_procname.TabIndex = 7
        Me.txt_procname.Text = "PROCEDURE1"
        '
        'lbl_procname
        '
        Me.lbl_procname.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_procname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_procname.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_procname.Location = New System.Drawing.Point(8, 48)
        Me.lbl_procname.Name = "lbl_procname"
        Me.lbl_procname.Size = New System.Drawing.Size(176, 24)
        Me.lbl_procname.TabIndex = 8
        Me.lbl_procname.Text = "PROCEDURE NAME:"
        Me.lbl_procname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_procheading
        '
        Me.lbl_procheading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_procheading.ForeColor = System.Drawing.Color.Black
        Me.lbl_procheading.Location = New System.Drawing.Point(8, 24)
        Me.lbl_procheading.Name = "lbl_procheading"
        Me.lbl_procheading.Size = New System.Drawing.Size(352, 24)
        Me.lbl_procheading.TabIndex = 16
        Me.lbl_procheading.Text = "PROCEDURE INFORMATION:"
        Me.lbl_procheading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'group_configopts
        '
        Me.group_configopts.BackColor = System.Drawing.Color.Transparent
        Me.group_configopts.Controls.Add(Me.lbl_options)
        Me.group_configopts.Controls.Add(Me.cmd_savesetup)
        Me.group_configopts.Controls.Add(Me.cmd_restoredefaults)
        Me.group_configopts.Controls.Add(Me.cmd_setupdone)
        Me.group_configopts.Controls.Add(Me.cmd_advanced)
        Me.group_configopts.Location = New System.Drawing.Point(8, 408)
        Me.group_configopts.Name = "group_configopts"
        Me.group_configopts.Size = New System.Drawing.Size(624, 64)
        Me.group_configopts.TabIndex = 60
        Me.group_configopts.TabStop = False
        '
        'lbl_options
        '
        Me.lbl_options.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_options.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_options.ForeColor = System.Drawing.Color.Black
        Me.lbl_options.Location = New System.Drawing.Point(280, 0)
        Me.lbl_options.Name = "lbl_options"
        Me.lbl_options.Size = New System.Drawing.Size(88, 16)
        Me.lbl_options.TabIndex = 6
        Me.lbl_options.Text = "OPTIONS"
        Me.lbl_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_savesetup
        '
        Me.cmd_savesetup.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmd_savesetup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_savesetup.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_savesetup.Location = New System.Drawing.Point(162, 16)
        Me.cmd_savesetup.Name = "cmd_savesetup"
        Me.cmd_savesetup.Size = New System.Drawing.Size(145, 40)
        Me.cmd_savesetup.TabIndex = 10
        Me.cmd_savesetup.Text = "SAVE AS DEFAULTS"
        '
        'cmd_restoredefaults
        '
        Me.cmd_restoredefaults.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmd_restoredefaults.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_restoredefaults.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_restoredefaults.Location = New System.Drawing.Point(8, 16)
        Me.cmd_restoredefaults.Name = "cmd_restoredefaults"
        Me.cmd_restoredefaults.Size = New System.Drawing.Size(145, 40)
        Me.cmd_restoredefaults.TabIndex = 9
        Me.cmd_restoredefaults.Text = "RESTORE DEFAULTS"
        '
        'cmd_setupdone
        '
        Me.cmd_setupdone.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmd_setupdone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_setupdone.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_setupdone.Location = New System.Drawing.Point(470, 16)
        Me.cmd_setupdone.Name = "cmd_setupdone"
        Me.cmd_setupdone.Size = New System.Drawing.Size(145, 40)
        Me.cmd_setupdone.TabIndex = 7
        Me.cmd_setupdone.Text = "DONE.."
        '
        'cmd_advanced
        '
        Me.cmd_advanced.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmd_advanced.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_advanced.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_advanced.Location = New System.Drawing.Point(316, 16)
        Me.cmd_advanced.Name = "cmd_advanced"
        Me.cmd_advanced.Size = New System.Drawing.Size(145, 40)
        Me.cmd_advanced.TabIndex = 22
        Me.cmd_advanced.Text = "ADVANCED.."
        '
        'lbl_title
        '
        Me.lbl_title.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_title.ForeColor = System.Drawing.Color.Black
        Me.lbl_title.Location = New System.Drawing.Point(136, 0)
        Me.lbl_title.Name = "lbl_title"
        Me.lbl_title.Size = New System.Drawing.Size(352, 24)
        Me.lbl_title.TabIndex = 77
        Me.lbl_title.Text = "PELREVEX 4000 CONFIGURATION MENU"
        Me.lbl_title.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_message
        '
        Me.lbl_message.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_message.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_message.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_message.Location = New System.Drawing.Point(24, 424)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(432, 40)
        Me.lbl_message.TabIndex = 80
        Me.lbl_message.Text = "PLEASE CONFIGURE NEW PROCEDURE INFORMATION  PRESS DONE WHEN FINISHED"
        Me.lbl_message.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_message.Visible = False
        '
        'cmd_keybd
        '
        Me.cmd_keybd.BackColor = System.Drawing.Color.Black
        Me.cmd_keybd.Font = New System.Drawing.Font("Arial Black", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_keybd.ForeColor = System.Drawing.Color.Black
        Me.cmd_keybd.Image = CType(resources.GetObject("cmd_keybd.Image"), System.Drawing.Image)
        Me.cmd_keybd.Location = New System.Drawing.Point(480, 416)
        Me.cmd_keybd.Name = "cmd_keybd"
        Me.cmd_keybd.Size = New System.Drawing.Size(144, 56)
        Me.cmd_keybd.TabIndex = 85
        Me.cmd_keybd.Text = "DISPLAY KEYBOARD"
        Me.cmd_keybd.Visible = False
        '
        'group_chanstolog
        '
        Me.group_chanstolog.BackColor = System.Drawing.Color.Transparent
        Me.group_chanstolog.Controls.Add(Me.cmd_ch8)
        Me.group_chanstolog.Controls.Add(Me.cmd_ch7)
        Me.group_chanstolog.Controls.Add(Me.cmd_ch6)
        Me.group_chanstolog.Controls.Add(Me.cmd_ch5)
        Me.group_chanstolog.Controls.Add(Me.cmd_ch4)
        Me.group_chanstolog.Controls.Add(Me.cmd_ch1)
        Me.group_chanstolog.Controls.Add(Me.cmd_ch2)
        Me.group_chanstolog.Controls.Add(Me.cmd_ch3)
        Me.group_chanstolog.Controls.Add(Me.lbl_selectchannel)
        Me.group_chanstolog.Location = New System.Drawing.Point(8, 8)
        Me.group_chanstolog.Name = "group_chanstolog"
        Me.group_chanstolog.Size = New System.Drawing.Size(224, 216)
        Me.group_chanstolog.TabIndex = 56
        Me.group_chanstolog.TabStop = False
        '
        'cmd_ch8
        '
        Me.cmd_ch8.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_ch8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch8.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch8.Location = New System.Drawing.Point(112, 160)
        Me.cmd_ch8.Name = "cmd_ch8"
        Me.cmd_ch8.Size = New System.Drawing.Size(104, 40)
        Me.cmd_ch8.TabIndex = 73
        Me.cmd_ch8.Text = "CHANNEL 8"
        '
        'cmd_ch7
        '
        Me.cmd_ch7.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_ch7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch7.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch7.Location = New System.Drawing.Point(112, 120)
        Me.cmd_ch7.Name = "cmd_ch7"
        Me.cmd_ch7.Size = New System.Drawing.Size(104, 40)
        Me.cmd_ch7.TabIndex = 72
        Me.cmd_ch7.Text = "CHANNEL 7"
        '
        'cmd_ch6
        '
        Me.cmd_ch6.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_ch6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch6.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch6.Location = New System.Drawing.Point(112, 80)
        Me.cmd_ch6.Name = "cmd_ch6"
        Me.cmd_ch6.Size = New System.Drawing.Size(104, 40)
        Me.cmd_ch6.TabIndex = 71
        Me.cmd_ch6.Text = "CHANNEL 6"
        '
        'cmd_ch5
        '
        Me.cmd_ch5.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_ch5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch5.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch5.Location = New System.Drawing.Point(112, 40)
        Me.cmd_ch5.Name = "cmd_ch5"
        Me.cmd_ch5.Size = New System.Drawing.Size(104, 40)
        Me.cmd_ch5.TabIndex = 70
        Me.cmd_ch5.Text = "CHANNEL 5"
        '
        'cmd_ch4
        '
        Me.cmd_ch4.BackColor = System.Drawing.Color.AliceBlue
        Me.cmd_ch4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch4.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmd_ch4.Location = New System.Drawing.Point(8, 160)
        Me.cmd_ch4.Name = "cmd_ch4"
        Me.cmd_ch4.Size = New System.Drawing.Size(104, 40)
        Me.cmd_ch4.TabIndex = 69
        Me.cmd_ch4.Text = "CHANNEL 4"
        '
        'cmd_ch1
        '
        Me.cmd_ch1.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmd_ch1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch1.ForeColor = System.Drawing.Color.Azure
        Me.cmd_ch1.Location = New System.Drawing.Point(8, 40)
        Me.cmd_ch1.Name = "cmd_ch1"
        Me.cmd_ch1.Size = New System.Drawing.Size(104, 40)
        Me.cmd_ch1.TabIndex = 68
        Me.cmd_ch1.Text = "VOLTS"
        '
        'cmd_ch2
        '
        Me.cmd_ch2.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmd_ch2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch2.ForeColor = System.Drawing.Color.Azure
        Me.cmd_ch2.Location = New System.Drawing.Point(8, 80)
        Me.cmd_ch2.Name = "cmd_ch2"
        Me.cmd_ch2.Size = New System.Drawing.Size(104, 40)
        Me.cmd_ch2.TabIndex = 67
        Me.cmd_ch2.Text = "AMPS"
        '
        'cmd_ch3
        '
        Me.cmd_ch3.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmd_ch3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ch3.ForeColor = System.Drawing.Color.Azure
        Me.cmd_ch3.Location = New System.Drawing.Point(8, 120)
        Me.cmd_ch3.Name = "cmd_ch3"
        Me.cmd_ch3.Size = New System.Drawing.Size(104, 40)
        Me.cmd_ch3.TabIndex = 66
        Me.cmd_ch3.Text = "WFS"
        '
        'lbl_selectchannel
        '
        Me.lbl_selectchannel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_selectchannel.ForeColor = System.Drawing.Color.Black
        Me.lbl_selectchannel.Location = New System.Drawing.Point(0, 8)
        Me.lbl_selectchannel.Name = "lbl_selectchannel"
        Me.lbl_selectchannel.Size = New System.Drawing.Size(216, 24)
        Me.lbl_selectchannel.TabIndex = 63
        Me.lbl_selectchannel.Text = "SELECT CHANNELS TO MONITOR:"
        Me.lbl_selectchannel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd_configchans
        '
        Me.cmd_configchans.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmd_configchans.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_configchans.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_configchans.Location = New System.Drawing.Point(16, 272)
        Me.cmd_configchans.Name = "cmd_configchans"
        Me.cmd_configchans.Size = New System.Drawing.Size(208, 32)
        Me.cmd_configchans.TabIndex = 55
        Me.cmd_configchans.Text = "CONFIGURE CHANNELS"
        '
        'cmd_setalarms
        '
        Me.cmd_setalarms.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmd_setalarms.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_setalarms.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_setalarms.Location = New System.Drawing.Point(16, 232)
        Me.cmd_setalarms.Name = "cmd_setalarms"
        Me.cmd_setalarms.Size = New System.Drawing.Size(208, 32)
        Me.cmd_setalarms.TabIndex = 54
        Me.cmd_setalarms.Text = "SET ALARM LEVELS"
        '
        'cmd_newprocdone
        '
        Me.cmd_newprocdone.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmd_newprocdone.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_newprocdone.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_newprocdone.Location = New System.Drawing.Point(16, 352)
        Me.cmd_newprocdone.Name = "cmd_newprocdone"
        Me.cmd_newprocdone.Size = New System.Drawing.Size(208, 40)
        Me.cmd_newprocdone.TabIndex = 63
        Me.cmd_newprocdone.Text = "DONE"
        Me.cmd_newprocdone.Visible = False
        '
        'cmd_newprocadvanced
        '
        Me.cmd_newprocadvanced.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmd_newprocadvanced.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_newprocadvanced.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_newprocadvanced.Location = New System.Drawing.Point(16, 312)
        Me.cmd_newprocadvanced.Name = "cmd_newprocadvanced"
        Me.cmd_newprocadvanced.Size = New System.Drawing.Size(208, 32)
        Me.cmd_newprocadvanced.TabIndex = 64
        Me.cmd_newprocadvanced.Text = "ADVANCED.."
        Me.cmd_newprocadvanced.Visible = False
        '
        'cmd_newproc
        '
        Me.cmd_newproc.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmd_newproc.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_newproc.ForeColor = System.Drawing.Color.Yellow
        Me.cmd_newproc.Location = New System.Drawing.Point(16, 320)
        Me.cmd_newproc.Name = "cmd_newproc"
        Me.cmd_newproc.Size = New System.Drawing.Size(208, 72)
        Me.cmd_newproc.TabIndex = 62
        Me.cmd_newproc.Text = "NEW PROCEDURE"
        '
        'group_channels
        '
        Me.group_channels.BackColor = System.Drawing.Color.LightSteelBlue
        Me.group_channels.Controls.Add(Me.group_chanstolog)
        Me.group_channels.Controls.Add(Me.cmd_configchans)
        Me.group_channels.Controls.Add(Me.cmd_setalarms)
        Me.group_channels.Controls.Add(Me.cmd_newprocdone)
        Me.group_channels.Controls.Add(Me.cmd_newprocadvanced)
        Me.group_channels.Controls.Add(Me.cmd_newproc)
        Me.group_channels.Location = New System.Drawing.Point(392, 8)
        Me.group_channels.Name = "group_channels"
        Me.group_channels.Size = New System.Drawing.Size(240, 400)
        Me.group_channels.TabIndex = 55
        Me.group_channels.TabStop = False
        '
        'frm_configure1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.group_configopts)
        Me.Controls.Add(Me.lbl_title)
        Me.Controls.Add(Me.group_channels)
        Me.Controls.Add(Me.group_procedure)
        Me.Controls.Add(Me.lbl_message)
        Me.Controls.Add(Me.cmd_keybd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 480)
        Me.MinimizeBox = False
        Me.Name = "frm_configure1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PELREVEX 4000  Configuration Menu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.group_procedure.ResumeLayout(False)
        Me.group_configopts.ResumeLayout(False)
        Me.group_chanstolog.ResumeLayout(False)
        Me.group_channels.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
