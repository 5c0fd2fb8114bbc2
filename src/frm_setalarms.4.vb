' Edits the upper thresholds of two alarm levels per channel: alarm 1 for channels 5 to 8 and
' alarm 2 for channels 1 to 5, each in its own text box. Each box has three handlers that share
' the arrays in valsafen_1 and the form field text_prev. GotFocus runs first, recording an
' edit_type code and, in edit mode, saving the text and applying a bright highlight. Enter in
' KeyPress, or LostFocus, validates the text, stores it in chan_alarm1max or chan_alarm2max and
' clamps it between the matching minimum and chan_gain. Nothing is stored unless proc_editmode is
' -1.
Imports System.Drawing.FontStyle
Imports Microsoft.win32

Partial Public Class frm_setalarms
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Commits alarm 1's upper limit for channel 5 as soon as Enter is pressed, so the value takes
    ''' effect without leaving the box; LostFocus repeats the same checks when focus moves away.
    ''' </summary>
    Private Sub txt_alarm1maxch5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1maxch5.KeyPress
        ' Only -1 counts as edit mode; any other value ignores the keystroke and leaves the stored
        ' limits untouched.
        If valsafen_1.proc_editmode = -1 Then
            ' ChrW(13) is the carriage return sent by the Enter key; other characters are not
            ' handled here and reach the box as ordinary typing.
            If e.KeyChar = ChrW(13) Then
                ' Non-numeric text, including an empty box, is replaced by the last stored limit
                ' and the routine returns before the array is touched, so a bad entry never
                ' reaches chan_alarm1max.
                If Not IsNumeric(txt_alarm1maxch5.Text) Then
                    txt_alarm1maxch5.Text = CStr(valsafen_1.chan_alarm1max(5))
                    do_sayinvalid()
                    Exit Sub
                End If
                ' The value is stored first and corrected afterwards, so both corrections below
                ' overwrite this same element and the text box is rewritten to match.
                valsafen_1.chan_alarm1max(5) = CDbl(txt_alarm1maxch5.Text)
                ' Example: with chan_gain(5) = 10 and chan_alarm1min(5) = 2, typing 12 stores 10
                ' and shows "10" with no message, while typing 1 stores 2 and calls do_saymax(1).
                If valsafen_1.chan_alarm1max(5) > valsafen_1.chan_gain(5) Then
                    valsafen_1.chan_alarm1max(5) = valsafen_1.chan_gain(5)
                    txt_alarm1maxch5.Text = CStr(valsafen_1.chan_gain(5))
                Else
                    ' The minimum test runs only when the gain test did not fire, so a value above
                    ' the gain is never compared with the minimum.
                    If valsafen_1.chan_alarm1max(5) < valsafen_1.chan_alarm1min(5) Then
                        valsafen_1.chan_alarm1max(5) = valsafen_1.chan_alarm1min(5)
                        txt_alarm1maxch5.Text = CStr(valsafen_1.chan_alarm1max(5))
                        ' Only the raise-to-minimum case calls do_saymax; the argument 1 matches
                        ' alarm 1, while the alarm 2 handlers pass 2.
                        do_saymax(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same validation and clamping as the Enter path when the box loses focus, so a
    ''' value typed without pressing Enter is still committed.
    ''' </summary>
    Private Sub txt_alarm1maxch5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch5.LostFocus
        If valsafen_1.proc_editmode = -1 Then
            ' Unlike the Enter path there is no early return here: after the stored value is
            ' restored, execution still reaches the colour reset below.
            If Not IsNumeric(txt_alarm1maxch5.Text) Then
                txt_alarm1maxch5.Text = CStr(valsafen_1.chan_alarm1max(5))
                do_sayinvalid()
            Else
                valsafen_1.chan_alarm1max(5) = CDbl(txt_alarm1maxch5.Text)
                If valsafen_1.chan_alarm1max(5) > valsafen_1.chan_gain(5) Then
                    valsafen_1.chan_alarm1max(5) = valsafen_1.chan_gain(5)
                    txt_alarm1maxch5.Text = CStr(valsafen_1.chan_gain(5))
                Else
                    If valsafen_1.chan_alarm1max(5) < valsafen_1.chan_alarm1min(5) Then
                        valsafen_1.chan_alarm1max(5) = valsafen_1.chan_alarm1min(5)
                        txt_alarm1maxch5.Text = CStr(valsafen_1.chan_alarm1max(5))
                        do_saymax(1)
                    End If
                End If
            End If
            ' DarkRed is the resting colour of the alarm 1 boxes and replaces the Red highlight
            ' from GotFocus; like the highlight, it is applied only in edit mode.
            txt_alarm1maxch5.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    ''' <summary>
    ''' Runs before any KeyPress or LostFocus for this box and prepares it for editing.
    ''' </summary>
    Private Sub txt_alarm1maxch5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch5.GotFocus
        ' edit_type is set before the edit-mode test, so it changes even when editing is off. The
        ' alarm 1 codes step by 4 per channel: 4 times the channel plus 3, here 4 × 5 + 3 = 23.
        valsafen_1.edit_type = 23
        If valsafen_1.proc_editmode = -1 Then
            ' Every box writes this one field, so text_prev holds only the text of the most
            ' recently focused box, as it was on entry.
            text_prev = txt_alarm1maxch5.Text
            txt_alarm1maxch5.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for alarm 1, channel 6; the flow matches channel 5 with every array indexed at
    ''' 6.
    ''' </summary>
    Private Sub txt_alarm1maxch6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1maxch6.KeyPress
        If valsafen_1.proc_editmode = -1 Then
            If e.KeyChar = ChrW(13) Then
                ' Empty or non-numeric input restores chan_alarm1max(6) in the box and returns
                ' without storing anything.
                If Not IsNumeric(txt_alarm1maxch6.Text) Then
                    txt_alarm1maxch6.Text = CStr(valsafen_1.chan_alarm1max(6))
                    do_sayinvalid()
                    Exit Sub
                End If
                valsafen_1.chan_alarm1max(6) = CDbl(txt_alarm1maxch6.Text)
                ' The cap is chan_gain(6): with a gain of 5, an entry of 7.5 is stored and shown
                ' as 5.
                If valsafen_1.chan_alarm1max(6) > valsafen_1.chan_gain(6) Then
                    valsafen_1.chan_alarm1max(6) = valsafen_1.chan_gain(6)
                    txt_alarm1maxch6.Text = CStr(valsafen_1.chan_gain(6))
                Else
                    ' The comparison is strict, so an entry equal to chan_alarm1min(6) is kept;
                    ' with a minimum of 3, entering 2 stores 3 and calls do_saymax(1).
                    If valsafen_1.chan_alarm1max(6) < valsafen_1.chan_alarm1min(6) Then
                        valsafen_1.chan_alarm1max(6) = valsafen_1.chan_alarm1min(6)
                        txt_alarm1maxch6.Text = CStr(valsafen_1.chan_alarm1max(6))
                        do_saymax(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits channel 6's alarm 1 limit when the box loses focus, using the same checks as its
    ''' Enter handler.
    ''' </summary>
    Private Sub txt_alarm1maxch6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch6.LostFocus
        If valsafen_1.proc_editmode = -1 Then
            If Not IsNumeric(txt_alarm1maxch6.Text) Then
                txt_alarm1maxch6.Text = CStr(valsafen_1.chan_alarm1max(6))
                do_sayinvalid()
            Else
                ' CDbl is reached only after IsNumeric has accepted the text, so the conversion
                ' runs on text that passed the numeric test.
                valsafen_1.chan_alarm1max(6) = CDbl(txt_alarm1maxch6.Text)
                If valsafen_1.chan_alarm1max(6) > valsafen_1.chan_gain(6) Then
                    valsafen_1.chan_alarm1max(6) = valsafen_1.chan_gain(6)
                    txt_alarm1maxch6.Text = CStr(valsafen_1.chan_gain(6))
                Else
                    If valsafen_1.chan_alarm1max(6) < valsafen_1.chan_alarm1min(6) Then
                        valsafen_1.chan_alarm1max(6) = valsafen_1.chan_alarm1min(6)
                        txt_alarm1maxch6.Text = CStr(valsafen_1.chan_alarm1max(6))
                        do_saymax(1)
                    End If
                End If
            End If
            ' Restores the alarm 1 resting colour whether the entry was kept, clamped or rejected.
            txt_alarm1maxch6.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    Private Sub txt_alarm1maxch6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch6.GotFocus
        ' Follows the 4 × channel + 3 pattern: 4 × 6 + 3 = 27.
        valsafen_1.edit_type = 27
        If valsafen_1.proc_editmode = -1 Then
            ' Saves the entry text of channel 6's box, replacing whatever the previously focused
            ' box left in text_prev.
            text_prev = txt_alarm1maxch6.Text
            txt_alarm1maxch6.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for alarm 1, channel 7; reads and writes only index 7 of the shared arrays.
    ''' </summary>
    Private Sub txt_alarm1maxch7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1maxch7.KeyPress
        If valsafen_1.proc_editmode = -1 Then
            If e.KeyChar = ChrW(13) Then
                If Not IsNumeric(txt_alarm1maxch7.Text) Then
                    txt_alarm1maxch7.Text = CStr(valsafen_1.chan_alarm1max(7))
                    do_sayinvalid()
                    Exit Sub
                End If
                valsafen_1.chan_alarm1max(7) = CDbl(txt_alarm1maxch7.Text)
                ' An entry exactly equal to chan_gain(7) passes this strict test and is kept
                ' unchanged.
                If valsafen_1.chan_alarm1max(7) > valsafen_1.chan_gain(7) Then
                    valsafen_1.chan_alarm1max(7) = valsafen_1.chan_gain(7)
                    txt_alarm1maxch7.Text = CStr(valsafen_1.chan_gain(7))
                Else
                    ' Example: chan_alarm1min(7) = 4 and an entry of -1, which IsNumeric accepts,
                    ' is raised to 4 and shown as "4".
                    If valsafen_1.chan_alarm1max(7) < valsafen_1.chan_alarm1min(7) Then
                        valsafen_1.chan_alarm1max(7) = valsafen_1.chan_alarm1min(7)
                        txt_alarm1maxch7.Text = CStr(valsafen_1.chan_alarm1max(7))
                        do_saymax(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss counterpart of the channel 7 Enter handler; pressing Enter and then tabbing away
    ''' runs the checks twice on the same text.
    ''' </summary>
    Private Sub txt_alarm1maxch7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch7.LostFocus
        If valsafen_1.proc_editmode = -1 Then
            If Not IsNumeric(txt_alarm1maxch7.Text) Then
                txt_alarm1maxch7.Text = CStr(valsafen_1.chan_alarm1max(7))
                do_sayinvalid()
            Else
                valsafen_1.chan_alarm1max(7) = CDbl(txt_alarm1maxch7.Text)
                If valsafen_1.chan_alarm1max(7) > valsafen_1.chan_gain(7) Then
                    valsafen_1.chan_alarm1max(7) = valsafen_1.chan_gain(7)
                    txt_alarm1maxch7.Text = CStr(valsafen_1.chan_gain(7))
                Else
                    If valsafen_1.chan_alarm1max(7) < valsafen_1.chan_alarm1min(7) Then
                        valsafen_1.chan_alarm1max(7) = valsafen_1.chan_alarm1min(7)
                        txt_alarm1maxch7.Text = CStr(valsafen_1.chan_alarm1max(7))
                        do_saymax(1)
                    End If
                End If
            End If
            ' Marks the channel 7 box as no longer being edited by returning it to DarkRed.
            txt_alarm1maxch7.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    Private Sub txt_alarm1maxch7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch7.GotFocus
        ' 4 × 7 + 3 = 31 in the alarm 1 code pattern.
        valsafen_1.edit_type = 31
        If valsafen_1.proc_editmode = -1 Then
            ' The text is kept before the highlight is applied; neither happens outside edit mode.
            text_prev = txt_alarm1maxch7.Text
            txt_alarm1maxch7.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for alarm 1, channel 8, the highest alarm 1 channel edited here.
    ''' </summary>
    Private Sub txt_alarm1maxch8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1maxch8.KeyPress
        If valsafen_1.proc_editmode = -1 Then
            If e.KeyChar = ChrW(13) Then
                If Not IsNumeric(txt_alarm1maxch8.Text) Then
                    txt_alarm1maxch8.Text = CStr(valsafen_1.chan_alarm1max(8))
                    do_sayinvalid()
                    Exit Sub
                End If
                valsafen_1.chan_alarm1max(8) = CDbl(txt_alarm1maxch8.Text)
                ' The upper bound is chan_gain(8), the same gain array that caps the alarm 2
                ' limits.
                If valsafen_1.chan_alarm1max(8) > valsafen_1.chan_gain(8) Then
                    valsafen_1.chan_alarm1max(8) = valsafen_1.chan_gain(8)
                    txt_alarm1maxch8.Text = CStr(valsafen_1.chan_gain(8))
                Else
                    ' Raising to chan_alarm1min(8) is the only path in this handler that calls
                    ' do_saymax.
                    If valsafen_1.chan_alarm1max(8) < valsafen_1.chan_alarm1min(8) Then
                        valsafen_1.chan_alarm1max(8) = valsafen_1.chan_alarm1min(8)
                        txt_alarm1maxch8.Text = CStr(valsafen_1.chan_alarm1max(8))
                        do_saymax(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits channel 8's alarm 1 limit on focus loss, with the same clamping order: gain first,
    ''' then minimum.
    ''' </summary>
    Private Sub txt_alarm1maxch8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch8.LostFocus
        If valsafen_1.proc_editmode = -1 Then
            If Not IsNumeric(txt_alarm1maxch8.Text) Then
                txt_alarm1maxch8.Text = CStr(valsafen_1.chan_alarm1max(8))
                do_sayinvalid()
            Else
                valsafen_1.chan_alarm1max(8) = CDbl(txt_alarm1maxch8.Text)
                If valsafen_1.chan_alarm1max(8) > valsafen_1.chan_gain(8) Then
                    valsafen_1.chan_alarm1max(8) = valsafen_1.chan_gain(8)
                    txt_alarm1maxch8.Text = CStr(valsafen_1.chan_gain(8))
                Else
                    If valsafen_1.chan_alarm1max(8) < valsafen_1.chan_alarm1min(8) Then
                        valsafen_1.chan_alarm1max(8) = valsafen_1.chan_alarm1min(8)
                        txt_alarm1maxch8.Text = CStr(valsafen_1.chan_alarm1max(8))
                        do_saymax(1)
                    End If
                End If
            End If
            ' Resets channel 8's box to the alarm 1 resting colour.
            txt_alarm1maxch8.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    Private Sub txt_alarm1maxch8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch8.GotFocus
        ' 4 × 8 + 3 = 35, the last code in the alarm 1 series used here.
        valsafen_1.edit_type = 35
        If valsafen_1.proc_editmode = -1 Then
            text_prev = txt_alarm1maxch8.Text
            txt_alarm1maxch8.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for alarm 2, channel 1: the same flow as alarm 1, but it writes chan_alarm2max
    ''' and compares with chan_alarm2min.
    ''' </summary>
    Private Sub txt_alarm2maxch1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2maxch1.KeyPress
        If valsafen_1.proc_editmode = -1 Then
            If e.KeyChar = ChrW(13) Then
                ' A rejected entry shows the stored alarm 2 limit again, not the alarm 1 value.
                If Not IsNumeric(txt_alarm2maxch1.Text) Then
                    txt_alarm2maxch1.Text = CStr(valsafen_1.chan_alarm2max(1))
                    do_sayinvalid()
                    Exit Sub
                End If
                valsafen_1.chan_alarm2max(1) = CDbl(txt_alarm2maxch1.Text)
                ' Both alarm levels of a channel share one cap, chan_gain; with chan_gain(1) = 8,
                ' an entry of 9 becomes 8.
                If valsafen_1.chan_alarm2max(1) > valsafen_1.chan_gain(1) Then
                    valsafen_1.chan_alarm2max(1) = valsafen_1.chan_gain(1)
                    txt_alarm2maxch1.Text = CStr(valsafen_1.chan_gain(1))
                Else
                    ' The floor comes from chan_alarm2min(1), so alarm 2 is checked against its
                    ' own minimum, independent of alarm 1.
                    If valsafen_1.chan_alarm2max(1) < valsafen_1.chan_alarm2min(1) Then
                        valsafen_1.chan_alarm2max(1) = valsafen_1.chan_alarm2min(1)
                        txt_alarm2maxch1.Text = CStr(valsafen_1.chan_alarm2max(1))
                        ' Passes 2 so do_saymax receives the alarm 2 level.
                        do_saymax(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss counterpart for alarm 2, channel 1; unlike the Enter path, it sets the resting
    ''' colour afterwards.
    ''' </summary>
    Private Sub txt_alarm2maxch1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch1.LostFocus
        If valsafen_1.proc_editmode = -1 Then
            If Not IsNumeric(txt_alarm2maxch1.Text) Then
                txt_alarm2maxch1.Text = CStr(valsafen_1.chan_alarm2max(1))
                do_sayinvalid()
            Else
                valsafen_1.chan_alarm2max(1) = CDbl(txt_alarm2maxch1.Text)
                If valsafen_1.chan_alarm2max(1) > valsafen_1.chan_gain(1) Then
                    valsafen_1.chan_alarm2max(1) = valsafen_1.chan_gain(1)
                    txt_alarm2maxch1.Text = CStr(valsafen_1.chan_gain(1))
                Else
                    If valsafen_1.chan_alarm2max(1) < valsafen_1.chan_alarm2min(1) Then
                        valsafen_1.chan_alarm2max(1) = valsafen_1.chan_alarm2min(1)
                        txt_alarm2maxch1.Text = CStr(valsafen_1.chan_alarm2max(1))
                        do_saymax(2)
                    End If
                End If
            End If
            ' SandyBrown is the alarm 2 resting colour, replacing the DarkOrange highlight set on
            ' focus.
            txt_alarm2maxch1.BackColor = System.Drawing.Color.SandyBrown
        End If
    End Sub

    Private Sub txt_alarm2maxch1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch1.GotFocus
        ' Alarm 2 codes follow 4 × channel + 5, so channel 1 gives 9; each is 2 above the alarm 1
        ' code for the same channel.
        valsafen_1.edit_type = 9
        If valsafen_1.proc_editmode = -1 Then
            text_prev = txt_alarm2maxch1.Text
            ' DarkOrange marks an alarm 2 box as being edited, as Red does for alarm 1.
            txt_alarm2maxch1.BackColor = System.Drawing.Color.DarkOrange
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for alarm 2, channel 2, indexing every array at 2.
    ''' </summary>
    Private Sub txt_alarm2maxch2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2maxch2.KeyPress
        If valsafen_1.proc_editmode = -1 Then
            If e.KeyChar = ChrW(13) Then
                If Not IsNumeric(txt_alarm2maxch2.Text) Then
                    txt_alarm2maxch2.Text = CStr(valsafen_1.chan_alarm2max(2))
                    do_sayinvalid()
                    Exit Sub
                End If
                valsafen_1.chan_alarm2max(2) = CDbl(txt_alarm2maxch2.Text)
                ' Example: chan_gain(2) = 6 and chan_alarm2min(2) = 1; an entry of 0.5 passes this
                ' test, then is raised to 1 below.
                If valsafen_1.chan_alarm2max(2) > valsafen_1.chan_gain(2) Then
                    valsafen_1.chan_alarm2max(2) = valsafen_1.chan_gain(2)
                    txt_alarm2maxch2.Text = CStr(valsafen_1.chan_gain(2))
                Else
                    If valsafen_1.chan_alarm2max(2) < valsafen_1.chan_alarm2min(2) Then
                        valsafen_1.chan_alarm2max(2) = valsafen_1.chan_alarm2min(2)
                        txt_alarm2maxch2.Text = CStr(valsafen_1.chan_alarm2max(2))
                        do_saymax(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits alarm 2's channel 2 limit on focus loss, even if Enter was never pressed.
    ''' </summary>
    Private Sub txt_alarm2maxch2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch2.LostFocus
        If valsafen_1.proc_editmode = -1 Then
            If Not IsNumeric(txt_alarm2maxch2.Text) Then
                txt_alarm2maxch2.Text = CStr(valsafen_1.chan_alarm2max(2))
                do_sayinvalid()
            Else
                valsafen_1.chan_alarm2max(2) = CDbl(txt_alarm2maxch2.Text)
                If valsafen_1.chan_alarm2max(2) > valsafen_1.chan_gain(2) Then
                    valsafen_1.chan_alarm2max(2) = valsafen_1.chan_gain(2)
                    txt_alarm2maxch2.Text = CStr(valsafen_1.chan_gain(2))
                Else
                    If valsafen_1.chan_alarm2max(2) < valsafen_1.chan_alarm2min(2) Then
                        valsafen_1.chan_alarm2max(2) = valsafen_1.chan_alarm2min(2)
                        txt_alarm2maxch2.Text = CStr(valsafen_1.chan_alarm2max(2))
                        do_saymax(2)
                    End If
                End If
            End If
            txt_alarm2maxch2.BackColor = System.Drawing.Color.SandyBrown
        End If
    End Sub

    Private Sub txt_alarm2maxch2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch2.GotFocus
        ' 4 × 2 + 5 = 13 in the alarm 2 pattern.
        valsafen_1.edit_type = 13
        If valsafen_1.proc_editmode = -1 Then
            text_prev = txt_alarm2maxch2.Text
            txt_alarm2maxch2.BackColor = System.Drawing.Color.DarkOrange
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for alarm 2, channel 3.
    ''' </summary>
    Private Sub txt_alarm2maxch3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2maxch3.KeyPress
        If valsafen_1.proc_editmode = -1 Then
            If e.KeyChar = ChrW(13) Then
                If Not IsNumeric(txt_alarm2maxch3.Text) Then
                    txt_alarm2maxch3.Text = CStr(valsafen_1.chan_alarm2max(3))
                    do_sayinvalid()
                    Exit Sub
                End If
                valsafen_1.chan_alarm2max(3) = CDbl(txt_alarm2maxch3.Text)
                If valsafen_1.chan_alarm2max(3) > valsafen_1.chan_gain(3) Then
                    valsafen_1.chan_alarm2max(3) = valsafen_1.chan_gain(3)
                    txt_alarm2maxch3.Text = CStr(valsafen_1.chan_gain(3))
                Else
                    ' The new value is compared with the minimum already stored for alarm 2 on
                    ' channel 3, so editing the minimum later can leave this maximum below it.
                    If valsafen_1.chan_alarm2max(3) < valsafen_1.chan_alarm2min(3) Then
                        valsafen_1.chan_alarm2max(3) = valsafen_1.chan_alarm2min(3)
                        txt_alarm2maxch3.Text = CStr(valsafen_1.chan_alarm2max(3))
                        do_saymax(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss counterpart for alarm 2, channel 3.
    ''' </summary>
    Private Sub txt_alarm2maxch3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch3.LostFocus
        If valsafen_1.proc_editmode = -1 Then
            If Not IsNumeric(txt_alarm2maxch3.Text) Then
                txt_alarm2maxch3.Text = CStr(valsafen_1.chan_alarm2max(3))
                do_sayinvalid()
            Else
                valsafen_1.chan_alarm2max(3) = CDbl(txt_alarm2maxch3.Text)
                If valsafen_1.chan_alarm2max(3) > valsafen_1.chan_gain(3) Then
                    valsafen_1.chan_alarm2max(3) = valsafen_1.chan_gain(3)
                    txt_alarm2maxch3.Text = CStr(valsafen_1.chan_gain(3))
                Else
                    If valsafen_1.chan_alarm2max(3) < valsafen_1.chan_alarm2min(3) Then
                        valsafen_1.chan_alarm2max(3) = valsafen_1.chan_alarm2min(3)
                        txt_alarm2maxch3.Text = CStr(valsafen_1.chan_alarm2max(3))
                        do_saymax(2)
                    End If
                End If
            End If
            txt_alarm2maxch3.BackColor = System.Drawing.Color.SandyBrown
        End If
    End Sub

    Private Sub txt_alarm2maxch3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch3.GotFocus
        ' 4 × 3 + 5 = 17.
        valsafen_1.edit_type = 17
        If valsafen_1.proc_editmode = -1 Then
            text_prev = txt_alarm2maxch3.Text
            txt_alarm2maxch3.BackColor = System.Drawing.Color.DarkOrange
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for alarm 2, channel 4.
    ''' </summary>
    Private Sub txt_alarm2maxch4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2maxch4.KeyPress
        If valsafen_1.proc_editmode = -1 Then
            If e.KeyChar = ChrW(13) Then
                If Not IsNumeric(txt_alarm2maxch4.Text) Then
                    txt_alarm2maxch4.Text = CStr(valsafen_1.chan_alarm2max(4))
                    do_sayinvalid()
                    Exit Sub
                End If
                valsafen_1.chan_alarm2max(4) = CDbl(txt_alarm2maxch4.Text)
                ' A text like "1e3" passes IsNumeric and CDbl as 1000, then is capped at
                ' chan_gain(4) here if that is lower.
                If valsafen_1.chan_alarm2max(4) > valsafen_1.chan_gain(4) Then
                    valsafen_1.chan_alarm2max(4) = valsafen_1.chan_gain(4)
                    txt_alarm2maxch4.Text = CStr(valsafen_1.chan_gain(4))
                Else
                    If valsafen_1.chan_alarm2max(4) < valsafen_1.chan_alarm2min(4) Then
                        valsafen_1.chan_alarm2max(4) = valsafen_1.chan_alarm2min(4)
                        txt_alarm2maxch4.Text = CStr(valsafen_1.chan_alarm2max(4))
                        do_saymax(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss counterpart for alarm 2, channel 4, restoring SandyBrown afterwards.
    ''' </summary>
    Private Sub txt_alarm2maxch4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch4.LostFocus
        If valsafen_1.proc_editmode = -1 Then
            If Not IsNumeric(txt_alarm2maxch4.Text) Then
                txt_alarm2maxch4.Text = CStr(valsafen_1.chan_alarm2max(4))
                do_sayinvalid()
            Else
                valsafen_1.chan_alarm2max(4) = CDbl(txt_alarm2maxch4.Text)
                If valsafen_1.chan_alarm2max(4) > valsafen_1.chan_gain(4) Then
                    valsafen_1.chan_alarm2max(4) = valsafen_1.chan_gain(4)
                    txt_alarm2maxch4.Text = CStr(valsafen_1.chan_gain(4))
                Else
                    If valsafen_1.chan_alarm2max(4) < valsafen_1.chan_alarm2min(4) Then
                        valsafen_1.chan_alarm2max(4) = valsafen_1.chan_alarm2min(4)
                        txt_alarm2maxch4.Text = CStr(valsafen_1.chan_alarm2max(4))
                        do_saymax(2)
                    End If
                End If
            End If
            txt_alarm2maxch4.BackColor = System.Drawing.Color.SandyBrown
        End If
    End Sub

    Private Sub txt_alarm2maxch4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch4.GotFocus
        ' 4 × 4 + 5 = 21.
        valsafen_1.edit_type = 21
        If valsafen_1.proc_editmode = -1 Then
            text_prev = txt_alarm2maxch4.Text
            txt_alarm2maxch4.BackColor = System.Drawing.Color.DarkOrange
        End If
    End Sub

    ''' <summary>
    ''' Enter handler for alarm 2, channel 5, the last box handled here.
    ''' </summary>
    Private Sub txt_alarm2maxch5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2maxch5.KeyPress
        If valsafen_1.proc_editmode = -1 Then
            If e.KeyChar = ChrW(13) Then
                If Not IsNumeric(txt_alarm2maxch5.Text) Then
                    txt_alarm2maxch5.Text = CStr(valsafen_1.chan_alarm2max(5))
                    do_sayinvalid()
                    Exit Sub
                End If
                valsafen_1.chan_alarm2max(5) = CDbl(txt_alarm2maxch5.Text)
                If valsafen_1.chan_alarm2max(5) > valsafen_1.chan_gain(5) Then
                    valsafen_1.chan_alarm2max(5) = valsafen_1.chan_gain(5)
                    txt_alarm2maxch5.Text = CStr(valsafen_1.chan_gain(5))
                Else
                    ' A value below chan_alarm2min(5) is replaced by that minimum in both the
                    ' array and the box before do_saymax(2) runs.
                    If valsafen_1.chan_alarm2max(5) < valsafen_1.chan_alarm2min(5) Then
                        valsafen_1.chan_alarm2max(5) = valsafen_1.chan_alarm2min(5)
                        txt_alarm2maxch5.Text = CStr(valsafen_1.chan_alarm2max(5))
                        do_saymax(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss counterpart for alarm 2, channel 5, with the same order of checks as its Enter
    ''' handler.
    ''' </summary>
    Private Sub txt_alarm2maxch5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch5.LostFocus
        If valsafen_1.proc_editmode = -1 Then
            If Not IsNumeric(txt_alarm2maxch5.Text) Then
                txt_alarm2maxch5.Text = CStr(valsafen_1.chan_alarm2max(5))
                do_sayinvalid()
            Else
                valsafen_1.chan_alarm2max(5) = CDbl(txt_alarm2maxch5.Text)
                If valsafen_1.chan_alarm2max(5) > valsafen_1.chan_gain(5) Then
                    valsafen_1.chan_alarm2max(5) = valsafen_1.chan_gain(5)
                    txt_alarm2maxch5.Text = CStr(valsafen_1.chan_gain(5))
                Else
                    If valsafen_1.chan_alarm2max(5) < valsafen_1.chan_alarm2min(5) Then
                        valsafen_1.chan_alarm2max(5) = valsafen_1.chan_alarm2min(5)
                        txt_alarm2maxch5.Text = CStr(valsafen_1.chan_alarm2max(5))
                        do_saymax(2)
                    End If
                End If
            End If
            ' Resets channel 5's alarm 2 box to SandyBrown in edit mode, whatever the outcome of
            ' the checks.
            txt_alarm2maxch5.BackColor = System.Drawing.Color.SandyBrown
        End If
    End Sub

    Private Sub txt_alarm2maxch5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2maxch5.GotFocus
        ' 4 × 5 + 5 = 25, two above the 23 used by the alarm 1 box for the same channel.
        valsafen_1.edit_type = 25
        If valsafen_1.proc_editmode = -1 Then
            ' Overwrites text_prev with this box's entry text, just as every other box does on
            ' focus.
            text_prev = txt_alarm2maxch5.Text
            txt_alarm2maxch5.BackColor = System.Drawing.Color.DarkOrange
        End If
    End Sub

End Class
