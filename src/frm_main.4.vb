' Reduces each second of eight-channel samples in onesec_buffer to per-channel mean-absolute and
' RMS values, then records them per second and sums them per arc. do_updatenewstats reads whatever
' calc_means and calc_rms last left in mean_chan and rms_chan (1-based, index 1 to 8), stores them
' in arrays that grow with sec_count, and adds them to the current arc slot at index arc_count -
' 1. It also pushes the block into a ten-deep history in trans_buffers. At the end of an arc,
' do_calc_endofarcstats turns those arc sums into means by dividing in place by the arc's second
' count, stamps the completion time, then runs the statistics and the disk save.
Imports System.Management
Imports System.Math
Imports NetChartDir
Imports System.Runtime.InteropServices
Imports EDRE


Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    'transient buffer storage - in use
    ' ******************************************************
    Sub calc_meanarcpklev()
        ' Builds a mask of logged channels, then averages this arc's summed peak levels.
        ' log_chan(8) has nine elements (0 to 8); only 0 to 7 are used.
        Dim chan_count As Short
        Dim log_chan(8) As Short
        For chan_count = 1 To 8
            log_chan(chan_count - 1) = 0
        Next chan_count

        ' Each log_chanN flag marks element N-1 with -1, which is the value of True in VB, so the
        ' later test "= -1" selects only the logged channels.
        If log_chan1 Then
            log_chan(0) = -1
        End If
        If log_chan2 Then
            log_chan(1) = -1
        End If
        If log_chan3 Then
            log_chan(2) = -1
        End If
        If log_chan4 Then
            log_chan(3) = -1
        End If
        If log_chan5 Then
            log_chan(4) = -1
        End If
        If log_chan6 Then
            log_chan(5) = -1
        End If
        If log_chan7 Then
            log_chan(6) = -1
        End If
        If log_chan8 Then
            log_chan(7) = -1
        End If

        For chan_count = 0 To 7
            If log_chan(chan_count) = -1 Then
                ' Divides the running sum for the current arc slot by that arc's second count:
                ' sums of 12 over 4 seconds give 3. The division happens in place, so it must run
                ' exactly once per arc, after the last do_updatenewstats. It also needs arc_count
                ' of at least 1, which do_calc_endofarcstats checks first.
                mean_arcpklev(chan_count, arc_count - 1) = mean_arcpklev(chan_count, arc_count - 1) / arc_duration(arc_count - 1)

            End If
        Next chan_count


    End Sub

    Sub calc_meanarcbklev()
        ' Averages this arc's summed background levels over its second count, masking unlogged
        ' channels in the same way as calc_meanarcpklev.
        Dim chan_count As Short
        Dim log_chan(8) As Short
        For chan_count = 1 To 8
            log_chan(chan_count - 1) = 0
        Next chan_count

        If log_chan1 Then
            log_chan(0) = -1
        End If
        If log_chan2 Then
            log_chan(1) = -1
        End If
        If log_chan3 Then
            log_chan(2) = -1
        End If
        If log_chan4 Then
            log_chan(3) = -1
        End If
        If log_chan5 Then
            log_chan(4) = -1
        End If
        If log_chan6 Then
            log_chan(5) = -1
        End If
        If log_chan7 Then
            log_chan(6) = -1
        End If
        If log_chan8 Then
            log_chan(7) = -1
        End If

        For chan_count = 0 To 7
            If log_chan(chan_count) = -1 Then
                ' In-place division of the arc sum by the arc's second count; calling this a
                ' second time would divide again.
                mean_arcbklev(chan_count, arc_count - 1) = mean_arcbklev(chan_count, arc_count - 1) / arc_duration(arc_count - 1)

            End If
        Next chan_count
    End Sub

    Sub calc_meanarcpktime()
        ' Averages this arc's summed peak times over its second count, then rescales them by the
        ' channel count and sample rate.
        Dim chan_count As Short
        Dim log_chan(8) As Short
        For chan_count = 1 To 8
            log_chan(chan_count - 1) = 0
        Next chan_count

        If log_chan1 Then
            log_chan(0) = -1
        End If
        If log_chan2 Then
            log_chan(1) = -1
        End If
        If log_chan3 Then
            log_chan(2) = -1
        End If
        If log_chan4 Then
            log_chan(3) = -1
        End If
        If log_chan5 Then
            log_chan(4) = -1
        End If
        If log_chan6 Then
            log_chan(5) = -1
        End If
        If log_chan7 Then
            log_chan(6) = -1
        End If
        If log_chan8 Then
            log_chan(7) = -1
        End If

        For chan_count = 0 To 7
            If log_chan(chan_count) = -1 Then
                mean_arcpktime(chan_count, arc_count - 1) = mean_arcpktime(chan_count, arc_count - 1) / arc_duration(arc_count - 1)
                ' Scales the mean by (1000 * num_chans) / srate_freq: with num_chans 4 and
                ' srate_freq 8000 the factor is 0.5, so a mean of 20 becomes 10.
                mean_arcpktime(chan_count, arc_count - 1) = mean_arcpktime(chan_count, arc_count - 1) * ((1000 * num_chans) / srate_freq)
            End If
        Next chan_count
    End Sub

    Sub calc_meanarcbktime()
        ' Same averaging and rescaling as calc_meanarcpktime, applied to the summed background
        ' times of the current arc.
        Dim chan_count As Short
        Dim log_chan(8) As Short
        For chan_count = 1 To 8
            log_chan(chan_count - 1) = 0
        Next chan_count

        If log_chan1 Then
            log_chan(0) = -1
        End If
        If log_chan2 Then
            log_chan(1) = -1
        End If
        If log_chan3 Then
            log_chan(2) = -1
        End If
        If log_chan4 Then
            log_chan(3) = -1
        End If
        If log_chan5 Then
            log_chan(4) = -1
        End If
        If log_chan6 Then
            log_chan(5) = -1
        End If
        If log_chan7 Then
            log_chan(6) = -1
        End If
        If log_chan8 Then
            log_chan(7) = -1
        End If

        For chan_count = 0 To 7
            If log_chan(chan_count) = -1 Then
                mean_arcbktime(chan_count, arc_count - 1) = mean_arcbktime(chan_count, arc_count - 1) / arc_duration(arc_count - 1)
                ' Uses the same factor as the peak-time scaling, (1000 * num_chans) / srate_freq,
                ' so both time means end up in the same units.
                mean_arcbktime(chan_count, arc_count - 1) = mean_arcbktime(chan_count, arc_count - 1) * ((1000 * num_chans) / srate_freq)
            End If
        Next chan_count
    End Sub

    'transient buffer storage - in use
    ' ****************************************************************************
    Sub display_arccount()
        ' Mode 0 writes a captioned label. Modes 1 and 2 share the graph-view label and show only
        ' the number. Any other mode leaves both labels unchanged.
        Select Case displaymode
            Case 0
                lbl_arccount.Text = "ARC COUNT :" + CStr(arc_count)
            Case 1
                lbl_arccountgrf.Text = CStr(arc_count)
            Case 2
                lbl_arccountgrf.Text = CStr(arc_count)
        End Select
        ' Pumps pending window messages so the new label text is painted before the caller carries
        ' on.
        Application.DoEvents()
    End Sub

    'transient buffer storage - in use
    '	  ****************************************************************************
    Sub do_startnextsec()
        ' Starts acquisition of the next second's block, then lets the form process pending
        ' messages.
        do_starta2d()
        Application.DoEvents()
    End Sub

    'transient buffer storage - in use
    ' **********************************************************
    Sub do_updatenewstats()
        ' Records one finished second: bumps the arc and second counters, grows the per-second
        ' arrays, optionally keeps the raw block, shifts the ten-block history and stores or
        ' accumulates the channel statistics.
        Dim log_chan(8) As Short
        Dim chan_count As Short
        Dim buff As Short
        Dim count As Short

        For chan_count = 1 To 8
            log_chan(chan_count - 1) = 0
        Next chan_count

        ' to ensure only logged channels are stored in graphical array
        If log_chan1 Then
            log_chan(0) = -1
        End If
        If log_chan2 Then
            log_chan(1) = -1
        End If
        If log_chan3 Then
            log_chan(2) = -1
        End If
        If log_chan4 Then
            log_chan(3) = -1
        End If
        If log_chan5 Then
            log_chan(4) = -1
        End If
        If log_chan6 Then
            log_chan(5) = -1
        End If
        If log_chan7 Then
            log_chan(6) = -1
        End If
        If log_chan8 Then
            log_chan(7) = -1
        End If

        'increment arc duration array
        If arc_count = 0 Then
            ' With no arc yet there is no slot at arc_count - 1, so nothing is recorded, and
            ' sec_count and block_count do not advance.
            Exit Sub
        End If
        ' Once an arc's second count passes 2,000,000 it is reset to 0 before the increment below,
        ' so it restarts at 1.
        If arc_duration(arc_count - 1) > 2000000 Then
            arc_duration(arc_count - 1) = 0
        End If
        arc_duration(arc_count - 1) = arc_duration(arc_count - 1) + 1
        sec_count = sec_count + 1
        block_count = block_count + 1

        ' ReDim Preserve can only grow the last dimension, so the arrays keep 9 channel rows and
        ' gain columns up to sec_count + 1. The column sec_count - 1 written later is therefore
        ' always inside. The pulse arrays grow only in pulsed mode.
        ReDim Preserve mean_data(8, sec_count + 1)
        ReDim Preserve rms_data(8, sec_count + 1)
        If process_pulsed = TRUE Then
            ReDim Preserve mean_pklev(8, sec_count + 1)
            ReDim Preserve mean_bklev(8, sec_count + 1)
            ReDim Preserve mean_pktime(8, sec_count + 1)
            ReDim Preserve mean_bktime(8, sec_count + 1)
        End If


        ' v 1.1.xxx store sub-block transient buffers
        If save_option = 2 Then 'correct save mode re transient storage
            ' check that no more than 250 sec blocks are being held in RAM
            If sec_count < 251 Then
                ' Raw blocks are indexed by sec_count - 1, so only the first 250 seconds are kept;
                ' later seconds are skipped, not wrapped around.
                For chan_count = 0 To 7
                    If log_chan(chan_count) = -1 Then
                        For buff = 0 To block_size - 1
                            trans_databuffers(sec_count - 1, chan_count, buff) = onesec_buffer(chan_count, buff)
                        Next buff
                    End If
                Next chan_count

            End If
        End If

        'shift sec buffer
        For buff = 8 To 0 Step -1
            ' Walks from slot 8 down to 0 and copies each slot one position older, so slot 9's old
            ' contents are dropped. Walking upward instead would copy slot 0 into every slot.
            ' Counts run to block_size inclusive, one past the block_size - 1 used by the
            ' statistics.
            For chan_count = 0 To 7
                If log_chan(chan_count) = -1 Then
                    For count = 0 To block_size
                        trans_buffers(buff + 1, chan_count, count) = trans_buffers(buff, chan_count, count)
                    Next count
                End If
            Next chan_count
        Next buff

        For chan_count = 0 To 7
            For count = 0 To block_size
                ' The newest second always lands in slot 0, for all eight channels, whether logged
                ' or not.
                trans_buffers(0, chan_count, count) = onesec_buffer(chan_count, count)
            Next count
        Next chan_count


        ' Cycles 0 to 9 independently of the shift above: 9 becomes 10, then wraps to 0.
        transbuffer_no = transbuffer_no + 1
        If transbuffer_no > 9 Then
            transbuffer_no = 0
        End If

        'allocate mean/block
        For chan_count = 0 To 7
            If log_chan(chan_count) = -1 Then
                ' sec_count was already incremented, so this second goes in column sec_count - 1.
                ' mean_chan is 1-based, hence chan_count + 1. The arc sums accumulate here and are
                ' divided later by calc_meanarc and the calc_meanarc* routines.
                mean_data(chan_count, sec_count - 1) = mean_chan(chan_count + 1)
                mean_arc(chan_count, arc_count - 1) = mean_arc(chan_count, arc_count - 1) + mean_chan(chan_count + 1)
                ' RMS values are stored and summed only in AC mode, and pulse peak/background
                ' values only in pulsed mode; otherwise those slots keep their previous contents.
                If process_ac = TRUE Then
                    rms_data(chan_count, sec_count - 1) = rms_chan(chan_count + 1)
                    rms_arc(chan_count, arc_count - 1) = rms_arc(chan_count, arc_count - 1) + rms_chan(chan_count + 1)
                End If
                If process_pulsed = TRUE Then
                    mean_pklev(chan_count, sec_count - 1) = pkchan(chan_count + 1)
                    mean_bklev(chan_count, sec_count - 1) = bkchan(chan_count + 1)
                    mean_pktime(chan_count, sec_count - 1) = pktime(chan_count + 1)
                    mean_bktime(chan_count, sec_count - 1) = bktime(chan_count + 1)
                    mean_arcpklev(chan_count, arc_count - 1) = mean_arcpklev(chan_count, arc_count - 1) + pkchan(chan_count + 1)
                    mean_arcbklev(chan_count, arc_count - 1) = mean_arcbklev(chan_count, arc_count - 1) + bkchan(chan_count + 1)
                    mean_arcpktime(chan_count, arc_count - 1) = mean_arcpktime(chan_count, arc_count - 1) + pktime(chan_count + 1)
                    mean_arcbktime(chan_count, arc_count - 1) = mean_arcbktime(chan_count, arc_count - 1) + bktime(chan_count + 1)
                End If
            End If
        Next chan_count
    End Sub

    'transient buffer storage - in use
    '	  ****************************************************************************

    Sub display_arcduration()
        Select Case displaymode
            Case 0
                ' duration is shown divided by 10 with an "s" suffix, so 125 displays as 12.5s.
                lbl_duration.Text = "DURATION: " + CStr(duration / 10) + "s"
            Case 1
                lbl_durationgrf.Text = CStr(duration / 10) + "s"
            Case 2
                lbl_durationgrf.Text = CStr(duration / 10) + "s"
        End Select

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Computes a mean-absolute value for each logged channel into mean_chan(1 to 8). type -1
    ''' averages only the first 20 samples, any other value averages block_size samples. Positive
    ''' samples are added as they are and others are negated, so zero adds nothing. Unlogged
    ''' channels and mean_chan(0) stay 0.
    ''' </summary>
    Sub calc_means(ByVal type As Short)
        Dim speccount As Integer

        If type = -1 Then
            speccount = 20
        Else
            speccount = block_size
        End If

        Dim count As Integer
        For count = 0 To 8
            mean_chan(count) = 0
        Next count

        ' v1.0.75
        If log_chan1 Then
            For count = 0 To (speccount - 1)
                If onesec_buffer(0, count) > 0 Then
                    mean_chan(1) = mean_chan(1) + onesec_buffer(0, count)
                Else
                    mean_chan(1) = mean_chan(1) + (onesec_buffer(0, count) * -1)
                End If
            Next count
            mean_chan(1) = mean_chan(1) / speccount

            ' Channel 1 means below 1 are forced to 0. Channel 2 uses a threshold of 2 below;
            ' channels 3 to 8 are not clamped.
            If mean_chan(1) < 1 Then
                mean_chan(1) = 0
            End If
        End If

        If log_chan2 Then
            ' v1.0.75
            For count = 0 To (speccount - 1)
                If onesec_buffer(1, count) > 0 Then
                    mean_chan(2) = mean_chan(2) + onesec_buffer(1, count)
                Else
                    mean_chan(2) = mean_chan(2) + (onesec_buffer(1, count) * -1)
                End If
            Next count
            mean_chan(2) = mean_chan(2) / speccount
            ' For example, a channel-2 mean of 1.5 is stored as 0.
            If mean_chan(2) < 2 Then
                mean_chan(2) = 0
            End If
        End If

        If log_chan3 Then
            ' v1.0.75
            For count = 0 To (speccount - 1)
                If onesec_buffer(2, count) > 0 Then
                    mean_chan(3) = mean_chan(3) + onesec_buffer(2, count)
                Else
                    mean_chan(3) = mean_chan(3) + (onesec_buffer(2, count) * -1)
                End If
            Next count
            mean_chan(3) = mean_chan(3) / speccount
        End If

        If log_chan4 Then
            For count = 0 To (speccount - 1)
                If onesec_buffer(3, count) > 0 Then
                    mean_chan(4) = mean_chan(4) + onesec_buffer(3, count)
                Else
                    mean_chan(4) = mean_chan(4) + (onesec_buffer(3, count) * -1)
                End If
            Next count
            mean_chan(4) = mean_chan(4) / speccount
        End If

        If log_chan5 Then
            ' v1.0.75
            For count = 0 To (speccount - 1)
                If onesec_buffer(4, count) > 0 Then
                    mean_chan(5) = mean_chan(5) + onesec_buffer(4, count)
                Else
                    mean_chan(5) = mean_chan(5) + (onesec_buffer(4, count) * -1)
                End If
            Next count
            mean_chan(5) = mean_chan(5) / speccount
        End If

        If log_chan6 Then
            ' v1.0.75
            For count = 0 To (speccount - 1)
                If onesec_buffer(5, count) > 0 Then
                    mean_chan(6) = mean_chan(6) + onesec_buffer(5, count)
                Else
                    mean_chan(6) = mean_chan(6) + (onesec_buffer(5, count) * -1)
                End If
            Next count
            mean_chan(6) = mean_chan(6) / speccount
        End If

        If log_chan7 Then
            For count = 0 To (speccount - 1)
                If onesec_buffer(6, count) > 0 Then
                    mean_chan(7) = mean_chan(7) + onesec_buffer(6, count)
                Else
                    mean_chan(7) = mean_chan(7) + (onesec_buffer(6, count) * -1)
                End If
            Next count
            mean_chan(7) = mean_chan(7) / speccount
        End If

        If log_chan8 Then
            For count = 0 To (speccount - 1)
                If onesec_buffer(7, count) > 0 Then
                    mean_chan(8) = mean_chan(8) + onesec_buffer(7, count)
                Else
                    mean_chan(8) = mean_chan(8) + (onesec_buffer(7, count) * -1)
                End If
            Next count
            mean_chan(8) = mean_chan(8) / speccount
        End If


    End Sub

    ''' <summary>
    ''' Computes the root-mean-square of each logged channel's block into rms_chan(1 to 8): square
    ''' each sample, divide the sum by block_size, take the square root. For samples 3 and -4 with
    ''' block_size 2, that is sqrt(25 / 2), about 3.54. Unlike calc_means this always uses
    ''' block_size.
    ''' </summary>
    Sub calc_rms()
        Dim count As Integer
        For count = 0 To 8
            rms_chan(count) = 0
        Next count

        If log_chan1 Then
            For count = 0 To (block_size - 1)
                rms_chan(1) = rms_chan(1) + (onesec_buffer(0, count) * onesec_buffer(0, count))
            Next count
            rms_chan(1) = rms_chan(1) / block_size
            rms_chan(1) = Math.Sqrt(rms_chan(1))
        End If

        If log_chan2 Then
            For count = 0 To (block_size - 1)
                rms_chan(2) = rms_chan(2) + (onesec_buffer(1, count) * onesec_buffer(1, count))
            Next count
            rms_chan(2) = rms_chan(2) / block_size
            rms_chan(2) = Math.Sqrt(rms_chan(2))
        End If

        If log_chan3 Then
            For count = 0 To (block_size - 1)
                rms_chan(3) = rms_chan(3) + (onesec_buffer(2, count) * onesec_buffer(2, count))
            Next count
            rms_chan(3) = rms_chan(3) / block_size
            rms_chan(3) = Math.Sqrt(rms_chan(3))
        End If

        If log_chan4 Then
            For count = 0 To (block_size - 1)
                rms_chan(4) = rms_chan(4) + (onesec_buffer(3, count) * onesec_buffer(3, count))
            Next count
            rms_chan(4) = rms_chan(4) / block_size
            rms_chan(4) = Math.Sqrt(rms_chan(4))
        End If

        If log_chan5 Then
            For count = 0 To (block_size - 1)
                rms_chan(5) = rms_chan(5) + (onesec_buffer(4, count) * onesec_buffer(4, count))
            Next count
            rms_chan(5) = rms_chan(5) / block_size
            rms_chan(5) = Math.Sqrt(rms_chan(5))
        End If

        If log_chan6 Then
            For count = 0 To (block_size - 1)
                rms_chan(6) = rms_chan(6) + (onesec_buffer(5, count) * onesec_buffer(5, count))
            Next count
            rms_chan(6) = rms_chan(6) / block_size
            rms_chan(6) = Math.Sqrt(rms_chan(6))
        End If

        If log_chan7 Then
            For count = 0 To (block_size - 1)
                rms_chan(7) = rms_chan(7) + (onesec_buffer(6, count) * onesec_buffer(6, count))
            Next count
            rms_chan(7) = rms_chan(7) / block_size
            rms_chan(7) = Math.Sqrt(rms_chan(7))
        End If

        If log_chan8 Then
            For count = 0 To (block_size - 1)
                rms_chan(8) = rms_chan(8) + (onesec_buffer(7, count) * onesec_buffer(7, count))
            Next count
            rms_chan(8) = rms_chan(8) / block_size
            rms_chan(8) = Math.Sqrt(rms_chan(8))
        End If

    End Sub

    'transient buffer storage - in use
    '	********************************************
    Sub do_calc_endofarcstats()
        ' Finishes an arc: timestamps it, settles its durations and turns its sums into means. The
        ' statistics and save at the end run even when arc_count is 0.
        Dim secondstr As String

        If arc_count > 0 Then
            ' Pads the seconds to two digits, so 7 becomes "07" before being appended to timestr.
            If Second(Now) > 9 Then
                secondstr = CStr(Second(Now))
            Else
                secondstr = "0" + CStr(Second(Now))
            End If
            date_completed = datestr
            time_completed = timestr + ":" + secondstr

            ' do_calcarcdur runs only in the graph display modes, and before the duration
            ' adjustment that follows.
            If displaymode > 0 Then
                do_calcarcdur()
            End If

            do_adjustrealarcduration()

            If displaymode > 1 Then
                ' Above mode 1 the real duration comes from tmdiffmsecs, rounded to one decimal
                ' place: 12345 ms gives 12.345 s, then 123.45, then CLng 123, then 12.3. Otherwise
                ' it is duration / 10.
                arc_duration_real(arc_count - 1) = CLng(CType(tmdiffmsecs / 1000, Single) * 10) / 10
            Else
                arc_duration_real(arc_count - 1) = duration / 10
            End If


            ' store arc details and old arc details
            dblock_count(arc_count) = sec_count
            ' arc_durationmax is replaced only when this arc's second count is smaller, so it
            ' holds the lowest count seen.
            If arc_duration(arc_count - 1) < arc_durationmax Then
                arc_durationmax = arc_duration(arc_count - 1)
            End If
            ' The arc sums become means here, after the arc's last per-second update; the pulse
            ' means follow only in pulsed mode.
            calc_meanarc()
            If process_pulsed = TRUE Then
                calc_meanarcpklev()
                calc_meanarcbklev()
                calc_meanarcpktime()
                calc_meanarcbktime()
            End If

        End If
        ' end of arc
        form_procdone.do_calcstats()
        ' Saving follows form_procdone.do_calcstats, and just_stopped is cleared only after both
        ' have finished.
        do_savestdtodisk()
        just_stopped = False
    End Sub

    Sub do_savestdtodisk()
        ' Writes headers 0, 1 and 3, then the standard and ten-block data. The transient header
        ' and blocks are written only in save_option 2, the same mode in which do_updatenewstats
        ' keeps raw blocks.
        do_datasaveheader(0)
        do_datasaveheader(1)
        do_datasaveheader(3)
        do_savestandard()
        do_save10block()
        If save_option = 2 Then
            do_datasaveheader(2)
            do_savetransientblocks()
        End If

    End Sub


End Class
