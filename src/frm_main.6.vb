' Shows the clock, collects analogue samples from the board behind ad104 (or fabricates them when
' no hardware is present), analyses pulse levels, and draws channel charts with ChartDirector. All
' routines share form-level state: onesec_buffer holds samples per channel, and block_size,
' num_chans and srate_freq decide how much of it is read and how it is scaled. Timing uses
' one-shot timers whose Tick handlers set flags (blkintv_flag, wait_flag), which busy loops poll
' while calling Application.DoEvents. Events must keep being pumped for those waits to end. Other
' UI events can run during these loops.
Imports EDREApi
Imports ChartDirector

Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds datestr as dd/mm/yyyy and timestr as hh:mm by adding a leading zero to any part below
    ''' 10, so hour 9 and minute 7 give "09:07". Both strings are kept in shared fields so that
    ''' display_datetime can reprint them later.
    ''' </summary>
    Private Sub timer_clock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_clock.Tick
        'create & display date & time
        If (DateAndTime.Day(Now) < 10) Then
            ' The else branch clears datestr, because the string is built by appending and still
            ' holds the previous tick's text.
            datestr = "0"
        Else
            datestr = ""
        End If

        datestr = datestr & DateAndTime.Day(Now) & "/"
        If (DateAndTime.Month(Now) < 10) Then
            datestr = datestr & "0"
        End If
        datestr = datestr & DateAndTime.Month(Now) & "/" & DateAndTime.Year(Now)

        ' timestr is reset for the same reason before its parts are appended.
        timestr = ""
        If (DateAndTime.Hour(Now) < 10) Then
            timestr = timestr & "0"
        End If
        timestr = timestr & DateAndTime.Hour(Now) & ":"

        If (DateAndTime.Minute(Now) < 10) Then
            timestr = timestr & "0"
        End If
        timestr = timestr & DateAndTime.Minute(Now)

        ' Modes 1 and 2 write to the same graph-screen labels; any other displaymode refreshes the
        ' strings but updates no label.
        Select Case displaymode
            Case Is = 0
                lbl_clock.Text = "TIME: " & timestr
                lbl_date.Text = "DATE:  " & datestr
            Case Is = 1
                lbl_timegrf.Text = "TIME: " & timestr
                lbl_dategrf.Text = "DATE:  " & datestr
            Case Is = 2
                lbl_timegrf.Text = "TIME: " & timestr
                lbl_dategrf.Text = "DATE:  " & datestr
        End Select

        ' With no hardware, each clock tick stands in for an acquisition: sim_cnt cycles through 0
        ' to 5 and shifts the simulated levels produced by generate_data.
        If (no_hardware = True) Then
            sim_cnt = sim_cnt + 1
            If sim_cnt > 5 Then
                sim_cnt = 0
            End If

            Call generate_data()
            new_data_available = True
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Reprints the cached strings without recomputing them, so it shows whatever the last clock
    ''' tick built, and only in display mode 0.
    ''' </summary>
    Public Sub display_datetime()

        Select Case displaymode
            Case 0
                lbl_clock.Text = "TIME: " & timestr
                lbl_date.Text = "DATE:  " & datestr
        End Select
    End Sub

    ''' <summary>
    ''' Runs up to block_interval_real passes, each one a 250 ms wait followed by one block read.
    ''' With block_interval_real 8, the last pass shows "(1.75s of 2s)". It stops early once
    ''' check_trigger leaves triggered at 0. blkintv_started is true for the whole run and is
    ''' cleared on both the normal and the early exit.
    ''' </summary>
    Public Sub do_blockinterval()

        blkintv_started = True
        timer_blkintv.Interval = 250       '250ms between readings to do blockintv...
        For blkintv = 0 To block_interval_real - 1      '250ms intervals

            ' The timer is enabled again on every pass because its Tick handler disables it,
            ' making each wait a single 250 ms shot.
            timer_blkintv.Enabled = True
            blkintv_flag = False
            ' Without DoEvents the timer's Tick could never run, and this loop would never see
            ' blkintv_flag go true.
            Do While blkintv_flag = False      'get unpaced data....
                Application.DoEvents()
            Loop
            lbl_message.Text = "Block interval Period.." & "(" & CStr(CSng(blkintv * 0.25)) & "s of " & CStr(CSng(block_interval_real * 0.25)) & "s)"
            Call do_getblkintlog()
            lcnt = lcnt + 1
            'end of one interval...

            Application.DoEvents()
            'check if triggered...if not then do not process interval..
            check_trigger()
            ' The trigger is tested after the block has been read and shown, so the interval in
            ' which the trigger drops is still logged.
            If triggered = 0 Then
                Exit For
            End If
        Next
        blkintv_started = False
    End Sub

    ''' <summary>
    ''' Busy-waits 40 times for 250 ms each, about 10 s in total, by comparing Now with a deadline,
    ''' and shows the timestamp and step index after each wait.
    ''' </summary>
    Public Sub do_timeintvl()
        Dim icnt As Short
        Dim current, ending As Date
        For icnt = 0 To 39

            current = Now
            ending = current.AddMilliseconds(250)
            Do While current < ending
                current = Now
                Application.DoEvents()
            Loop
            Label1.Text = current & "   " & icnt
        Next icnt

        Label1.Text = "Interval Complete !"

    End Sub

    ''' <summary>
    ''' Reads one block of ad_nsm samples per channel from the board, then hands it on for transfer,
    ''' mean calculation and a screen update. Without hardware it returns at once, and onesec_buffer
    ''' keeps what generate_data wrote.
    ''' </summary>
    Public Sub do_getblkintlog()
        Dim icnt, p As Integer

        If no_hardware = True Then
            Exit Sub
        End If
        ' The block is fixed at 20 samples per channel, so with num_chans 8 the driver is asked
        ' for 160 interleaved values.
        ad_nsm = 20
        ' The inner bound is inclusive, so indices 0 to 20 (21 entries) of each of the eight
        ' channels are zeroed.
        For p = 0 To 7      'clear onesec buffer of all samples....
            For icnt = 0 To ad_nsm
                onesec_buffer(p, icnt) = 0
            Next icnt
        Next p
        For p = 0 To CInt((ad_nsm * num_chans) - 1)
            ad_bufr(p) = 0
        Next p

        ' The order matters: the destination buffer and count are passed, acquisition is started,
        ' the unread count is polled, and only then is the board stopped.
        ad_er = ad104.ADGetData(ad_bufr, CInt(ad_nsm * num_chans))         'call this preset....
        ad_er = ad104.ADStart()

        ad_UNREAD = ad104.Query(EDRE.QUERY.ADUNREAD, 0)

        ' The loop ends only when the driver reports at least the full requested count as unread;
        ' DoEvents keeps the form responsive meanwhile.
        Do While (ad_UNREAD < (ad_nsm * num_chans))
            ad_UNREAD = ad104.Query(EDRE.QUERY.ADUNREAD, 0)
            Application.DoEvents()
        Loop

        ad_er = ad104.ADStop()

        'dump data from buffer into acq buffer for analysis...
        Call do_transfer_a2ddata(-1)
        ' Means and the screen update come after the transfer, so both work on the block just
        ' read.
        Call calc_means(-1)
        Call do_updatescreen()

        Application.DoEvents()

        Exit Sub
    End Sub

    ''' <summary>
    ''' One-shot: the timer turns itself off before raising wait_flag, so each enable produces a
    ''' single signal.
    ''' </summary>
    Private Sub timer_wait_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_wait.Tick
        timer_wait.Enabled = False
        wait_flag = True       'turn it on for enabling wait_mainloop() procedure progress...

    End Sub

    ''' <summary>
    ''' Each tick runs one pass of do_main_loop, so the timer interval sets the loop rate.
    ''' </summary>
    Private Sub timer_mainloop_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_mainloop.Tick
        Call do_main_loop()

    End Sub

    ''' <summary>
    ''' One-shot signal for do_blockinterval: disabling first stops further ticks until the next
    ''' pass re-enables the timer.
    ''' </summary>
    Private Sub timer_blkintv_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_blkintv.Tick
        timer_blkintv.Enabled = False
        blkintv_flag = True
        'indic for getting new data....
        Exit Sub
    End Sub
    Public Sub create_dummydata()
    End Sub

    ''' <summary>
    ''' Fills onesec_buffer for eight channels with a square wave of 64 segments, each 64 samples
    ''' long, covering indices 0 to 4095. Segments alternate between 0.2*gain and 0.4*gain plus
    ''' sim_cnt/5. Channels 0 to 2 use gain_ch1 to gain_ch3 and every other channel uses gain_ch4.
    ''' With sim_mode off, the same slots are zeroed instead.
    ''' </summary>
    Public Sub generate_data()

        Dim ch, i As Integer
        Dim p As Long
        Dim t, gain As Single
        Dim waveform_flag As Boolean
        Dim temp As Long
        temp = 0
        p = 0
        For ch = 0 To 7
            Select Case ch
                Case Is = 0
                    gain = gain_ch1
                    t = 40
                Case Is = 1
                    gain = gain_ch2
                    t = 300
                Case Is = 2
                    gain = gain_ch3
                    t = 25
                Case Else
                    gain = gain_ch4
                    t = 15
            End Select

            waveform_flag = True
            For p = 0 To 63
                ' The flag flips before each segment is filled, so segment 0 is low, segment 1
                ' high, and so on.
                If (waveform_flag = True) Then
                    waveform_flag = False
                Else
                    waveform_flag = True
                End If
                ' Starting at sim_cnt + p*64 skips the first sim_cnt slots of each segment, which
                ' keep their earlier values. For example, sim_cnt 3 and p 2 fill indices 131 to
                ' 191.
                For i = CInt(sim_cnt + p * 64) To CInt(p * 64 + 63)
                    If sim_mode = False Then
                        onesec_buffer(ch, i) = 0
                    Else
                        If waveform_flag = True Then
                            ' With gain 10 and sim_cnt 5 the high level is 4 + 1 = 5, and the low
                            ' level in the else branch is 2 + 1 = 3.
                            onesec_buffer(ch, i) = CSng(0.4 * gain + (sim_cnt / 5))
                        Else : onesec_buffer(ch, i) = CSng(0.2 * gain + (sim_cnt / 5))
                        End If
                    End If
                Next
            Next
        Next

        new_data_available = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' Takes a two-channel test sweep of 512 samples per channel and shows each channel's mean
    ''' divided by 1,000,000. The local ad_nsm, ad_UNREAD and ad_er shadow the form-level names, so
    ''' this routine leaves the shared acquisition state untouched.
    ''' </summary>
    Public Sub do_testlog()
        Dim test_bufr(), ch_list(), gain_code() As Integer
        Dim ad_nsm As Long
        Dim s1 As Long
        Dim ad_UNREAD As Integer
        Dim ad_er As Integer
        Dim icnt As Integer
        Dim mean1, mean2, totalchan1, totalchan2 As Single
        'do a sweep...
        totalchan1 = 0.0#
        totalchan2 = 0.0#
        ad_nsm = 512
        ' ReDim gives upper bound 1024, that is 1025 elements; only indices 0 to 1023 are cleared
        ' and filled by the driver.
        ReDim test_bufr(ad_nsm * 2)
        For icnt = 0 To CInt((ad_nsm * 2) - 1)
            test_bufr(icnt) = 0
        Next icnt


        ' Each array has three elements, but only the first two are set, and a channel count of 2
        ' is passed to ADConfig.
        ReDim ch_list(2), gain_code(2)
        ch_list(0) = 0
        gain_code(0) = 4354
        ch_list(1) = 1
        gain_code(1) = 4354

        ' The value returned by this query is written back as the board's SerialNumber before the
        ' board is stopped and reconfigured.
        ad_er = ad104.Query(15, s1)
        s1 = ad_er
        ad104.SerialNumber = s1
        ad_er = ad104.ADStop()

        ad_er = ad104.ADConfig(10000, 1, 0, 2, ch_list, gain_code, 2)
        ad_er = ad104.ADGetData(test_bufr, ad_nsm * 2)         'call this preset....
        ad_er = ad104.ADStart()
        Application.DoEvents()

        ad_UNREAD = ad104.Query(EDRE.QUERY.ADUNREAD, 0)
        ' Unlike do_getblkintlog, this poll does not call DoEvents, so the form is frozen until
        ' all 1024 values have arrived.
        Do While (ad_UNREAD < (ad_nsm * 2))
            ad_UNREAD = ad104.Query(EDRE.QUERY.ADUNREAD, 0)
        Loop

        ad_er = ad104.ADStop()

        ' Samples are interleaved: even indices belong to channel 0 and odd ones to channel 1.
        ' Stepping by 2 up to 1022 visits each pair once.
        For icnt = 0 To (ad_nsm * 2) - 2 Step 2
            totalchan1 = totalchan1 + test_bufr(icnt)
            totalchan2 = totalchan2 + test_bufr(icnt + 1)
        Next icnt

        ' Each total holds 512 samples, so dividing by ad_nsm gives the per-channel mean.
        mean1 = totalchan1 / ad_nsm
        mean2 = totalchan2 / ad_nsm


        Label1.Text = CStr(mean1 / 1000000) & " + " & CStr(mean2 / 1000000)

    End Sub

    Private Sub frm_main_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        End
    End Sub

    ''' <summary>
    ''' For each logged channel, splits the first block_size samples into peak and base runs around
    ''' mean_chan. The average levels go into pkchan and bkchan, and the average run lengths in
    ''' samples into pktime and bktime, all indexed from 1. With a mean of 1 and samples
    ''' 2,2,0,0,0,2, the peak level is 2, the base level is 0, pktime is 2/1 = 2, and bktime is
    ''' (0+3)/2 = 1.5. The first switch into a run closes a zero-length run of the other kind, and
    ''' the last open run is never added.
    ''' </summary>
    Private Sub calc_pulsedata()
        'anaylsis of pulse data....
        Dim sampleval As Single
        Dim type_data(8) As Short
        Dim bchan_reading, pchan_reading As Integer
        Dim pkchan_total, bkchan_total As Single
        Dim p As Integer
        Dim pk_cnt, bk_cnt As Integer
        Dim pktime_total, bktime_total As Integer
        Dim pk_cnt_time, bk_cnt_time As Integer
        Dim last_group_time As Boolean
        Dim lastpk_group_time As Boolean
        Dim ch As Short

        ' The array has nine elements, but only 0 to 7 are used. A logged channel is marked -1,
        ' the value VB gives True.
        For p = 1 To 8
            type_data(p - 1) = 0
        Next p
        If log_chan1 = True Then
            type_data(0) = -1
        End If
        If log_chan2 = True Then
            type_data(1) = -1
        End If
        If log_chan3 = True Then
            type_data(2) = -1
        End If
        If log_chan4 = True Then
            type_data(3) = -1
        End If
        If log_chan5 = True Then
            type_data(4) = -1
        End If
        If log_chan6 = True Then
            type_data(5) = -1
        End If
        If log_chan7 = True Then
            type_data(6) = -1
        End If
        If log_chan8 = True Then
            type_data(7) = -1
        End If

        For ch = 0 To 7
            If (type_data(ch)) = -1 Then
                pkchan_total = 0.0#
                bkchan_total = 0.0#
                pchan_reading = 0
                bchan_reading = 0
                pktime_total = 0
                bktime_total = 0
                pk_cnt = 0
                bk_cnt = 0
                pk_cnt_time = 0
                bk_cnt_time = 0
                lastpk_group_time = True
                last_group_time = True
                For p = 0 To CInt(block_size - 1)        'scan samples in buffer
                    ' A sample strictly above the channel mean counts as peak; a sample equal to
                    ' the mean goes to base.
                    sampleval = onesec_buffer(ch, p)
                    'Find out if signal is peak or base and exceeds threshold...
                    If sampleval > mean_chan(ch + 1) Then
                        ' On the first peak sample after a base run, that run's length is added
                        ' and the number of base runs goes up.
                        If lastpk_group_time = True Then
                            bktime_total = bktime_total + bk_cnt
                            bk_cnt = 0
                            bk_cnt_time = bk_cnt_time + 1
                            lastpk_group_time = False
                            last_group_time = True
                        End If

                        pkchan_total = pkchan_total + sampleval  'sum peak values....
                        pk_cnt = pk_cnt + 1
                        pchan_reading = pchan_reading + 1
                    Else     'is a base level reading...
                        ' This mirrors the peak case: entering a base run closes the peak run that
                        ' came before it.
                        If last_group_time = True Then
                            pktime_total = pktime_total + pk_cnt
                            pk_cnt = 0
                            pk_cnt_time = pk_cnt_time + 1
                            last_group_time = False
                            lastpk_group_time = True

                        End If
                        bkchan_total = bkchan_total + sampleval        'sum base values....
                        bk_cnt = bk_cnt + 1
                        bchan_reading = bchan_reading + 1
                    End If      'end of test for peak or base of slice....

                Next         'end of handling slices that make up second sample
                ' Each result is written only when its divisor is nonzero, so a channel with no
                ' peak or no base samples keeps its previous value.
                If pchan_reading > 0 Then
                    pkchan(ch + 1) = CSng(pkchan_total / pchan_reading)
                End If
                If bchan_reading > 0 Then
                    bkchan(ch + 1) = CSng(bkchan_total / bchan_reading)
                End If

                If pk_cnt_time > 0 Then
                    pktime(ch + 1) = CSng(pktime_total / pk_cnt_time)
                End If
                If bk_cnt_time > 0 Then
                    bktime(ch + 1) = CSng(bktime_total / bk_cnt_time)
                End If

            End If

        Next ch
        Exit Sub
    End Sub

    Sub do_reenablelogging()
        lbl_scopemode.Visible = False
    End Sub

    Sub do_disablelogging()
        lbl_scopemode.Visible = True
    End Sub

    ''' <summary>
    ''' Toggles scope mode; the two helpers only show or hide lbl_scopemode to match.
    ''' </summary>
    Private Sub cmd_scopemode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_scopemode.Click

        'turns off any logging activity and just displays digital readings of each channel and plots them in real time....
        If scopemode = True Then   'turn off...
            scopemode = 0
            Call do_reenablelogging()
        Else
            scopemode = True
            Call do_disablelogging()
        End If

    End Sub

    ''' <summary>
    ''' Counts ticks and wraps to 0 once the count passes 8,640,000.
    ''' </summary>
    Private Sub timer_arcduration_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_arcduration.Tick
        duration = duration + 1
        If duration > 8640000 Then duration = 0
    End Sub
    ''' <summary>
    ''' sh is converted to Boolean, so any nonzero value shows all eight RMS labels and 0 hides
    ''' them.
    ''' </summary>
    Public Sub do_showrmsmeans(ByVal sh As Integer)
        lbl_rms1.Visible = (sh)
        lbl_rms2.Visible = (sh)
        lbl_rms3.Visible = (sh)
        lbl_rms4.Visible = (sh)
        lbl_rms5.Visible = (sh)
        lbl_rms6.Visible = (sh)
        lbl_rms7.Visible = (sh)
        lbl_rms8.Visible = (sh)
    End Sub

    ''' <summary>
    ''' Only in AC processing does a click on a channel label flip show_rms, which is indexed by
    ''' channel number from 1, and show or hide that channel's RMS label; the handlers for channels
    ''' 2 to 8 repeat this with their own index.
    ''' </summary>
    Private Sub lbl_ch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_ch1.Click
        If process_ac = True Then

            If show_rms(1) = True Then
                show_rms(1) = 0
            Else : show_rms(1) = True
            End If

            lbl_rms1.Visible = (show_rms(1))
        End If
    End Sub


    Private Sub lbl_ch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_ch2.Click
        If process_ac = True Then

            If show_rms(2) = True Then
                show_rms(2) = 0
            Else : show_rms(2) = True
            End If

            lbl_rms2.Visible = (show_rms(2))
        End If
    End Sub

    Private Sub lbl_ch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_ch3.Click
        If process_ac = True Then

            If show_rms(3) = True Then
                show_rms(3) = 0
            Else : show_rms(3) = True
            End If

            lbl_rms3.Visible = (show_rms(3))
        End If
    End Sub

    Private Sub lbl_ch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_ch4.Click
        If process_ac = True Then

            If show_rms(4) = True Then
                show_rms(4) = 0
            Else : show_rms(4) = True
            End If

            lbl_rms4.Visible = (show_rms(4))
        End If
    End Sub

    Private Sub lbl_ch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_ch5.Click
        If process_ac = True Then

            If show_rms(5) = True Then
                show_rms(5) = 0
            Else : show_rms(5) = True
            End If

            lbl_rms5.Visible = (show_rms(5))
        End If
    End Sub

    Private Sub lbl_ch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_ch6.Click
        If process_ac = True Then

            If show_rms(6) = True Then
                show_rms(6) = 0
            Else : show_rms(6) = True
            End If

            lbl_rms6.Visible = (show_rms(6))
        End If

    End Sub

    Private Sub lbl_ch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_ch7.Click
        If process_ac = True Then

            If show_rms(7) = True Then
                show_rms(7) = 0
            Else : show_rms(7) = True
            End If

            lbl_rms7.Visible = (show_rms(7))
        End If

    End Sub

    Private Sub lbl_ch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_ch8.Click
        If process_ac = True Then

            If show_rms(8) = True Then
                show_rms(8) = 0
            Else : show_rms(8) = True
            End If

            lbl_rms8.Visible = (show_rms(8))
        End If
    End Sub
    ''' <summary>
    ''' Draws one channel (ch counted from 0) as a large spline in WinChartViewer5, with a shaded
    ''' band between the channel's alarm limits. It then hides the four small viewers, so the zoomed
    ''' chart replaces the grid.
    ''' </summary>
    Public Sub do_zoomgraph(ByVal ch As Integer)
        Dim c As XYChart
        Dim title_text As String
        Dim chartgain As Single
        Dim icnt As Integer
        Dim gr_n, gr_d As Integer
        Dim r As LineLayer
        Dim s As SplineLayer
        ' The step is block_size/256 rounded by CInt. For block_size 4096 it is 16, which reads
        ' indices 0, 16 and so on up to 4080, giving 256 points in curveY(0) to curveY(255).
        gr_d = CInt(block_size / 256)   'get spacing to read and display
        ReDim upperY(256), lowerY(256), zoneX(256), curveY(256), curveX(256)

        For icnt = 0 To 256
            curveY(icnt) = 0.0#
            curveX(icnt) = 0.0#
        Next icnt

        gr_n = 0
        For icnt = 0 To (block_size - gr_d) Step gr_d
            curveY(gr_n) = onesec_buffer(ch, icnt)
            gr_n = gr_n + 1
        Next icnt
        ' The last point is copied into the next slot so the spline does not drop to 0 at its end.
        curveY(gr_n) = curveY(gr_n - 1)
        gr_n = 0
        For icnt = 0 To (block_size - gr_d) Step gr_d
            'number in block then get sampling rate and adc reading in samples
            curveX(gr_n) = icnt * 1000.0# * num_chans / srate_freq
            gr_n = gr_n + 1
        Next icnt

        curveX(gr_n) = curveX(gr_n - 1)

        ' The band between upperY and lowerY is the channel's red alarm limits.
        For icnt = 0 To 256
            ' The band uses the same x values as the curve, and its upper and lower lines are flat
            ' at the channel's alarm limits, which are indexed from 1.
            zoneX(icnt) = curveX(icnt)
            upperY(icnt) = chan_alarm1max(ch + 1)
            lowerY(icnt) = chan_alarm1min(ch + 1)
        Next icnt

        '   Set PLOT AREAS, GAIN & TITLES & COLORS....
        c = New XYChart(508, 444, &HC0C0C0, 0, 1)
        Select Case ch
            Case Is = 0
                title_text = chan_name1
            Case Is = 1
                title_text = chan_name2
            Case Is = 2
                title_text = chan_name3
            Case Is = 3
                title_text = chan_name4
            Case Is = 4
                title_text = chan_name5
            Case Is = 5
                title_text = chan_name6
            Case Is = 6
                title_text = chan_name7
            Case Is = 7
                title_text = chan_name8
        End Select

        c.setPlotArea(25, 20, 492, 398, &HFFFFFF, -1, -1, &HC0C0C0, &HC0C0C0)
        c.addLegend(15, 25, False, "", 8).setBackground(&HFF000000)

        ' The mean is rounded to one decimal through CLng(x*10)/10, so 3.46 becomes 34.6, then 35,
        ' then 3.5.
        title_text = "<*block,valign=absmiddle*><*img=star.png*><*img=star.png*> " &
            title_text & ": " & CStr((CLng(mean_chan(ch + 1) * 10)) / 10) & _
            "<*img=star.png*><*img=star.png*><*/*>"

        c.addTitle(title_text, "arialbi.ttf", 10, &HFFFFFF).setBackground(&H0, -1, 1)
        c.yAxis.setTitle("(Volts)")

        c.xAxis.setTitle("(Block)")
        c.xAxis.setTitle("<*block,valign=absmiddle*><*img=clock.png*>  Block (s)<*/*>")


        c.xAxis.setWidth(2)
        c.yAxis.setWidth(2)
        ' This is the legend text; channels 3 to 7 keep "*Units".
        title_text = "*Units"
        Select Case ch
            Case Is = 0
                title_text = "Volts"
                chartgain = gain_ch1
            Case Is = 1
                title_text = "Amps"
                chartgain = gain_ch2
            Case Is = 2
                title_text = "m/min"
                chartgain = gain_ch3
            Case Is = 3
                chartgain = gain_ch4
            Case Is = 4
                chartgain = gain_ch5
            Case Is = 5
                chartgain = gain_ch6
            Case Is = 6
                chartgain = gain_ch7
            Case Is = 7
                chartgain = gain_ch8
        End Select

        ' AC data is scaled symmetrically; gain 20 gives -10 to 10, while non-AC data gives 0 to
        ' 10.
        If process_ac = True Then
            c.yAxis.setLinearScale(-chartgain / 2, chartgain / 2)
        Else : c.yAxis.setLinearScale(0, chartgain / 2)
        End If


        s = c.addSplineLayer(curveY, &H800080, title_text)
        s.setXData(curveX)
        s.setLineWidth(1)

        r = c.addLineLayer2()
        r.addDataSet(upperY, &H338033, "")
        r.addDataSet(lowerY, &H338033)
        r.setXData(zoneX)
        r.setLineWidth(2)

        c.addInterLineLayer(r.getLine(0), r.getLine(1), &H8099FF99, &H8099FF99)

        ' Where the signal rises above the upper limit the gap is filled red; the other fill
        ' colour is ChartDirector's transparent value.
        c.addInterLineLayer(s.getLine(0), r.getLine(0), &HFF0000, &HFF000000)
        ' Where the signal falls below the lower limit the gap is filled blue; above it the fill
        ' is transparent.
        c.addInterLineLayer(s.getLine(0), r.getLine(1), &HFF000000, &HFF)

        WinChartViewer5.Image = c.makeImage
        WinChartViewer1.Visible = False
        WinChartViewer2.Visible = False
        WinChartViewer3.Visible = False
        WinChartViewer4.Visible = False
        WinChartViewer5.Visible = True

        c = cz
        ' The shared plot arrays are shrunk once the image has been made.
        ReDim upperY(1), lowerY(1), zoneX(1), curveY(1), curveX(1)


    End Sub
    ''' <summary>
    ''' Draws one channel as a small chart using the same sampling and millisecond scale as
    ''' do_zoomgraph, places it in one of four viewers, and then sets which viewers are visible.
    ''' </summary>
    Public Sub do_chgraphs(ByVal ch As Integer)
        Dim c As XYChart
        Dim title_text As String
        Dim chartgain As Single
        Dim icnt As Integer
        Dim gr_n, gr_d As Integer
        Dim s As SplineLayer
        gr_d = CInt(block_size / 256)   'get spacing to read and display
        ReDim upperY(256), lowerY(256), zoneX(256), curveY(256), curveX(256)

        For icnt = 0 To 256
            curveY(icnt) = 0.0#
            curveX(icnt) = 0.0#
        Next icnt

        gr_n = 0

        For icnt = 0 To (block_size - gr_d) Step gr_d
            curveY(gr_n) = onesec_buffer(ch, icnt)
            gr_n = gr_n + 1
        Next icnt
        curveY(gr_n) = curveY(gr_n - 1)
        gr_n = 0

        For icnt = 0 To (block_size - gr_d) Step gr_d
            'number in block then get sampling rate and adc reading in samples
            curveX(gr_n) = (1000 * num_chans * icnt) / srate_freq
            gr_n = gr_n + 1
        Next icnt

        curveX(gr_n) = curveX(gr_n - 1)

        '   Set PLOT AREAS, GAIN & TITLES & COLORS....

        c = New XYChart(254, 222, &HC0C0C0, 0, 1)

        Select Case ch
            Case Is = 0
                title_text = chan_name1
            Case Is = 1
                title_text = chan_name2
            Case Is = 2
                title_text = chan_name3
            Case Is = 3
                title_text = chan_name4
            Case Is = 4
                title_text = chan_name5
            Case Is = 5
                title_text = chan_name6
            Case Is = 6
                title_text = chan_name7
            Case Is = 7
                title_text = chan_name8
        End Select

        c.setPlotArea(25, 20, 238, 180, Chart.CColor(Color.White), -1, -1, Chart.CColor(Color.White), Chart.CColor(Color.White))
        c.addLegend(15, 25, False, "", 8).setBackground(&HFF000000)


        title_text = "<*block,valign=absmiddle*><*img=star.png*><*img=star.png*> " &
        title_text & ": " & CStr((CLng(mean_chan(ch + 1) * 10)) / 10) &
        "<*img=star.png*><*img=star.png*><*/*>"
        c.addTitle(title_text, "arialbi.ttf", 10, Chart.CColor(Color.White)).setBackground(Chart.CColor(Color.DarkBlue), -1, 1)
        c.xAxis.setTitlePos(1, 0)
        c.xAxis.setTitle("<*block,valign=absmiddle*><*img=clock.png*>(ms)<*/*>")
        c.xAxis.setWidth(2)
        c.yAxis.setWidth(2)

        c.xAxis.setLabelStyle("arialbi.ttf", 7, Chart.CColor(Color.DarkBlue))
        c.yAxis.setLabelStyle("arialbi.ttf", 7, Chart.CColor(Color.DarkBlue))
        title_text = "*Units"
        Select Case ch
            Case Is = 0
                title_text = "Volts"
                chartgain = gain_ch1
            Case Is = 1
                title_text = "Amps"
                chartgain = gain_ch2
            Case Is = 2
                title_text = "m/min"
                chartgain = gain_ch3
            Case Is = 3
                chartgain = gain_ch4
            Case Is = 4
                chartgain = gain_ch5
            Case Is = 5
                chartgain = gain_ch6
            Case Is = 6
                chartgain = gain_ch7
            Case Is = 7
                chartgain = gain_ch8
        End Select

        If process_ac = True Then
            c.yAxis.setLinearScale(-chartgain / 2, chartgain / 2)
        Else : c.yAxis.setLinearScale(0, chartgain / 2)
        End If

        s = c.addSplineLayer(curveY, Chart.CColor(Color.DarkGreen), title_text)
        s.setXData(curveX)
        s.setLineWidth(1)

        ' Channels 0 to 3 and 4 to 7 map onto the same four viewers, so drawing channel 4 replaces
        ' the image of channel 0.
        Select Case ch     'set up which chart to display in returned chart screen..
            Case Is = 0
                WinChartViewer1.Image = c.makeImage
            Case Is = 1
                WinChartViewer2.Image = c.makeImage
            Case Is = 2
                WinChartViewer3.Image = c.makeImage
            Case Is = 3
                WinChartViewer4.Image = c.makeImage
            Case Is = 4
                WinChartViewer1.Image = c.makeImage
            Case Is = 5
                WinChartViewer2.Image = c.makeImage
            Case Is = 6
                WinChartViewer3.Image = c.makeImage
            Case Is = 7
                WinChartViewer4.Image = c.makeImage
        End Select


        WinChartViewer5.Visible = False     'if pressed to change graph then visible = false....
        ' viewchans5to8 picks the channel group whose log flags decide visibility, so a viewer
        ' appears only when its channel in the chosen group is logged.
        If viewchans5to8 = True Then
            If log_chan5 = True Then
                WinChartViewer1.Visible = True
            Else : WinChartViewer1.Visible = False
            End If
            If log_chan6 = True Then
                WinChartViewer2.Visible = True
            Else : WinChartViewer2.Visible = False
            End If
            If log_chan7 = True Then
                WinChartViewer3.Visible = True
            Else : WinChartViewer3.Visible = False
            End If
            If log_chan8 = True Then
                WinChartViewer4.Visible = True
            Else : WinChartViewer4.Visible = False
            End If
        Else
            If log_chan1 = True Then
                WinChartViewer1.Visible = True
            Else : WinChartViewer1.Visible = False
            End If
            If log_chan2 = True Then
                WinChartViewer2.Visible = True
            Else : WinChartViewer2.Visible = False
            End If
            If log_chan3 = True Then
                WinChartViewer3.Visible = True
            Else : WinChartViewer3.Visible = False
            End If
            If log_chan4 = True Then
                WinChartViewer4.Visible = True
            Else : WinChartViewer4.Visible = False
            End If
        End If

        c = c5
    End Sub
End Class
