' Runs the main form's menu buttons and the polling loop that reads the A/D board through ad104.
' Each menu handler sets displaymode and stop_a2d before it shows another form and hides this one.
' On each pass, do_main_loop waits for a full interleaved block, converts it into onesec_buffer
' and computes the means. It then restarts acquisition and calls check_trigger to find where an
' arc starts and stops. do_newarcinit grows the per-arc arrays and do_checkalarms counts alarm
' breaches. Flags use -1 for on and 0 for off, and when no_hardware = -1 every board routine
' returns at once.
Option Strict Off
Option Explicit On

Imports EDREAPI.EDRE

Partial Public Class frm_main
	Inherits System.Windows.Forms.Form
	
	Private Sub cmd_status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_status.Click
		do_status()
	End Sub
	
	''' <summary>
	''' Works only when at least one arc has been recorded. It stops acquisition and points the
	''' summary at the last arc, whose zero-based index is arc_count - 1 (arc_count 3 gives
	''' summary_arcno 2). It then has form_procdone recompute the statistics before the status form
	''' is shown and this form is hidden.
	''' </summary>
	Sub do_status()
		
		If arc_count > 0 Then
			displaymode = 10
			stop_a2d = 1
			
			summary_arcno = arc_count - 1
			summary_view = 0
			max_summary = 1
			form_procdone.do_calcstats()
			
			form_status.lbl_viewwhat.Text = "INDIVIDUAL ARC AVERAGES (DC)"
			form_status.lbl_arcno.Text = CStr(arc_count)
			form_status.do_dispstddata()
			' Pumps pending messages so the label updates and the redraw are handled before the
			' status form appears.
			System.Windows.Forms.Application.DoEvents()
			form_status.Show()
			Me.Visible = False
			System.Windows.Forms.Application.DoEvents()
		End If
		
	End Sub
	
	Private Sub cmd_analysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_analysis.Click
		do_analysis()
	End Sub
	
	''' <summary>
	''' Always stops acquisition and hides this form. With no file loaded it refreshes the file list
	''' and opens file management; otherwise it opens the analysis form directly.
	''' </summary>
	Sub do_analysis()
		displaymode = 0
		stop_a2d = 1
		If file_loaded = 0 Then
			form_analysis1.lbl_mainheading.Text = "PELREVEX 4000 V1.1 ANALYSIS MENU (NO DATA LOADED)"
			form_filemanagement.get_filelist()
			form_filemanagement.Show()
		Else
			form_analysis1.Show()
		End If
		
		Me.Visible = False
	End Sub
	
	Private Sub cmd_waveform_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_waveform.Click
		do_waveform()
	End Sub
	
	''' <summary>
	''' Switches this form to the graph panels in place rather than opening another form.
	''' viewchans5to8 is set before do_chans5to8grf runs, so that call sees the new value, and the
	''' trend view is reset to off.
	''' </summary>
	Sub do_waveform()
		
		displaymode = 1
		zoom_mode = False
		zoom_chan = 1
		viewchans5to8 = - 1
		do_chans5to8grf()
		
		cmd_viewtrends.Text = " View TRENDS"
		trends_show = 0
		displaymode = 1
		
		panel_graphmenu.Visible = True
		panel_graphs.Visible = True
		lbl_mainheading.Visible = False
		panel_digitaloptions.Visible = False
		panel_digitaldisplay.Visible = False
	End Sub
	
	Private Sub cmd_configure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_configure.Click
		do_configure()
	End Sub
	
	''' <summary>
	''' Ignored while an arc is triggered, so the configuration cannot be opened in the middle of an
	''' arc.
	''' </summary>
	Sub do_configure()
		
		If triggered = 0 Then
			displaymode = 0
			stop_a2d = 1
			form_configure.Show()
			Me.Visible = False
		End If
		
	End Sub
	
	Private Sub cmd_procdone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_procdone.Click
		If arc_count > 0 Then do_proc_complete()

	End Sub
	
	''' <summary>
	''' Asks for confirmation first. On Yes it zeroes weld_length and heat_input, recomputes and
	''' displays the procedure summary with the weld length preset to "1", sets proc_done and stops
	''' acquisition.
	''' </summary>
	Private Sub do_proc_complete()
		Dim dummy As String
		
		
		If triggered = 0 Then
			
			Dim response As MsgBoxResult
			dummy = "PROCEDURE COMPLETE ? This option will Close the Procedure & Clear the Data Memory" & vbNewLine & "Are you sure that you want to close this procedure ?"
			response = MsgBox(dummy, MsgBoxStyle.YesNo, "PELREVEX 4000")
			If response = MsgBoxResult.Yes Then
				
				weld_length = 0
				heat_input = 0
				form_procdone.do_heatinput()
				form_procdone.lbl_heatinput.Text = "0.0"
				form_procdone.txt_weldlength.Text = "1"
				form_procdone.do_dispprocdone()
				
				proc_done = - 1
				form_procdone.txt_weldlength.Focus()
				stop_a2d = 1
				displaymode = 0
				form_procdone.Show()
				Me.Hide()
				' Focus is requested again after Show, because a control on a form that is not yet
				' visible cannot receive focus.
				form_procdone.txt_weldlength.Focus()
			End If
		End If
	End Sub
	
	Private Sub cmd_simulate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_simulate.Click
		
		do_simulate()
	End Sub
	
	''' <summary>
	''' Toggles sim_mode. The button caption names the action of the next press, so it reads "ARC
	''' OFF" while simulation is on.
	''' </summary>
	Sub do_simulate()
		
		displaymode = 0
		
		If sim_mode = True Then
			cmd_simulate.Text = "ARC ON"
			sim_mode = False
		Else
			cmd_simulate.Text = "ARC OFF"
			sim_mode = True
		End If
		
		System.Windows.Forms.Application.DoEvents()
	End Sub
	
	Private Sub frm_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		do_formload()
	End Sub
	
	''' <summary>
	''' A negative Query result is taken to mean there is no board, so the simulate button is
	''' exposed and a fixed serial number is used. Otherwise the result becomes the board serial
	''' number, and the board is configured and its first block started.
	''' </summary>
	Sub do_formload()
		ad_er = ad104.Query(15, ad_sno)
		System.Windows.Forms.Application.DoEvents()
		If ad_er < 0 Then
			no_hardware = -1
			form_main.cmd_simulate.Visible = True
			ad_sno = 99992006 ' demo board
		Else
			no_hardware = 0
			ad_sno = ad_er
			ad104.SerialNumber = ad_sno
			form_main.do_a2dsetup()
			form_main.do_startnextsec()
			new_data_available = 0
		End If
	End Sub
	
	
	
	
	Sub do_main_loop()
		
		
		' The timer stays off for the whole pass so that the DoEvents calls below cannot dispatch
		' another tick and re-enter this routine. It is re-enabled at mainloopExit.
		timer_mainloop.Enabled = False
		tcnt = 0
		
		' Check if user has selected any option in the menu
		If menu_return = 1 Then
			' Coming back from a menu restarts acquisition: clear stop_a2d, reconfigure the board,
			' then start the next block.
			mnu = 1
			stop_a2d = 0
			do_a2dsetup()
			do_startnextsec()
			
			menu_return = 0
			System.Windows.Forms.Application.DoEvents()
		End If
		
		' While acquisition is stopped, the data, trigger and screen steps are skipped and only
		' the power-save check runs.
		If stop_a2d = 1 Then
			new_data_available = 0
			GoTo checkpowersave
		End If
		check_new_data_available()
		
		' Without a complete block the trigger is not re-evaluated, so the trigger state changes
		' only on fresh means.
		If new_data_available <> -1 Then
			GoTo checkpowersave
		End If
		
		' Else start processing Data
		do_transfer_a2ddata(0)
		' Type 0 converts a full block_size samples per channel.
		calc_means(0) ' Calculate means for this 1 second block of data
		If process_ac <> 0 Then calc_rms() '  rms calculations for ac data
		System.Windows.Forms.Application.DoEvents()
		
		' ******** start next data aquisition ********
		If stop_a2d = 0 Then
			' The next acquisition is started here, before the trigger and screen work, and only
			' while acquisition has not been stopped.
			If triggered = - 1 Then
				If blk_interval > 0 Then do_blockinterval()
			End If
			do_startnextsec()
			
		End If
		
		new_data_available = 0
		' NEXT - Check for Trigger
		
		'*****************************  'check for trigger   ********************************
checkTrigger: 
		check_trigger()
		
		' tcnt records the last step reached in this pass.
		tcnt = 1
		If triggered = - 1 Then ' Triggered
			
			' In scope mode no per-arc statistics are kept; only the screen is refreshed.
			If scopemode = - 1 Then
			Else
				' new_arc is -1 only on the pass where the trigger first goes high, so each arc is
				' initialised exactly once.
				If new_arc = - 1 Then
					do_newarcinit()
					new_arc = 0
					If trigdeldone = False Then GoTo updatescreen
				End If
				tcnt = 2
				
				' Update arc stats in memory for output later and update screen for user
				do_updatenewstats()
				do_checkalarms()
				
				tcnt = 7
				calc_pulsedata()
			End If
			
updatescreen: 
			'     ' update screen with current block of data.....
			do_updatescreen()
			System.Windows.Forms.Application.DoEvents()
			
		Else 'Not Triggered
			' only do these 'if arc_count >0
			If scopemode = - 1 Then
			Else
				' just_stopped is acted on only once the trigger has gone low and at least one arc
				' exists, which produces the end-of-arc statistics.
				If arc_count <> 0 Then
					If just_stopped = True Then
						do_calc_endofarcstats()
						tcnt = 9
						do_reenablebuttons()
						tcnt = 10
					End If
					
					tcnt = 11
					
					
					' Cleared while idle so the next arc's initialisation sets it afresh.
					trigdeldone = False
					
					tcnt = 12
					
					tcnt = 13
					System.Windows.Forms.Application.DoEvents()
					
					tcnt = 14
					
				End If
			End If
			
			' Update display as normal
updatescreen2: 
			do_updatescreen()
			tcnt = 15
		End If
		
		' **************  Check for user to switch power off  ************
		
checkPowersave: 
		' Runs on every pass, including passes that were stopped or had no new data.
		do_checkpowersave()
		
mainloopExit: 
		timer_mainloop.Enabled = True
		System.Windows.Forms.Application.DoEvents()
		
	End Sub
	
	''' <summary>
	''' Builds matching channel and gain lists and hands them to ADConfig. Enabled channels are
	''' packed from index 0 in channel order, and channel n uses input code 2*(n-1); enabling
	''' channels 1 and 3 gives ad_chlst = {0, 4}. num_chans is expected to equal the number of
	''' enabled channels, since ADConfig is told to use num_chans entries.
	''' </summary>
	Sub do_a2dsetup()
		
		Dim templst As Integer
		Dim tm As Integer
		If no_hardware = -1 Then Exit Sub ' drop out if we are simulating
		'Resize data buffer if required
		ad_nsm = block_size
		' ReDim gives an inclusive upper bound, so the buffer holds ad_nsm*num_chans+1 elements
		' and the loop clears the first ad_nsm*num_chans.
		ReDim ad_bufr(ad_nsm * num_chans)
		
		For tm = 0 To ad_nsm * num_chans - 1
			ad_bufr(tm) = 0
		Next tm
		
		ReDim ad_chlst(num_chans)
		ReDim ad_gnlst(num_chans)
		
		' These defaults are overwritten by the packing below for every enabled channel.
		If num_chans < 2 Then
			For templst = 0 To num_chans - 1
				ad_chlst(templst) = 0 ' Channel 1
				ad_gnlst(templst) = 0
			Next templst
		Else
			ad_chlst(0) = 0
			ad_gnlst(0) = 0
		End If
		templst = 0
		If log_chan1 = True Then
			ad_chlst(templst) = 0 ' Channel 1
			ad_gnlst(templst) = &H1102
			templst = templst + 1
		End If
		
		If log_chan2 = True Then
			ad_chlst(templst) = 2 ' Channel 2
			ad_gnlst(templst) = &H1102
			templst = templst + 1
		End If
		
		If log_chan3 = True Then
			ad_chlst(templst) = 4 ' Channel 3
			ad_gnlst(templst) = &H1102
			templst = templst + 1
		End If
		
		If log_chan4 = True Then
			ad_chlst(templst) = 6 ' Channel 4
			ad_gnlst(templst) = &H1102
			templst = templst + 1
		End If
		
		If log_chan5 = True Then
			ad_chlst(templst) = 8 ' Channel 5
			ad_gnlst(templst) = &H1102
			templst = templst + 1
		End If
		
		If log_chan6 = True Then
			ad_chlst(templst) = 10 ' Channel 6
			ad_gnlst(templst) = &H1102
			templst = templst + 1
		End If
		
		If log_chan7 = True Then
			ad_chlst(templst) = 12 ' Channel 7
			ad_gnlst(templst) = &H1102
			templst = templst + 1
		End If
		
		If log_chan8 = True Then
			ad_chlst(templst) = 14 ' Channel 8
			ad_gnlst(templst) = &H1102
			templst = templst + 1
		End If
		
		' The board is stopped and wait_adbuzy returns only after it reports idle, so ADConfig
		' never reconfigures an acquisition in progress.
		ad_er = ad104.ADStop()
		wait_adbuzy()
		ad_er = ad104.ADConfig((srate_freq), 0, 0, 0, ad_chlst, ad_gnlst, num_chans)
		System.Windows.Forms.Application.DoEvents()
	End Sub
	
	''' <summary>
	''' Clears the sample buffer, passes it with the expected sample count to ADGetData, then starts
	''' the board, in that order.
	''' </summary>
	Sub do_starta2d()
		
		Dim i As Integer
		If no_hardware = -1 Then Exit Sub ' drop out if we are simulating
		'Resize data buffer if required
		ad_nsm = block_size
		
		For i = 0 To ad_nsm * num_chans - 1
			ad_bufr(i) = 0
		Next i
		ad_er = ad104.ADGetData(ad_bufr, ad_nsm * num_chans)
		System.Windows.Forms.Application.DoEvents()
		ad_er = ad104.ADStart()
		System.Windows.Forms.Application.DoEvents()
		
	End Sub
	
	Function ad_blkdone() As Integer
		' Function will check if A/D data is available
		If no_hardware = -1 Then Exit Function ' drop out if we are simulating
		
		' A block is complete once the unread count reaches num_chans*block_size; with 4 channels
		' and a block_size of 1000 that is 4000 samples. The board is then stopped. In simulation
		' the function returns 0.
		ad_UNREAD = ad104.Query(EDRE.QUERY.ADUNREAD, 0)
		If ad_UNREAD < num_chans * block_size Then
			ad_blkdone = False
		Else
			ad_er = ad104.ADStop()
			ad_blkdone = True
		End If
	End Function

	Sub wait_adbuzy()
		' Wait until previous a to d is completed
		If no_hardware = -1 Then Exit Sub ' drop out if we are simulating
		' There is no timeout: the loop ends only when the busy query reports zero, and messages
		' keep being pumped while it waits.
		adb = ad104.Query(EDRE.QUERY.ADBUSY, 0)
Waitlabel: 
		If adb <> 0 Then
			adb = ad104.Query(EDRE.QUERY.ADBUSY, 0)
			System.Windows.Forms.Application.DoEvents()
			GoTo Waitlabel
		End If
		
	End Sub
	
	
	''' <summary>
	''' Uses the same completeness test as ad_blkdone, but records the result in new_data_available
	''' (-1 when ready). In simulation the flag is left unchanged.
	''' </summary>
	Sub check_new_data_available()
		If no_hardware = -1 Then Exit Sub ' drop out if we are simulating
		ad_UNREAD = ad104.Query(EDRE.QUERY.ADUNREAD, 0)
		If ad_UNREAD < num_chans * block_size Then
			new_data_available = 0
		Else
			new_data_available = -1
			ad_er = ad104.ADStop()
		End If
	End Sub
	
	''' <summary>
	''' Each frame of num_chans interleaved samples becomes one column numd of onesec_buffer.
	''' Enabled channels are read in the same packed order that do_a2dsetup used. Type -1 converts
	''' only 50 samples per channel.
	''' </summary>
	Sub do_transfer_a2ddata(ByVal type As Short)
		' Transfers screen or fast block into one seconds data and performs conversions as well
		Dim c_ch1 As Single, c_ch2 As Single, c_ch3 As Single, c_ch4 As Single, c_ch5 As Single, c_ch6 As Single, c_ch7 As Single, c_ch8 As Single
		Dim abase, dbase As Integer
		Dim numa, numd As Integer
		If no_hardware = -1 Then Exit Sub ' drop out if we are simulating
		dbase = 0
		numd = 0
		If type = - 1 Then
			numa = 50 * num_chans
		Else
			numa = block_size * num_chans
		End If
		' Scale is gain/10000000, applied before subtracting the offset. gain_ch1 = 20000000 gives
		' c_ch1 = 2, so a raw 100 becomes 200 - offset_ch1.
		c_ch1 = gain_ch1 / 10000000
		c_ch2 = gain_ch2 / 10000000
		c_ch3 = gain_ch3 / 10000000
		c_ch4 = gain_ch4 / 10000000
		c_ch5 = gain_ch5 / 10000000
		c_ch6 = gain_ch6 / 10000000
		c_ch7 = gain_ch7 / 10000000
		c_ch8 = gain_ch8 / 10000000
		
		tc = tc + 1
		For dbase = 0 To numa - num_chans Step num_chans
			' abase starts one below the frame so that the first enabled channel lands on dbase
			' even when channel 1 is off. With channels 2 and 3 on and num_chans 2, they read
			' indices 0 and 1, then 2 and 3.
			abase = dbase - 1
			If log_chan1 = True Then
				abase = dbase
				onesec_buffer(0, numd) = (ad_bufr(abase) * c_ch1) - offset_ch1
			End If
			
			
			If log_chan2 = True Then
				abase = abase + 1
				onesec_buffer(1, numd) = (ad_bufr(abase) * c_ch2) - offset_ch2
			End If
			
			If log_chan3 = True Then
				abase = abase + 1
				onesec_buffer(2, numd) = (ad_bufr(abase) * c_ch3) - offset_ch3
			End If
			
			If log_chan4 = True Then
				abase = abase + 1
				onesec_buffer(3, numd) = (ad_bufr(abase) * c_ch4) - offset_ch4
			End If
			
			If log_chan5 = True Then
				abase = abase + 1
				onesec_buffer(4, numd) = (ad_bufr(abase) * c_ch5) - offset_ch5
			End If
			
			If log_chan6 = True Then
				abase = abase + 1
				onesec_buffer(5, numd) = (ad_bufr(abase) * c_ch6) - offset_ch6
			End If
			
			If log_chan7 = True Then
				abase = abase + 1
				onesec_buffer(6, numd) = (ad_bufr(abase) * c_ch7) - offset_ch7
			End If
			
			If log_chan8 = True Then
				abase = abase + 1
				onesec_buffer(7, numd) = (ad_bufr(abase) * c_ch8) - offset_ch8
			End If
			
			numd = numd + 1
		Next dbase
	End Sub
	
	Private Sub check_trigger()
		
		' Check if arc has re-struck (Used to calculate means and rms for each arc)
		new_arc = 0
		
		' trig_chan 1 to 8 compares that channel's mean strictly against trig_lev1, and 10 needs
		' channel 1 above trig_lev1 and channel 2 above trig_lev2. Any other value never triggers.
		Select Case trig_chan
			
			Case 1
				If mean_chan(1) > trig_lev1 Then ' triggered
					triggered = - 1
					If trigger_prev = 0 Then new_arc = - 1
				Else 'not triggered
					triggered = 0
				End If
			Case 2
				If mean_chan(2) > trig_lev1 Then
					triggered = - 1
					If trigger_prev = 0 Then new_arc = - 1
				Else 'not triggered
					triggered = 0
				End If
			Case 3
				If mean_chan(3) > trig_lev1 Then ' triggered
					triggered = - 1
					If trigger_prev = 0 Then new_arc = - 1
				Else 'not triggered
					triggered = 0
				End If
				
			Case 4
				If mean_chan(4) > trig_lev1 Then ' triggered
					triggered = - 1
					If trigger_prev = 0 Then new_arc = - 1
				Else 'not triggered
					triggered = 0
				End If
			Case 5
				If mean_chan(5) > trig_lev1 Then ' triggered
					triggered = - 1
					If trigger_prev = 0 Then new_arc = - 1
				Else 'not triggered
					triggered = 0
				End If
			Case 6
				If mean_chan(6) > trig_lev1 Then ' triggered
					triggered = - 1
					If trigger_prev = 0 Then new_arc = - 1
				Else 'not triggered
					triggered = 0
				End If
			Case 7
				If mean_chan(7) > trig_lev1 Then ' triggered
					triggered = - 1
					If trigger_prev = 0 Then new_arc = - 1
				Else 'not triggered
					triggered = 0
				End If
			Case 8
				If mean_chan(8) > trig_lev1 Then ' triggered
					triggered = - 1
					If trigger_prev = 0 Then new_arc = - 1
				Else 'not triggered
					triggered = 0
				End If
				
			Case 10 'Channel 1 and 2 > Trig level 1 and 2 respectively
				If mean_chan(1) > trig_lev1 And mean_chan(2) > trig_lev2 Then
					triggered = - 1
					If trigger_prev = 0 Then new_arc = - 1
				Else 'not triggered
					triggered = 0
				End If
			Case Else 'not triggered
				triggered = 0
				new_arc = 0
		End Select
		
		' Runs on a change in either direction, so the arc timer is disabled on a start too;
		' do_newarcinit re-enables it later in the same pass.
		If trigger_prev <> triggered Then
			just_stopped = True
			timer_arcduration.Enabled = False
		End If
		
		trigger_prev = triggered
		
	End Sub
	
	Sub do_checkalarms()
		' Subroutine to check if any of the channels have exceeded their upper or lower alarm levels...
		Dim ctk As Integer
		' Checked only for enabled channels with alarms on. A reading outside band 1 is red (2),
		' otherwise outside band 2 is orange (1), otherwise 0. With band 1 = 100..200 and band 2 =
		' 120..180, a mean of 190 is orange and 210 is red. Arc indexing assumes arc_count >= 1,
		' which the triggered path guarantees.
		Dim logtest As Boolean
		For ctk = 1 To 8
			logtest = False
			Select Case ctk
				Case 1
					If log_chan1 = True Then logtest = True
				Case 2
					If log_chan2 = True Then logtest = True
				Case 3
					If log_chan3 = True Then logtest = True
				Case 4
					If log_chan4 = True Then logtest = True
				Case 5
					If log_chan5 = True Then logtest = True
				Case 6
					If log_chan6 = True Then logtest = True
				Case 7
					If log_chan7 = True Then logtest = True
				Case 8
					If log_chan8 = True Then logtest = True
			End Select
			If logtest = True Then
				alarm_chan(ctk) = 0
				If alarms_on(ctk) = True Then
					If mean_chan(ctk) < chan_alarm1min(ctk) Or mean_chan(ctk) > chan_alarm1max(ctk) Then
						alarm_chan(ctk) = 2
						failures_red(ctk - 1, arc_count - 1) = failures_red(ctk - 1, arc_count - 1) + 1
						allfailures_red = allfailures_red + 1
						failures_redarc(arc_count - 1) = failures_redarc(arc_count - 1) + 1
					Else
						If mean_chan(ctk) < chan_alarm2min(ctk) Or mean_chan(ctk) > chan_alarm2max(ctk) Then
							alarm_chan(ctk) = 1
							failures_orange(ctk - 1, arc_count - 1) = failures_orange(ctk - 1, arc_count - 1) + 1
							allfailures_orange = allfailures_orange + 1
							failures_orangearc(arc_count - 1) = failures_orangearc(arc_count - 1) + 1
						End If
					End If
				End If
			End If
		Next
	End Sub
	
	''' <summary>
	''' Modes 1 and 2 share the graph labels, and any other mode leaves the labels unchanged.
	''' </summary>
	Sub display_alarms()
		Select Case displaymode
			Case 0 ' Main Menu
				lbl_redfail.Text = CStr(allfailures_red)
				lbl_orangefail.Text = CStr(allfailures_orange)
			Case 1 ' Graph menu
				lbl_redfailgrf.Text = CStr(allfailures_red)
				lbl_orangefailgrf.Text = CStr(allfailures_orange)
			Case 2 ' Status Menu (no trend graphs - more space)
				lbl_redfailgrf.Text = CStr(allfailures_red)
				lbl_orangefailgrf.Text = CStr(allfailures_orange)
		End Select
	End Sub
	
	''' <summary>
	''' Resets the duration, starts the arc timer and stamps the start time. For the first arc it
	''' also saves the start date and time, with the seconds padded to two digits (7 becomes "07").
	''' </summary>
	Sub do_newarcinit()
		
		Dim temp_chan As Short
		Dim secstr As String
		
		duration = 0
		timer_arcduration.Enabled = True
		tmst = Now
		
		If arc_count = 0 Then
			If Second(Now) > 9 Then
				secstr = CStr(Second(Now))
			Else
				secstr = "0" & CStr(Second(Now))
			End If
			
			date_started = datestr ' save date and time started for first arc so that it can be written in the data file
			time_started = timestr & ":" & secstr
		End If
		
		arc_count = arc_count + 1
		lbl_arccount.Text = "ARC COUNT :" & arc_count
		System.Windows.Forms.Application.DoEvents()
		
		
		' Save a descriptive heading in datafile if needed (ONLY ONE HEADER PER FILE)
		If arc_count = 1 Then
			' The header is written only when the first arc starts, with a second header when
			' save_option = 2.
			do_datasaveheader(0)
			If save_option = 2 Then do_datasaveheader(2)
		End If
		
		' Resize array limits (Arc data)
		ReDim Preserve arc_duration(arc_count + 1)
		' Every per-arc array keeps its last dimension as the arc index, which ReDim Preserve
		' requires. Each is grown to an upper bound of arc_count + 1, keeping earlier arcs and
		' leaving a spare slot past the current index arc_count - 1.
		ReDim Preserve arc_duration_real(arc_count + 1)
		
		ReDim Preserve mean_arc(8, arc_count + 1)
		If process_ac = - 1 Then
			ReDim Preserve rms_arc(8, arc_count + 1)
		End If
		ReDim Preserve dblock_count(arc_count + 1)
		
		ReDim Preserve failures_red(8, arc_count + 1)
		ReDim Preserve failures_orange(8, arc_count + 1)
		ReDim Preserve failures_redarc(arc_count + 1)
		ReDim Preserve failures_orangearc(arc_count + 1)
		
		
		If process_pulsed = - 1 Then
			ReDim Preserve mean_arcpklev(8, arc_count + 1)
			ReDim Preserve mean_arcbklev(8, arc_count + 1)
			ReDim Preserve mean_arcpktime(8, arc_count + 1)
			ReDim Preserve mean_arcbktime(8, arc_count + 1)
		End If
		arc_duration(arc_count - 1) = 0
		arc_duration_real(arc_count - 1) = 0
		dblock_count(arc_count - 1) = 0
		failures_redarc(arc_count - 1) = 0
		failures_orangearc(arc_count - 1) = 0
		' The channel dimension was declared with bound 8, so indices 0 to 8 are all cleared.
		For temp_chan = 0 To 8
			mean_arc(temp_chan, arc_count - 1) = 0 ' Zero out average value holder for all channels
			If process_ac = -1 Then rms_arc(temp_chan, arc_count - 1) = 0
			If process_pulsed = -1 Then
				mean_arcpklev(temp_chan, arc_count - 1) = 0
				mean_arcbklev(temp_chan, arc_count - 1) = 0
				mean_arcpktime(temp_chan, arc_count - 1) = 0
				mean_arcbktime(temp_chan, arc_count - 1) = 0
			End If
			failures_red(temp_chan, arc_count - 1) = 0
			failures_orange(temp_chan, arc_count - 1) = 0
		Next temp_chan
		prev_sec_count = sec_count ' set previous sec_count to current sec_count so current seconds second block count can be incrimented
		' Current Seconds Block Count = sec_count - prev_sec_count
		arc_duration(arc_count - 1) = 0
		
		' Delay by trigger delay value
		If trig_delay > 0 Then
			' Blocks here while pumping messages until timer_trigdel is disabled. A trig_delay of
			' 0.5 gives an interval of 500 ms.
			tdel_flag = True
			timer_trigdel.Interval = CInt(trig_delay * 1000)
			timer_trigdel.Enabled = True
			
			While timer_trigdel.Enabled = True
				System.Windows.Forms.Application.DoEvents()
			End While
			
		End If
		
		trigdeldone = True
		
	End Sub
	
	Sub calc_meanarc()
		' Integrates the mean_chan values into mean_arc
		Dim temp_chan As Short
		
		' Turns the sums accumulated in mean_arc (and rms_arc for AC) into averages by dividing by
		' the current arc's duration; a sum of 1500 over a duration of 10 gives 150. Each call
		' divides again, so it should run once per arc, and the duration must be nonzero. Enabled
		' flags are stored as -1 in Short slots and compared against True.
		Dim temp_onoff(8) As Short
		For temp_chan = 1 To 8
			temp_onoff(temp_chan - 1) = 0
		Next temp_chan ' cleanout tempstore
		
		If log_chan1 = True Then 
			temp_onoff(0) = True
		End If
		If log_chan2 = True Then 
			temp_onoff(1) = True
		End If
		If log_chan3 = True Then 
			temp_onoff(2) = True
		End If
		If log_chan4 = True Then 
			temp_onoff(3) = True
		End If
		If log_chan5 = True Then 
			temp_onoff(4) = True
		End If
		If log_chan6 = True Then 
			temp_onoff(5) = True
		End If
		If log_chan7 = True Then 
			temp_onoff(6) = True
		End If
		If log_chan8 = True Then 
			temp_onoff(7) = True
		End If
		
		
		
		For temp_chan = 0 To 7
			If temp_onoff(temp_chan) = True Then
				mean_arc(temp_chan, arc_count - 1) = mean_arc(temp_chan, arc_count - 1) / arc_duration(arc_count - 1)
				If process_ac = -1 Then rms_arc(temp_chan, arc_count - 1) = rms_arc(temp_chan, arc_count - 1) / arc_duration(arc_count - 1)
			End If
		Next temp_chan
		
	End Sub
End Class
