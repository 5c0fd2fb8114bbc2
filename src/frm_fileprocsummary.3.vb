' Shows the summary of a processed file in two modes: a whole-procedure view and a per-arc view.
' Within either mode the user can switch between main data and pulse data, and between channels
' 1-4 and 5-8. Shared flags hold the state, with -1 meaning on: indview selects per-arc mode,
' show_pulsed the pulse group and dispch14 the channel 1-4 half, while disp_arc is the zero-based
' arc shown. The toggle routines flip their flag and redraw, so callers preset a flag to the
' opposite of the state they want before calling. Label values come from arrays indexed by
' (channel 0-7, arc), and returning hands control back to form_analysis1 with its view counters
' reset.
Partial Public Class frm_fileprocsummary
    Inherits System.Windows.Forms.Form

#Region "Display Channels 5 - 8 in Individual Arc Mode"

    ''' <summary>
    ''' Fills the four shared column labels with channels 5-8 (indices 4-7) of arc disp_arc, so the
    ''' same labels serve both channel halves. CLng(x * 10) / 10 rounds to one decimal: 12.37 gives
    ''' 123.7, then 124, then 12.4. The second column rounds to a whole number and the third to two
    ''' decimals. CLng rounds halves to even, so 0.25 gives 2.5, then 2, then 0.2.
    ''' </summary>
    Sub display_chans58arc()
        lbl_hdrch15.Text = file_chname5
        lbl_hdrch26.Text = file_chname6
        lbl_hdrch37.Text = file_chname7
        lbl_hdrch48.Text = file_chname8
        lbl_avg15.Text = CLng(file_meanarc(4, disp_arc) * 10) / 10
        lbl_avg26.Text = CLng(file_meanarc(5, disp_arc))
        lbl_avg37.Text = CLng(file_meanarc(6, disp_arc) * 100) / 100
        lbl_avg48.Text = CLng(file_meanarc(7, disp_arc) * 10) / 10
        lbl_pklev15.Text = CLng(file_meanarcpklev(4, disp_arc) * 10) / 10
        lbl_pklev26.Text = CLng(file_meanarcpklev(5, disp_arc))
        lbl_pklev37.Text = CLng(file_meanarcpklev(6, disp_arc) * 100) / 100
        lbl_pklev48.Text = CLng(file_meanarcpklev(7, disp_arc) * 10) / 10
        lbl_bklev15.Text = CLng(file_meanarcbklev(4, disp_arc) * 10) / 10
        lbl_bklev26.Text = CLng(file_meanarcbklev(5, disp_arc))
        lbl_bklev37.Text = CLng(file_meanarcbklev(6, disp_arc) * 100) / 100
        lbl_bklev48.Text = CLng(file_meanarcbklev(7, disp_arc) * 10) / 10
        lbl_pktime15.Text = CLng(file_meanarcpktime(4, disp_arc) * 100) / 100
        lbl_pktime26.Text = CLng(file_meanarcpktime(5, disp_arc) * 100) / 100
        lbl_pktime37.Text = CLng(file_meanarcpktime(6, disp_arc) * 100) / 100
        lbl_pktime48.Text = CLng(file_meanarcpktime(7, disp_arc) * 100) / 100
        lbl_bktime15.Text = CLng(file_meanarcbktime(4, disp_arc) * 100) / 100
        lbl_bktime26.Text = CLng(file_meanarcbktime(5, disp_arc) * 100) / 100
        lbl_bktime37.Text = CLng(file_meanarcbktime(6, disp_arc) * 100) / 100
        lbl_bktime48.Text = CLng(file_meanarcbktime(7, disp_arc) * 100) / 100
        ' Multiplying and dividing by 10 without CLng leaves the duration unrounded.
        lbl_arcduration2.Text = file_arcduration(disp_arc) * 10 / 10
    End Sub

#End Region

