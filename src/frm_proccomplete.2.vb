' Shows the summary of a finished procedure and works out the statistics behind it.
' do_dispprocdone first calls do_calcstats, which calls calc_meanproc and, for pulsed runs,
' calc_pulseproc; it then copies the shared totals and per-channel means into the labels. All
' inputs and results live in shared variables outside this class, such as arc_count, mean_arc,
' mean_proc and the failure arrays. Editing the weld length recomputes arc energy and heat input
' through do_heatinput and saves the run. For pulsed runs a second panel shows four channels at a
' time, switched between channels 1-4 and 5-8.
Partial Public Class frm_proccomplete
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Hides the on-screen keyboard if it is showing, then sets menu_return to 1 and clears proc_done
  ''' before showing the main form and hiding this one.
  ''' </summary>
  Private Sub cmd_returntolog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_returntolog.Click
    If form_keybd.Visible = True Then
      form_keybd.Hide()
    End If
    menu_return = 1
    proc_done = 0
    form_main.Visible = True
    Me.Hide()

  End Sub

  ''' <summary>
  ''' Call this after a run ends. The statistics are recalculated first so that no label shows
  ''' totals left over from an earlier procedure.
  ''' </summary>
  Public Sub do_dispprocdone()

    do_calcstats()

    If process_pulsed = True Then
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
    txt_procedurename.Text = procedure_name
    txt_operatorname.Text = operator_name
    txt_datestarted.Text = date_started
    txt_timestarted.Text = time_started
    txt_datecompleted.Text = date_completed
    txt_timecompleted.Text = time_completed
    txt_arccount.Text = arc_count
    ' CLng rounds to the nearest whole number, with halves going to the even number, so scaling by
    ' 10 and dividing back keeps one decimal: 123.46 becomes 1234.6, then 1235, then 123.5.
    ' Channel 2 is rounded to a whole number and channel 3 to two decimals.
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
    ' The failure arrays are zero-based, so index 0 fills the channel 1 label.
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
    ' Each new display of a pulsed run starts on the main data panel with channels 1-4 in the
    ' pulse panel, so the two toggle buttons and their captions start out in step.
    If process_pulsed = True Then
      show_pulsed = False
      group_pulsedata.Visible = False
      group_maindata.Visible = True
      cmd_viewpulse.Text = "View Pulse Data.."
      ' In VB, True converts to -1, so this makes dispch14 equal True. cmd_chs5to8_Click reads
      ' that as "channels 1-4 are showing".
      dispch14 = -1
      display_chans14()
      cmd_chs5to8.Text = "CHANS 5-8"
      lbl_arcduration2.Text = total_arc_duration
    End If
  End Sub

  ''' <summary>
  ''' The per-channel means are filled in before the totals. Every sum below starts again from zero,
  ''' so calling this more than once does not add to earlier results.
  ''' </summary>
  Public Sub do_calcstats()
    Dim i, j As Integer

    calc_meanproc()
    If process_pulsed = True Then
      calc_pulseproc()
    End If

    total_arc_duration = 0
    ' With arc_count of 0 the loop does not run and the total duration stays 0.
    For i = 0 To arc_count - 1
      total_arc_duration = total_arc_duration + arc_duration_real(i)
    Next

    ' Failures are totalled for all eight channels whatever their logging flags. The source arrays
    ' are indexed by channel and then by arc.
    For j = 0 To 7
      total_failures_red(j) = 0
      total_failures_orange(j) = 0
      For i = 0 To arc_count - 1
        total_failures_red(j) = total_failures_red(j) + failures_red(j, i)
        total_failures_orange(j) = total_failures_orange(j) + failures_orange(j, i)
      Next
    Next


  End Sub

  ''' <summary>
  ''' Needs do_calcstats to have run first, because it uses mean_proc(1), mean_proc(2) and
  ''' total_arc_duration.
  ''' </summary>
  Public Sub do_heatinput()

    ' A zero or negative weld length would give a division by zero or a meaningless result. Both
    ' values are set to 0 instead, and INVAL is shown.
    If weld_length > 0 Then
      ' Example: means of 150 and 20, a duration of 60 and a weld length of 300 give 150*20*60/300
      ' = 600. Dividing by 1000 gives an arc energy of 0.6, and the heat input is then 0.6 *
      ' hi_factor.
      arc_energy = mean_proc(1) * mean_proc(2) * total_arc_duration / weld_length
      arc_energy = arc_energy / 1000
      heat_input = arc_energy * hi_factor
      ' Rounded to three decimals by the same scale-and-CLng method used for the averages.
      lbl_arcenergy.Text = CLng(arc_energy * 1000) / 1000
      lbl_heatinput.Text = CLng(heat_input * 1000) / 1000
      If process_pulsed = True Then
        lbl_arcenergy2.Text = CLng(arc_energy * 1000) / 1000
        lbl_heatinput2.Text = CLng(heat_input * 1000) / 1000
      End If
    Else
      arc_energy = 0
      heat_input = 0
      lbl_arcenergy.Text = "INVAL"
      lbl_heatinput.Text = "INVAL"
      If process_pulsed = True Then
        lbl_arcenergy2.Text = "INVAL"
        lbl_heatinput2.Text = "INVAL"
      End If
    End If

  End Sub


  Private Sub txt_weldlength_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_weldlength.KeyPress
    ' ChrW(13) is the Enter key, so Enter commits the weld length without the user leaving the
    ' box.
    If e.KeyChar = ChrW(13) Then
      do_weldlength()
    End If
  End Sub

  Private Sub txt_weldlength_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_weldlength.LostFocus
    do_weldlength()
  End Sub

  ''' <summary>
  ''' Text that is not a number is thrown away and the box goes back to the last accepted weld
  ''' length. A valid number is stored and the heat input is recomputed at once.
  ''' </summary>
  Public Sub do_weldlength()

    If (Not IsNumeric(txt_weldlength.Text)) Then
      txt_weldlength.Text = weld_length
    Else
      weld_length = CDbl(txt_weldlength.Text)

      do_heatinput()
    End If
    ' The header and standard data are saved whether or not the typed value was accepted. Pressing
    ' Enter and then leaving the box runs this twice.
    form_main.do_datasaveheader(1)
    form_main.do_savestandard()

  End Sub

  Private Sub dr_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

  End Sub

  ''' <summary>
  ''' Only logged channels get a mean; the others stay 0. mean_proc runs from 1 to 8, but the
  ''' channel index in mean_arc runs from 0 to 7, hence j + 1.
  ''' </summary>
  Public Sub calc_meanproc()
    ' Declared with upper bound 8, so it holds nine entries, of which 0 to 7 are used. A Short set
    ' to True holds -1, which still compares equal to True below.
    Dim logflag(8) As Short
    Dim j As Short

    For i = 1 To 8
      mean_proc(i) = 0
      logflag(i - 1) = 0
    Next i

    If log_chan1 = True Then logflag(0) = True
    If log_chan2 = True Then logflag(1) = True
    If log_chan3 = True Then logflag(2) = True
    If log_chan4 = True Then logflag(3) = True
    If log_chan5 = True Then logflag(4) = True
    If log_chan6 = True Then logflag(5) = True
    If log_chan7 = True Then logflag(6) = True
    If log_chan8 = True Then logflag(7) = True
    For j = 0 To 7
      If logflag(j) = True Then
        For i = 0 To arc_count - 1
          ' Example: three arcs with means of 100, 110 and 120 add up to 330, which divided by an
          ' arc_count of 3 gives a procedure mean of 110.
          mean_proc(j + 1) = mean_proc(j + 1) + mean_arc(j, i)
        Next
        ' The guard leaves the sum, which is 0, in place when there were no arcs, so nothing is
        ' divided by zero.
        If arc_count > 0 Then mean_proc(j + 1) = mean_proc(j + 1) / arc_count
      End If
    Next

  End Sub

  ''' <summary>
  ''' Works the same way as calc_meanproc, but averages four pulse values per logged channel across
  ''' all arcs: peak level, background level, peak time and background time.
  ''' </summary>
  Public Sub calc_pulseproc()
    Dim logflag(8) As Short
    Dim j As Short

    For i = 1 To 8
      pklev_proc(i) = 0
      bklev_proc(i) = 0
      pktime_proc(i) = 0
      bktime_proc(i) = 0
      logflag(i - 1) = 0
    Next i

    If log_chan1 = True Then logflag(0) = True
    If log_chan2 = True Then logflag(1) = True
    If log_chan3 = True Then logflag(2) = True
    If log_chan4 = True Then logflag(3) = True
    If log_chan5 = True Then logflag(4) = True
    If log_chan6 = True Then logflag(5) = True
    If log_chan7 = True Then logflag(6) = True
    If log_chan8 = True Then logflag(7) = True
    For j = 0 To 7
      If logflag(j) = True Then
        For i = 0 To arc_count - 1
          pklev_proc(j + 1) = pklev_proc(j + 1) + mean_arcpklev(j, i)
          bklev_proc(j + 1) = bklev_proc(j + 1) + mean_arcbklev(j, i)
          pktime_proc(j + 1) = pktime_proc(j + 1) + mean_arcpktime(j, i)
          bktime_proc(j + 1) = bktime_proc(j + 1) + mean_arcbktime(j, i)
        Next
        If arc_count > 0 Then pklev_proc(j + 1) = pklev_proc(j + 1) / arc_count
        If arc_count > 0 Then bklev_proc(j + 1) = bklev_proc(j + 1) / arc_count
        If arc_count > 0 Then pktime_proc(j + 1) = pktime_proc(j + 1) / arc_count
        If arc_count > 0 Then bktime_proc(j + 1) = bktime_proc(j + 1) / arc_count
      End If
    Next

  End Sub

  Private Sub cmd_viewpulse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_viewpulse.Click
    ' show_pulsed is treated as an on/off flag, where 0 means the main panel is showing. Each
    ' click swaps which group is visible and changes the caption to name the other panel.
    If show_pulsed = 0 Then
      show_pulsed = True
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

  Private Sub cmd_weldlength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldlength.Click
    do_heatinput()
  End Sub

  Private Sub frm_proccomplete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

  End Sub

  Private Sub cmd_gotonewproc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_gotonewproc.Click
    ' proc_done is set before the configure form starts a new procedure. DoEvents then lets
    ' pending window messages run, so the hide and show take effect at once.
    proc_done = True
    form_configure.Show()
    form_configure.do_newproc()
    Me.Hide()
    Application.DoEvents()

  End Sub

  Private Sub cmd_analysismenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_analysismenu.Click

  End Sub

  Private Sub cmd_chs5to8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_chs5to8.Click

    ' Switches the four shared column slots between channels 1-4 and 5-8. The caption always names
    ' the set the next click will show.
    If dispch14 = True Then
      dispch14 = 0
      display_chans58()
      cmd_chs5to8.Text = "CHANS 1-4"
    Else
      dispch14 = True
      display_chans14()
      cmd_chs5to8.Text = "CHANS 5-8"
    End If

  End Sub

  ''' <summary>
  ''' Rounding goes by slot position, not by channel: slot 1 and slot 4 keep one decimal, slot 2 a
  ''' whole number and slot 3 two decimals, and all peak and background times keep two decimals. So
  ''' channel 6 here is shown as a whole number, while lbl_average6 shows it with one decimal.
  ''' </summary>
  Public Sub display_chans58()
    lbl_hdrch15.Text = chan_name5
    lbl_hdrch26.Text = chan_name6
    lbl_hdrch37.Text = chan_name7
    lbl_hdrch48.Text = chan_name8
    lbl_avg15.Text = CLng(mean_proc(5) * 10) / 10
    lbl_avg26.Text = CDbl(CLng(mean_proc(6)))
    lbl_avg37.Text = CLng(mean_proc(7) * 100) / 100
    lbl_avg48.Text = CLng(mean_proc(8) * 10) / 10
    lbl_pklev15.Text = CLng(pklev_proc(5) * 10) / 10
    lbl_pklev26.Text = CDbl(CLng(pklev_proc(6)))
    lbl_pklev37.Text = CLng(pklev_proc(7) * 100) / 100
    lbl_pklev48.Text = CLng(pklev_proc(8) * 10) / 10
    lbl_bklev15.Text = CLng(bklev_proc(5) * 10) / 10
    lbl_bklev26.Text = CDbl(CLng(bklev_proc(6)))
    lbl_bklev37.Text = CLng(bklev_proc(7) * 100) / 100
    lbl_bklev48.Text = CLng(bklev_proc(8) * 10) / 10
    lbl_pktime15.Text = CLng(pktime_proc(5) * 100) / 100
    lbl_pktime26.Text = CLng(pktime_proc(6) * 100) / 100
    lbl_pktime37.Text = CLng(pktime_proc(7) * 100) / 100
    lbl_pktime48.Text = CLng(pktime_proc(8) * 100) / 100
    lbl_bktime15.Text = CLng(bktime_proc(5) * 100) / 100
    lbl_bktime26.Text = CLng(bktime_proc(6) * 100) / 100
    lbl_bktime37.Text = CLng(bktime_proc(7) * 100) / 100
    lbl_bktime48.Text = CLng(bktime_proc(8) * 100) / 100
  End Sub

  ''' <summary>
  ''' Fills the same labels as display_chans58 with channels 1-4, using the same rounding for each
  ''' slot.
  ''' </summary>
  Public Sub display_chans14()
    lbl_hdrch15.Text = chan_name1
    lbl_hdrch26.Text = chan_name2
    lbl_hdrch37.Text = chan_name3
    lbl_hdrch48.Text = chan_name4
    lbl_avg15.Text = CLng(mean_proc(1) * 10) / 10
    lbl_avg26.Text = CDbl(CLng(mean_proc(2)))
    lbl_avg37.Text = CLng(mean_proc(3) * 100) / 100
    lbl_avg48.Text = CLng(mean_proc(4) * 10) / 10
    lbl_pklev15.Text = CLng(pklev_proc(1) * 10) / 10
    lbl_pklev26.Text = CDbl(CLng(pklev_proc(2)))
    lbl_pklev37.Text = CLng(pklev_proc(3) * 100) / 100
    lbl_pklev48.Text = CLng(pklev_proc(4) * 10) / 10
    lbl_bklev15.Text = CLng(bklev_proc(1) * 10) / 10
    lbl_bklev26.Text = CDbl(CLng(bklev_proc(2)))
    lbl_bklev37.Text = CLng(bklev_proc(3) * 100) / 100
    lbl_bklev48.Text = CLng(bklev_proc(4) * 10) / 10
    lbl_pktime15.Text = CLng(pktime_proc(1) * 100) / 100
    lbl_pktime26.Text = CLng(pktime_proc(2) * 100) / 100
    lbl_pktime37.Text = CLng(pktime_proc(3) * 100) / 100
    lbl_pktime48.Text = CLng(pktime_proc(4) * 100) / 100
    lbl_bktime15.Text = CLng(bktime_proc(1) * 100) / 100
    lbl_bktime26.Text = CLng(bktime_proc(2) * 100) / 100
    lbl_bktime37.Text = CLng(bktime_proc(3) * 100) / 100
    lbl_bktime48.Text = CLng(bktime_proc(4) * 100) / 100
  End Sub

  Private Sub txt_comment_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comment.LostFocus
    ' Restores the colour of the box when it is not being edited, then stores the comment and
    ' saves it, so a comment is kept even without pressing Enter.
    txt_comment.BackColor = Color.MidnightBlue
    final_comment = txt_comment.Text
    form_main.do_savestdtodisk()
  End Sub

  Private Sub txt_comment_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comment.KeyPress
    If e.KeyChar = ChrW(13) Then
      ' Enter saves straight away. Leaving the box afterwards saves again through the LostFocus
      ' handler.
      final_comment = txt_comment.Text
      form_main.do_savestdtodisk()
    End If
  End Sub

  Private Sub txt_comment_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comment.GotFocus
    ' edit_type 5 marks the comment as the field being edited, and the lighter colour shows that
    ' it has focus.
    edit_type = 5
    txt_comment.BackColor = Color.SteelBlue
  End Sub

  Private Sub cmd_keybd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_keybd.Click
    do_keybdshow()
  End Sub

  ''' <summary>
  ''' Hands the keyboard request on to do_editprocdata, which is not part of this class.
  ''' </summary>
  Public Sub do_keybdshow()
    do_editprocdata()
  End Sub


End Class
