' Fills the procedure-configuration panel of the analysis form from shared file_* values, switches
' between that panel and the digital display, and steps a zoom level up or down. display_config
' writes the header labels and turns coded values into text through get_wproc, get_dsave and
' get_trigch. It then calls do_channelsettings, which for each of eight channels sets the label
' colours and then shows either alarm limits, "OFF" or "NO ALARM". The per-channel helpers map
' index 0 to 7 onto label sets numbered 1 to 8, so an index outside that range changes nothing.
' The zoom handlers share zoom_reqd with the rest of the form, and each ends by setting zoom_flag
' and enabling timer_restoreoption.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frm_analysis1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' show_settings records which panel is showing, and each call flips it and swaps which of the
	''' two panels is visible. The button's colour and caption describe what the next click will do:
	''' PowderBlue with "VIEW" while the configuration is hidden, and Lime with "HIDE" while it is
	''' shown.
	''' </summary>
	Sub do_viewconfiguration()
		If show_settings = True Then
			cmd_viewsettings.BackColor = System.Drawing.Color.PowderBlue
			cmd_viewsettings.Text = "VIEW PROCEDURE CONFIGURATION"
			
			
			panel_digitaldisplay.Visible = True
			panel_displaysettings.Visible = False
			show_settings = False
			
		Else
			cmd_viewsettings.BackColor = System.Drawing.Color.Lime
			cmd_viewsettings.Text = "HIDE PROCEDURE CONFIGURATION"
			
			panel_digitaldisplay.Visible = False
			panel_displaysettings.Visible = True
			
			show_settings = True
		End If
	End Sub
	
	
	''' <summary>
	''' Only reads the file_* values and the form_configure captions and writes them to labels, so
	''' calling it again simply refreshes the panel. The channel rows are filled last, by
	''' do_channelsettings.
	''' </summary>
	Public Sub display_config()
		
		lbl_procname.Text = file_procedurename
		lbl_operatorname.Text = file_operatorname
		
		lbl_refno.Text = file_refnostr
		lbl_descrip.Text = file_descriptionstr
		lbl_wproc.Text = get_wproc
		lbl_dsave.Text = get_dsave
		
		lbl_blksize.Text = CStr(file_blocksize)
		' The value from do_calcblockintervalreal is scaled by 0.25 and shown in seconds; for
		' example, a result of 8 is shown as "2 s".
		lbl_blkint.Text = CStr(do_calcblockintervalreal(file_blkinterval) * 0.25) & " s"

		lbl_srate.Text = CStr(file_sratefreq)
		lbl_trigch.Text = get_trigch
		lbl_trigdel.Text = CStr(file_trigdelay)
		
		do_channelsettings()
		
	End Sub
	
	''' <summary>
	''' Channel names are written first, before the loop, so every row gets its name whatever its
	''' logging or alarm state.
	''' </summary>
	Sub do_channelsettings()
		
		
		lbl_chname1.Text = file_chname1
		lbl_chname2.Text = file_chname2
		lbl_chname3.Text = file_chname3
		lbl_chname4.Text = file_chname4
		lbl_chname5.Text = file_chname5
		lbl_chname6.Text = file_chname6
		lbl_chname7.Text = file_chname7
		lbl_chname8.Text = file_chname8
		
		
		Dim ctr As Short
		' Each channel's colours are set before its text, and the two touch different properties.
		' A channel that is not logged is dimmed and shows "OFF" whatever file_alarmson holds for
		' it. A logged channel is shown in Cyan, then shows either its limits or "NO ALARM".
		For ctr = 0 To 7
			If file_chlog(ctr) = False Then
				' The extra parentheses pass ctr as an expression; the parameters are ByVal, so
				' this has no further effect.
				do_setchoffcolors((ctr))
				do_saychanoff((ctr))
			Else
				do_setchoncolors((ctr))
				If file_alarmson(ctr) = True Then
					do_sayalarmvalues((ctr))
				Else
					do_sayalarmdisabled((ctr))
				End If
			End If
		Next ctr
	End Sub
	
	
	
	''' <summary>
	''' Label suffixes run one above the array index. For example, ch = 2 writes file_alarm1min(2),
	''' file_alarm1max(2), file_alarm2min(2) and file_alarm2max(2) into the labels ending in 3. The
	''' values are shown through CStr with no formatting.
	''' </summary>
	Sub do_sayalarmvalues(ByVal ch As Short)
		
		Select Case ch
			Case 0
				lbl_alarm1min1.Text = CStr(file_alarm1min(ch))
				lbl_alarm1max1.Text = CStr(file_alarm1max(ch))
				lbl_alarm2min1.Text = CStr(file_alarm2min(ch))
				lbl_alarm2max1.Text = CStr(file_alarm2max(ch))
				
			Case 1
				lbl_alarm1min2.Text = CStr(file_alarm1min(ch))
				lbl_alarm1max2.Text = CStr(file_alarm1max(ch))
				lbl_alarm2min2.Text = CStr(file_alarm2min(ch))
				lbl_alarm2max2.Text = CStr(file_alarm2max(ch))
			Case 2
				lbl_alarm1min3.Text = CStr(file_alarm1min(ch))
				lbl_alarm1max3.Text = CStr(file_alarm1max(ch))
				lbl_alarm2min3.Text = CStr(file_alarm2min(ch))
				lbl_alarm2max3.Text = CStr(file_alarm2max(ch))
			Case 3
				lbl_alarm1min4.Text = CStr(file_alarm1min(ch))
				lbl_alarm1max4.Text = CStr(file_alarm1max(ch))
				lbl_alarm2min4.Text = CStr(file_alarm2min(ch))
				lbl_alarm2max4.Text = CStr(file_alarm2max(ch))
			Case 4
				lbl_alarm1min5.Text = CStr(file_alarm1min(ch))
				lbl_alarm1max5.Text = CStr(file_alarm1max(ch))
				lbl_alarm2min5.Text = CStr(file_alarm2min(ch))
				lbl_alarm2max5.Text = CStr(file_alarm2max(ch))
			Case 5
				lbl_alarm1min6.Text = CStr(file_alarm1min(ch))
				lbl_alarm1max6.Text = CStr(file_alarm1max(ch))
				lbl_alarm2min6.Text = CStr(file_alarm2min(ch))
				lbl_alarm2max6.Text = CStr(file_alarm2max(ch))
			Case 6
				lbl_alarm1min7.Text = CStr(file_alarm1min(ch))
				lbl_alarm1max7.Text = CStr(file_alarm1max(ch))
				lbl_alarm2min7.Text = CStr(file_alarm2min(ch))
				lbl_alarm2max7.Text = CStr(file_alarm2max(ch))
			Case 7
				lbl_alarm1min8.Text = CStr(file_alarm1min(ch))
				lbl_alarm1max8.Text = CStr(file_alarm1max(ch))
				lbl_alarm2min8.Text = CStr(file_alarm2min(ch))
				lbl_alarm2max8.Text = CStr(file_alarm2max(ch))
		End Select
		
	End Sub
	
	
	
	
	''' <summary>
	''' Writes the same "OFF" text into all four alarm labels of the row. do_channelsettings pairs
	''' it with do_setchoffcolors.
	''' </summary>
	Sub do_saychanoff(ByVal ch As Short)
		Select Case ch
			Case 0
				lbl_alarm1min1.Text = "OFF"
				lbl_alarm1max1.Text = "OFF"
				lbl_alarm2min1.Text = "OFF"
				lbl_alarm2max1.Text = "OFF"
			Case 1
				lbl_alarm1min2.Text = "OFF"
				lbl_alarm1max2.Text = "OFF"
				lbl_alarm2min2.Text = "OFF"
				lbl_alarm2max2.Text = "OFF"
			Case 2
				lbl_alarm1min3.Text = "OFF"
				lbl_alarm1max3.Text = "OFF"
				lbl_alarm2min3.Text = "OFF"
				lbl_alarm2max3.Text = "OFF"
			Case 3
				lbl_alarm1min4.Text = "OFF"
				lbl_alarm1max4.Text = "OFF"
				lbl_alarm2min4.Text = "OFF"
				lbl_alarm2max4.Text = "OFF"
			Case 4
				lbl_alarm1min5.Text = "OFF"
				lbl_alarm1max5.Text = "OFF"
				lbl_alarm2min5.Text = "OFF"
				lbl_alarm2max5.Text = "OFF"
			Case 5
				lbl_alarm1min6.Text = "OFF"
				lbl_alarm1max6.Text = "OFF"
				lbl_alarm2min6.Text = "OFF"
				lbl_alarm2max6.Text = "OFF"
			Case 6
				lbl_alarm1min7.Text = "OFF"
				lbl_alarm1max7.Text = "OFF"
				lbl_alarm2min7.Text = "OFF"
				lbl_alarm2max7.Text = "OFF"
			Case 7
				lbl_alarm1min8.Text = "OFF"
				lbl_alarm1max8.Text = "OFF"
				lbl_alarm2min8.Text = "OFF"
				lbl_alarm2max8.Text = "OFF"
		End Select
	End Sub
	
	
	
	''' <summary>
	''' Dims the name label and all four alarm labels of the row. It covers the same five labels as
	''' do_setchoncolors, so switching a channel between states fully restores its colours.
	''' </summary>
	Sub do_setchoffcolors(ByVal ch As Short)
		Select Case ch
			Case 0
				lbl_chname1.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1min1.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1max1.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2min1.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2max1.ForeColor = System.Drawing.Color.DarkCyan
			Case 1
				lbl_chname2.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1min2.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1max2.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2min2.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2max2.ForeColor = System.Drawing.Color.DarkCyan
			Case 2
				lbl_chname3.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1min3.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1max3.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2min3.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2max3.ForeColor = System.Drawing.Color.DarkCyan
			Case 3
				lbl_chname4.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1min4.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1max4.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2min4.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2max4.ForeColor = System.Drawing.Color.DarkCyan
			Case 4
				lbl_chname5.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1min5.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1max5.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2min5.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2max5.ForeColor = System.Drawing.Color.DarkCyan
			Case 5
				lbl_chname6.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1min6.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1max6.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2min6.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2max6.ForeColor = System.Drawing.Color.DarkCyan
			Case 6
				lbl_chname7.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1min7.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1max7.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2min7.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2max7.ForeColor = System.Drawing.Color.DarkCyan
			Case 7
				lbl_chname8.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1min8.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm1max8.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2min8.ForeColor = System.Drawing.Color.DarkCyan
				lbl_alarm2max8.ForeColor = System.Drawing.Color.DarkCyan
		End Select
	End Sub
	
	''' <summary>
	''' Mirror of do_setchoffcolors using Cyan. Any label added to one of the two methods has to be
	''' added to the other, or it keeps a stale colour.
	''' </summary>
	Sub do_setchoncolors(ByVal ch As Short)
		Select Case ch
			Case 0
				lbl_chname1.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1min1.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1max1.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2min1.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2max1.ForeColor = System.Drawing.Color.Cyan
			Case 1
				lbl_chname2.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1min2.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1max2.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2min2.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2max2.ForeColor = System.Drawing.Color.Cyan
			Case 2
				lbl_chname3.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1min3.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1max3.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2min3.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2max3.ForeColor = System.Drawing.Color.Cyan
			Case 3
				lbl_chname4.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1min4.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1max4.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2min4.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2max4.ForeColor = System.Drawing.Color.Cyan
			Case 4
				lbl_chname5.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1min5.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1max5.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2min5.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2max5.ForeColor = System.Drawing.Color.Cyan
			Case 5
				lbl_chname6.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1min6.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1max6.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2min6.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2max6.ForeColor = System.Drawing.Color.Cyan
			Case 6
				lbl_chname7.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1min7.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1max7.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2min7.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2max7.ForeColor = System.Drawing.Color.Cyan
			Case 7
				lbl_chname8.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1min8.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm1max8.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2min8.ForeColor = System.Drawing.Color.Cyan
				lbl_alarm2max8.ForeColor = System.Drawing.Color.Cyan
		End Select
	End Sub
	
	''' <summary>
	''' Used for logged channels whose alarms are off, so the row is bright but carries no limits.
	''' </summary>
	Sub do_sayalarmdisabled(ByVal ch As Short)
		Select Case ch
			Case 0
				lbl_alarm1min1.Text = "NO ALARM"
				lbl_alarm1max1.Text = "NO ALARM"
				lbl_alarm2min1.Text = "NO ALARM"
				lbl_alarm2max1.Text = "NO ALARM"
			Case 1
				lbl_alarm1min2.Text = "NO ALARM"
				lbl_alarm1max2.Text = "NO ALARM"
				lbl_alarm2min2.Text = "NO ALARM"
				lbl_alarm2max2.Text = "NO ALARM"
			Case 2
				lbl_alarm1min3.Text = "NO ALARM"
				lbl_alarm1max3.Text = "NO ALARM"
				lbl_alarm2min3.Text = "NO ALARM"
				lbl_alarm2max3.Text = "NO ALARM"
			Case 3
				lbl_alarm1min4.Text = "NO ALARM"
				lbl_alarm1max4.Text = "NO ALARM"
				lbl_alarm2min4.Text = "NO ALARM"
				lbl_alarm2max4.Text = "NO ALARM"
			Case 4
				lbl_alarm1min5.Text = "NO ALARM"
				lbl_alarm1max5.Text = "NO ALARM"
				lbl_alarm2min5.Text = "NO ALARM"
				lbl_alarm2max5.Text = "NO ALARM"
			Case 5
				lbl_alarm1min6.Text = "NO ALARM"
				lbl_alarm1max6.Text = "NO ALARM"
				lbl_alarm2min6.Text = "NO ALARM"
				lbl_alarm2max6.Text = "NO ALARM"
			Case 6
				lbl_alarm1min7.Text = "NO ALARM"
				lbl_alarm1max7.Text = "NO ALARM"
				lbl_alarm2min7.Text = "NO ALARM"
				lbl_alarm2max7.Text = "NO ALARM"
			Case 7
				lbl_alarm1min8.Text = "NO ALARM"
				lbl_alarm1max8.Text = "NO ALARM"
				lbl_alarm2min8.Text = "NO ALARM"
				lbl_alarm2max8.Text = "NO ALARM"
		End Select
	End Sub
	
	''' <summary>
	''' Returns the caption of the matching welding-process button on form_configure, so the text
	''' shown here follows whatever that form's buttons say. Codes outside 1 to 12 match no Case,
	''' which leaves the function result at its default.
	''' </summary>
	Function get_wproc() As String
		Select Case file_weldingproc
			Case 1
				get_wproc = form_configure.cmd_weldproc1.Text
			Case 2
				get_wproc = form_configure.cmd_weldproc2.Text
			Case 3
				get_wproc = form_configure.cmd_weldproc3.Text
			Case 4
				get_wproc = form_configure.cmd_weldproc4.Text
			Case 5
				get_wproc = form_configure.cmd_weldproc5.Text
			Case 6
				get_wproc = form_configure.cmd_weldproc6.Text
			Case 7
				get_wproc = form_configure.cmd_weldproc7.Text
			Case 8
				get_wproc = form_configure.cmd_weldproc8.Text
			Case 9
				get_wproc = form_configure.cmd_weldproc9.Text
			Case 10
				get_wproc = form_configure.cmd_weldproc10.Text
			Case 11
				get_wproc = form_configure.cmd_weldproc11.Text
			Case 12
				get_wproc = form_configure.cmd_weldproc12.Text
		End Select
	End Function
	
	
	''' <summary>
	''' Has no As clause, so under Option Strict Off it returns Object. Codes 1 to 3 map to fixed
	''' save-mode text, and every other code gives "ERROR !".
	''' </summary>
	Function get_dsave()
		Select Case file_saveoption
			Case 1
				get_dsave = "STANDARD"
			Case 2
				get_dsave = "STANDARD + TRANSIENT BLOCK"
			Case 3
				get_dsave = "TRANSIENT FULL"
			Case Else
				get_dsave = "ERROR !"
		End Select
	End Function
	
	''' <summary>
	''' A trigger code of 0 means no trigger, and 10 means a combined condition that uses both
	''' trigger levels. Any other code is treated as a single channel number compared with
	''' file_triglev1; for example, 3 with a level of 50 gives "Chan: 3 &gt; 50".
	''' </summary>
	Function get_trigch() As String
		Select Case file_trigchan
			Case 0
				get_trigch = "NO TRIGGER"
			Case 10
				get_trigch = "V > " & CStr(file_triglev1) & " AND I > " & CStr(file_triglev2)
			Case Else
				get_trigch = "Chan: " & CStr(file_trigchan) & " > " & CStr(file_triglev1)
		End Select
		
	End Function
	
	
	Private Sub cmd_zoomnext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_zoomnext.Click
		do_zoomnext()
	End Sub
	
	''' <summary>
	''' The upper zoom limit is 9 when channels 5 to 8 were logged and 5 otherwise.
	''' </summary>
	Sub do_zoomnext()
		Dim temp As Short
		If file_chans5to8logd = True Then
			temp = 9
		Else
			temp = 5
		End If
		
		
		' The level is raised only while it is below the limit, so further clicks at the limit
		' leave it unchanged.
		If zoom_reqd < temp Then zoom_reqd = zoom_reqd + 1
		' Level 1 is skipped when channels 5 to 8 were not logged. Stepping from 0 goes to 1 and
		' then straight on to 2.
		If zoom_reqd = 1 Then
			If file_chans5to8logd = False Then zoom_reqd = zoom_reqd + 1
		End If
		
		' The next button is disabled only on reaching level 9. After any forward step the
		' previous button is re-enabled.
		If zoom_reqd = 9 Then cmd_zoomnext.Enabled = False
		cmd_zoomprev.Enabled = True
		
		' The label shows the disp_zoomtype entry for the new level.
		lbl_zoomreqd.Text = disp_zoomtype(zoom_reqd)
		
		' Setting zoom_flag and enabling timer_restoreoption is the same hand-off that do_zoomprev
		' ends with.
		zoom_flag = True
		timer_restoreoption.Enabled = True
	End Sub
	
	Private Sub cmd_zoomprev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_zoomprev.Click
		do_zoomprev()
	End Sub
	
	''' <summary>
	''' The level is lowered only while it is above 0, so it never goes negative. When channels 5 to
	''' 8 were not logged, level 1 is skipped downward as well: from 2 one click lands on 0.
	''' </summary>
	Sub do_zoomprev()
		If zoom_reqd > 0 Then zoom_reqd = zoom_reqd - 1
		
		If zoom_reqd = 1 Then
			If file_chans5to8logd = False Then
				zoom_reqd = zoom_reqd - 1
			End If
		End If
		' The previous button is disabled only at level 0, and the next button is always
		' re-enabled after a backward step.
		If zoom_reqd = 0 Then
			cmd_zoomprev.Enabled = False
		End If
		cmd_zoomnext.Enabled = True
		
		lbl_zoomreqd.Text = disp_zoomtype(zoom_reqd)
		
		zoom_flag = True
		timer_restoreoption.Enabled = True
	End Sub
End Class