#Region "Display Channels 1 - 4 in Individual Arc Mode"

    ''' <summary>
    ''' Same layout and per-column rounding as display_chans58arc, but for channels 1-4 (indices
    ''' 0-3).
    ''' </summary>
    Sub display_chans14arc()
        lbl_hdrch15.Text = file_chname1
        lbl_hdrch26.Text = file_chname2
        lbl_hdrch37.Text = file_chname3
        lbl_hdrch48.Text = file_chname4
        lbl_avg15.Text = CLng(file_meanarc(0, disp_arc) * 10) / 10
        lbl_avg26.Text = CLng(file_meanarc(1, disp_arc))
        lbl_avg37.Text = CLng(file_meanarc(2, disp_arc) * 100) / 100
        lbl_avg48.Text = CLng(file_meanarc(3, disp_arc) * 10) / 10
        lbl_pklev15.Text = CLng(file_meanarcpklev(0, disp_arc) * 10) / 10
        lbl_pklev26.Text = CLng(file_meanarcpklev(1, disp_arc))
        lbl_pklev37.Text = CLng(file_meanarcpklev(2, disp_arc) * 100) / 100
        lbl_pklev48.Text = CLng(file_meanarcpklev(3, disp_arc) * 10) / 10
        lbl_bklev15.Text = CLng(file_meanarcbklev(0, disp_arc) * 10) / 10
        lbl_bklev26.Text = CLng(file_meanarcbklev(1, disp_arc))
        lbl_bklev37.Text = CLng(file_meanarcbklev(2, disp_arc) * 100) / 100
        lbl_bklev48.Text = CLng(file_meanarcbklev(3, disp_arc) * 10) / 10
        lbl_pktime15.Text = CLng(file_meanarcpktime(0, disp_arc) * 100) / 100
        lbl_pktime26.Text = CLng(file_meanarcpktime(1, disp_arc) * 100) / 100
        lbl_pktime37.Text = CLng(file_meanarcpktime(2, disp_arc) * 100) / 100
        lbl_pktime48.Text = CLng(file_meanarcpktime(3, disp_arc) * 100) / 100
        lbl_bktime15.Text = CLng(file_meanarcbktime(0, disp_arc) * 100) / 100
        lbl_bktime26.Text = CLng(file_meanarcbktime(1, disp_arc) * 100) / 100
        lbl_bktime37.Text = CLng(file_meanarcbktime(2, disp_arc) * 100) / 100
        lbl_bktime48.Text = CLng(file_meanarcbktime(3, disp_arc) * 100) / 100
        lbl_arcduration2.Text = file_arcduration(disp_arc) * 10 / 10
    End Sub

#End Region

    Private Sub cmd_chs5to8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_chs5to8.Click
        Call do_dispch14()
    End Sub

    ''' <summary>
    ''' Flips between the channel halves: dispch14 = -1 means channels 1-4 are on screen. A call
    ''' from that state shows 5-8, and the button names the half it will switch to next. Presetting
    ''' dispch14 = 0 before calling therefore always lands on channels 1-4.
    ''' </summary>
    Sub do_dispch14()
        ' indview selects which set of display routines fills the shared labels, so it must
        ' already hold the wanted mode when this runs.
        If indview = -1 Then
            If dispch14 = -1 Then
                dispch14 = 0
                Call display_chans58arc()
                cmd_chs5to8.Text = "CHANS 1-4"
            Else
                dispch14 = -1
                Call display_chans14arc()
                cmd_chs5to8.Text = "CHANS 5-8"
            End If

        Else
            If dispch14 = -1 Then
                dispch14 = 0
                Call display_chans58proc()
                cmd_chs5to8.Text = "CHANS 1-4"
            Else
                dispch14 = -1
                Call display_chans14proc()
                cmd_chs5to8.Text = "CHANS 5-8"
            End If
        End If
    End Sub


    Private Sub cmd_viewpulse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_viewpulse.Click
        Call do_showpulsed()
    End Sub

    ''' <summary>
    ''' Toggles between the pulse and main groups, keeping exactly one visible. Presetting
    ''' show_pulsed = -1 before calling ends on main data, and presetting 0 ends on pulse data.
    ''' </summary>
    Sub do_showpulsed()
        If show_pulsed = 0 Then
            show_pulsed = -1
            group_pulsedata.Visible = True
            group_maindata.Visible = False
            cmd_viewpulse.Text = "Main Data.."
        Else
            show_pulsed = 0
            group_pulsedata.Visible = False
            group_maindata.Visible = True
            cmd_viewpulse.Text = "Pulse Data.."
        End If
    End Sub

    Private Sub cmd_returntolog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_returntolog.Click
        Call returntoanalysis()
    End Sub

#Region "Return to Analysis Form subroutine"

    ''' <summary>
    ''' Puts form_analysis1 back into view mode 1 and updates its mode captions through its modetype
    ''' table before showing it and hiding this form.
    ''' </summary>
    Sub returntoanalysis()
        aview_mode = 1
        aview_mode_selected = 1
        form_analysis1.lbl_viewoption.Text = form_analysis1.modetype(aview_mode)
        form_analysis1.lbl_messagegrf.Text = form_analysis1.modetype(aview_mode)
        form_analysis1.lbl_viewoption.Text = form_analysis1.modetype(aview_mode)
        form_analysis1.lbl_messagegrf.Text = form_analysis1.modetype(aview_mode)
        form_analysis1.cmd_optionnext.Enabled = True
        form_analysis1.cmd_optionprev.Enabled = True
        form_analysis1.cmd_prevmode.Enabled = True
        form_analysis1.cmd_prevmode.Enabled = True
        ' The block and arc counters are reset before display_config and do_dispnewdata run, so
        ' the analysis form redraws from the first block and arc.
        disp_block = 0
        disp_arcno = 1
        arc_block = 0
        Call form_analysis1.display_config()
        Call form_analysis1.do_dispnewdata()
        form_analysis1.Show()
        Me.Hide()
    End Sub
#End Region

    Private Sub cmd_indview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_indview.Click
        ' In this branch per-arc mode is on, so the click switches to the procedure summary.
        If indview = -1 Then
            cmd_indview.Text = "VIEW INDIVIDUAL ARC SUMMARY"
            indview = 0
            cmd_nextarc.Visible = False
            cmd_prevarc.Visible = False
            lbl_arcno.Visible = False
            lbl_failures.Text = "TOTAL FAILURES:"
            ' Together with show_pulsed = -1 this forces main data, and dispch14 = 0 forces
            ' channels 1-4, both through the procedure routines because indview is already 0.
            show_pulsed = -1
            Call do_showpulsed()
            dispch14 = 0
            Call do_dispch14()
            Call do_dispprocresults()
        Else
            cmd_indview.Text = "VIEW PROCEDURE SUMMARY"
            indview = -1
            ' With a single arc the next button stays hidden. cmd_prevarc is left as it is because
            ' the view starts at the first arc.
            If file_arccount > 1 Then
                cmd_nextarc.Visible = True
            End If
            lbl_arcno.Text = "ARC: 1"
            ' indview and disp_arc are set before do_dispch14 and do_indviewmain, which read them
            ' to choose the arc routines and the arc.
            disp_arc = 0
            lbl_arcno.Visible = True
            lbl_failures.Text = "TOTAL FAILURES (ARC 1):"
            show_pulsed = -1
            Call do_showpulsed()
            dispch14 = 0
            Call do_dispch14()
            Call do_indviewmain()
        End If

    End Sub

    ''' <summary>
    ''' Draws the per-arc main panel for arc disp_arc: the average for each of the eight channels,
    ''' red and orange failure counts per channel, and the arc totals. Channel 2's average is
    ''' rounded to a whole number and channel 3's to two decimals, while the rest use one decimal.
    ''' </summary>
    Sub do_indviewmain()
        lbl_average1.Text = CLng(file_meanarc(0, disp_arc) * 10) / 10
        lbl_average2.Text = CLng(file_meanarc(1, disp_arc))
        lbl_average3.Text = CLng(file_meanarc(2, disp_arc) * 100) / 100
        lbl_average4.Text = CLng(file_meanarc(3, disp_arc) * 10) / 10
        lbl_average5.Text = CLng(file_meanarc(4, disp_arc) * 10) / 10
        lbl_average6.Text = CLng(file_meanarc(5, disp_arc) * 10) / 10
        lbl_average7.Text = CLng(file_meanarc(6, disp_arc) * 10) / 10
        lbl_average8.Text = CLng(file_meanarc(7, disp_arc) * 10) / 10
        lbl_arcduration.Text = file_arcduration(disp_arc) * 10 / 10
        lbl_failuresred1.Text = file_failuresred(0, disp_arc)
        lbl_failuresred2.Text = file_failuresred(1, disp_arc)
        lbl_failuresred3.Text = file_failuresred(2, disp_arc)
        lbl_failuresred4.Text = file_failuresred(3, disp_arc)
        lbl_failuresred5.Text = file_failuresred(4, disp_arc)
        lbl_failuresred6.Text = file_failuresred(5, disp_arc)
        lbl_failuresred7.Text = file_failuresred(6, disp_arc)
        lbl_failuresred8.Text = file_failuresred(7, disp_arc)
        lbl_failuresorange1.Text = file_failuresorange(0, disp_arc)
        lbl_failuresorange2.Text = file_failuresorange(1, disp_arc)
        lbl_failuresorange3.Text = file_failuresorange(2, disp_arc)
        lbl_failuresorange4.Text = file_failuresorange(3, disp_arc)
        lbl_failuresorange5.Text = file_failuresorange(4, disp_arc)
        lbl_failuresorange6.Text = file_failuresorange(5, disp_arc)
        lbl_failuresorange7.Text = file_failuresorange(6, disp_arc)
        lbl_failuresorange8.Text = file_failuresorange(7, disp_arc)
        lbl_totalfailsred.Text = file_failuresredarc(disp_arc)
        lbl_totalfailsorange.Text = file_failuresorangearc(disp_arc)
        ' The & operator binds looser than +, so disp_arc + 1 is added first. disp_arc 2 gives
        ' "ARC 3", turning the zero-based index into the arc number shown.
        lbl_failures.Text = "TOTAL FAILURES (ARC " & disp_arc + 1 & "):"
        ' For files with pulsed processing the form returns to main data. It refills the channel
        ' 1-4 labels directly instead of toggling, so the labels always show the current arc
        ' whatever half was on screen before.
        If file_processpulsed = -1 Then
            show_pulsed = 0
            group_pulsedata.Visible = False
            group_maindata.Visible = True
            cmd_viewpulse.Text = "Pulse Data.."
            dispch14 = -1
            Call display_chans14arc()
            lbl_arcduration2.Text = file_arcduration(disp_arc) * 10 / 10
        End If
    End Sub

    Private Sub cmd_prevarc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_prevarc.Click
        ' The decrement is guarded so disp_arc never goes below 0. Stepping back always leaves a
        ' later arc, so the next button reappears.
        If disp_arc > 0 Then
            disp_arc = disp_arc - 1
            cmd_nextarc.Visible = True
        End If
        ' On reaching the first arc the back button is hidden.
        If disp_arc = 0 Then
            cmd_prevarc.Visible = False
        End If
        lbl_arcno.Text = "ARC: " & disp_arc + 1
        ' In pulse view the main labels are redrawn too and the pulse view is kept, restarting at
        ' channels 1-4. Otherwise do_indviewmain redraws the main labels.
        If show_pulsed = -1 Then
            Call do_indviewmain()
            show_pulsed = 0
            Call do_showpulsed()
            dispch14 = 0
            Call do_dispch14()
        Else
            Call do_indviewmain()
        End If
    End Sub

    Private Sub cmd_nextarc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_nextarc.Click
        ' Moves forward only while another arc exists. With file_arccount = 3, disp_arc 1 becomes
        ' 2, which equals 3 - 1, so the next button is hidden.
        If disp_arc < file_arccount - 1 Then
            disp_arc = disp_arc + 1
            cmd_prevarc.Visible = True
        End If
        If disp_arc = file_arccount - 1 Then
            cmd_nextarc.Visible = False
        End If
        lbl_arcno.Text = "ARC: " & disp_arc + 1
        ' do_indviewmain may switch to main data when file_processpulsed = -1, which is why
        ' show_pulsed is then set to 0. That way do_showpulsed flips it back to -1 and shows the
        ' pulse group again, and dispch14 = 0 makes do_dispch14 draw channels 1-4 for the new arc.
        If show_pulsed = -1 Then
            Call do_indviewmain()
            show_pulsed = 0
            Call do_showpulsed()
            dispch14 = 0
            Call do_dispch14()
        Else
            Call do_indviewmain()
        End If
    End Sub

End Class
