' Edits per-channel alarm settings on the alarm setup form: the second-alarm maximum for channels
' 6 to 8, and whether alarms are on for channels 1 to 8. Each max box follows one cycle. On
' GotFocus it records the edit kind in edit_type, saves the current text in text_prev and is
' highlighted. On Enter or on losing focus its text is checked and written into chan_alarm2max,
' limited by chan_gain above and by chan_alarm2min below for that channel. Every handler here that
' reacts to the user does nothing unless proc_editmode is True, while the public toggle routines
' check no mode themselves.
Imports System
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Data.OleDb
Imports System.Windows.Forms
Partial Public Class frm_setalarms
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Commits the channel 6 alarm 2 maximum when Enter is pressed. Other keys are not handled
    ''' here, so they reach the text box as normal typing.
    ''' </summary>
    Private Sub txt_alarm2maxch6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2maxch6.KeyPress
        ' Outside edit mode the key is left alone and no stored value changes.
        If (proc_editmode <> True) Then
            Exit Sub
        End If

        If e.KeyChar = ChrW(Keys.Enter) Then

            ' Non-numeric text is replaced with the stored maximum, so the box and
            ' chan_alarm2max(6) agree again before returning.
            If IsNumeric(txt_alarm2maxch6.Text) = False Then
                txt_alarm2maxch6.Text = chan_alarm2max(6)
                Call do_sayinvalid()
                Exit Sub
            End If

            ' The value is stored first and then bounded. With gain 10 and min 2, an entry of 12
            ' becomes 10 and the handler returns, so the minimum test is not reached on that path.
            ' An entry of 1 becomes 2 and triggers do_saymax(2).
            chan_alarm2max(6) = CDbl(txt_alarm2maxch6.Text)
            ' The gain check comes first. When it fires, the box shows the gain and no message
            ' routine is called.
            If chan_alarm2max(6) > chan_gain(6) Then
                chan_alarm2max(6) = chan_gain(6)
                txt_alarm2maxch6.Text = chan_gain(6)
                Exit Sub
            End If
            ' A maximum below the alarm 2 minimum is raised to equal that minimum, so the two
            ' limits never cross for an entry within gain.
            If chan_alarm2max(6) < chan_alarm2min(6) Then
                chan_alarm2max(6) = chan_alarm2min(6)
                txt_alarm2maxch6.Text = chan_alarm2max(6)
                Call do_saymax(2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same checks as the Enter path when the box loses focus. Every path then ends at
    ''' done, so the highlight is always reset.
    ''' </summary>
    Private Sub txt_alarm2maxch6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch6.LostFocus
        If (proc_editmode <> True) Then
            Exit Sub
        End If

        ' GoTo done is used instead of Exit Sub here so that the back colour is still restored
        ' after invalid input.
        If IsNumeric(txt_alarm2maxch6.Text) = False Then
            txt_alarm2maxch6.Text = chan_alarm2max(6)
            Call do_sayinvalid()
            GoTo done
        End If

        ' Same bounding order as the Enter path: first capped at chan_gain(6), then raised to
        ' chan_alarm2min(6) if below it.
        chan_alarm2max(6) = CDbl(txt_alarm2maxch6.Text)
        If chan_alarm2max(6) > chan_gain(6) Then
            chan_alarm2max(6) = chan_gain(6)
            txt_alarm2maxch6.Text = chan_gain(6)
            GoTo done
        End If
        If chan_alarm2max(6) < chan_alarm2min(6) Then
            chan_alarm2max(6) = chan_alarm2min(6)
            txt_alarm2maxch6.Text = chan_alarm2max(6)
            Call do_saymax(2)
        End If
done:
        ' SandyBrown marks a box that is not being edited, undoing the DarkOrange set on GotFocus.
        txt_alarm2maxch6.BackColor = Color.SandyBrown
    End Sub

    ''' <summary>
    ''' edit_type is set before the edit-mode test, so focus on this box records setalarm2max6 even
    ''' when editing is off.
    ''' </summary>
    Private Sub txt_alarm2maxch6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch6.GotFocus
        edit_type = pelrevex460name.setalarm2max6
        If proc_editmode <> True Then
            Exit Sub
        End If
        ' text_prev keeps the text as it was on entering the box, taken before any change by
        ' KeyPress or LostFocus.
        text_prev = txt_alarm2maxch6.Text
        txt_alarm2maxch6.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Channel 7 counterpart of the Enter handler, using index 7 of chan_alarm2max, chan_gain and
    ''' chan_alarm2min.
    ''' </summary>
    Private Sub txt_alarm2maxch7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2maxch7.KeyPress
        If (proc_editmode <> True) Then
            Exit Sub
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then

            ' Invalid text is put back to the stored value, leaving chan_alarm2max(7) unchanged.
            If IsNumeric(txt_alarm2maxch7.Text) = False Then
                txt_alarm2maxch7.Text = chan_alarm2max(7)
                Call do_sayinvalid()
                Exit Sub
            End If

            ' Worked case: gain 5, min 1, entry 3 is kept as it is. An entry of 0.5 is raised to 1
            ' and reported through do_saymax(2).
            chan_alarm2max(7) = CDbl(txt_alarm2maxch7.Text)
            If chan_alarm2max(7) > chan_gain(7) Then
                chan_alarm2max(7) = chan_gain(7)
                txt_alarm2maxch7.Text = chan_gain(7)
                Exit Sub
            End If
            ' Reached only when the entry did not exceed the gain.
            If chan_alarm2max(7) < chan_alarm2min(7) Then
                chan_alarm2max(7) = chan_alarm2min(7)
                txt_alarm2maxch7.Text = chan_alarm2max(7)
                Call do_saymax(2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 7 leave handler. Like channel 6, every branch falls through to done for the colour
    ''' reset.
    ''' </summary>
    Private Sub txt_alarm2maxch7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch7.LostFocus
        If (proc_editmode <> True) Then
            Exit Sub
        End If

        If IsNumeric(txt_alarm2maxch7.Text) = False Then
            txt_alarm2maxch7.Text = chan_alarm2max(7)
            Call do_sayinvalid()
            GoTo done
        End If

        ' The number entered is stored before bounding, so chan_alarm2max(7) briefly holds the
        ' unbounded value until the checks below replace it.
        chan_alarm2max(7) = CDbl(txt_alarm2maxch7.Text)
        If chan_alarm2max(7) > chan_gain(7) Then
            chan_alarm2max(7) = chan_gain(7)
            txt_alarm2maxch7.Text = chan_gain(7)
            GoTo done
        End If
        If chan_alarm2max(7) < chan_alarm2min(7) Then
            chan_alarm2max(7) = chan_alarm2min(7)
            txt_alarm2maxch7.Text = chan_alarm2max(7)
            Call do_saymax(2)
        End If
' Reached on every path except the edit-mode exit at the top.
done:
        txt_alarm2maxch7.BackColor = Color.SandyBrown
    End Sub

    ''' <summary>
    ''' Records setalarm2max7 as the current edit kind whether or not edit mode is on.
    ''' </summary>
    Private Sub txt_alarm2maxch7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch7.GotFocus
        edit_type = pelrevex460name.setalarm2max7
        If proc_editmode <> True Then
            Exit Sub
        End If
        ' The saved text lets other code compare with or restore the value shown before editing
        ' began.
        text_prev = txt_alarm2maxch7.Text
        txt_alarm2maxch7.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Channel 8 Enter handler, with the same order: numeric test, gain cap, then minimum floor.
    ''' </summary>
    Private Sub txt_alarm2maxch8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2maxch8.KeyPress
        If (proc_editmode <> True) Then
            Exit Sub
        End If

        If e.KeyChar = ChrW(Keys.Enter) Then

            If IsNumeric(txt_alarm2maxch8.Text) = False Then
                txt_alarm2maxch8.Text = chan_alarm2max(8)
                Call do_sayinvalid()
                Exit Sub
            End If

            ' Assigning the Double back to Text shows it in its default string form, so an entry
            ' such as 007 is displayed as 7 after a clamp.
            chan_alarm2max(8) = CDbl(txt_alarm2maxch8.Text)
            If chan_alarm2max(8) > chan_gain(8) Then
                chan_alarm2max(8) = chan_gain(8)
                txt_alarm2maxch8.Text = chan_gain(8)
                Exit Sub
            End If
            If chan_alarm2max(8) < chan_alarm2min(8) Then
                chan_alarm2max(8) = chan_alarm2min(8)
                txt_alarm2maxch8.Text = chan_alarm2max(8)
                Call do_saymax(2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 8 leave handler, matching the channel 6 and 7 logic index for index.
    ''' </summary>
    Private Sub txt_alarm2maxch8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch8.LostFocus
        If (proc_editmode <> True) Then
            Exit Sub
        End If

        If IsNumeric(txt_alarm2maxch8.Text) = False Then
            txt_alarm2maxch8.Text = chan_alarm2max(8)
            Call do_sayinvalid()
            GoTo done
        End If

        chan_alarm2max(8) = CDbl(txt_alarm2maxch8.Text)
        ' A value above chan_gain(8) is capped and the handler jumps to done without checking the
        ' minimum.
        If chan_alarm2max(8) > chan_gain(8) Then
            chan_alarm2max(8) = chan_gain(8)
            txt_alarm2maxch8.Text = chan_gain(8)
            GoTo done
        End If

        If chan_alarm2max(8) < chan_alarm2min(8) Then
            chan_alarm2max(8) = chan_alarm2min(8)
            txt_alarm2maxch8.Text = chan_alarm2max(8)
            Call do_saymax(2)
        End If
done:
        txt_alarm2maxch8.BackColor = Color.SandyBrown
    End Sub

    Private Sub txt_alarm2maxch8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch8.GotFocus
        ' Focus on this box sets edit_type to setalarm2max8 before edit mode is tested.
        edit_type = pelrevex460name.setalarm2max8
        If proc_editmode <> True Then
            Exit Sub
        End If
        text_prev = txt_alarm2maxch8.Text
        txt_alarm2maxch8.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' The button only works in edit mode. Toggling itself lives in do_ch1alarmset so it can be
    ''' called without a click.
    ''' </summary>
    Private Sub cmd_ch1alarmset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ch1alarmset.Click
        If proc_editmode <> True Then
            Exit Sub
        End If
        Call do_ch1alarmset()
    End Sub

    ''' <summary>
    ''' Flips alarms_on(1) and brings the label and group box in line with it. Calling it twice
    ''' returns to the starting state.
    ''' </summary>
    Public Sub do_ch1alarmset()

        ' Disabling also disables group_ch1alarms, so its child inputs cannot take focus or input
        ' until alarms are turned back on.
        If alarms_on(1) = True Then
            alarms_on(1) = False
            lbl_ch1alarmset.BackColor = Color.LightSteelBlue
            lbl_ch1alarmset.Text = "DISABLED"
            group_ch1alarms.BackColor = Color.LightSteelBlue
            group_ch1alarms.Enabled = False
        Else
            ' Enabled is shown in DodgerBlue and disabled in LightSteelBlue. The label and the
            ' group box always get the same colour.
            alarms_on(1) = True
            lbl_ch1alarmset.BackColor = Color.DodgerBlue
            lbl_ch1alarmset.Text = "ENABLED"
            group_ch1alarms.BackColor = Color.DodgerBlue
            group_ch1alarms.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Channel 2 button, passed through to the toggle only in edit mode.
    ''' </summary>
    Private Sub cmd_ch2alarmset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ch2alarmset.Click
        If proc_editmode <> True Then
            Exit Sub
        End If
        Call do_ch2alarmset()
    End Sub

    ''' <summary>
    ''' Same toggle as channel 1, acting on alarms_on(2), lbl_ch2alarmset and group_ch2alarms.
    ''' </summary>
    Public Sub do_ch2alarmset()

        If alarms_on(2) = True Then
            alarms_on(2) = False
            lbl_ch2alarmset.BackColor = Color.LightSteelBlue
            lbl_ch2alarmset.Text = "DISABLED"
            group_ch2alarms.BackColor = Color.LightSteelBlue
            group_ch2alarms.Enabled = False
        Else
            alarms_on(2) = True
            lbl_ch2alarmset.BackColor = Color.DodgerBlue
            lbl_ch2alarmset.Text = "ENABLED"
            group_ch2alarms.BackColor = Color.DodgerBlue
            group_ch2alarms.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Channel 3 button, ignored outside edit mode.
    ''' </summary>
    Private Sub cmd_ch3alarmset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ch3alarmset.Click
        If proc_editmode <> True Then
            Exit Sub
        End If
        Call do_ch3alarmset()
    End Sub

    ''' <summary>
    ''' Toggles channel 3 alarms. The flag, label text and group state change together in one call.
    ''' </summary>
    Public Sub do_ch3alarmset()

        If alarms_on(3) = True Then
            alarms_on(3) = False
            lbl_ch3alarmset.BackColor = Color.LightSteelBlue
            lbl_ch3alarmset.Text = "DISABLED"
            group_ch3alarms.BackColor = Color.LightSteelBlue
            group_ch3alarms.Enabled = False
        Else
            alarms_on(3) = True
            lbl_ch3alarmset.BackColor = Color.DodgerBlue
            lbl_ch3alarmset.Text = "ENABLED"
            group_ch3alarms.BackColor = Color.DodgerBlue
            group_ch3alarms.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Channel 4 button, ignored outside edit mode.
    ''' </summary>
    Private Sub cmd_ch4alarmset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ch4alarmset.Click
        If proc_editmode <> True Then
            Exit Sub
        End If
        Call do_ch4alarmset()
    End Sub

    ''' <summary>
    ''' Toggles channel 4 alarms between ENABLED and DISABLED.
    ''' </summary>
    Public Sub do_ch4alarmset()

        If alarms_on(4) = True Then
            alarms_on(4) = False
            lbl_ch4alarmset.BackColor = Color.LightSteelBlue
            lbl_ch4alarmset.Text = "DISABLED"
            group_ch4alarms.BackColor = Color.LightSteelBlue
            group_ch4alarms.Enabled = False
        Else
            alarms_on(4) = True
            lbl_ch4alarmset.BackColor = Color.DodgerBlue
            lbl_ch4alarmset.Text = "ENABLED"
            group_ch4alarms.BackColor = Color.DodgerBlue
            group_ch4alarms.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Channel 5 button, ignored outside edit mode.
    ''' </summary>
    Private Sub cmd_ch5alarmset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ch5alarmset.Click
        If proc_editmode <> True Then
            Exit Sub
        End If
        Call do_ch5alarmset()
    End Sub

    ''' <summary>
    ''' Toggles channel 5 alarms. The routine reads only alarms_on(5) to choose the new state.
    ''' </summary>
    Public Sub do_ch5alarmset()

        If alarms_on(5) = True Then
            alarms_on(5) = False
            lbl_ch5alarmset.BackColor = Color.LightSteelBlue
            lbl_ch5alarmset.Text = "DISABLED"
            group_ch5alarms.BackColor = Color.LightSteelBlue
            group_ch5alarms.Enabled = False
        Else
            alarms_on(5) = True
            lbl_ch5alarmset.BackColor = Color.DodgerBlue
            lbl_ch5alarmset.Text = "ENABLED"
            group_ch5alarms.BackColor = Color.DodgerBlue
            group_ch5alarms.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Channel 6 button, ignored outside edit mode.
    ''' </summary>
    Private Sub cmd_ch6alarmset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ch6alarmset.Click
        If proc_editmode <> True Then
            Exit Sub
        End If
        Call do_ch6alarmset()
    End Sub

    ''' <summary>
    ''' Toggles channel 6 alarms. While disabled, group_ch6alarms is disabled too.
    ''' </summary>
    Public Sub do_ch6alarmset()

        If alarms_on(6) = True Then
            alarms_on(6) = False
            lbl_ch6alarmset.BackColor = Color.LightSteelBlue
            lbl_ch6alarmset.Text = "DISABLED"
            group_ch6alarms.BackColor = Color.LightSteelBlue
            group_ch6alarms.Enabled = False
        Else
            alarms_on(6) = True
            lbl_ch6alarmset.BackColor = Color.DodgerBlue
            lbl_ch6alarmset.Text = "ENABLED"
            group_ch6alarms.BackColor = Color.DodgerBlue
            group_ch6alarms.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Channel 7 button, ignored outside edit mode.
    ''' </summary>
    Private Sub cmd_ch7alarmset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ch7alarmset.Click
        If proc_editmode <> True Then
            Exit Sub
        End If
        Call do_ch7alarmset()
    End Sub

    ''' <summary>
    ''' Toggles channel 7 alarms, updating alarms_on(7) and both controls.
    ''' </summary>
    Public Sub do_ch7alarmset()

        If alarms_on(7) = True Then
            alarms_on(7) = False
            lbl_ch7alarmset.BackColor = Color.LightSteelBlue
            lbl_ch7alarmset.Text = "DISABLED"
            group_ch7alarms.BackColor = Color.LightSteelBlue
            group_ch7alarms.Enabled = False
        Else
            alarms_on(7) = True
            lbl_ch7alarmset.BackColor = Color.DodgerBlue
            lbl_ch7alarmset.Text = "ENABLED"
            group_ch7alarms.BackColor = Color.DodgerBlue
            group_ch7alarms.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Channel 8 button, ignored outside edit mode.
    ''' </summary>
    Private Sub cmd_ch8alarmset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ch8alarmset.Click
        If proc_editmode <> True Then
            Exit Sub
        End If
        Call do_ch8alarmset()
    End Sub
    ''' <summary>
    ''' Toggles channel 8 alarms. The public routine checks no mode, so a caller outside the click
    ''' path flips the state regardless of proc_editmode.
    ''' </summary>
    Public Sub do_ch8alarmset()


        If alarms_on(8) = True Then
            alarms_on(8) = False
            lbl_ch8alarmset.BackColor = Color.LightSteelBlue
            lbl_ch8alarmset.Text = "DISABLED"
            group_ch8alarms.BackColor = Color.LightSteelBlue
            group_ch8alarms.Enabled = False
        Else
            alarms_on(8) = True
            lbl_ch8alarmset.BackColor = Color.DodgerBlue
            lbl_ch8alarmset.Text = "ENABLED"
            group_ch8alarms.BackColor = Color.DodgerBlue
            group_ch8alarms.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the error message after the timer interval.
    ''' </summary>
    Private Sub timer_mesgclr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_mesgclr.Tick
        ' The timer turns itself off first, so each enable gives exactly one clear, and a message
        ' is shown again only after the timer is re-enabled.
        timer_mesgclr.Enabled = False
        lbl_errmessage.Text = ""
    End Sub

    Private Sub txt_alarm1maxch3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch3.TextChanged

    End Sub

    Private Sub txt_alarm1minch1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_alarm1minch1.TextChanged

    End Sub
End Class
