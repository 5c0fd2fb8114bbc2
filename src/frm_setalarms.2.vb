' Provides the alarm-limit editing screen, in which text boxes edit per-channel minimum values
' held in the shared valsafen arrays chan_alarm1min and chan_alarm2min. Each box has three
' handlers. GotFocus records an edit_type code and highlights the box. KeyPress on Enter and
' LostFocus both validate the text, store it, and clamp it against zero and the matching maximum
' array. Rejected or clamped entries report through lbl_errmessage and arm timer_mesgclr. Except
' for the edit_type assignment, editing only happens while valsafen.proc_editmode equals -1, and
' the Done button returns control to valsafen.form_configure.
Partial Public Class frm_setalarms
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves the alarm screen by resetting the shared edit code, hiding this form and showing the
    ''' configuration form. Because the form is hidden and not closed, its controls and their text
    ''' stay as they were for the next time it is shown.
    ''' </summary>
    Private Sub cmd_alarmsdone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_alarmsdone.Click
        ' Zero clears the edit_type code that the GotFocus handlers below set for each box, so no
        ' alarm box is recorded as the one being edited after leaving.
        valsafen.edit_type = 0
        ' Hiding before showing form_configure means only one of the two forms is visible after
        ' the click.
        Me.Hide()
        valsafen.form_configure.Show()
    End Sub

    ''' <summary>
    ''' Shows the message for a maximum entered below its minimum and arms the message timer. The
    ''' same text is shown whatever value is passed in al.
    ''' </summary>
    Public Sub do_saymax(ByVal al As Integer)
        Me.lbl_errmessage.Text = "MAXIMUM VALUES CANNOT BE LESS THAN MINIMUM VALUES !"
        ' Enabling timer_mesgclr each time a message is written lets every new message start the
        ' timer again, even if it was already running.
        Me.timer_mesgclr.Enabled = True
    End Sub

    ''' <summary>
    ''' Called by every minimum box below when an entry above its maximum has been cut down to that
    ''' maximum; the argument is 1 for the alarm 1 boxes and 2 for the alarm 2 boxes.
    ''' </summary>
    Public Sub do_saymin(ByVal al As Integer)
        Me.lbl_errmessage.Text = "MINIMUM VALUES CANNOT BE GREATER THAN THE MAXIMUM VALUES !"
        Me.timer_mesgclr.Enabled = True
    End Sub

    ''' <summary>
    ''' Called when the box text fails IsNumeric; the caller has already put the stored value back
    ''' into the box before this message appears.
    ''' </summary>
    Public Sub do_sayinvalid()
        Me.lbl_errmessage.Text = "INVALID ENTRY ! VALUES MUST BE NUMERIC !"
        Me.timer_mesgclr.Enabled = True
    End Sub

    ''' <summary>
    ''' Commits the channel 1 alarm 1 minimum when Enter is pressed. Other keys pass through
    ''' untouched so the user can type freely, and nothing happens unless proc_editmode is -1. The
    ''' same checks run again in the LostFocus handler, so a value is validated whether the user
    ''' presses Enter or just moves away.
    ''' </summary>
    Private Sub txt_alarm1minch1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1minch1.KeyPress
        If valsafen.proc_editmode = -1 Then
            ' Chr(13) is the carriage return sent by the Enter key; only this key triggers
            ' validation, so partial text typed so far is never checked.
            If e.KeyChar = Chr(13) Then
                ' IsNumeric returns a Boolean, and comparing it with 0 is true when it returns
                ' False, so this branch handles non-numeric text. Empty text also fails IsNumeric
                ' and takes this branch.
                If IsNumeric(Me.txt_alarm1minch1.Text) = 0 Then
                    ' Restores the last accepted value from the shared array, so bad text never
                    ' reaches chan_alarm1min; the number is converted back to text implicitly.
                    Me.txt_alarm1minch1.Text = valsafen.chan_alarm1min(1)
                    do_sayinvalid()
                Else
                    ' The text is converted implicitly and stored before the range checks, so the
                    ' array briefly holds the raw entry and the branches below may then overwrite
                    ' it.
                    valsafen.chan_alarm1min(1) = Me.txt_alarm1minch1.Text
                    ' Only one of the two corrections applies: a negative entry becomes 0 without
                    ' then being compared with the maximum. Example: typing -3 stores 0 and shows
                    ' 0.0 without any message.
                    If (valsafen.chan_alarm1min(1) < 0) Then
                        valsafen.chan_alarm1min(1) = 0
                        Me.txt_alarm1minch1.Text = "0.0"
                    ElseIf valsafen.chan_alarm1min(1) > valsafen.chan_alarm1max(1) Then
                        ' Equal minimum and maximum are accepted, because only a strictly greater
                        ' minimum is pulled down. Example: with chan_alarm1max(1) = 50, typing 75
                        ' stores 75, then resets it to 50, shows 50 and reports the error.
                        valsafen.chan_alarm1min(1) = valsafen.chan_alarm1max(1)
                        Me.txt_alarm1minch1.Text = valsafen.chan_alarm1min(1)
                        Call do_saymin(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same validation as the Enter path when the box loses focus, then sets the idle
    ''' colour. If Enter was already pressed, the text now holds an accepted value, so running the
    ''' checks again leaves it unchanged.
    ''' </summary>
    Private Sub txt_alarm1minch1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch1.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm1minch1.Text) = 0 Then
                Me.txt_alarm1minch1.Text = valsafen.chan_alarm1min(1)
                do_sayinvalid()
            Else
                ' As with Enter, the stored value follows the typed text once it is numeric,
                ' before it is clamped.
                valsafen.chan_alarm1min(1) = Me.txt_alarm1minch1.Text
                If (valsafen.chan_alarm1min(1) < 0) Then
                    valsafen.chan_alarm1min(1) = 0
                    Me.txt_alarm1minch1.Text = "0.0"
                ElseIf valsafen.chan_alarm1min(1) > valsafen.chan_alarm1max(1) Then
                    valsafen.chan_alarm1min(1) = valsafen.chan_alarm1max(1)
                    Me.txt_alarm1minch1.Text = valsafen.chan_alarm1min(1)
                    Call do_saymin(1)
                End If
            End If
            ' DarkRed is the resting colour for alarm 1 boxes, and Red is used while one has
            ' focus. The colour is only reset in edit mode, matching GotFocus, which only turns
            ' the box red in edit mode.
            Me.txt_alarm1minch1.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    ''' <summary>
    ''' Records which box is being edited and, in edit mode, saves its current text and highlights
    ''' it.
    ''' </summary>
    Private Sub txt_alarm1minch1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch1.GotFocus
        ' Set before the edit-mode test, so the code changes even when editing is off. The alarm 1
        ' minimum codes step by 4 per channel starting at 6, so channel n gets 6 + 4 × (n − 1);
        ' for example, channel 5 gives 22.
        valsafen.edit_type = 6
        If valsafen.proc_editmode = -1 Then
            ' text_prev keeps the box contents as they were on entry. It is shared by every box on
            ' this form, so it always holds the text of the most recently focused box.
            text_prev = Me.txt_alarm1minch1.Text
            ' Red marks the active alarm 1 box; LostFocus changes it to DarkRed.
            Me.txt_alarm1minch1.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Channel 2 version of the alarm 1 minimum Enter handler. It differs from channel 1 only in
    ''' the array index 2.
    ''' </summary>
    Private Sub txt_alarm1minch2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1minch2.KeyPress
        If valsafen.proc_editmode = -1 Then
            If e.KeyChar = Chr(13) Then
                If IsNumeric(Me.txt_alarm1minch2.Text) = 0 Then
                    ' Non-numeric text is replaced by the stored chan_alarm1min(2), not by
                    ' text_prev.
                    Me.txt_alarm1minch2.Text = valsafen.chan_alarm1min(2)
                    do_sayinvalid()
                Else
                    valsafen.chan_alarm1min(2) = Me.txt_alarm1minch2.Text
                    If (valsafen.chan_alarm1min(2) < 0) Then
                        valsafen.chan_alarm1min(2) = 0
                        Me.txt_alarm1minch2.Text = "0.0"
                    ElseIf valsafen.chan_alarm1min(2) > valsafen.chan_alarm1max(2) Then
                        valsafen.chan_alarm1min(2) = valsafen.chan_alarm1max(2)
                        Me.txt_alarm1minch2.Text = valsafen.chan_alarm1min(2)
                        ' The argument 1 identifies the alarm 1 group, not the channel.
                        Call do_saymin(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates and stores chan_alarm1min(2) when focus leaves, then restores the DarkRed resting
    ''' colour.
    ''' </summary>
    Private Sub txt_alarm1minch2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch2.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm1minch2.Text) = 0 Then
                Me.txt_alarm1minch2.Text = valsafen.chan_alarm1min(2)
                do_sayinvalid()
            Else
                valsafen.chan_alarm1min(2) = Me.txt_alarm1minch2.Text
                If (valsafen.chan_alarm1min(2) < 0) Then
                    valsafen.chan_alarm1min(2) = 0
                    Me.txt_alarm1minch2.Text = "0.0"
                ElseIf valsafen.chan_alarm1min(2) > valsafen.chan_alarm1max(2) Then
                    valsafen.chan_alarm1min(2) = valsafen.chan_alarm1max(2)
                    Me.txt_alarm1minch2.Text = valsafen.chan_alarm1min(2)
                    Call do_saymin(1)
                End If
            End If
            Me.txt_alarm1minch2.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    ''' <summary>
    ''' Code 10 is channel 2 in the alarm 1 minimum sequence: 6 + 4 × 1.
    ''' </summary>
    Private Sub txt_alarm1minch2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch2.GotFocus
        valsafen.edit_type = 10
        If valsafen.proc_editmode = -1 Then
            text_prev = Me.txt_alarm1minch2.Text
            Me.txt_alarm1minch2.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Channel 3 alarm 1 minimum, committed on Enter. It uses index 3 throughout and is checked
    ''' against chan_alarm1max(3).
    ''' </summary>
    Private Sub txt_alarm1minch3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1minch3.KeyPress
        If valsafen.proc_editmode = -1 Then
            If e.KeyChar = Chr(13) Then
                If IsNumeric(Me.txt_alarm1minch3.Text) = 0 Then
                    Me.txt_alarm1minch3.Text = valsafen.chan_alarm1min(3)
                    do_sayinvalid()
                Else
                    valsafen.chan_alarm1min(3) = Me.txt_alarm1minch3.Text
                    If (valsafen.chan_alarm1min(3) < 0) Then
                        valsafen.chan_alarm1min(3) = 0
                        ' A negative entry is shown as the literal 0.0, while an over-maximum
                        ' entry is shown as the converted stored number.
                        Me.txt_alarm1minch3.Text = "0.0"
                    ElseIf valsafen.chan_alarm1min(3) > valsafen.chan_alarm1max(3) Then
                        valsafen.chan_alarm1min(3) = valsafen.chan_alarm1max(3)
                        Me.txt_alarm1minch3.Text = valsafen.chan_alarm1min(3)
                        Call do_saymin(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 3 focus-loss commit. It runs even if the user tabbed through without typing, and
    ''' simply re-stores the unchanged text in that case.
    ''' </summary>
    Private Sub txt_alarm1minch3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch3.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm1minch3.Text) = 0 Then
                Me.txt_alarm1minch3.Text = valsafen.chan_alarm1min(3)
                do_sayinvalid()
            Else
                valsafen.chan_alarm1min(3) = Me.txt_alarm1minch3.Text
                If (valsafen.chan_alarm1min(3) < 0) Then
                    valsafen.chan_alarm1min(3) = 0
                    Me.txt_alarm1minch3.Text = "0.0"
                ElseIf valsafen.chan_alarm1min(3) > valsafen.chan_alarm1max(3) Then
                    valsafen.chan_alarm1min(3) = valsafen.chan_alarm1max(3)
                    Me.txt_alarm1minch3.Text = valsafen.chan_alarm1min(3)
                    Call do_saymin(1)
                End If
            End If
            Me.txt_alarm1minch3.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    ''' <summary>
    ''' Code 14 is 6 + 4 × 2 for channel 3.
    ''' </summary>
    Private Sub txt_alarm1minch3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch3.GotFocus
        valsafen.edit_type = 14
        If valsafen.proc_editmode = -1 Then
            text_prev = Me.txt_alarm1minch3.Text
            Me.txt_alarm1minch3.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Channel 4 alarm 1 minimum, committed on Enter against chan_alarm1max(4).
    ''' </summary>
    Private Sub txt_alarm1minch4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1minch4.KeyPress
        If valsafen.proc_editmode = -1 Then
            If e.KeyChar = Chr(13) Then
                ' Text such as 12abc fails IsNumeric and is discarded entirely rather than partly
                ' used.
                If IsNumeric(Me.txt_alarm1minch4.Text) = 0 Then
                    Me.txt_alarm1minch4.Text = valsafen.chan_alarm1min(4)
                    do_sayinvalid()
                Else
                    valsafen.chan_alarm1min(4) = Me.txt_alarm1minch4.Text
                    If (valsafen.chan_alarm1min(4) < 0) Then
                        valsafen.chan_alarm1min(4) = 0
                        Me.txt_alarm1minch4.Text = "0.0"
                    ElseIf valsafen.chan_alarm1min(4) > valsafen.chan_alarm1max(4) Then
                        valsafen.chan_alarm1min(4) = valsafen.chan_alarm1max(4)
                        Me.txt_alarm1minch4.Text = valsafen.chan_alarm1min(4)
                        Call do_saymin(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 4 focus-loss commit with the same clamping rules as its Enter handler.
    ''' </summary>
    Private Sub txt_alarm1minch4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch4.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm1minch4.Text) = 0 Then
                Me.txt_alarm1minch4.Text = valsafen.chan_alarm1min(4)
                do_sayinvalid()
            Else
                valsafen.chan_alarm1min(4) = Me.txt_alarm1minch4.Text
                If (valsafen.chan_alarm1min(4) < 0) Then
                    valsafen.chan_alarm1min(4) = 0
                    Me.txt_alarm1minch4.Text = "0.0"
                ElseIf valsafen.chan_alarm1min(4) > valsafen.chan_alarm1max(4) Then
                    valsafen.chan_alarm1min(4) = valsafen.chan_alarm1max(4)
                    Me.txt_alarm1minch4.Text = valsafen.chan_alarm1min(4)
                    Call do_saymin(1)
                End If
            End If
            Me.txt_alarm1minch4.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    ''' <summary>
    ''' Code 18 is 6 + 4 × 3 for channel 4.
    ''' </summary>
    Private Sub txt_alarm1minch4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch4.GotFocus
        valsafen.edit_type = 18
        If valsafen.proc_editmode = -1 Then
            text_prev = Me.txt_alarm1minch4.Text
            Me.txt_alarm1minch4.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Channel 5 alarm 1 minimum, committed on Enter.
    ''' </summary>
    Private Sub txt_alarm1minch5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1minch5.KeyPress
        If valsafen.proc_editmode = -1 Then
            If e.KeyChar = Chr(13) Then
                If IsNumeric(Me.txt_alarm1minch5.Text) = 0 Then
                    Me.txt_alarm1minch5.Text = valsafen.chan_alarm1min(5)
                    do_sayinvalid()
                Else
                    ' Whatever numeric text IsNumeric accepts is stored here, and the range checks
                    ' then work on the stored value.
                    valsafen.chan_alarm1min(5) = Me.txt_alarm1minch5.Text
                    If (valsafen.chan_alarm1min(5) < 0) Then
                        valsafen.chan_alarm1min(5) = 0
                        Me.txt_alarm1minch5.Text = "0.0"
                    ElseIf valsafen.chan_alarm1min(5) > valsafen.chan_alarm1max(5) Then
                        valsafen.chan_alarm1min(5) = valsafen.chan_alarm1max(5)
                        Me.txt_alarm1minch5.Text = valsafen.chan_alarm1min(5)
                        Call do_saymin(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 5 focus-loss commit, ending with the DarkRed resting colour.
    ''' </summary>
    Private Sub txt_alarm1minch5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch5.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm1minch5.Text) = 0 Then
                Me.txt_alarm1minch5.Text = valsafen.chan_alarm1min(5)
                do_sayinvalid()
            Else
                valsafen.chan_alarm1min(5) = Me.txt_alarm1minch5.Text
                If (valsafen.chan_alarm1min(5) < 0) Then
                    valsafen.chan_alarm1min(5) = 0
                    Me.txt_alarm1minch5.Text = "0.0"
                ElseIf valsafen.chan_alarm1min(5) > valsafen.chan_alarm1max(5) Then
                    valsafen.chan_alarm1min(5) = valsafen.chan_alarm1max(5)
                    Me.txt_alarm1minch5.Text = valsafen.chan_alarm1min(5)
                    Call do_saymin(1)
                End If
            End If
            Me.txt_alarm1minch5.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    ''' <summary>
    ''' Code 22 is 6 + 4 × 4 for channel 5.
    ''' </summary>
    Private Sub txt_alarm1minch5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch5.GotFocus
        valsafen.edit_type = 22
        If valsafen.proc_editmode = -1 Then
            text_prev = Me.txt_alarm1minch5.Text
            Me.txt_alarm1minch5.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Channel 6 alarm 1 minimum, committed on Enter against chan_alarm1max(6).
    ''' </summary>
    Private Sub txt_alarm1minch6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1minch6.KeyPress
        If valsafen.proc_editmode = -1 Then
            If e.KeyChar = Chr(13) Then
                If IsNumeric(Me.txt_alarm1minch6.Text) = 0 Then
                    Me.txt_alarm1minch6.Text = valsafen.chan_alarm1min(6)
                    do_sayinvalid()
                Else
                    valsafen.chan_alarm1min(6) = Me.txt_alarm1minch6.Text
                    If (valsafen.chan_alarm1min(6) < 0) Then
                        valsafen.chan_alarm1min(6) = 0
                        Me.txt_alarm1minch6.Text = "0.0"
                    ElseIf valsafen.chan_alarm1min(6) > valsafen.chan_alarm1max(6) Then
                        valsafen.chan_alarm1min(6) = valsafen.chan_alarm1max(6)
                        Me.txt_alarm1minch6.Text = valsafen.chan_alarm1min(6)
                        Call do_saymin(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 6 focus-loss commit.
    ''' </summary>
    Private Sub txt_alarm1minch6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch6.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm1minch6.Text) = 0 Then
                Me.txt_alarm1minch6.Text = valsafen.chan_alarm1min(6)
                do_sayinvalid()
            Else
                valsafen.chan_alarm1min(6) = Me.txt_alarm1minch6.Text
                If (valsafen.chan_alarm1min(6) < 0) Then
                    valsafen.chan_alarm1min(6) = 0
                    Me.txt_alarm1minch6.Text = "0.0"
                ElseIf valsafen.chan_alarm1min(6) > valsafen.chan_alarm1max(6) Then
                    valsafen.chan_alarm1min(6) = valsafen.chan_alarm1max(6)
                    Me.txt_alarm1minch6.Text = valsafen.chan_alarm1min(6)
                    Call do_saymin(1)
                End If
            End If
            Me.txt_alarm1minch6.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    ''' <summary>
    ''' Code 26 is 6 + 4 × 5 for channel 6.
    ''' </summary>
    Private Sub txt_alarm1minch6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch6.GotFocus
        valsafen.edit_type = 26
        If valsafen.proc_editmode = -1 Then
            text_prev = Me.txt_alarm1minch6.Text
            Me.txt_alarm1minch6.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Channel 7 alarm 1 minimum, committed on Enter.
    ''' </summary>
    Private Sub txt_alarm1minch7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1minch7.KeyPress
        If valsafen.proc_editmode = -1 Then
            If e.KeyChar = Chr(13) Then
                If IsNumeric(Me.txt_alarm1minch7.Text) = 0 Then
                    Me.txt_alarm1minch7.Text = valsafen.chan_alarm1min(7)
                    do_sayinvalid()
                Else
                    valsafen.chan_alarm1min(7) = Me.txt_alarm1minch7.Text
                    If (valsafen.chan_alarm1min(7) < 0) Then
                        valsafen.chan_alarm1min(7) = 0
                        Me.txt_alarm1minch7.Text = "0.0"
                    ElseIf valsafen.chan_alarm1min(7) > valsafen.chan_alarm1max(7) Then
                        valsafen.chan_alarm1min(7) = valsafen.chan_alarm1max(7)
                        Me.txt_alarm1minch7.Text = valsafen.chan_alarm1min(7)
                        Call do_saymin(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 7 focus-loss commit. A minimum equal to chan_alarm1max(7) is kept as typed.
    ''' </summary>
    Private Sub txt_alarm1minch7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch7.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm1minch7.Text) = 0 Then
                Me.txt_alarm1minch7.Text = valsafen.chan_alarm1min(7)
                do_sayinvalid()
            Else
                valsafen.chan_alarm1min(7) = Me.txt_alarm1minch7.Text
                If (valsafen.chan_alarm1min(7) < 0) Then
                    valsafen.chan_alarm1min(7) = 0
                    Me.txt_alarm1minch7.Text = "0.0"
                ElseIf valsafen.chan_alarm1min(7) > valsafen.chan_alarm1max(7) Then
                    valsafen.chan_alarm1min(7) = valsafen.chan_alarm1max(7)
                    Me.txt_alarm1minch7.Text = valsafen.chan_alarm1min(7)
                    Call do_saymin(1)
                End If
            End If
            Me.txt_alarm1minch7.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    ''' <summary>
    ''' Code 30 is 6 + 4 × 6 for channel 7.
    ''' </summary>
    Private Sub txt_alarm1minch7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch7.GotFocus
        valsafen.edit_type = 30
        If valsafen.proc_editmode = -1 Then
            text_prev = Me.txt_alarm1minch7.Text
            Me.txt_alarm1minch7.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Channel 8 alarm 1 minimum, committed on Enter against chan_alarm1max(8).
    ''' </summary>
    Private Sub txt_alarm1minch8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1minch8.KeyPress
        If valsafen.proc_editmode = -1 Then
            If e.KeyChar = Chr(13) Then
                If IsNumeric(Me.txt_alarm1minch8.Text) = 0 Then
                    Me.txt_alarm1minch8.Text = valsafen.chan_alarm1min(8)
                    do_sayinvalid()
                Else
                    valsafen.chan_alarm1min(8) = Me.txt_alarm1minch8.Text
                    If (valsafen.chan_alarm1min(8) < 0) Then
                        valsafen.chan_alarm1min(8) = 0
                        Me.txt_alarm1minch8.Text = "0.0"
                    ElseIf valsafen.chan_alarm1min(8) > valsafen.chan_alarm1max(8) Then
                        valsafen.chan_alarm1min(8) = valsafen.chan_alarm1max(8)
                        Me.txt_alarm1minch8.Text = valsafen.chan_alarm1min(8)
                        Call do_saymin(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 8 focus-loss commit.
    ''' </summary>
    Private Sub txt_alarm1minch8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch8.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm1minch8.Text) = 0 Then
                Me.txt_alarm1minch8.Text = valsafen.chan_alarm1min(8)
                do_sayinvalid()
            Else
                valsafen.chan_alarm1min(8) = Me.txt_alarm1minch8.Text
                If (valsafen.chan_alarm1min(8) < 0) Then
                    valsafen.chan_alarm1min(8) = 0
                    Me.txt_alarm1minch8.Text = "0.0"
                ElseIf valsafen.chan_alarm1min(8) > valsafen.chan_alarm1max(8) Then
                    valsafen.chan_alarm1min(8) = valsafen.chan_alarm1max(8)
                    Me.txt_alarm1minch8.Text = valsafen.chan_alarm1min(8)
                    Call do_saymin(1)
                End If
            End If
            Me.txt_alarm1minch8.BackColor = System.Drawing.Color.DarkRed
        End If
    End Sub

    ''' <summary>
    ''' Code 34 is 6 + 4 × 7 for channel 8, the last code in the alarm 1 minimum sequence.
    ''' </summary>
    Private Sub txt_alarm1minch8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1minch8.GotFocus
        valsafen.edit_type = 34
        If valsafen.proc_editmode = -1 Then
            text_prev = Me.txt_alarm1minch8.Text
            Me.txt_alarm1minch8.BackColor = System.Drawing.Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Channel 1 alarm 2 minimum, committed on Enter. It follows the alarm 1 pattern but reads and
    ''' writes chan_alarm2min and compares with chan_alarm2max.
    ''' </summary>
    Private Sub txt_alarm2minch1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2minch1.KeyPress
        If valsafen.proc_editmode = -1 Then
            If e.KeyChar = Chr(13) Then
                If IsNumeric(Me.txt_alarm2minch1.Text) = 0 Then
                    Me.txt_alarm2minch1.Text = valsafen.chan_alarm2min(1)
                    do_sayinvalid()
                Else
                    valsafen.chan_alarm2min(1) = Me.txt_alarm2minch1.Text
                    If (valsafen.chan_alarm2min(1) < 0) Then
                        valsafen.chan_alarm2min(1) = 0
                        Me.txt_alarm2minch1.Text = "0.0"
                    ElseIf valsafen.chan_alarm2min(1) > valsafen.chan_alarm2max(1) Then
                        ' Example: with chan_alarm2max(1) = 20, typing 35 stores 20 and shows 20.
                        valsafen.chan_alarm2min(1) = valsafen.chan_alarm2max(1)
                        Me.txt_alarm2minch1.Text = valsafen.chan_alarm2min(1)
                        ' The argument 2 selects nothing different in the message text; it only
                        ' matches the alarm 2 group.
                        Call do_saymin(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 1 alarm 2 focus-loss commit, with its own colour scheme.
    ''' </summary>
    Private Sub txt_alarm2minch1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch1.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm2minch1.Text) = 0 Then
                Me.txt_alarm2minch1.Text = valsafen.chan_alarm2min(1)
                do_sayinvalid()
            Else
                valsafen.chan_alarm2min(1) = Me.txt_alarm2minch1.Text
                If (valsafen.chan_alarm2min(1) < 0) Then
                    valsafen.chan_alarm2min(1) = 0
                    Me.txt_alarm2minch1.Text = "0.0"
                ElseIf valsafen.chan_alarm2min(1) > valsafen.chan_alarm2max(1) Then
                    valsafen.chan_alarm2min(1) = valsafen.chan_alarm2max(1)
                    Me.txt_alarm2minch1.Text = valsafen.chan_alarm2min(1)
                    Call do_saymin(2)
                End If
            End If
            ' SandyBrown is the resting colour for alarm 2 boxes, replacing the DarkOrange set on
            ' focus.
            Me.txt_alarm2minch1.BackColor = System.Drawing.Color.SandyBrown
        End If
    End Sub

    ''' <summary>
    ''' The alarm 2 minimum codes also step by 4 but start at 8, giving 8 + 4 × (n − 1), so they
    ''' fall between the alarm 1 codes.
    ''' </summary>
    Private Sub txt_alarm2minch1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch1.GotFocus
        valsafen.edit_type = 8
        If valsafen.proc_editmode = -1 Then
            text_prev = Me.txt_alarm2minch1.Text
            ' DarkOrange marks the active alarm 2 box in the same way that Red marks an alarm 1
            ' box.
            Me.txt_alarm2minch1.BackColor = System.Drawing.Color.DarkOrange
        End If
    End Sub

    ''' <summary>
    ''' Channel 2 alarm 2 minimum, committed on Enter against chan_alarm2max(2).
    ''' </summary>
    Private Sub txt_alarm2minch2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2minch2.KeyPress
        If valsafen.proc_editmode = -1 Then
            If e.KeyChar = Chr(13) Then
                If IsNumeric(Me.txt_alarm2minch2.Text) = 0 Then
                    Me.txt_alarm2minch2.Text = valsafen.chan_alarm2min(2)
                    do_sayinvalid()
                Else
                    ' The entry is stored in chan_alarm2min(2) before clamping, just as in the
                    ' alarm 1 boxes.
                    valsafen.chan_alarm2min(2) = Me.txt_alarm2minch2.Text
                    If (valsafen.chan_alarm2min(2) < 0) Then
                        valsafen.chan_alarm2min(2) = 0
                        Me.txt_alarm2minch2.Text = "0.0"
                    ElseIf valsafen.chan_alarm2min(2) > valsafen.chan_alarm2max(2) Then
                        valsafen.chan_alarm2min(2) = valsafen.chan_alarm2max(2)
                        Me.txt_alarm2minch2.Text = valsafen.chan_alarm2min(2)
                        Call do_saymin(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Channel 2 alarm 2 focus-loss commit, ending with SandyBrown.
    ''' </summary>
    Private Sub txt_alarm2minch2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch2.LostFocus
        If valsafen.proc_editmode = -1 Then
            If IsNumeric(Me.txt_alarm2minch2.Text) = 0 Then
                Me.txt_alarm2minch2.Text = valsafen.chan_alarm2min(2)
                do_sayinvalid()
            Else
                valsafen.chan_alarm2min(2) = Me.txt_alarm2minch2.Text
                If (valsafen.chan_alarm2min(2) < 0) Then
                    valsafen.chan_alarm2min(2) = 0
                    Me.txt_alarm2minch2.Text = "0.0"
                ElseIf valsafen.chan_alarm2min(2) > valsafen.chan_alarm2max(2) Then
                    valsafen.chan_alarm2min(2) = valsafen.chan_alarm2max(2)
                    Me.txt_alarm2minch2.Text = valsafen.chan_alarm2min(2)
                    Call do_saymin(2)
                End If
            End If
            Me.txt_alarm2minch2.BackColor = System.Drawing.Color.SandyBrown
        End If
    End Sub

    ''' <summary>
    ''' Code 12 is 8 + 4 × 1 for channel 2 of alarm 2.
    ''' </summary>
    Private Sub txt_alarm2minch2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch2.GotFocus
        valsafen.edit_type = 12
        If valsafen.proc_editmode = -1 Then
            text_prev = Me.txt_alarm2minch2.Text
            ' The highlight is applied only in edit mode, while edit_type above was already set
            ' regardless.
            Me.txt_alarm2minch2.BackColor = System.Drawing.Color.DarkOrange
        End If
    End Sub

End Class
