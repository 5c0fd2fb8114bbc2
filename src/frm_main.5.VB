Option Strict Off
Option Explicit On
Partial Public Class frm_main
	Inherits System.Windows.Forms.Form
	
	
	Sub do_savestandard()

        Dim bloop, bcount As Short
        Dim i As Integer
        Dim ch_selected(8) As Short
        Dim tempstr As String
        Dim myfile As System.IO.FileStream
        Dim mywrite As System.IO.BinaryWriter

        For i = 1 To 8
            ch_selected(i - 1) = 0
        Next i


        If log_chan1 Then ch_selected(0) = -1
        If log_chan2 Then ch_selected(1) = -1
        If log_chan3 Then ch_selected(2) = -1
        If log_chan4 Then ch_selected(3) = -1
        If log_chan5 Then ch_selected(4) = -1
        If log_chan6 Then ch_selected(5) = -1
        If log_chan7 Then ch_selected(6) = -1
        If log_chan8 Then ch_selected(7) = -1

        tempstr = "C:/VALSAFEN/DATA/" & procedure_name & ".amvstd"
        myfile = New System.IO.FileStream(tempstr, System.IO.FileMode.Append)
        mywrite = New System.IO.BinaryWriter(myfile)

        mywrite.Write(arc_count)
        mywrite.Write(sec_count)
        mywrite.Write(allfailures_red)
        mywrite.Write(allfailures_orange)


        For bcount = 0 To 7

            If ch_selected(bcount) = -1 Then

                mywrite.Write(mean_proc(bcount + 1))
                If process_ac = -1 Then
                    mywrite.Write(rms_proc(bcount + 1))
                End If

                If process_pulsed = -1 Then

                    mywrite.Write(pklev_proc(bcount + 1))
                    mywrite.Write(bklev_proc(bcount + 1))
                    mywrite.Write(pktime_proc(bcount + 1))
                    mywrite.Write(bktime_proc(bcount + 1))

                End If

                'write arc summary information

                For i = 0 To arc_count - 1
                    mywrite.Write(arc_duration(i))
                    mywrite.Write(arc_duration_real(i)) 'added 6/11/98 160m
                    mywrite.Write(mean_arc(bcount, i))
                    If process_ac = -1 Then
                        mywrite.Write(rms_arc(bcount, i))
                    End If

                    If process_pulsed = -1 Then

                        mywrite.Write(mean_arcpklev(bcount, i))
                        mywrite.Write(mean_arcbklev(bcount, i))
                        mywrite.Write(mean_arcpktime(bcount, i))
                        mywrite.Write(mean_arcbktime(bcount, i))

                    End If

                    mywrite.Write(failures_red(bcount, i))
                    mywrite.Write(failures_orange(bcount, i))
                    mywrite.Write(failures_redarc(i))
                    mywrite.Write(failures_orangearc(i))

                Next i

                mywrite.Write(total_failures_red(bcount))
                mywrite.Write(total_failures_orange(bcount))

            End If

        Next bcount

        'Write Block data

        For bcount = 0 To 7

            If ch_selected(bcount) = -1 Then

                For bloop = 0 To sec_count - 1

                    mywrite.Write(mean_data(bcount, bloop))
                    If process_ac = -1 Then
                        mywrite.Write(rms_data(bcount, bloop))
                    End If

                    If process_pulsed = -1 Then

                        mywrite.Write(mean_pklev(bcount, bloop))
                        mywrite.Write(mean_bklev(bcount, bloop))
                        mywrite.Write(mean_pktime(bcount, bloop))
                        mywrite.Write(mean_bktime(bcount, bloop))

                    End If

                Next bloop

            End If

        Next bcount

        mywrite.Close()
        myfile.Close()

	End Sub
	
	Sub do_save10block()

        Dim bloop, bcount As Short
        Dim d As Integer
        Dim ch_selected(8) As Short
        Dim tempstr As String
        Dim myfile As System.IO.FileStream
        Dim mywrite As System.IO.BinaryWriter

        For d = 1 To 8
            ch_selected(d - 1) = 0
        Next d


        If log_chan1 Then ch_selected(0) = -1
        If log_chan2 Then ch_selected(1) = -1
        If log_chan3 Then ch_selected(2) = -1
        If log_chan4 Then ch_selected(3) = -1
        If log_chan5 Then ch_selected(4) = -1
        If log_chan6 Then ch_selected(5) = -1
        If log_chan7 Then ch_selected(6) = -1
        If log_chan8 Then ch_selected(7) = -1

        tempstr = "C:/VALSAFEN/DATA/" & procedure_name & ".amvtr10"
        myfile = New System.IO.FileStream(tempstr, System.IO.FileMode.Append)
        mywrite = New System.IO.BinaryWriter(myfile)


        For d = 0 To 9  ' this loops for 10 times to save the first 10 blocks for each channel

            For bcount = 0 To 7

                If ch_selected(bcount) = -1 Then

                    For bloop = 0 To block_size - 1

                        mywrite.Write(trans_buffers(d, bcount, bloop))

                    Next bloop

                End If

            Next bcount

        Next d


        mywrite.Close()
        myfile.Close()

    End Sub

    Sub do_savetransientblocks()

        Dim bloop, bcount As Short
        Dim d As Integer
        Dim sv As Short
        Dim ch_selected(8) As Short
        Dim tempstr As String
        Dim myfile As System.IO.FileStream
        Dim mywrite As System.IO.BinaryWriter

        For d = 1 To 8
            ch_selected(d - 1) = 0
        Next d

        If log_chan1 Then ch_selected(0) = -1
        If log_chan2 Then ch_selected(1) = -1
        If log_chan3 Then ch_selected(2) = -1
        If log_chan4 Then ch_selected(3) = -1
        If log_chan5 Then ch_selected(4) = -1
        If log_chan6 Then ch_selected(5) = -1
        If log_chan7 Then ch_selected(6) = -1
        If log_chan8 Then ch_selected(7) = -1


        tempstr = "C:/VALSAFEN/DATA/" & procedure_name & ".amvtrans"
        myfile = New System.IO.FileStream(tempstr, System.IO.FileMode.Append)
        mywrite = New System.IO.BinaryWriter(myfile)

        If sec_count > 250 Then
            sv = 250
        Else
            sv = sec_count
        End If


        For d = 0 To sv - 1  ' this loops up to 250 times to save the first 250 blocks for each channel

            For bcount = 0 To 7

                If ch_selected(bcount) = -1 Then

                    For bloop = 0 To block_size - 1

                        mywrite.Write(trans_databuffers(d, bcount, bloop))

                    Next bloop

                End If

            Next bcount

        Next d


        mywrite.Close()
        myfile.Close()

    End Sub


	
	Sub do_adjustrealarcduration()
	End Sub
	
	
	'*************************************************************
	'* This procedure saves the config/run information to the data
	'* file. If type=0, just the header record is written, and
	'* a marker placed into the file to indicate the end of
	'* the program configuration information. type=1 means that
	'* an updated file version is to be created, as the file is
	'* being closed. Type=2 means MTF
    '* type=3 means 10block
    '* type=4 means valsafen.cfg file
	'*************************************************************
    Sub do_datasaveheader(ByVal type As Integer)

        Dim i As Integer
        Dim fileid As String
        Dim marker As String
        Dim final_comment_temp As String
        Dim tempstr As String
        Dim myfile As System.IO.FileStream
        Dim mywrite As System.IO.BinaryWriter


        marker = "END OF CONFIG"
        Select Case type
            Case 0  'initial creation
                tempstr = "C:/VALSAFEN/DATA/" & procedure_name & ".amvinf"
            Case 1  'standard type
                tempstr = "C:/VALSAFEN/DATA/" & procedure_name & ".amvstd"
            Case 2  'transient type
                tempstr = "C:/VALSAFEN/DATA/" & procedure_name & ".amvtrans"
            Case 3  'transient 10 block type
                tempstr = "C:/VALSAFEN/DATA/" & procedure_name & ".amvtr10"
            Case 4  'config file
                tempstr = "C:/VALSAFEN/VALSAFEN.CFG"
        End Select

        If System.IO.File.Exists(tempstr) Then Kill(tempstr)

        myfile = New System.IO.FileStream(tempstr, System.IO.FileMode.OpenOrCreate)
        mywrite = New System.IO.BinaryWriter(myfile)

        final_comment_temp = final_comment

        If arc_count = 0 Then
            date_completed = date_started
            time_completed = time_started
        End If
        If save_option = 3 Then
            date_completed = date_started
            time_completed = time_started
        End If

        If type = 4 Then
            date_started = ""
            time_started = ""
            date_completed = ""
            time_completed = ""
            final_comment_temp = ""
            fileid = "VALSAFEN CONFIG FILE"
        Else
            fileid = "VALSAFEN RUN FILE"
        End If

        mywrite.Write(fileid.PadRight(20))
        mywrite.Write(ad_sno)
        mywrite.Write(serial_num.PadRight(12))
        mywrite.Write(purchase_date.PadRight(12))
        mywrite.Write(sw_version)
        mywrite.Write(lastcal_date.PadRight(12))
        mywrite.Write(nextcal_date.PadRight(12))
        mywrite.Write(date_started.PadRight(12))
        mywrite.Write(time_started.PadRight(12))
        mywrite.Write(date_completed.PadRight(12))
        mywrite.Write(time_completed.PadRight(12))
        mywrite.Write(procedure_name.PadRight(20))
        mywrite.Write(operator_name.PadRight(20))
        mywrite.Write(refno_str.PadRight(20))
        mywrite.Write(description_str.PadRight(20))

        mywrite.Write(final_comment_temp.PadRight(60))
        mywrite.Write(welding_proc)
        mywrite.Write(process_pulsed)
        mywrite.Write(process_ac)
        mywrite.Write(log_chan1)
        mywrite.Write(log_chan2)
        mywrite.Write(log_chan3)
        mywrite.Write(log_chan4)
        mywrite.Write(log_chan5)
        mywrite.Write(log_chan6)
        mywrite.Write(log_chan7)
        mywrite.Write(log_chan8)

        mywrite.Write(save_option)
        mywrite.Write(block_size)
        mywrite.Write(blk_interval)
        mywrite.Write(srate)
        mywrite.Write(srate_freq)
        mywrite.Write(trig_chan)
        mywrite.Write(tlev1)
        mywrite.Write(trig_lev1)
        mywrite.Write(tlev2)
        mywrite.Write(trig_lev2)

        mywrite.Write(trig_del)
        mywrite.Write(trig_delay)

        For i = 1 To 8
            mywrite.Write(alarms_on(i))
            mywrite.Write(chan_alarm1min(i))
            mywrite.Write(chan_alarm1max(i))
            mywrite.Write(chan_alarm2min(i))
            mywrite.Write(chan_alarm2max(i))
        Next i

        mywrite.Write(chan_name1.PadRight(12))
        mywrite.Write(gain_ch1)
        mywrite.Write(offset_ch1)
        mywrite.Write(chan_name2.PadRight(12))
        mywrite.Write(gain_ch2)
        mywrite.Write(offset_ch2)
        mywrite.Write(chan_name3.PadRight(12))
        mywrite.Write(gain_ch3)
        mywrite.Write(offset_ch3)
        mywrite.Write(chan_name4.PadRight(12))
        mywrite.Write(gain_ch4)
        mywrite.Write(offset_ch4)
        mywrite.Write(chan_name5.PadRight(12))
        mywrite.Write(gain_ch5)
        mywrite.Write(offset_ch5)
        mywrite.Write(chan_name6.PadRight(12))
        mywrite.Write(gain_ch6)
        mywrite.Write(offset_ch6)
        mywrite.Write(chan_name7.PadRight(12))
        mywrite.Write(gain_ch7)
        mywrite.Write(offset_ch7)
        mywrite.Write(chan_name8.PadRight(12))
        mywrite.Write(gain_ch8)
        mywrite.Write(offset_ch8)

        mywrite.Write(num_chans)
        mywrite.Write(weld_length)
        mywrite.Write(heat_input)
        mywrite.Write(arc_energy)

        ' write some extra blank space to leave room for new fields

        mywrite.Write(marker.PadRight(110))

        mywrite.Close()
        myfile.Close()

    End Sub


    Sub calc_arcsummary_stats()
        Refresh()
    End Sub

	Sub do_reenablebuttons()

        Refresh()

	End Sub
	
	Sub do_checkpowersave()
    End Sub
	
	Sub do_updatescreen()

        Dim arc_str As String
        Dim cur_dur_str As String

        'the actual duration in ms will be shown as sampling interval expands
        If displaymode > 0 Then

            If triggered = True Then
                do_calcarcdur()

            End If

            cur_dur_str = CStr(CLng(CSng(tmdiffmsecs / 1000) * 10) / 10)

        Else

            'the actual duration in ms will NOT be shown as sampling interval expands
            cur_dur_str = CStr(duration / 10) & "s"

        End If

        arc_str = CStr(arc_count)

        Select Case displaymode
            Case 0
                lbl_arccount.Text = "ARC COUNT :" & arc_str
                If arc_count > 0 Then
                    lbl_duration.Text = "DURATION :" & cur_dur_str
                End If
                display_alarms()
                Application.DoEvents()
                do_updatedigital()
            Case 1
                lbl_arccountgrf.Text = arc_str
                If arc_count > 0 Then
                    lbl_durationgrf.Text = cur_dur_str
                End If
                display_alarms()
                Application.DoEvents()
                If zoom_mode = False Then
                    If viewchans5to8 = True Then
                        If log_chan5 = True Then do_chgraphs(4)
                        If log_chan6 = True Then do_chgraphs(5)
                        If log_chan7 = True Then do_chgraphs(6)
                        If log_chan8 = True Then do_chgraphs(7)
                    Else
                        If log_chan1 = True Then do_chgraphs(0)
                        If log_chan2 = True Then do_chgraphs(1)
                        If log_chan3 = True Then do_chgraphs(2)
                        If log_chan4 = True Then do_chgraphs(3)
                    End If
                Else
                    do_zoomgraph(zoom_chan)
                End If
            Case 2
                lbl_arccountgrf.Text = arc_str
                If arc_count > 0 Then
                    lbl_durationgrf.Text = cur_dur_str
                End If
                display_alarms()
                Application.DoEvents()
                If zoom_mode = False Then
                    If viewchans5to8 = True Then
                        If log_chan5 = True Then do_tgraphs(4)
                        If log_chan6 = True Then do_tgraphs(5)
                        If log_chan7 = True Then do_tgraphs(6)
                        If log_chan8 = True Then do_tgraphs(7)
                    Else
                        If log_chan1 = True Then do_tgraphs(0)
                        If log_chan2 = True Then do_tgraphs(1)
                        If log_chan3 = True Then do_tgraphs(2)
                        If log_chan4 = True Then do_tgraphs(3)
                    End If
                Else
                    do_zoomtgraph(zoom_chan)
                End If
            Case Else

        End Select

        Application.DoEvents()


    End Sub
	
	Sub do_updatescreen2()
		
		Dim arc_str, cur_dur_str As String
		
		cur_dur_str = CStr(duration / 10.0) & "s"
		
		arc_str = CStr(arc_count)
		
		lbl_arccount.Text = "ARC COUNT :" & arc_str
		If arc_count > 0 Then
			lbl_duration.Text = "DURATION :" & cur_dur_str
		End If
		
		display_alarms()
		Application.DoEvents()
		do_updatedigital()
		
		lbl_arccountgrf.Text = arc_str
		If arc_count > 0 Then
			lbl_durationgrf.Text = cur_dur_str
		End If
		
		display_alarms()
		Application.DoEvents()
		If log_chan1 = True Then do_chgraphs(0)
		If log_chan2 = True Then do_chgraphs(1)
		If log_chan3 = True Then do_chgraphs(2)
		If log_chan4 = True Then do_chgraphs(3)
		do_zoomgraph((1))
		
		If log_chan1 = True Then do_tgraphs(0)
		If log_chan2 = True Then do_tgraphs(1)
		If log_chan3 = True Then do_tgraphs(2)
		If log_chan4 = True Then do_tgraphs(3)
		do_zoomtgraph((1))

		Application.DoEvents()
	End Sub
	
	'*************************************************************
	'*  This subroutine updates the color and value of each
	'*  individual digital value.  This subroutine and the
	'*  following setalarmcolors are CRITICAL since they
    '*  determine what the user sees...
    '*  12/11/97- added support for displaying current RMS values
    '*            which change like snow... 160j
    '*  12/15/97- moved display rms check to around mean value
    '*************************************************************
    Sub do_updatedigital()

        If log_chan1 = True Then
            do_setalarmcolorsdig(1)

            If show_rms(1) = True Then
                lbl_ch1.Text = CStr(CLng(rms_chan(1) * 10.0) / 10)
            Else
                lbl_ch1.Text = CStr(CLng(mean_chan(1) * 10.0) / 10)
            End If

        Else
            lbl_ch1.Text = "OFF"
        End If

        If log_chan2 = True Then
            do_setalarmcolorsdig(2)

            If show_rms(2) = True Then
                lbl_ch2.Text = CStr(CLng(rms_chan(2)))
            Else
                lbl_ch2.Text = CStr(CLng(mean_chan(2)))
            End If

        Else
            lbl_ch2.Text = "OFF"
        End If

        If log_chan3 = True Then
            do_setalarmcolorsdig(3)

            If show_rms(3) = True Then
                lbl_ch3.Text = CStr(CLng(rms_chan(3) * 100) / 100)
            Else
                lbl_ch3.Text = CStr(CLng(mean_chan(3) * 100) / 100)
            End If

        Else
            lbl_ch3.Text = "OFF"
        End If

        If log_chan4 = True Then
            do_setalarmcolorsdig(4)

            If show_rms(4) = True Then
                lbl_ch4.Text = CStr(CLng(rms_chan(4) * 10) / 10)
            Else
                lbl_ch4.Text = CStr(CLng(mean_chan(4) * 10) / 10)
            End If

        Else
            lbl_ch4.Text = "OFF"
        End If

        If log_chan5 = True Then
            do_setalarmcolorsdig(5)

            If show_rms(5) = True Then
                lbl_ch5.Text = CStr(CLng(rms_chan(5) * 10) / 10)
            Else
                lbl_ch5.Text = CStr(CLng(mean_chan(5) * 10) / 10)
            End If

        Else
            lbl_ch5.Text = "OFF"
        End If

        If log_chan6 = True Then
            do_setalarmcolorsdig(6)

            If show_rms(6) = True Then
                lbl_ch6.Text = CStr(CLng(rms_chan(6) * 10) / 10)
            Else
                lbl_ch6.Text = CStr(CLng(mean_chan(6) * 10) / 10)
            End If

        Else
            lbl_ch6.Text = "OFF"
        End If

        If log_chan7 = True Then
            do_setalarmcolorsdig(7)

            If show_rms(7) = True Then
                lbl_ch7.Text = CStr(CLng(rms_chan(7) * 10) / 10)
            Else
                lbl_ch7.Text = CStr(CLng(mean_chan(7) * 10) / 10)
            End If

        Else
            lbl_ch7.Text = "OFF"
        End If

        If log_chan8 = True Then
            do_setalarmcolorsdig(8)

            If show_rms(8) = True Then
                lbl_ch8.Text = CStr(CLng(rms_chan(8) * 100) / 100)
            Else
                lbl_ch8.Text = CStr(CLng(mean_chan(8) * 100) / 100)
            End If

        Else
            lbl_ch8.Text = "OFF"
        End If

        display_logging()

    End Sub
	
	'*************************************************************
	'* sets the foreground alarm to the desired color based on
	'*  the current alarm state of any channel that is being
    '*  plotted.
    '*****************************************************
    Sub do_setalarmcolorsdig(ByVal ch As Integer)

        'reset alarms once acquisition turned off

        If triggered = 0 Then
            alarm_chan(ch) = 0
        End If

        Select Case ch
            Case 1

                If alarm_chan(1) = 0 Then
                    lbl_ch1.ForeColor = System.Drawing.Color.PaleGreen
                ElseIf alarm_chan(1) = 1 Then
                    lbl_ch1.ForeColor = System.Drawing.Color.DarkOrange
                ElseIf alarm_chan(1) = 2 Then
                    lbl_ch1.ForeColor = System.Drawing.Color.Red

                End If
            Case 2

                If alarm_chan(2) = 0 Then
                    lbl_ch2.ForeColor = System.Drawing.Color.PaleGreen
                ElseIf alarm_chan(2) = 1 Then
                    lbl_ch2.ForeColor = System.Drawing.Color.DarkOrange
                ElseIf alarm_chan(2) = 2 Then
                    lbl_ch2.ForeColor = System.Drawing.Color.Red

                End If
            Case 3

                If alarm_chan(3) = 0 Then
                    lbl_ch3.ForeColor = System.Drawing.Color.PaleGreen
                ElseIf alarm_chan(3) = 1 Then
                    lbl_ch3.ForeColor = System.Drawing.Color.DarkOrange
                ElseIf alarm_chan(3) = 2 Then
                    lbl_ch3.ForeColor = System.Drawing.Color.Red

                End If
            Case 4

                If alarm_chan(4) = 0 Then
                    lbl_ch4.ForeColor = System.Drawing.Color.PaleGreen
                ElseIf alarm_chan(4) = 1 Then
                    lbl_ch4.ForeColor = System.Drawing.Color.DarkOrange
                ElseIf alarm_chan(4) = 2 Then
                    lbl_ch4.ForeColor = System.Drawing.Color.Red

                End If
            Case 5

                If alarm_chan(5) = 0 Then
                    lbl_ch5.ForeColor = System.Drawing.Color.PaleGreen
                ElseIf alarm_chan(5) = 1 Then
                    lbl_ch5.ForeColor = System.Drawing.Color.DarkOrange
                ElseIf alarm_chan(5) = 2 Then
                    lbl_ch5.ForeColor = System.Drawing.Color.Red

                End If
            Case 6

                If alarm_chan(6) = 0 Then
                    lbl_ch6.ForeColor = System.Drawing.Color.PaleGreen
                ElseIf alarm_chan(6) = 1 Then
                    lbl_ch6.ForeColor = System.Drawing.Color.DarkOrange
                ElseIf alarm_chan(6) = 2 Then
                    lbl_ch6.ForeColor = System.Drawing.Color.Red

                End If
            Case 7

                If alarm_chan(7) = 0 Then
                    lbl_ch7.ForeColor = System.Drawing.Color.PaleGreen
                ElseIf alarm_chan(7) = 1 Then
                    lbl_ch7.ForeColor = System.Drawing.Color.DarkOrange
                ElseIf alarm_chan(7) = 2 Then
                    lbl_ch7.ForeColor = System.Drawing.Color.Red

                End If
            Case 8

                If alarm_chan(8) = 0 Then
                    lbl_ch8.ForeColor = System.Drawing.Color.PaleGreen
                ElseIf alarm_chan(8) = 1 Then
                    lbl_ch8.ForeColor = System.Drawing.Color.DarkOrange
                ElseIf alarm_chan(8) = 2 Then
                    lbl_ch8.ForeColor = System.Drawing.Color.Red

                End If
        End Select
    End Sub
	
	'*************************************************************
	'*  This subroutine updates the logging status in the upper
	'*  right corner of the screen.
	'*************************************************************
    Sub display_logging()

        Dim msgstr As String

        If triggered = True Then
            msgstr = "Logging.."
        Else
            msgstr = "PELREVEX Ready.."

        End If

        Select Case displaymode
            Case 0

                If blkintv_started = True Then
                    msgstr = msgstr & "Block interval Period.." & "(" & CStr(CSng(blkintv * 0.25)) & "s of " & CStr(CSng(block_interval_real * 0.25)) & "s" & ")"
                End If

                lbl_message.Text = msgstr
                If triggered = True Then
                    If tflag = True Then
                        lbl_message.ForeColor = System.Drawing.Color.DarkRed
                        tflag = False
                    Else
                        lbl_message.ForeColor = System.Drawing.Color.SteelBlue
                        tflag = True
                    End If
                Else
                    lbl_message.ForeColor = System.Drawing.Color.DarkGreen
                End If
            Case 1

            Case 2
                lbl_messagegrf.Text = msgstr
            Case Else

        End Select

        Application.DoEvents()

    End Sub
	
	Public Function check_newdataready() As Boolean
	    new_data_available = True
	    check_newdataready = True
	End Function
	
	
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		ad_er = ad104.ADStop()
		End
	End Sub
	
	

    Private Sub timer_trigdel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_trigdel.Tick
        delcnt = delcnt + 1
        Application.DoEvents()
        timer_trigdel.Enabled = False
    End Sub
End Class
