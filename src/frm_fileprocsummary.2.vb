' Fills a procedure results summary form from shared file_ values and shows each number as rounded
' text. do_dispprocresults drives the flow: it sets the heading, blanks every field through
' clear_resultspages, and lets do_calcresults total the arc durations and zero the figures of
' unlogged channels. It then copies names, averages, failure counts and energy figures into the
' controls. For pulsed processes one set of header, average, peak and background labels is shared
' by two channel groups: display_chans14proc fills it with channels 1-4 and display_chans58proc
' with channels 5-8, with the same rounding in each column.
Option Strict Off
Option Explicit On

Partial Public Class frm_fileprocsummary
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Resets every result control so no value from a previously shown file survives; text fields
	''' go blank and numeric labels go to "0".
	''' </summary>
	Sub clear_resultspages()
        lbl_ch1.Text = ""
        lbl_ch2.Text = ""
        lbl_ch3.Text = ""
        lbl_ch4.Text = ""
        lbl_ch5.Text = ""
        lbl_ch6.Text = ""
        lbl_ch7.Text = ""
        lbl_ch8.Text = ""
		txt_procedurename.Text = ""
		txt_operatorname.Text = ""
		txt_datestarted.Text = ""
		txt_timestarted.Text = ""
		txt_datecompleted.Text = ""
		txt_timecompleted.Text = ""
		txt_arccount.Text = ""
        ' Numeric labels restart at "0" rather than blank, so a figure that is not refilled later,
        ' such as the second energy set of a non-pulsed file, reads as zero.
        lbl_average1.Text = "0"
        lbl_average2.Text = "0"
        lbl_average3.Text = "0"
        lbl_average4.Text = "0"
        lbl_average5.Text = "0"
        lbl_average6.Text = "0"
        lbl_average7.Text = "0"
        lbl_average8.Text = "0"
		lbl_arcduration.Text = "0"
		txt_blockcount.Text = "0"
        lbl_failuresred1.Text = "0"
        lbl_failuresred2.Text = "0"
        lbl_failuresred3.Text = "0"
        lbl_failuresred4.Text = "0"
        lbl_failuresred5.Text = "0"
        lbl_failuresred6.Text = "0"
        lbl_failuresred7.Text = "0"
        lbl_failuresred8.Text = "0"
		lbl_failuresorange1.Text = "0"
		lbl_failuresorange2.Text = "0"
		lbl_failuresorange3.Text = "0"
		lbl_failuresorange4.Text = "0"
		lbl_failuresorange5.Text = "0"
		lbl_failuresorange6.Text = "0"
		lbl_failuresorange7.Text = "0"
		lbl_failuresorange8.Text = "0"
        lbl_totalfailsred.Text = "0"
		lbl_totalfailsorange.Text = "0"
		txt_comment.Text = ""
		txt_weldlength.Text = "0"
		lbl_arcenergy.Text = "0"
		lbl_heatinput.Text = "0"
		lbl_arcenergy2.Text = "0"
		lbl_heatinput2.Text = "0"
		lbl_arcduration2.Text = "0"
		
		' These labels are the shared pulse table that both channel-group routines overwrite.
		lbl_hdrch15.Text = ""
		lbl_hdrch26.Text = ""
		lbl_hdrch37.Text = ""
		lbl_hdrch48.Text = ""
		
		lbl_avg15.Text = "0"
		lbl_avg26.Text = "0"
		lbl_avg37.Text = "0"
		lbl_avg48.Text = "0"
		
		lbl_pklev15.Text = "0"
		lbl_pklev26.Text = "0"
		lbl_pklev37.Text = "0"
		lbl_pklev48.Text = "0"
		
		lbl_bklev15.Text = "0"
		lbl_bklev26.Text = "0"
		lbl_bklev37.Text = "0"
		lbl_bklev48.Text = "0"
		
		lbl_pktime15.Text = "0"
		lbl_pktime26.Text = "0"
		lbl_pktime37.Text = "0"
		lbl_pktime48.Text = "0"
		
		lbl_bktime15.Text = "0"
		lbl_bktime26.Text = "0"
		lbl_bktime37.Text = "0"
		lbl_bktime48.Text = "0"
	End Sub
	
	
	Sub do_dispprocresults()
        ' The heading is set before clearing because clear_resultspages does not touch it.
        lbl_procdonehead.Text = "PROCEDURE RESULTS SUMMARY: " & file_procedurename
        clear_resultspages()

        ' Must run before the labels are filled, because it rewrites file_totalarcduration and
        ' zeroes the arrays of unlogged channels that the lines below read.
        do_calcresults()

        If file_processpulsed = True Then
            cmd_viewpulse.Visible = True
        Else
            cmd_viewpulse.Visible = False
        End If

        'Channel names:
        lbl_ch1.Text = file_chname1
        lbl_ch2.Text = file_chname2
        lbl_ch3.Text = file_chname3
        lbl_ch4.Text = file_chname4
        lbl_ch5.Text = file_chname5
        lbl_ch6.Text = file_chname6
        lbl_ch7.Text = file_chname7
        lbl_ch8.Text = file_chname8
		txt_procedurename.Text = file_procedurename
		txt_operatorname.Text = file_operatorname
		txt_datestarted.Text = file_datestarted
		txt_timestarted.Text = file_timestarted
		txt_datecompleted.Text = file_datecompleted
		txt_timecompleted.Text = file_timecompleted
        txt_arccount.Text = CStr(file_arccount)
        ' CLng rounds to the nearest whole number, with halves going to the even one, so
        ' multiplying by 10 and dividing back keeps one decimal: 12.34 gives 123.4, then 123, then
        ' 12.3; the division returns a Double before CStr.
        lbl_average1.Text = CStr((CLng(file_meanproc(0) * 10)) / 10)
        ' The second channel is shown as a whole number: 87.5 rounds to the even 88, 86.5 to 86.
        lbl_average2.Text = CStr(CLng(file_meanproc(1)))
        ' The third channel keeps two decimals: 1.236 gives 123.6, then 124, then 1.24.
        lbl_average3.Text = CStr((CLng(file_meanproc(2) * 100)) / 100)
        lbl_average4.Text = CStr((CLng(file_meanproc(3) * 10)) / 10)
        lbl_average5.Text = CStr((CLng(file_meanproc(4) * 10)) / 10)
        lbl_average6.Text = CStr((CLng(file_meanproc(5) * 10)) / 10)
        lbl_average7.Text = CStr((CLng(file_meanproc(6) * 10)) / 10)
        lbl_average8.Text = CStr((CLng(file_meanproc(7) * 10)) / 10)
		' Total arc duration is the sum built by do_calcresults, shown to one decimal.
		lbl_arcduration.Text = CStr((CLng((file_totalarcduration * 10))) / 10)
        txt_blockcount.Text = CStr(file_seccount)
        lbl_failuresred1.Text = CStr(file_totalfailuresred(0))
        lbl_failuresred2.Text = CStr(file_totalfailuresred(1))
        lbl_failuresred3.Text = CStr(file_totalfailuresred(2))
        lbl_failuresred4.Text = CStr(file_totalfailuresred(3))
        lbl_failuresred5.Text = CStr(file_totalfailuresred(4))
        lbl_failuresred6.Text = CStr(file_totalfailuresred(5))
        lbl_failuresred7.Text = CStr(file_totalfailuresred(6))
        lbl_failuresred8.Text = CStr(file_totalfailuresred(7))
		lbl_failuresorange1.Text = CStr(file_totalfailuresorange(0))
		lbl_failuresorange2.Text = CStr(file_totalfailuresorange(1))
		lbl_failuresorange3.Text = CStr(file_totalfailuresorange(2))
		lbl_failuresorange4.Text = CStr(file_totalfailuresorange(3))
		lbl_failuresorange5.Text = CStr(file_totalfailuresorange(4))
		lbl_failuresorange6.Text = CStr(file_totalfailuresorange(5))
		lbl_failuresorange7.Text = CStr(file_totalfailuresorange(6))
		lbl_failuresorange8.Text = CStr(file_totalfailuresorange(7))
        lbl_totalfailsred.Text = CStr(file_allfailuresred)
		lbl_totalfailsorange.Text = CStr(file_allfailuresorange)
		txt_comment.Text = file_filecomment
		' Weld length keeps two decimals, while arc energy and heat input below keep three:
		' 0.12345 gives 123.45, then 123, then 0.123.
		txt_weldlength.Text = CStr(CLng((file_weldlength * 100)) / 100)
		lbl_arcenergy.Text = CStr(CLng((file_arcenergy * 1000)) / 1000)
		lbl_heatinput.Text = CStr(CLng((file_heatinput * 1000)) / 1000)
		
		' The second energy and heat input labels are only filled for pulsed files; otherwise they
		' keep the "0" set by clear_resultspages.
		If file_processpulsed = True Then
			lbl_arcenergy2.Text = CStr(CLng((file_arcenergy * 1000)) / 1000)
			lbl_heatinput2.Text = CStr(CLng((file_heatinput * 1000)) / 1000)
			'arc energy and heat input figures
		End If
		
		
		If file_processpulsed = True Then
			'show main data initially, but inhibited the
			'display of chs 1-4 until user clicks on 'pulse data' button
			
			show_pulsed = False 'FALSE for non-pulsing, TRUE for pulsing
			group_pulsedata.Visible = False
			group_maindata.Visible = True
			cmd_viewpulse.Text = "Pulse Data.."
			
			dispch14 = True 'set flag ready for pressing 'pulsed data' button
			
			' The shared pulse table starts on channels 1-4; display_chans58proc swaps in channels
			' 5-8 using the same labels.
			display_chans14proc()
            lbl_arcduration2.Text = CStr((CLng((file_totalarcduration * 10))) / 10)
        End If
	End Sub
	
	''' <summary>
	''' Prepares the shared figures for display; it changes the file_ arrays themselves, so their
	''' earlier values for unlogged channels are lost.
	''' </summary>
	Sub do_calcresults()
		Dim q As Short
		
		Dim k As Short
        Dim moco As Short

        ' Reset first so repeated calls do not add onto an earlier total; with file_arccount zero
        ' the loop does not run and the total stays 0.
        file_totalarcduration = 0
        ' Loop counters are Short, so arc counts above 32767 would overflow them.
        For moco = 0 To file_arccount - 1
            file_totalarcduration = file_totalarcduration + file_arcdurationreal(moco)
        Next moco
		
		
		For q = 0 To 7
			' Only channels whose log flag is false are zeroed; logged channels keep whatever
			' values were already stored.
			If file_chlog(q) = False Then
				file_meanproc(q) = 0
                ' Peak and background arrays are cleared only for pulsed files, since only those
                ' show them.
                If file_processpulsed = True Then
                    file_pklevproc(q) = 0
                    file_bklevproc(q) = 0
                    file_pktimeproc(q) = 0
                    file_bktimeproc(q) = 0
                End If
                file_totalfailuresred(q) = 0
                file_totalfailuresorange(q) = 0

                ' Per-arc means are cleared for every arc of the unlogged channel, indexed by
                ' channel first and arc second.
                For k = 0 To file_arccount - 1
                    file_meanarc(q, k) = 0
                    If file_processpulsed = True Then
                        file_meanarcpklev(q, k) = 0
                        file_meanarcbklev(q, k) = 0
                        file_meanarcpktime(q, k) = 0
                        file_meanarcbktime(q, k) = 0
                    End If
                Next k
            End If
		Next q
	End Sub
	
	
	''' <summary>
	''' Loads channels 5-8 into the shared pulse table; array indexes 4-7 map to the same label
	''' positions that indexes 0-3 use in display_chans14proc.
	''' </summary>
	Sub display_chans58proc()
		lbl_hdrch15.Text = file_chname5
		lbl_hdrch26.Text = file_chname6
		lbl_hdrch37.Text = file_chname7
		lbl_hdrch48.Text = file_chname8
		
		' Each column keeps its own precision: first one decimal, second whole number, third two
		' decimals, fourth one decimal, matching the averages on the main page.
		lbl_avg15.Text = CStr((CLng((file_meanproc(4) * 10)) / 10))
        lbl_avg26.Text = CStr(CLng(file_meanproc(5)))
		lbl_avg37.Text = CStr((CLng((file_meanproc(6) * 100)) / 100))
		lbl_avg48.Text = CStr((CLng((file_meanproc(7) * 10)) / 10))
		
		lbl_pklev15.Text = CStr((CLng((file_pklevproc(4) * 10)) / 10))
        lbl_pklev26.Text = CStr(CLng(file_pklevproc(5)))
		lbl_pklev37.Text = CStr((CLng((file_pklevproc(6) * 100)) / 100))
		lbl_pklev48.Text = CStr((CLng((file_pklevproc(7) * 10)) / 10))
		
		lbl_bklev15.Text = CStr((CLng((file_bklevproc(4) * 10)) / 10))
        lbl_bklev26.Text = CStr(CLng(file_bklevproc(5)))
		lbl_bklev37.Text = CStr((CLng((file_bklevproc(6) * 100)) / 100))
		lbl_bklev48.Text = CStr((CLng((file_bklevproc(7) * 10)) / 10))
		
		' Peak and background times use two decimals in every column, unlike the levels.
		lbl_pktime15.Text = CStr((CLng((file_pktimeproc(4) * 100)) / 100))
		lbl_pktime26.Text = CStr((CLng((file_pktimeproc(5) * 100)) / 100))
		lbl_pktime37.Text = CStr((CLng((file_pktimeproc(6) * 100)) / 100))
		lbl_pktime48.Text = CStr((CLng((file_pktimeproc(7) * 100)) / 100))
		
		lbl_bktime15.Text = CStr((CLng((file_bktimeproc(4) * 100)) / 100))
		lbl_bktime26.Text = CStr((CLng((file_bktimeproc(5) * 100)) / 100))
		lbl_bktime37.Text = CStr((CLng((file_bktimeproc(6) * 100)) / 100))
		lbl_bktime48.Text = CStr((CLng((file_bktimeproc(7) * 100)) / 100))
		
	End Sub
	
	''' <summary>
	''' Loads channels 1-4 into the shared pulse table, with the same per-column rounding as
	''' display_chans58proc so the two views line up.
	''' </summary>
	Sub display_chans14proc()
		lbl_hdrch15.Text = file_chname1
		lbl_hdrch26.Text = file_chname2
		lbl_hdrch37.Text = file_chname3
		lbl_hdrch48.Text = file_chname4
		
        lbl_avg15.Text = CStr((CLng((file_meanproc(0) * 10)) / 10))
		lbl_avg26.Text = CStr(CLng(file_meanproc(1)))
		lbl_avg37.Text = CStr((CLng((file_meanproc(2) * 100)) / 100))
		lbl_avg48.Text = CStr((CLng((file_meanproc(3) * 10)) / 10))
		
		lbl_pklev15.Text = CStr((CLng((file_pklevproc(0) * 10)) / 10))
		lbl_pklev26.Text = CStr(CLng(file_pklevproc(1)))
		lbl_pklev37.Text = CStr((CLng((file_pklevproc(2) * 100)) / 100))
		lbl_pklev48.Text = CStr((CLng((file_pklevproc(3) * 10)) / 10))
		
		lbl_bklev15.Text = CStr((CLng((file_bklevproc(0) * 10)) / 10))
		lbl_bklev26.Text = CStr(CLng(file_bklevproc(1)))
		lbl_bklev37.Text = CStr((CLng((file_bklevproc(2) * 100)) / 100))
		lbl_bklev48.Text = CStr((CLng((file_bklevproc(3) * 10)) / 10))
		
		lbl_pktime15.Text = CStr((CLng((file_pktimeproc(0) * 100)) / 100))
		lbl_pktime26.Text = CStr((CLng((file_pktimeproc(1) * 100)) / 100))
		lbl_pktime37.Text = CStr((CLng((file_pktimeproc(2) * 100)) / 100))
		lbl_pktime48.Text = CStr((CLng((file_pktimeproc(3) * 100)) / 100))
		
		lbl_bktime15.Text = CStr((CLng((file_bktimeproc(0) * 100)) / 100))
		lbl_bktime26.Text = CStr((CLng((file_bktimeproc(1) * 100)) / 100))
		lbl_bktime37.Text = CStr((CLng((file_bktimeproc(2) * 100)) / 100))
		lbl_bktime48.Text = CStr((CLng((file_bktimeproc(3) * 100)) / 100))
	End Sub
End Class
