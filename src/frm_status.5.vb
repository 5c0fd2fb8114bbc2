' Shows a status summary of logged arc data. The first view gives per-arc averages and red/orange
' failure counts for the arc chosen by summary_arcno; the second gives averages and totals across
' the whole procedure. The cmd_viewwhat handler cycles summary_view and calls do_dispstddata or
' do_dispstdavgdata, which refill the labels from arrays and values held outside this form. The
' previous/next handlers move summary_arcno and redraw only in per-arc view. When process_pulsed
' is -1, a pulse group can replace the main group and show channels 1-4 or 5-8 in the same four
' columns, tracked by the -1/0 flags show_pulsed and dispch14.
Option Strict Off
Option Explicit On
Partial Public Class frm_status
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Sets the shared displaymode and menu_return values before showing form_main again. Hiding
  ''' keeps this form instance alive, so its Load handler does not run again when the form is
  ''' reshown.
  ''' </summary>
  Private Sub cmd_returntolog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_returntolog.Click
    displaymode = 0
    menu_return = 1
    form_main.Visible = True
    Hide()
    ' DoEvents lets pending window messages, such as form_main's repaint, be processed before the
    ' handler returns.
    System.Windows.Forms.Application.DoEvents()
  End Sub


    ''' <summary>
    ''' Load fires once per form instance, so per-arc view is the starting view only on the first
    ''' display.
    ''' </summary>
    Private Sub frm_status_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set default summary view
        summary_view = 0  'individual arc averages
    End Sub



    Private Sub cmd_viewwhat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_viewwhat.Click
        'toggle between average arc data and overall data
        summary_view = summary_view + 1
        ' Wraps past max_summary back to 0. For example, with max_summary at 1, a click from view
        ' 1 gives 2, which wraps to 0. Values other than 0 and 1 match no case below and leave the
        ' labels as they were.
        If summary_view > max_summary Then summary_view = 0
        Select Case summary_view
            Case 0 'average arc data
                lbl_viewwhat.Text = "INDIVIDUAL ARC AVERAGES (DC)"
                do_dispstddata()
            Case 1 'overall average data
                lbl_viewwhat.Text = "OVERALL AVERAGES (DC)"
                do_dispstdavgdata()
        End Select
    End Sub

    ''' <summary>
    ''' Refills the main group from column summary_arcno of the two-dimensional per-arc arrays,
    ''' whose first index is the channel: 0 to 7 for channels 1 to 8.
    ''' </summary>
    Sub do_dispstddata()
        ' -1 is the VB value of True, and every flag in this form uses -1 and 0 this way.
        If process_pulsed = -1 Then
            cmd_viewpulse.Visible = True
        Else
            cmd_viewpulse.Visible = False
        End If
        lbl_ch1.Text = chan_name1
        lbl_ch2.Text = chan_name2
        lbl_ch3.Text = chan_name3
        lbl_ch4.Text = chan_name4
        lbl_ch5.Text = chan_name5
        lbl_ch6.Text = chan_name6
        lbl_ch7.Text = chan_name7
        lbl_ch8.Text = chan_name8

        'display the status for the individual summary arcs
        txt_procedurename.Text = procedure_name
        txt_operatorname.Text = operator_name
        txt_datestarted.Text = date_started
        txt_timestarted.Text = time_started
        txt_arccount.Text = arc_count
        ' CLng rounds to the nearest whole number, with halves going to the even value, so scaling
        ' by 10 and dividing by 10 keeps one decimal: 12.345 becomes 123.45, then 123, then 12.3.
        ' Channel 2 below is rounded to a whole number and channel 3 to two decimals.
        lbl_average1.Text = CLng(mean_arc(0, summary_arcno) * 10) / 10
        lbl_average2.Text = CDbl(CLng(mean_arc(1, summary_arcno)))
        lbl_average3.Text = CLng(mean_arc(2, summary_arcno) * 100) / 100
        lbl_average4.Text = CLng(mean_arc(3, summary_arcno) * 10) / 10
        lbl_average5.Text = CLng(mean_arc(4, summary_arcno) * 10) / 10
        lbl_average6.Text = CLng(mean_arc(5, summary_arcno) * 10) / 10
        lbl_average7.Text = CLng(mean_arc(6, summary_arcno) * 10) / 10
        lbl_average8.Text = CLng(mean_arc(7, summary_arcno) * 10) / 10
        lbl_arcduration.Text = arc_duration(summary_arcno)

        txt_blockcount.Text = block_count
        lbl_failuresred1.Text = failures_red(0, summary_arcno)
        lbl_failuresred2.Text = failures_red(1, summary_arcno)
        lbl_failuresred3.Text = failures_red(2, summary_arcno)
        lbl_failuresred4.Text = failures_red(3, summary_arcno)
        lbl_failuresred5.Text = failures_red(4, summary_arcno)
        lbl_failuresred6.Text = failures_red(5, summary_arcno)
        lbl_failuresred7.Text = failures_red(6, summary_arcno)
        lbl_failuresred8.Text = failures_red(7, summary_arcno)
        lbl_failuresorange1.Text = failures_orange(0, summary_arcno)
        lbl_failuresorange2.Text = failures_orange(1, summary_arcno)
        lbl_failuresorange3.Text = failures_orange(2, summary_arcno)
        lbl_failuresorange4.Text = failures_orange(3, summary_arcno)
        lbl_failuresorange5.Text = failures_orange(4, summary_arcno)
        lbl_failuresorange6.Text = failures_orange(5, summary_arcno)
        lbl_failuresorange7.Text = failures_orange(6, summary_arcno)
        lbl_failuresorange8.Text = failures_orange(7, summary_arcno)
        lbl_totalfailsred.Text = failures_redarc(summary_arcno)
        lbl_totalfailsorange.Text = failures_orangearc(summary_arcno)

        ' A redraw in pulsed mode resets the pulse layout to its default: the main group showing
        ' and the pulse columns set to channels 1-4. A caller that wants the pulse group back must
        ' toggle it afterward.
        If process_pulsed = -1 Then
            show_pulsed = 0
            group_pulsedata.Visible = False
            group_maindata.Visible = True
            cmd_viewpulse.Text = "View Pulse Data.."
            dispch14 = -1
            display_chans14()
            cmd_chs5to8.Text = "CHANS 5-8"
            lbl_arcduration2.Text = arc_duration(summary_arcno)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same layout as do_dispstddata, filled from the procedure-wide values. mean_proc is
    ''' read at indices 1 to 8 for channels 1 to 8, while total_failures_red and
    ''' total_failures_orange are read at 0 to 7.
    ''' </summary>
    Sub do_dispstdavgdata()
        lbl_ch1.Text = chan_name1
        lbl_ch2.Text = chan_name2
        lbl_ch3.Text = chan_name3
        lbl_ch4.Text = chan_name4
        lbl_ch5.Text = chan_name5
        lbl_ch6.Text = chan_name6
        lbl_ch7.Text = chan_name7
        lbl_ch8.Text = chan_name8

        txt_procedurename.Text = procedure_name
        txt_operatorname.Text = operator_name
        txt_datestarted.Text = date_started
        txt_timestarted.Text = time_started
        txt_arccount.Text = arc_count
        ' Rounds each channel the same way as the per-arc view: channel 2 to a whole number,
        ' channel 3 to two decimals, the rest to one decimal.
        lbl_average1.Text = CLng(mean_proc(1) * 10) / 10
        lbl_average2.Text = CDbl(CLng(mean_proc(2)))
        lbl_average3.Text = CLng(mean_proc(3) * 100) / 100
        lbl_average4.Text = CLng(mean_proc(4) * 10) / 10
        lbl_average5.Text = CLng(mean_proc(5) * 10) / 10
        lbl_average6.Text = CLng(mean_proc(6) * 10) / 10
        lbl_average7.Text = CLng(mean_proc(7) * 10) / 10
        lbl_average8.Text = CLng(mean_proc(8) * 10) / 10
        lbl_arcduration.Text = total_arc_duration

        txt_blockcount.Text = block_count
        lbl_failuresred1.Text = total_failures_red(0)
        lbl_failuresred2.Text = total_failures_red(1)
        lbl_failuresred3.Text = total_failures_red(2)
        lbl_failuresred4.Text = total_failures_red(3)
        lbl_failuresred5.Text = total_failures_red(4)
        lbl_failuresred6.Text = total_failures_red(5)
        lbl_failuresred7.Text = total_failures_red(6)
        lbl_failuresred8.Text = total_failures_red(7)
        lbl_failuresorange1.Text = total_failures_orange(0)
        lbl_failuresorange2.Text = total_failures_orange(1)
        lbl_failuresorange3.Text = total_failures_orange(2)
        lbl_failuresorange4.Text = total_failures_orange(3)
        lbl_failuresorange5.Text = total_failures_orange(4)
        lbl_failuresorange6.Text = total_failures_orange(5)
        lbl_failuresorange7.Text = total_failures_orange(6)
        lbl_failuresorange8.Text = total_failures_orange(7)
        lbl_totalfailsred.Text = allfailures_red
        lbl_totalfailsorange.Text = allfailures_orange


        ' Resets to the main group as the per-arc redraw does, but fills the pulse columns from
        ' the procedure-wide routine.
        If process_pulsed = -1 Then
            show_pulsed = 0
            group_pulsedata.Visible = False
            group_maindata.Visible = True
            cmd_viewpulse.Text = "View Pulse Data.."
            dispch14 = -1
            display_chans14all()
            lbl_arcduration2.Text = total_arc_duration
        End If
    End Sub

    ''' <summary>
    ''' Acts only in per-arc view, so in overall view the arc buttons do nothing.
    ''' </summary>
    Private Sub cmd_prevarcno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_prevarcno.Click
        'move to the previous summary arc no.
        If summary_view = 0 Then
        summary_arcno = summary_arcno - 1
        ' Clamps at the first arc, so repeated clicks at arc 1 just redraw it.
        If summary_arcno < 0 Then summary_arcno = 0
        lbl_arcno.Text = summary_arcno + 1 'zeroth index is shown as arc 1
        ' When the pulse group is showing, the redraw loads both groups for the new arc and
        ' the pulse group is then shown again with channels 1-4.
        If show_pulsed = -1 Then
            do_dispstddata()
            cmd_viewpulse_Click(cmd_viewpulse, System.EventArgs.Empty)
        Else
            do_dispstddata()
        End If
        End If 
    End Sub

    Private Sub cmd_nextarcno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_nextarcno.Click
        If summary_view = 0 Then
        summary_arcno = summary_arcno + 1
        ' With arc_count at 0 the index is held at 0, as in the previous-arc handler.
        If summary_arcno > arc_count - 1 Then summary_arcno = arc_count - 1
        If summary_arcno < 0 Then summary_arcno = 0
        lbl_arcno.Text = summary_arcno + 1 'zeroth index is shown as arc 1
        ' do_dispstddata sets show_pulsed to 0, so the toggle call that follows finds 0 and
        ' switches the pulse group back on.
        If show_pulsed = -1 Then
            do_dispstddata()
            cmd_viewpulse_Click(cmd_viewpulse, System.EventArgs.Empty)
        Else
            do_dispstddata()
        End If
        End If
    End Sub

    ''' <summary>
    ''' Flips between the pulse and main groups. The button caption always names the group the next
    ''' click will show.
    ''' </summary>
    Private Sub cmd_viewpulse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_viewpulse.Click
        If show_pulsed = 0 Then
            show_pulsed = -1
            group_pulsedata.Visible = True
            group_maindata.Visible = False
            cmd_viewpulse.Text = "View Main Data.."
        Else
            show_pulsed = 0
            group_pulsedata.Visible = False
            group_maindata.Visible = True
            cmd_viewpulse.Text = "View Pulse Data.."
        End If
    End Sub

    Private Sub cmd_chs5to8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_chs5to8.Click
        do_pulsedchs5to8()
    End Sub

    ''' <summary>
    ''' Toggles the four pulse columns between channels 1-4 and 5-8 using dispch14. It chooses the
    ''' per-arc routines in view 0 and the procedure-wide ones otherwise. Only the per-arc branch
    ''' refreshes lbl_arcduration2.
    ''' </summary>
    Sub do_pulsedchs5to8()
        If summary_view = 0 Then
            lbl_arcduration2.Text = arc_duration(summary_arcno)
            If dispch14 = -1 Then
            dispch14 = 0
            display_chans58()
            cmd_chs5to8.Text = "CHANS 1-4"
        Else
            dispch14 = -1
            display_chans14()
            cmd_chs5to8.Text = "CHANS 5-8"
        End If
    Else
        If dispch14 = -1 Then
            dispch14 = 0
            display_chans58all()
            cmd_chs5to8.Text = "CHANS 1-4"
        Else
            dispch14 = -1
            display_chans14all()
            cmd_chs5to8.Text = "CHANS 5-8"
        End If
    End If
    End Sub

    ''' <summary>
    ''' Loads channels 5 to 8 into the pulse columns for the current arc, reading mean_arc and the
    ''' other per-arc arrays at channel indices 4 to 7.
    ''' </summary>
    Sub display_chans58()
        lbl_hdrch15.Text = chan_name5
        lbl_hdrch26.Text = chan_name6
        lbl_hdrch37.Text = chan_name7
        lbl_hdrch48.Text = chan_name8

        ' Rounding follows the column position, not the channel: the second column shows a whole
        ' number and the third shows two decimals, as channels 2 and 3 do in the main group.
        lbl_avg15.Text = CLng(mean_arc(4, summary_arcno) * 10) / 10  'chan 5
        lbl_avg26.Text = CDbl(CLng(mean_arc(5, summary_arcno)))   'chan 6
        lbl_avg37.Text = CLng(mean_arc(6, summary_arcno) * 100) / 100   'chan 7
        lbl_avg48.Text = CLng(mean_arc(7, summary_arcno) * 10) / 10  'chan 8

        lbl_pklev15.Text = CLng(mean_arcpklev(4, summary_arcno) * 10) / 10  'chan 5
        lbl_pklev26.Text = CDbl(CLng(mean_arcpklev(5, summary_arcno)))   'chan 6
        lbl_pklev37.Text = CLng(mean_arcpklev(6, summary_arcno) * 100) / 100   'chan 7
        lbl_pklev48.Text = CLng(mean_arcpklev(7, summary_arcno) * 10) / 10   'chan 8

        lbl_bklev15.Text = CLng(mean_arcbklev(4, summary_arcno) * 10) / 10  'chan 5
        lbl_bklev26.Text = CDbl(CLng(mean_arcbklev(5, summary_arcno)))   'chan 6
        lbl_bklev37.Text = CLng(mean_arcbklev(6, summary_arcno) * 100) / 100   'chan 7
        lbl_bklev48.Text = CLng(mean_arcbklev(7, summary_arcno) * 10) / 10   'chan 8

        ' All mean_arcpktime and mean_arcbktime values are rounded to two decimals, whichever
        ' column they fill.
        lbl_pktime15.Text = CLng(mean_arcpktime(4, summary_arcno) * 100) / 100  'chan 5
        lbl_pktime26.Text = CLng(mean_arcpktime(5, summary_arcno) * 100) / 100   'chan 6
        lbl_pktime37.Text = CLng(mean_arcpktime(6, summary_arcno) * 100) / 100   'chan 7
        lbl_pktime48.Text = CLng(mean_arcpktime(7, summary_arcno) * 100) / 100   'chan 8

        lbl_bktime15.Text = CLng(mean_arcbktime(4, summary_arcno) * 100) / 100  'chan 5
        lbl_bktime26.Text = CLng(mean_arcbktime(5, summary_arcno) * 100) / 100   'chan 6
        lbl_bktime37.Text = CLng(mean_arcbktime(6, summary_arcno) * 100) / 100   'chan 7
        lbl_bktime48.Text = CLng(mean_arcbktime(7, summary_arcno) * 100) / 100   'chan 8
    End Sub


End Class
