Option Strict Off
Option Explicit On
Partial Public Class frm_setalarms
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 
    ''' <summary>
    ''' Toggles the on-screen keyboard for the alarm limit fields. A tap on any limit field while
    ''' the keyboard is visible only closes it, so moving to another field takes a second tap to
    ''' reopen and rebind it there.
    ''' </summary>
    Public Sub do_editprocdata()
        Dim ua As Short
        ' The two branches call enable_keys with opposite values, True on closing and False on
        ' opening. Keep them paired so every opening has a matching closing call.
        If form_keybd.Visible = True Then
            ' Closing runs whatever edit_type holds and whichever field was tapped, because
            ' edit_type is read only in the opening branch. enable_keys(True) runs before Hide, so
            ' it acts on a keyboard form that is still visible.
            form_keybd.enable_keys(True)
            ' This branch leaves a1, inpstr and txtbox_curspos as they were, so after the keyboard
            ' closes they still refer to the field that was last bound, with its copied text and
            ' end position.
            form_keybd.Hide()
        Else
            ' enable_keys(False) runs before Show and before a1 is rebound, so whatever it does
            ' happens while a1 still refers to the previously bound field.
            form_keybd.enable_keys(False)
            ' Left, Width and Height are the same for every field and are set before Show. Only
            ' Top depends on the row and is set per case below.
            form_keybd.Left = 16
            ' With Left at 16 and Width 608, the keyboard spans x = 16 to 624 for every field, so
            ' only its vertical position follows the tapped row.
            form_keybd.Width = 608
            ' Height 172 plus the per-case Top gives the keyboard's bottom edge: 136 + 172 = 308
            ' for channel 1, 256 + 172 = 428 for channel 4, 72 + 172 = 244 for channel 5 and 192 +
            ' 172 = 364 for channel 8.
            form_keybd.Height = 172
            ' Show is modeless, so control returns at once and the Select below runs while the
            ' keyboard is visible. Top is assigned only in the case below, so the form is shown at
            ' the Top left from the previous opening and moved afterwards.
            form_keybd.Show()
            ' edit_type must already name the tapped field when this runs, because the click
            ' handlers pass nothing in and eventSender is never read. The codes run from 6 to 37,
            ' four per channel in the order alarm 1 min, alarm 1 max, alarm 2 min, alarm 2 max.
            ' Channel n starts at 6 + 4 * (n - 1). For example, alarm 2 min on channel 3 is 6 + 8
            ' + 2 = 16. Any other value matches no case. Then inpstr, a1 and the keyboard Top keep
            ' their previous values, and the keyboard still opens.
            Select Case edit_type
                Case 6
                    ' Each case does the same four steps. It copies the current text into inpstr,
                    ' binds a1 to the field, places the keyboard, then focuses the field. A new
                    ' field needs all four steps and a code that no other case uses.
                    inpstr = txt_alarm1minch1.Text
                    ' a1 refers to the box on form_setalarms, while inpstr and Focus use this
                    ' instance's box. They are the same control only when this form is
                    ' form_setalarms.
                    a1 = form_setalarms.txt_alarm1minch1
                    ' For channels 1 to 4 the keyboard Top steps by 40 per channel: 136, 176, 216,
                    ' 256. That is 136 + 40 * (n - 1).
                    form_keybd.Top = 136
                    ' Focus returns a Boolean that is discarded. If the field cannot take focus,
                    ' for example while it is disabled or hidden, the keyboard stays open and a1
                    ' stays bound to that field.
                    txt_alarm1minch1.Focus()
                ' Code 7 is 6 + 4 * 0 + 1, the second slot of channel 1, and it shares Top 136
                ' with the other three channel 1 fields.
                Case 7
                    inpstr = txt_alarm1maxch1.Text
                    a1 = form_setalarms.txt_alarm1maxch1
                    form_keybd.Top = 136
                    txt_alarm1maxch1.Focus()
                ' Code 8 is 6 + 2, alarm 2 min on channel 1, so the min and max of one alarm
                ' always sit at adjacent codes.
                Case 8
                    inpstr = txt_alarm2minch1.Text
                    a1 = form_setalarms.txt_alarm2minch1
                    form_keybd.Top = 136
                    txt_alarm2minch1.Focus()
                Case 9
                    inpstr = txt_alarm2maxch1.Text
                    a1 = form_setalarms.txt_alarm2maxch1
                    form_keybd.Top = 136
                    txt_alarm2maxch1.Focus()
                ' Code 10 opens channel 2: 6 + 4 * (2 - 1) = 10, with Top 136 + 40 * 1 = 176.
                Case 10
                    inpstr = txt_alarm1minch2.Text
                    a1 = form_setalarms.txt_alarm1minch2
                    form_keybd.Top = 176
                    txt_alarm1minch2.Focus()
                Case 11
                    inpstr = txt_alarm1maxch2.Text
                    a1 = form_setalarms.txt_alarm1maxch2
                    form_keybd.Top = 176
                    txt_alarm1maxch2.Focus()
                Case 12
                    inpstr = txt_alarm2minch2.Text
                    a1 = form_setalarms.txt_alarm2minch2
                    form_keybd.Top = 176
                    txt_alarm2minch2.Focus()
                Case 13
                    inpstr = txt_alarm2maxch2.Text
                    a1 = form_setalarms.txt_alarm2maxch2
                    form_keybd.Top = 176
                    txt_alarm2maxch2.Focus()
                ' Code 14 opens channel 3: 6 + 4 * 2 = 14, with Top 136 + 40 * 2 = 216.
                Case 14
                    inpstr = txt_alarm1minch3.Text
                    a1 = form_setalarms.txt_alarm1minch3
                    form_keybd.Top = 216
                    txt_alarm1minch3.Focus()
                Case 15
                    inpstr = txt_alarm1maxch3.Text
                    a1 = form_setalarms.txt_alarm1maxch3
                    form_keybd.Top = 216
                    txt_alarm1maxch3.Focus()
                Case 16
                    inpstr = txt_alarm2minch3.Text
                    a1 = form_setalarms.txt_alarm2minch3
                    form_keybd.Top = 216
                    txt_alarm2minch3.Focus()
                Case 17
                    inpstr = txt_alarm2maxch3.Text
                    a1 = form_setalarms.txt_alarm2maxch3
                    form_keybd.Top = 216
                    txt_alarm2maxch3.Focus()
                ' Code 18 opens channel 4: 6 + 4 * 3 = 18, with Top 136 + 40 * 3 = 256, the
                ' largest Top any case assigns.
                Case 18
                    inpstr = txt_alarm1minch4.Text
                    a1 = form_setalarms.txt_alarm1minch4
                    form_keybd.Top = 256
                    txt_alarm1minch4.Focus()
                Case 19
                    inpstr = txt_alarm1maxch4.Text
                    a1 = form_setalarms.txt_alarm1maxch4
                    form_keybd.Top = 256
                    txt_alarm1maxch4.Focus()
                Case 20
                    inpstr = txt_alarm2minch4.Text
                    a1 = form_setalarms.txt_alarm2minch4
                    form_keybd.Top = 256
                    txt_alarm2minch4.Focus()
                Case 21
                    inpstr = txt_alarm2maxch4.Text
                    a1 = form_setalarms.txt_alarm2maxch4
                    form_keybd.Top = 256
                    txt_alarm2maxch4.Focus()
                ' Code 22 opens channel 5: 6 + 4 * 4 = 22. From here the codes keep rising by 4
                ' per channel, but the Top falls back to 72, so no single formula maps code to Top
                ' across all eight channels.
                Case 22
                    inpstr = txt_alarm1minch5.Text
                    a1 = form_setalarms.txt_alarm1minch5
                    ' For channels 5 to 8 the row offset starts again at 72 and steps by 40: 72,
                    ' 112, 152, 192. That is 72 + 40 * (n - 5).
                    form_keybd.Top = 72
                    txt_alarm1minch5.Focus()
                Case 23
                    inpstr = txt_alarm1maxch5.Text
                    a1 = form_setalarms.txt_alarm1maxch5
                    form_keybd.Top = 72
                    txt_alarm1maxch5.Focus()
                Case 24
                    inpstr = txt_alarm2minch5.Text
                    a1 = form_setalarms.txt_alarm2minch5
                    form_keybd.Top = 72
                    txt_alarm2minch5.Focus()
                Case 25
                    inpstr = txt_alarm2maxch5.Text
                    a1 = form_setalarms.txt_alarm2maxch5
                    form_keybd.Top = 72
                    txt_alarm2maxch5.Focus()
                ' Code 26 opens channel 6: 6 + 4 * 5 = 26, with Top 72 + 40 * 1 = 112.
                Case 26
                    inpstr = txt_alarm1minch6.Text
                    a1 = form_setalarms.txt_alarm1minch6
                    form_keybd.Top = 112
                    txt_alarm1minch6.Focus()
                Case 27
                    inpstr = txt_alarm1maxch6.Text
                    a1 = form_setalarms.txt_alarm1maxch6
                    form_keybd.Top = 112
                    txt_alarm1maxch6.Focus()
                Case 28
                    inpstr = txt_alarm2minch6.Text
                    a1 = form_setalarms.txt_alarm2minch6
                    form_keybd.Top = 112
                    txt_alarm2minch6.Focus()
                Case 29
                    inpstr = txt_alarm2maxch6.Text
                    a1 = form_setalarms.txt_alarm2maxch6
                    form_keybd.Top = 112
                    txt_alarm2maxch6.Focus()
                ' Code 30 opens channel 7: 6 + 4 * 6 = 30, with Top 72 + 40 * 2 = 152.
                Case 30
                    inpstr = txt_alarm1minch7.Text
                    a1 = form_setalarms.txt_alarm1minch7
                    form_keybd.Top = 152
                    txt_alarm1minch7.Focus()
                Case 31
                    inpstr = txt_alarm1maxch7.Text
                    a1 = form_setalarms.txt_alarm1maxch7
                    form_keybd.Top = 152
                    txt_alarm1maxch7.Focus()
                Case 32
                    inpstr = txt_alarm2minch7.Text
                    a1 = form_setalarms.txt_alarm2minch7
                    form_keybd.Top = 152
                    txt_alarm2minch7.Focus()
                Case 33
                    inpstr = txt_alarm2maxch7.Text
                    a1 = form_setalarms.txt_alarm2maxch7
                    form_keybd.Top = 152
                    txt_alarm2maxch7.Focus()
                ' Code 34 opens channel 8: 6 + 4 * 7 = 34, with Top 72 + 40 * 3 = 192.
                Case 34
                    inpstr = txt_alarm1minch8.Text
                    a1 = form_setalarms.txt_alarm1minch8
                    form_keybd.Top = 192
                    txt_alarm1minch8.Focus()
                Case 35
                    inpstr = txt_alarm1maxch8.Text
                    a1 = form_setalarms.txt_alarm1maxch8
                    form_keybd.Top = 192
                    txt_alarm1maxch8.Focus()
                Case 36
                    inpstr = txt_alarm2minch8.Text
                    a1 = form_setalarms.txt_alarm2minch8
                    form_keybd.Top = 192
                    txt_alarm2minch8.Focus()
                ' Code 37 is 34 + 3, the alarm 2 max slot of channel 8 and the highest code
                ' handled. A value of 38 or more, or 5 or less, falls through with no binding.
                Case 37
                    inpstr = txt_alarm2maxch8.Text
                    a1 = form_setalarms.txt_alarm2maxch8
                    form_keybd.Top = 192
                    ' As in every case, focus is set last, after the keyboard has been placed, so
                    ' the field gets focus with the keyboard already at its final Top.
                    txt_alarm2maxch8.Focus()
            End Select
            ' Sets the edit position to the end of the copied text. For example, a field holding
            ' "12.5" gives 4 and an empty field gives 0. When no case matched, this length comes
            ' from whatever inpstr held before.
            txtbox_curspos = Len(inpstr)
        End If
    End Sub
    ''' <summary>
    ''' Every limit field's Click handler calls the same routine with nothing specific to the field.
    ''' Which field gets bound is decided only by edit_type.
    ''' </summary>
    Private Sub txt_alarm1minch1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch1.Click
        ' do_editprocdata toggles on the keyboard's visibility, so two taps on this field in a row
        ' open the keyboard and then close it. The second tap does not rebind anything.
        do_editprocdata()
    End Sub
    ''' <summary>
    ''' Each Click handler below makes the same single call. They differ only in their Handles
    ''' clause, which is what attaches each one to its field.
    ''' </summary>
    Private Sub txt_alarm1maxch1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch1.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2minch1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch1.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2maxch1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch1.Click
        do_editprocdata()
    End Sub
    ''' <summary>
    ''' The body is empty, so a change to this field's text, whether typed or set from code, runs no
    ''' code in this form.
    ''' </summary>
    Private Sub txt_alarm1minch2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch2.TextChanged

    End Sub
    Private Sub txt_alarm1maxch2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch2.TextChanged

    End Sub
    Private Sub txt_alarm2minch2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch2.TextChanged

    End Sub
    Private Sub txt_alarm2maxch2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch2.TextChanged

    End Sub
    ''' <summary>
    ''' This handler for alarm 2 max on channel 1 sits among the channel 2 handlers. Only its
    ''' Handles clause decides which field it serves, and its body is empty like the other
    ''' TextChanged handlers.
    ''' </summary>
    Private Sub txt_alarm2maxch1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch1.TextChanged

    End Sub
    Private Sub txt_alarm1minch3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch3.TextChanged

    End Sub
    ''' <summary>
    ''' Handlers are wired by their Handles clause, not by their place in the file, so this channel
    ''' 3 handler sitting among the channel 2 ones changes nothing. A new limit field needs its own
    ''' Click handler and a matching case in do_editprocdata.
    ''' </summary>
    Private Sub txt_alarm1minch3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch3.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1maxch2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch2.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2minch2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch2.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2maxch2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch2.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1minch2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch2.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1maxch3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch3.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2minch3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch3.TextChanged

    End Sub
    Private Sub txt_alarm2minch3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch3.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2maxch3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch3.TextChanged

    End Sub
    Private Sub txt_alarm2maxch3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch3.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1minch4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch4.TextChanged

    End Sub
    Private Sub txt_alarm1minch4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch4.Click
        do_editprocdata()
    End Sub
    ''' <summary>
    ''' inpstr is filled only when the keyboard opens, and this empty handler does not refresh it.
    ''' After the text changes, inpstr differs from the field until the keyboard is reopened on it.
    ''' </summary>
    Private Sub txt_alarm1maxch4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch4.TextChanged

    End Sub
    Private Sub txt_alarm1maxch4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch4.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2minch4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch4.TextChanged

    End Sub
    Private Sub txt_alarm2minch4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch4.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2maxch4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch4.TextChanged

    End Sub
    Private Sub txt_alarm2maxch4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch4.Click
        do_editprocdata()
    End Sub
    ''' <summary>
    ''' Every TextChanged body is empty, so nothing in this form checks or reformats a limit as it
    ''' changes. The only code that reads the fields' text is the copy into inpstr when the keyboard
    ''' opens.
    ''' </summary>
    Private Sub txt_alarm1minch5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch5.TextChanged

    End Sub
    Private Sub txt_alarm1minch5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch5.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1maxch5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch5.TextChanged

    End Sub
    Private Sub txt_alarm1maxch5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch5.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2minch5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch5.TextChanged

    End Sub
    Private Sub txt_alarm2minch5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch5.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2maxch5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch5.TextChanged

    End Sub
    Private Sub txt_alarm2maxch5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch5.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1minch6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch6.TextChanged

    End Sub
    Private Sub txt_alarm1minch6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch6.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1maxch6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch6.TextChanged

    End Sub
    Private Sub txt_alarm1maxch6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch6.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2minch6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch6.TextChanged

    End Sub
    Private Sub txt_alarm2minch6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch6.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2maxch6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch6.TextChanged

    End Sub
    Private Sub txt_alarm2maxch6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch6.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1minch7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch7.TextChanged

    End Sub
    Private Sub txt_alarm1minch7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch7.Click
        do_editprocdata()
    End Sub
    ''' <summary>
    ''' The channel 7 fields, codes 30 to 33, have empty TextChanged handlers like the rest. Their
    ''' only per-field behavior is the keyboard Top of 152 and the copy into inpstr.
    ''' </summary>
    Private Sub txt_alarm1maxch7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch7.TextChanged

    End Sub
    Private Sub txt_alarm1maxch7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch7.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2minch7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch7.TextChanged

    End Sub
    Private Sub txt_alarm2minch7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch7.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2maxch7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch7.TextChanged

    End Sub
    Private Sub txt_alarm2maxch7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch7.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1minch8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch8.TextChanged

    End Sub
    Private Sub txt_alarm1minch8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1minch8.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm1maxch8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch8.TextChanged

    End Sub
    Private Sub txt_alarm1maxch8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch8.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2minch8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch8.TextChanged

    End Sub
    Private Sub txt_alarm2minch8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch8.Click
        do_editprocdata()
    End Sub
    Private Sub txt_alarm2maxch8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch8.TextChanged

    End Sub
    ''' <summary>
    ''' This is the handler for code 37, the highest code in do_editprocdata. The keyboard opens at
    ''' Top 192 only if edit_type already holds 37 when this runs.
    ''' </summary>
    Private Sub txt_alarm2maxch8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2maxch8.Click
        do_editprocdata()
    End Sub
    ''' <summary>
    ''' This handler sits after all the channel 8 handlers but serves alarm 1 max on channel 1. Its
    ''' empty body leaves that field's text changes without any action here.
    ''' </summary>
    Private Sub txt_alarm1maxch1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm1maxch1.TextChanged

    End Sub
    ''' <summary>
    ''' TabStopChanged fires when the TabStop property of txt_alarm2minch6 changes, not when the
    ''' user tabs into the field. The empty body does nothing in either case.
    ''' </summary>
    Private Sub txt_alarm2minch6_TabStopChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_alarm2minch6.TabStopChanged

    End Sub
End Class
