' Validates per-channel alarm thresholds typed into text boxes and writes them into the shared
' arrays chan_alarm2min and chan_alarm1max, keeping each value inside its bounds. Every box has
' three handlers: GotFocus records edit_type, saves the entry text in text_prev and highlights the
' box; KeyPress commits on Enter; LostFocus commits again and restores the resting colour. Commits
' run only while proc_editmode equals -1, and bad input is reverted to the stored array value.
' Second-alarm minimums are kept between 0 and chan_alarm2max, and first-alarm maximums between
' chan_alarm1min and chan_gain. Some corrections call do_sayinvalid, do_saymin or do_saymax.
Partial Public Class frm_setalarms
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Commits the channel 3 second-alarm minimum when Enter is pressed; every other key passes
    ''' through untouched, because e.Handled is never set.
    ''' </summary>
    Private Sub txt_alarm2minch3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2minch3.KeyPress
        ' All editing logic is gated on proc_editmode being -1, the value Visual Basic produces
        ' when True is converted to an integer; any other value leaves the box and the array
        ' unchanged.
        If proc_editmode <> -1 Then Exit Sub

        ' Chr(13) is carriage return, the character the Enter key delivers to KeyPress.
        If e.KeyChar = Chr(13) Then
            ' Non-numeric text, including an empty box, is replaced by the last stored value, so
            ' chan_alarm2min(3) keeps its previous setting.
            If Not IsNumeric(txt_alarm2minch3.Text) Then
                txt_alarm2minch3.Text = chan_alarm2min(3)
                do_sayinvalid()
            Else
                ' The array is written before the range checks, so the checks below clamp the
                ' stored value in place.
                chan_alarm2min(3) = CDbl(txt_alarm2minch3.Text)
                ' Negative minimums are forced to 0 without calling any announcement routine; the
                ' box shows "0.0" rather than the plain "0" the Double conversion would give.
                If chan_alarm2min(3) < 0 Then
                    chan_alarm2min(3) = 0
                    txt_alarm2minch3.Text = "0.0"
                Else
                    ' The minimum may equal but not exceed chan_alarm2max(3). Example: with a max
                    ' of 10 and a typed 12.5, the stored minimum and the box both become 10 and
                    ' do_saymin(2) is called; a typed 10 is kept as is.
                    If chan_alarm2min(3) > chan_alarm2max(3) Then
                        chan_alarm2min(3) = chan_alarm2max(3)
                        txt_alarm2minch3.Text = chan_alarm2min(3)
                        do_saymin(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Repeats the KeyPress commit when the box loses focus, so leaving the box by mouse or Tab
    ''' also commits; a value already corrected by Enter normally passes through unchanged.
    ''' </summary>
    Private Sub txt_alarm2minch3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch3.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        ' Failure handling matches the Enter path: the text reverts to the stored value and the
        ' array is not touched.
        If Not IsNumeric(txt_alarm2minch3.Text) Then
            txt_alarm2minch3.Text = chan_alarm2min(3)
            do_sayinvalid()
        Else
            chan_alarm2min(3) = CDbl(txt_alarm2minch3.Text)
            If chan_alarm2min(3) < 0 Then
                chan_alarm2min(3) = 0
                txt_alarm2minch3.Text = "0.0"
            Else
                If chan_alarm2min(3) > chan_alarm2max(3) Then
                    chan_alarm2min(3) = chan_alarm2max(3)
                    txt_alarm2minch3.Text = chan_alarm2min(3)
                    do_saymin(2)
                End If
            End If
        End If
        ' The resting colour is restored only when the edit-mode guard passed, so while
        ' proc_editmode is not -1 the box keeps whatever colour it had.
        txt_alarm2minch3.BackColor = Color.SandyBrown
    End Sub

    Private Sub txt_alarm2minch3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch3.GotFocus
        ' edit_type is set before the guard, so it is recorded even outside edit mode. Across the
        ' second-alarm minimum boxes it rises by 4 per channel: 16 for channel 3, 20 for channel
        ' 4, up to 36 for channel 8.
        edit_type = 16
        If proc_editmode <> -1 Then Exit Sub
        ' text_prev keeps the box text as it was on entry; these handlers only write it, never
        ' read it.
        text_prev = txt_alarm2minch3.Text
        txt_alarm2minch3.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Same Enter commit as channel 3, against chan_alarm2min(4) and chan_alarm2max(4).
    ''' </summary>
    Private Sub txt_alarm2minch4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2minch4.KeyPress
        If proc_editmode <> -1 Then Exit Sub

        ' Only Enter triggers a commit, so partial typing such as "-" or "1." is left alone until
        ' then.
        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(txt_alarm2minch4.Text) Then
                txt_alarm2minch4.Text = chan_alarm2min(4)
                do_sayinvalid()
            Else
                ' The converted text replaces chan_alarm2min(4) at once, so anything reading the
                ' array sees the new value as soon as Enter is pressed.
                chan_alarm2min(4) = CDbl(txt_alarm2minch4.Text)
                If chan_alarm2min(4) < 0 Then
                    chan_alarm2min(4) = 0
                    txt_alarm2minch4.Text = "0.0"
                Else
                    ' Example: with a max of 4.5 and a typed 6, the stored minimum becomes 4.5 and
                    ' the box shows "4.5".
                    If chan_alarm2min(4) > chan_alarm2max(4) Then
                        chan_alarm2min(4) = chan_alarm2max(4)
                        txt_alarm2minch4.Text = chan_alarm2min(4)
                        do_saymin(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss commit for channel 4, in the same order as channel 3: parse, clamp at 0, clamp at
    ''' the channel maximum, then restore the colour.
    ''' </summary>
    Private Sub txt_alarm2minch4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch4.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        If Not IsNumeric(txt_alarm2minch4.Text) Then
            txt_alarm2minch4.Text = chan_alarm2min(4)
            do_sayinvalid()
        Else
            chan_alarm2min(4) = CDbl(txt_alarm2minch4.Text)
            If chan_alarm2min(4) < 0 Then
                chan_alarm2min(4) = 0
                txt_alarm2minch4.Text = "0.0"
            Else
                If chan_alarm2min(4) > chan_alarm2max(4) Then
                    chan_alarm2min(4) = chan_alarm2max(4)
                    txt_alarm2minch4.Text = chan_alarm2min(4)
                    do_saymin(2)
                End If
            End If
        End If
        ' SandyBrown marks a second-alarm minimum box at rest; DarkOrange, set on focus, marks it
        ' while it is being edited.
        txt_alarm2minch4.BackColor = Color.SandyBrown
    End Sub

    Private Sub txt_alarm2minch4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch4.GotFocus
        ' Channel 4 takes edit_type 20, 4 above channel 3's 16.
        edit_type = 20
        If proc_editmode <> -1 Then Exit Sub

        text_prev = txt_alarm2minch4.Text
        txt_alarm2minch4.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Enter commit for channel 5; index 5 is used throughout, so copying this block for another
    ''' channel means changing every index and control name.
    ''' </summary>
    Private Sub txt_alarm2minch5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2minch5.KeyPress
        If proc_editmode <> -1 Then Exit Sub

        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(txt_alarm2minch5.Text) Then
                txt_alarm2minch5.Text = chan_alarm2min(5)
                do_sayinvalid()
            Else
                chan_alarm2min(5) = CDbl(txt_alarm2minch5.Text)
                If chan_alarm2min(5) < 0 Then
                    chan_alarm2min(5) = 0
                    txt_alarm2minch5.Text = "0.0"
                Else
                    ' Upper clamp against chan_alarm2max(5); because the negative case is handled
                    ' first, a negative entry is never compared against the maximum.
                    If chan_alarm2min(5) > chan_alarm2max(5) Then
                        chan_alarm2min(5) = chan_alarm2max(5)
                        txt_alarm2minch5.Text = chan_alarm2min(5)
                        do_saymin(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss commit for channel 5.
    ''' </summary>
    Private Sub txt_alarm2minch5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch5.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        If Not IsNumeric(txt_alarm2minch5.Text) Then
            txt_alarm2minch5.Text = chan_alarm2min(5)
            do_sayinvalid()
        Else
            chan_alarm2min(5) = CDbl(txt_alarm2minch5.Text)
            If chan_alarm2min(5) < 0 Then
                chan_alarm2min(5) = 0
                txt_alarm2minch5.Text = "0.0"
            Else
                If chan_alarm2min(5) > chan_alarm2max(5) Then
                    chan_alarm2min(5) = chan_alarm2max(5)
                    txt_alarm2minch5.Text = chan_alarm2min(5)
                    do_saymin(2)
                End If
            End If
        End If
        txt_alarm2minch5.BackColor = Color.SandyBrown
    End Sub

    Private Sub txt_alarm2minch5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch5.GotFocus
        ' Channel 5 takes edit_type 24.
        edit_type = 24
        If proc_editmode <> -1 Then Exit Sub

        text_prev = txt_alarm2minch5.Text
        txt_alarm2minch5.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Enter commit for channel 6.
    ''' </summary>
    Private Sub txt_alarm2minch6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2minch6.KeyPress
        If proc_editmode <> -1 Then Exit Sub

        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(txt_alarm2minch6.Text) Then
                txt_alarm2minch6.Text = chan_alarm2min(6)
                do_sayinvalid()
            Else
                chan_alarm2min(6) = CDbl(txt_alarm2minch6.Text)
                If chan_alarm2min(6) < 0 Then
                    chan_alarm2min(6) = 0
                    txt_alarm2minch6.Text = "0.0"
                Else
                    If chan_alarm2min(6) > chan_alarm2max(6) Then
                        chan_alarm2min(6) = chan_alarm2max(6)
                        txt_alarm2minch6.Text = chan_alarm2min(6)
                        ' do_saymin is passed 2 for every second-alarm minimum box, whatever the
                        ' channel; the channel number itself is not passed.
                        do_saymin(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss commit for channel 6.
    ''' </summary>
    Private Sub txt_alarm2minch6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch6.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        If Not IsNumeric(txt_alarm2minch6.Text) Then
            txt_alarm2minch6.Text = chan_alarm2min(6)
            do_sayinvalid()
        Else
            chan_alarm2min(6) = CDbl(txt_alarm2minch6.Text)
            If chan_alarm2min(6) < 0 Then
                chan_alarm2min(6) = 0
                txt_alarm2minch6.Text = "0.0"
            Else
                If chan_alarm2min(6) > chan_alarm2max(6) Then
                    chan_alarm2min(6) = chan_alarm2max(6)
                    txt_alarm2minch6.Text = chan_alarm2min(6)
                    do_saymin(2)
                End If
            End If
        End If
        txt_alarm2minch6.BackColor = Color.SandyBrown
    End Sub

    Private Sub txt_alarm2minch6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch6.GotFocus
        ' Channel 6 takes edit_type 28.
        edit_type = 28
        If proc_editmode <> -1 Then Exit Sub

        text_prev = txt_alarm2minch6.Text
        txt_alarm2minch6.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Enter commit for channel 7.
    ''' </summary>
    Private Sub txt_alarm2minch7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2minch7.KeyPress
        If proc_editmode <> -1 Then Exit Sub

        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(txt_alarm2minch7.Text) Then
                txt_alarm2minch7.Text = chan_alarm2min(7)
                do_sayinvalid()
            Else
                chan_alarm2min(7) = CDbl(txt_alarm2minch7.Text)
                If chan_alarm2min(7) < 0 Then
                    chan_alarm2min(7) = 0
                    txt_alarm2minch7.Text = "0.0"
                Else
                    If chan_alarm2min(7) > chan_alarm2max(7) Then
                        chan_alarm2min(7) = chan_alarm2max(7)
                        txt_alarm2minch7.Text = chan_alarm2min(7)
                        do_saymin(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss commit for channel 7.
    ''' </summary>
    Private Sub txt_alarm2minch7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch7.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        If Not IsNumeric(txt_alarm2minch7.Text) Then
            txt_alarm2minch7.Text = chan_alarm2min(7)
            do_sayinvalid()
        Else
            chan_alarm2min(7) = CDbl(txt_alarm2minch7.Text)
            If chan_alarm2min(7) < 0 Then
                chan_alarm2min(7) = 0
                txt_alarm2minch7.Text = "0.0"
            Else
                If chan_alarm2min(7) > chan_alarm2max(7) Then
                    chan_alarm2min(7) = chan_alarm2max(7)
                    txt_alarm2minch7.Text = chan_alarm2min(7)
                    do_saymin(2)
                End If
            End If
        End If
        txt_alarm2minch7.BackColor = Color.SandyBrown
    End Sub

    Private Sub txt_alarm2minch7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch7.GotFocus
        ' Channel 7 takes edit_type 32.
        edit_type = 32
        If proc_editmode <> -1 Then Exit Sub

        text_prev = txt_alarm2minch7.Text
        txt_alarm2minch7.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Enter commit for channel 8, the last second-alarm minimum box handled here.
    ''' </summary>
    Private Sub txt_alarm2minch8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm2minch8.KeyPress
        If proc_editmode <> -1 Then Exit Sub

        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(txt_alarm2minch8.Text) Then
                txt_alarm2minch8.Text = chan_alarm2min(8)
                do_sayinvalid()
            Else
                chan_alarm2min(8) = CDbl(txt_alarm2minch8.Text)
                If chan_alarm2min(8) < 0 Then
                    chan_alarm2min(8) = 0
                    txt_alarm2minch8.Text = "0.0"
                Else
                    If chan_alarm2min(8) > chan_alarm2max(8) Then
                        chan_alarm2min(8) = chan_alarm2max(8)
                        txt_alarm2minch8.Text = chan_alarm2min(8)
                        do_saymin(2)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss commit for channel 8.
    ''' </summary>
    Private Sub txt_alarm2minch8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch8.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        If Not IsNumeric(txt_alarm2minch8.Text) Then
            txt_alarm2minch8.Text = chan_alarm2min(8)
            do_sayinvalid()
        Else
            chan_alarm2min(8) = CDbl(txt_alarm2minch8.Text)
            If chan_alarm2min(8) < 0 Then
                chan_alarm2min(8) = 0
                txt_alarm2minch8.Text = "0.0"
            Else
                If chan_alarm2min(8) > chan_alarm2max(8) Then
                    chan_alarm2min(8) = chan_alarm2max(8)
                    txt_alarm2minch8.Text = chan_alarm2min(8)
                    do_saymin(2)
                End If
            End If
        End If
        txt_alarm2minch8.BackColor = Color.SandyBrown
    End Sub

    Private Sub txt_alarm2minch8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm2minch8.GotFocus
        ' Channel 8 takes edit_type 36, ending the 16-to-36 sequence.
        edit_type = 36
        If proc_editmode <> -1 Then Exit Sub

        text_prev = txt_alarm2minch8.Text
        txt_alarm2minch8.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Commits the channel 1 first-alarm maximum on Enter. Unlike the minimum boxes, there is no
    ''' zero floor: the value is bounded above by chan_gain(1) and below by chan_alarm1min(1).
    ''' </summary>
    Private Sub txt_alarm1maxch1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1maxch1.KeyPress
        If proc_editmode <> -1 Then Exit Sub

        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(txt_alarm1maxch1.Text) Then
                txt_alarm1maxch1.Text = chan_alarm1max(1)
                do_sayinvalid()
            Else
                chan_alarm1max(1) = CDbl(txt_alarm1maxch1.Text)
                ' The gain ceiling is checked first and corrected with no announcement call; when
                ' it applies, the comparison with chan_alarm1min(1) is skipped in that pass.
                ' Example: with a gain of 5 and a typed 8, the stored maximum and the box become
                ' 5.
                If chan_alarm1max(1) > chan_gain(1) Then
                    chan_alarm1max(1) = chan_gain(1)
                    txt_alarm1maxch1.Text = chan_gain(1)
                Else
                    ' Below the first-alarm minimum, the maximum is raised to it and do_saymax(1)
                    ' is called. Example: with a minimum of 2 and a typed 1.5, the maximum becomes
                    ' 2.
                    If chan_alarm1max(1) < chan_alarm1min(1) Then
                        chan_alarm1max(1) = chan_alarm1min(1)
                        txt_alarm1maxch1.Text = chan_alarm1max(1)
                        do_saymax(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss commit for channel 1, in the same order: numeric check, gain ceiling, minimum
    ''' floor, then colour.
    ''' </summary>
    Private Sub txt_alarm1maxch1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch1.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        If Not IsNumeric(txt_alarm1maxch1.Text) Then
            txt_alarm1maxch1.Text = chan_alarm1max(1)
            do_sayinvalid()
        Else
            chan_alarm1max(1) = CDbl(txt_alarm1maxch1.Text)
            If chan_alarm1max(1) > chan_gain(1) Then
                chan_alarm1max(1) = chan_gain(1)
                txt_alarm1maxch1.Text = chan_gain(1)
            Else
                If chan_alarm1max(1) < chan_alarm1min(1) Then
                    chan_alarm1max(1) = chan_alarm1min(1)
                    txt_alarm1maxch1.Text = chan_alarm1max(1)
                    do_saymax(1)
                End If
            End If
        End If
        ' DarkRed marks a first-alarm maximum box at rest; Red, set on focus, marks it while it is
        ' being edited.
        txt_alarm1maxch1.BackColor = Color.DarkRed
    End Sub

    Private Sub txt_alarm1maxch1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch1.GotFocus
        ' First-alarm maximum boxes use edit_type 7, 11, 15 and 19 for channels 1 to 4. That is
        ' again a step of 4 per channel, each one below the second-alarm minimum value for the
        ' same channel (15 versus 16 for channel 3).
        edit_type = 7
        If proc_editmode <> -1 Then Exit Sub

        text_prev = txt_alarm1maxch1.Text
        txt_alarm1maxch1.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' Enter commit for channel 2, against chan_gain(2) and chan_alarm1min(2).
    ''' </summary>
    Private Sub txt_alarm1maxch2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1maxch2.KeyPress
        If proc_editmode <> -1 Then Exit Sub

        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(txt_alarm1maxch2.Text) Then
                txt_alarm1maxch2.Text = chan_alarm1max(2)
                do_sayinvalid()
            Else
                chan_alarm1max(2) = CDbl(txt_alarm1maxch2.Text)
                If chan_alarm1max(2) > chan_gain(2) Then
                    chan_alarm1max(2) = chan_gain(2)
                    txt_alarm1maxch2.Text = chan_gain(2)
                Else
                    If chan_alarm1max(2) < chan_alarm1min(2) Then
                        chan_alarm1max(2) = chan_alarm1min(2)
                        txt_alarm1maxch2.Text = chan_alarm1max(2)
                        ' do_saymax receives 1 for every first-alarm maximum box, regardless of
                        ' channel.
                        do_saymax(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss commit for channel 2.
    ''' </summary>
    Private Sub txt_alarm1maxch2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch2.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        If Not IsNumeric(txt_alarm1maxch2.Text) Then
            txt_alarm1maxch2.Text = chan_alarm1max(2)
            do_sayinvalid()
        Else
            chan_alarm1max(2) = CDbl(txt_alarm1maxch2.Text)
            If chan_alarm1max(2) > chan_gain(2) Then
                chan_alarm1max(2) = chan_gain(2)
                txt_alarm1maxch2.Text = chan_gain(2)
            Else
                If chan_alarm1max(2) < chan_alarm1min(2) Then
                    chan_alarm1max(2) = chan_alarm1min(2)
                    txt_alarm1maxch2.Text = chan_alarm1max(2)
                    do_saymax(1)
                End If
            End If
        End If
        txt_alarm1maxch2.BackColor = Color.DarkRed
    End Sub

    Private Sub txt_alarm1maxch2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch2.GotFocus
        ' Channel 2 takes edit_type 11.
        edit_type = 11
        If proc_editmode <> -1 Then Exit Sub

        text_prev = txt_alarm1maxch2.Text
        txt_alarm1maxch2.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' Enter commit for channel 3.
    ''' </summary>
    Private Sub txt_alarm1maxch3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1maxch3.KeyPress
        If proc_editmode <> -1 Then Exit Sub

        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(txt_alarm1maxch3.Text) Then
                txt_alarm1maxch3.Text = chan_alarm1max(3)
                do_sayinvalid()
            Else
                chan_alarm1max(3) = CDbl(txt_alarm1maxch3.Text)
                ' Example: with a gain of 3, a typed 3 is kept, because only values strictly above
                ' the gain are cut.
                If chan_alarm1max(3) > chan_gain(3) Then
                    chan_alarm1max(3) = chan_gain(3)
                    txt_alarm1maxch3.Text = chan_gain(3)
                Else
                    If chan_alarm1max(3) < chan_alarm1min(3) Then
                        chan_alarm1max(3) = chan_alarm1min(3)
                        txt_alarm1maxch3.Text = chan_alarm1max(3)
                        do_saymax(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss commit for channel 3.
    ''' </summary>
    Private Sub txt_alarm1maxch3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch3.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        If Not IsNumeric(txt_alarm1maxch3.Text) Then
            txt_alarm1maxch3.Text = chan_alarm1max(3)
            do_sayinvalid()
        Else
            chan_alarm1max(3) = CDbl(txt_alarm1maxch3.Text)
            If chan_alarm1max(3) > chan_gain(3) Then
                chan_alarm1max(3) = chan_gain(3)
                txt_alarm1maxch3.Text = chan_gain(3)
            Else
                If chan_alarm1max(3) < chan_alarm1min(3) Then
                    chan_alarm1max(3) = chan_alarm1min(3)
                    txt_alarm1maxch3.Text = chan_alarm1max(3)
                    do_saymax(1)
                End If
            End If
        End If
        txt_alarm1maxch3.BackColor = Color.DarkRed
    End Sub

    Private Sub txt_alarm1maxch3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch3.GotFocus
        ' Channel 3 takes edit_type 15.
        edit_type = 15
        If proc_editmode <> -1 Then Exit Sub

        text_prev = txt_alarm1maxch3.Text
        txt_alarm1maxch3.BackColor = Color.Red
    End Sub

    ''' <summary>
    ''' Enter commit for channel 4.
    ''' </summary>
    Private Sub txt_alarm1maxch4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_alarm1maxch4.KeyPress
        If proc_editmode <> -1 Then Exit Sub

        If e.KeyChar = Chr(13) Then
            If Not IsNumeric(txt_alarm1maxch4.Text) Then
                txt_alarm1maxch4.Text = chan_alarm1max(4)
                do_sayinvalid()
            Else
                chan_alarm1max(4) = CDbl(txt_alarm1maxch4.Text)
                If chan_alarm1max(4) > chan_gain(4) Then
                    chan_alarm1max(4) = chan_gain(4)
                    txt_alarm1maxch4.Text = chan_gain(4)
                Else
                    ' Example: with a minimum of 1 and a gain above it, a typed 0.5 sets the
                    ' maximum to 1 and calls do_saymax(1).
                    If chan_alarm1max(4) < chan_alarm1min(4) Then
                        chan_alarm1max(4) = chan_alarm1min(4)
                        txt_alarm1maxch4.Text = chan_alarm1max(4)
                        do_saymax(1)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus-loss commit for channel 4.
    ''' </summary>
    Private Sub txt_alarm1maxch4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch4.LostFocus
        If proc_editmode <> -1 Then Exit Sub

        If Not IsNumeric(txt_alarm1maxch4.Text) Then
            txt_alarm1maxch4.Text = chan_alarm1max(4)
            do_sayinvalid()
        Else
            chan_alarm1max(4) = CDbl(txt_alarm1maxch4.Text)
            If chan_alarm1max(4) > chan_gain(4) Then
                chan_alarm1max(4) = chan_gain(4)
                txt_alarm1maxch4.Text = chan_gain(4)
            Else
                If chan_alarm1max(4) < chan_alarm1min(4) Then
                    chan_alarm1max(4) = chan_alarm1min(4)
                    txt_alarm1maxch4.Text = chan_alarm1max(4)
                    do_saymax(1)
                End If
            End If
        End If
        txt_alarm1maxch4.BackColor = Color.DarkRed
    End Sub

    Private Sub txt_alarm1maxch4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_alarm1maxch4.GotFocus
        ' Channel 4 takes edit_type 19.
        edit_type = 19
        If proc_editmode <> -1 Then Exit Sub

        text_prev = txt_alarm1maxch4.Text
        txt_alarm1maxch4.BackColor = Color.Red
    End Sub

End Class
