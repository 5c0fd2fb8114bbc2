Option Strict Off
Option Explicit On

Partial Class frm_dataexport
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents group_export As System.Windows.Forms.GroupBox
	Friend WithEvents lbl_title2 As System.Windows.Forms.Label
	Friend WithEvents cmd_exporttransient As System.Windows.Forms.Button
	Friend WithEvents cmd_exportaverages As System.Windows.Forms.Button
	Friend WithEvents cmd_exportsummary As System.Windows.Forms.Button
	Friend WithEvents cmd_exportstats As System.Windows.Forms.Button
	Friend WithEvents lbl_title1 As System.Windows.Forms.Label
	Friend WithEvents cmd_return2analysis As System.Windows.Forms.Button
	Friend WithEvents lbl_procedurename As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lbl_message As System.Windows.Forms.Label
	Friend WithEvents cmd_exporttrans10 As System.Windows.Forms.Button
	Friend WithEvents lbl_statstitle As System.Windows.Forms.Label
	Friend WithEvents cmd_nextstats As System.Windows.Forms.Button
	Friend WithEvents cmd_prevstats As System.Windows.Forms.Button
	Friend WithEvents lbl_statstype As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.group_export = New System.Windows.Forms.GroupBox
		Me.cmd_exporttrans10 = New System.Windows.Forms.Button
		Me.lbl_message = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.lbl_procedurename = New System.Windows.Forms.Label
		Me.cmd_return2analysis = New System.Windows.Forms.Button
		Me.lbl_title1 = New System.Windows.Forms.Label
		Me.lbl_statstitle = New System.Windows.Forms.Label
		Me.cmd_nextstats = New System.Windows.Forms.Button
		Me.cmd_prevstats = New System.Windows.Forms.Button
		Me.lbl_statstype = New System.Windows.Forms.Label
		Me.cmd_exportstats = New System.Windows.Forms.Button
		Me.cmd_exportsummary = New System.Windows.Forms.Button
		Me.cmd_exportaverages = New System.Windows.Forms.Button
		Me.cmd_exporttransient = New System.Windows.Forms.Button
		Me.lbl_title2 = New System.Windows.Forms.Label
		Me.group_export.SuspendLayout()
		Me.SuspendLayout()
		'
		'group_export
		'
		Me.group_export.BackColor = System.Drawing.Color.Black
		Me.group_export.Controls.Add(Me.cmd_exporttrans10)
		Me.group_export.Controls.Add(Me.lbl_message)
		Me.group_export.Controls.Add(Me.Label1)
		Me.group_export.Controls.Add(Me.lbl_procedurename)
		Me.group_export.Controls.Add(Me.cmd_return2analysis)
		Me.group_export.Controls.Add(Me.lbl_title1)
		Me.group_export.Controls.Add(Me.lbl_statstitle)
		Me.group_export.Controls.Add(Me.cmd_nextstats)
		Me.group_export.Controls.Add(Me.cmd_prevstats)
		Me.group_export.Controls.Add(Me.lbl_statstype)
		Me.group_export.Controls.Add(Me.cmd_exportstats)
		Me.group_export.Controls.Add(Me.cmd_exportsummary)
		Me.group_export.Controls.Add(Me.cmd_exportaverages)
		Me.group_export.Controls.Add(Me.cmd_exporttransient)
		Me.group_export.Controls.Add(Me.lbl_title2)
		Me.group_export.Location = New System.Drawing.Point(8, 8)
		Me.group_export.Name = "group_export"
		Me.group_export.Size = New System.Drawing.Size(624, 464)
		Me.group_export.TabIndex = 0
		Me.group_export.TabStop = False
		Me.group_export.Text = "group_export1"
		'
		'cmd_exporttrans10
		'
		Me.cmd_exporttrans10.BackColor = System.Drawing.Color.Green
		Me.cmd_exporttrans10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_exporttrans10.ForeColor = System.Drawing.Color.MintCream
		Me.cmd_exporttrans10.Location = New System.Drawing.Point(48, 80)
		Me.cmd_exporttrans10.Name = "cmd_exporttrans10"
		Me.cmd_exporttrans10.Size = New System.Drawing.Size(248, 64)
		Me.cmd_exporttrans10.TabIndex = 34
		Me.cmd_exporttrans10.Text = "EXPORT LAST 10 TRANSIENT DATA  BLOCKS TO A TEXT FILE"
		'
		'lbl_message
		'
		Me.lbl_message.BackColor = System.Drawing.Color.Transparent
		Me.lbl_message.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_message.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_message.ForeColor = System.Drawing.Color.Aqua
		Me.lbl_message.Location = New System.Drawing.Point(48, 320)
		Me.lbl_message.Name = "lbl_message"
		Me.lbl_message.Size = New System.Drawing.Size(536, 24)
		Me.lbl_message.TabIndex = 33
		Me.lbl_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Yellow
		Me.Label1.Location = New System.Drawing.Point(16, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(128, 24)
		Me.Label1.TabIndex = 32
		Me.Label1.Text = "Label1"
		Me.Label1.Visible = False
		'
		'lbl_procedurename
		'
		Me.lbl_procedurename.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.lbl_procedurename.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_procedurename.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_procedurename.ForeColor = System.Drawing.Color.Aqua
		Me.lbl_procedurename.Location = New System.Drawing.Point(48, 424)
		Me.lbl_procedurename.Name = "lbl_procedurename"
		Me.lbl_procedurename.Size = New System.Drawing.Size(536, 24)
		Me.lbl_procedurename.TabIndex = 31
		Me.lbl_procedurename.Text = "PROCEDURE:"
		Me.lbl_procedurename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cmd_return2analysis
		'
		Me.cmd_return2analysis.BackColor = System.Drawing.Color.Maroon
		Me.cmd_return2analysis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_return2analysis.ForeColor = System.Drawing.Color.MintCream
		Me.cmd_return2analysis.Location = New System.Drawing.Point(48, 352)
		Me.cmd_return2analysis.Name = "cmd_return2analysis"
		Me.cmd_return2analysis.Size = New System.Drawing.Size(536, 64)
		Me.cmd_return2analysis.TabIndex = 30
		Me.cmd_return2analysis.Text = "< RETURN TO ANALYSIS MENU"
		'
		'lbl_title1
		'
		Me.lbl_title1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_title1.ForeColor = System.Drawing.Color.White
		Me.lbl_title1.Location = New System.Drawing.Point(56, 8)
		Me.lbl_title1.Name = "lbl_title1"
		Me.lbl_title1.Size = New System.Drawing.Size(520, 24)
		Me.lbl_title1.TabIndex = 29
		Me.lbl_title1.Text = "PELREVEX 4000 V1.1 DATA EXPORT MENU"
		Me.lbl_title1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lbl_statstitle
		'
		Me.lbl_statstitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.lbl_statstitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_statstitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_statstitle.ForeColor = System.Drawing.Color.Aqua
		Me.lbl_statstitle.Location = New System.Drawing.Point(336, 240)
		Me.lbl_statstitle.Name = "lbl_statstitle"
		Me.lbl_statstitle.Size = New System.Drawing.Size(248, 24)
		Me.lbl_statstitle.TabIndex = 28
		Me.lbl_statstitle.Text = "SELECT STATISTICS TO EXPORT:"
		Me.lbl_statstitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmd_nextstats
		'
		Me.cmd_nextstats.BackColor = System.Drawing.Color.Green
		Me.cmd_nextstats.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_nextstats.ForeColor = System.Drawing.Color.White
		Me.cmd_nextstats.Location = New System.Drawing.Point(520, 264)
		Me.cmd_nextstats.Name = "cmd_nextstats"
		Me.cmd_nextstats.Size = New System.Drawing.Size(64, 40)
		Me.cmd_nextstats.TabIndex = 27
		Me.cmd_nextstats.Text = "NEXT"
		'
		'cmd_prevstats
		'
		Me.cmd_prevstats.BackColor = System.Drawing.Color.Green
		Me.cmd_prevstats.Enabled = False
		Me.cmd_prevstats.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_prevstats.ForeColor = System.Drawing.Color.White
		Me.cmd_prevstats.Location = New System.Drawing.Point(336, 264)
		Me.cmd_prevstats.Name = "cmd_prevstats"
		Me.cmd_prevstats.Size = New System.Drawing.Size(64, 40)
		Me.cmd_prevstats.TabIndex = 26
		Me.cmd_prevstats.Text = "PREV"
		'
		'lbl_statstype
		'
		Me.lbl_statstype.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.lbl_statstype.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_statstype.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_statstype.ForeColor = System.Drawing.Color.Lime
		Me.lbl_statstype.Location = New System.Drawing.Point(400, 264)
		Me.lbl_statstype.Name = "lbl_statstype"
		Me.lbl_statstype.Size = New System.Drawing.Size(122, 40)
		Me.lbl_statstype.TabIndex = 25
		Me.lbl_statstype.Text = "PEAK AMPLITUDES"
		Me.lbl_statstype.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmd_exportstats
		'
		Me.cmd_exportstats.BackColor = System.Drawing.Color.Teal
		Me.cmd_exportstats.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_exportstats.ForeColor = System.Drawing.Color.MintCream
		Me.cmd_exportstats.Location = New System.Drawing.Point(48, 240)
		Me.cmd_exportstats.Name = "cmd_exportstats"
		Me.cmd_exportstats.Size = New System.Drawing.Size(248, 64)
		Me.cmd_exportstats.TabIndex = 14
		Me.cmd_exportstats.Text = "EXPORT STATISTICS TO A TEXT FILE"
		'
		'cmd_exportsummary
		'
		Me.cmd_exportsummary.BackColor = System.Drawing.Color.Navy
		Me.cmd_exportsummary.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_exportsummary.ForeColor = System.Drawing.Color.MintCream
		Me.cmd_exportsummary.Location = New System.Drawing.Point(336, 160)
		Me.cmd_exportsummary.Name = "cmd_exportsummary"
		Me.cmd_exportsummary.Size = New System.Drawing.Size(248, 64)
		Me.cmd_exportsummary.TabIndex = 10
		Me.cmd_exportsummary.Text = "EXPORT PROCEDURE SUMMARY DATA TO A TEXT FILE"
		'
		'cmd_exportaverages
		'
		Me.cmd_exportaverages.BackColor = System.Drawing.Color.Purple
		Me.cmd_exportaverages.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_exportaverages.ForeColor = System.Drawing.Color.MintCream
		Me.cmd_exportaverages.Location = New System.Drawing.Point(48, 160)
		Me.cmd_exportaverages.Name = "cmd_exportaverages"
		Me.cmd_exportaverages.Size = New System.Drawing.Size(248, 64)
		Me.cmd_exportaverages.TabIndex = 6
		Me.cmd_exportaverages.Text = "EXPORT ARC AVERAGE DATA TO A TEXT FILE"
		'
		'cmd_exporttransient
		'
		Me.cmd_exporttransient.BackColor = System.Drawing.Color.Green
		Me.cmd_exporttransient.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_exporttransient.ForeColor = System.Drawing.Color.MintCream
		Me.cmd_exporttransient.Location = New System.Drawing.Point(336, 80)
		Me.cmd_exporttransient.Name = "cmd_exporttransient"
		Me.cmd_exporttransient.Size = New System.Drawing.Size(248, 64)
		Me.cmd_exporttransient.TabIndex = 1
		Me.cmd_exporttransient.Text = "EXPORT ALL TRANSIENT DATA TO A TEXT FILE"
		'
		'lbl_title2
		'
		Me.lbl_title2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_title2.ForeColor = System.Drawing.Color.Yellow
		Me.lbl_title2.Location = New System.Drawing.Point(56, 40)
		Me.lbl_title2.Name = "lbl_title2"
		Me.lbl_title2.Size = New System.Drawing.Size(520, 24)
		Me.lbl_title2.TabIndex = 0
		Me.lbl_title2.Text = "PLEASE SELECT DATA TO EXPORT:"
		Me.lbl_title2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'frm_dataexport
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.Aquamarine
		Me.ClientSize = New System.Drawing.Size(640, 480)
		Me.Controls.Add(Me.group_export)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.MaximumSize = New System.Drawing.Size(640, 480)
		Me.Name = "frm_dataexport"
		Me.Text = "PELREVEX 4000 V1.1 DATA EXPORT MENU"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.group_export.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
