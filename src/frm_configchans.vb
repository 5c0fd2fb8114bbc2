' Lets the user edit a name, a gain and an offset for each of eight channels, typing through a
' separate keyboard form, form_keybd, rather than directly. Each of the 24 boxes follows the same
' cycle. GotFocus stores a box-specific code in the shared edit_type and turns the box Blue. Click
' calls do_editprocdata, which reads edit_type to pick the box, place the keyboard and load inpstr
' and a1. LostFocus copies the box text into the matching shared chan_name, gain_ch or offset_ch
' variable and turns the box DarkBlue. Because do_editprocdata relies on edit_type, GotFocus has
' to run before Click, which is the normal Windows Forms order when the mouse clicks a box that
' did not yet have focus.
Partial Public Class frm_configchans

    ''' <summary>
    ''' The Handles clauses on this class bind to the WithEvents controls when InitializeComponent
    ''' assigns them. None of the focus or click handlers below can fire before that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Resets edit_type to 0, a value that matches no case in do_editprocdata, so a later click on
    ''' this form cannot act on a box code left from this visit. In this form's code, cmd_return is
    ''' disabled whenever do_editprocdata shows form_keybd and enabled again when it hides it. So
    ''' this handler only runs while the keyboard is hidden.
    ''' </summary>
    Private Sub cmd_return_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_return.Click
        edit_type = 0
        Me.Visible = False
        form_configure.Visible = True
    End Sub

#Region "Setting Variables On Lost Focus"

    ''' <summary>
    ''' Copies the box text into chan_name1 unconditionally, so an empty box gives an empty name.
    ''' DarkBlue undoes the Blue set in GotFocus and marks the box as no longer being edited. The
    ''' seven name handlers below do the same with their own variable.
    ''' </summary>
    Private Sub txt_chan1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan1.LostFocus
        chan_name1 = txt_chan1.Text
        txt_chan1.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_chan2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan2.LostFocus
        chan_name2 = txt_chan2.Text
        txt_chan2.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_chan3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan3.LostFocus
        chan_name3 = txt_chan3.Text
        txt_chan3.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_chan4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan4.LostFocus
        chan_name4 = txt_chan4.Text
        txt_chan4.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_chan5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan5.LostFocus
        chan_name5 = txt_chan5.Text
        txt_chan5.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_chan6_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan6.LostFocus
        chan_name6 = txt_chan6.Text
        txt_chan6.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_chan7_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan7.LostFocus
        chan_name7 = txt_chan7.Text
        txt_chan7.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_chan8_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan8.LostFocus
        chan_name8 = txt_chan8.Text
        txt_chan8.BackColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Empty or non-numeric text leaves the gain as it was. CSng parses with the current culture's
    ''' number format. The box is ReadOnly, so its text only changes through the on-screen keyboard.
    ''' </summary>
    Private Sub txt_gain1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain1.LostFocus
        ' For example, "1E2" passes IsNumeric and CSng turns it into 100. With "abc" the test
        ' fails and gain_ch1 keeps its earlier value, but the box still turns DarkBlue and keeps
        ' showing "abc". Box and variable then differ until the next accepted edit.
        If IsNumeric(txt_gain1.Text) Then gain_ch1 = CSng(txt_gain1.Text)
        txt_gain1.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_gain2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain2.LostFocus
        If IsNumeric(txt_gain2.Text) Then gain_ch2 = CSng(txt_gain2.Text)
        txt_gain2.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_gain3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain3.LostFocus
        If IsNumeric(txt_gain3.Text) Then gain_ch3 = CSng(txt_gain3.Text)
        txt_gain3.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_gain4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain4.LostFocus
        If IsNumeric(txt_gain4.Text) Then gain_ch4 = CSng(txt_gain4.Text)
        txt_gain4.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_gain5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain5.LostFocus
        If IsNumeric(txt_gain5.Text) Then gain_ch5 = CSng(txt_gain5.Text)
        txt_gain5.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_gain6_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain6.LostFocus
        If IsNumeric(txt_gain6.Text) Then gain_ch6 = CSng(txt_gain6.Text)
        txt_gain6.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_gain7_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain7.LostFocus
        If IsNumeric(txt_gain7.Text) Then gain_ch7 = CSng(txt_gain7.Text)
        txt_gain7.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_gain8_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain8.LostFocus
        If IsNumeric(txt_gain8.Text) Then gain_ch8 = CSng(txt_gain8.Text)
        txt_gain8.BackColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Offsets follow the same rules as the gains.
    ''' </summary>
    Private Sub txt_offset1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset1.LostFocus
        ' A leading minus passes IsNumeric, so "-0.5" stores -0.5. Negative offsets, and likewise
        ' negative gains, are taken as typed.
        If IsNumeric(txt_offset1.Text) Then offset_ch1 = CSng(txt_offset1.Text)
        txt_offset1.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_offset2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset2.LostFocus
        If IsNumeric(txt_offset2.Text) Then offset_ch2 = CSng(txt_offset2.Text)
        txt_offset2.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_offset3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset3.LostFocus
        If IsNumeric(txt_offset3.Text) Then offset_ch3 = CSng(txt_offset3.Text)
        txt_offset3.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_offset4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset4.LostFocus
        If IsNumeric(txt_offset4.Text) Then offset_ch4 = CSng(txt_offset4.Text)
        txt_offset4.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_offset5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset5.LostFocus
        If IsNumeric(txt_offset5.Text) Then offset_ch5 = CSng(txt_offset5.Text)
        txt_offset5.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_offset6_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset6.LostFocus
        If IsNumeric(txt_offset6.Text) Then offset_ch6 = CSng(txt_offset6.Text)
        txt_offset6.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_offset7_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset7.LostFocus
        If IsNumeric(txt_offset7.Text) Then offset_ch7 = CSng(txt_offset7.Text)
        txt_offset7.BackColor = Color.DarkBlue
    End Sub
    Private Sub txt_offset8_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset8.LostFocus
        If IsNumeric(txt_offset8.Text) Then offset_ch8 = CSng(txt_offset8.Text)
        txt_offset8.BackColor = Color.DarkBlue
    End Sub

#End Region

#Region "Determine Active Textbox"

    ''' <summary>
    ''' Codes run from 38 to 61, three per channel in the order name, gain, offset. Channel n uses
    ''' 35+3n for its name, 36+3n for its gain and 37+3n for its offset. For channel 5 that gives
    ''' 50, 51 and 52. The Select Case in do_editprocdata must list the same numbers, so a code
    ''' changed here must also change there.
    ''' </summary>
    Private Sub txt_chan1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan1.GotFocus
        edit_type = 38
        txt_chan1.BackColor = Color.Blue
    End Sub

    Private Sub txt_gain1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain1.GotFocus
        edit_type = 39
        txt_gain1.BackColor = Color.Blue
    End Sub

    Private Sub txt_offset1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset1.GotFocus
        edit_type = 40
        txt_offset1.BackColor = Color.Blue
    End Sub

    Private Sub txt_chan2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan2.GotFocus
        edit_type = 41
        txt_chan2.BackColor = Color.Blue
    End Sub

    Private Sub txt_gain2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain2.GotFocus
        edit_type = 42
        txt_gain2.BackColor = Color.Blue
    End Sub

    Private Sub txt_offset2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset2.GotFocus
        edit_type = 43
        txt_offset2.BackColor = Color.Blue
    End Sub

    Private Sub txt_chan3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan3.GotFocus
        edit_type = 44
        txt_chan3.BackColor = Color.Blue
    End Sub

    Private Sub txt_gain3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain3.GotFocus
        edit_type = 45
        txt_gain3.BackColor = Color.Blue
    End Sub

    Private Sub txt_offset3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset3.GotFocus
        edit_type = 46
        txt_offset3.BackColor = Color.Blue
    End Sub

    Private Sub txt_chan4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan4.GotFocus
        edit_type = 47
        txt_chan4.BackColor = Color.Blue
    End Sub

    Private Sub txt_gain4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain4.GotFocus
        edit_type = 48
        txt_gain4.BackColor = Color.Blue
    End Sub

    Private Sub txt_offset4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset4.GotFocus
        edit_type = 49
        txt_offset4.BackColor = Color.Blue
    End Sub

    Private Sub txt_chan5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan5.GotFocus
        edit_type = 50
        txt_chan5.BackColor = Color.Blue
    End Sub

    Private Sub txt_gain5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain5.GotFocus
        edit_type = 51
        txt_gain5.BackColor = Color.Blue
    End Sub

    Private Sub txt_offset5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset5.GotFocus
        edit_type = 52
        txt_offset5.BackColor = Color.Blue
    End Sub

    Private Sub txt_chan6_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan6.GotFocus
        edit_type = 53
        txt_chan6.BackColor = Color.Blue
    End Sub

    Private Sub txt_gain6_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain6.GotFocus
        edit_type = 54
        txt_gain6.BackColor = Color.Blue
    End Sub

    Private Sub txt_offset6_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset6.GotFocus
        edit_type = 55
        txt_offset6.BackColor = Color.Blue
    End Sub

    Private Sub txt_chan7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan7.GotFocus
        edit_type = 56
        txt_chan7.BackColor = Color.Blue
    End Sub

    Private Sub txt_gain7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain7.GotFocus
        edit_type = 57
        txt_gain7.BackColor = Color.Blue
    End Sub

    Private Sub txt_offset7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset7.GotFocus
        edit_type = 58
        txt_offset7.BackColor = Color.Blue
    End Sub

    Private Sub txt_chan8_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan8.GotFocus
        edit_type = 59
        txt_chan8.BackColor = Color.Blue
    End Sub

    Private Sub txt_gain8_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain8.GotFocus
        edit_type = 60
        txt_gain8.BackColor = Color.Blue
    End Sub

    ''' <summary>
    ''' The highest code is 61, that is 37+3×8. No handler in this form sets a code above it.
    ''' </summary>
    Private Sub txt_offset8_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset8.GotFocus
        edit_type = 61
        txt_offset8.BackColor = Color.Blue
    End Sub

#End Region

#Region "Changing The Data"

    ''' <summary>
    ''' Every box's Click handler only calls do_editprocdata and passes nothing about the sender.
    ''' The clicked box is identified solely through edit_type, as set by that box's GotFocus.
    ''' </summary>
    Private Sub txt_chan1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan1.Click
        do_editprocdata()
    End Sub

    Private Sub txt_gain1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain1.Click
        do_editprocdata()
    End Sub

    Private Sub txt_offset1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset1.Click
        do_editprocdata()
    End Sub

    Private Sub txt_chan2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan2.Click
        do_editprocdata()
    End Sub

    Private Sub txt_gain2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain2.Click
        do_editprocdata()
    End Sub

    Private Sub txt_offset2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset2.Click
        do_editprocdata()
    End Sub

    Private Sub txt_chan3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan3.Click
        do_editprocdata()
    End Sub

    Private Sub txt_gain3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain3.Click
        do_editprocdata()
    End Sub

    Private Sub txt_offset3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset3.Click
        do_editprocdata()
    End Sub

    Private Sub txt_chan4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan4.Click
        do_editprocdata()
    End Sub

    Private Sub txt_gain4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain4.Click
        do_editprocdata()
    End Sub

    Private Sub txt_offset4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset4.Click
        do_editprocdata()
    End Sub

    Private Sub txt_chan5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan5.Click
        do_editprocdata()
    End Sub

    Private Sub txt_gain5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain5.Click
        do_editprocdata()
    End Sub

    Private Sub txt_offset5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset5.Click
        do_editprocdata()
    End Sub

    Private Sub txt_chan6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan6.Click
        do_editprocdata()
    End Sub

    Private Sub txt_gain6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain6.Click
        do_editprocdata()
    End Sub

    Private Sub txt_offset6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset6.Click
        do_editprocdata()
    End Sub

    Private Sub txt_chan7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan7.Click
        do_editprocdata()
    End Sub

    Private Sub txt_gain7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain7.Click
        do_editprocdata()
    End Sub

    Private Sub txt_offset7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset7.Click
        do_editprocdata()
    End Sub

    Private Sub txt_chan8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan8.Click
        do_editprocdata()
    End Sub

    Private Sub txt_gain8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_gain8.Click
        do_editprocdata()
    End Sub

    Private Sub txt_offset8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_offset8.Click
        do_editprocdata()
    End Sub

    ''' <summary>
    ''' Works as a toggle. If form_keybd is already visible, the click closes it and exits without
    ''' reading edit_type. Otherwise it disables cmd_return and shows the keyboard. It then uses
    ''' edit_type to choose the box, the keyboard's vertical position and the enable_keys argument.
    ''' Finally it records the starting text and its length. Clicking the same box twice therefore
    ''' opens and then closes the keyboard.
    ''' </summary>
    Sub do_editprocdata()

        ' The close path passes True to enable_keys whatever kind of box was being edited, and it
        ' enables cmd_return again. This is the only place in this form that enables cmd_return.
        If form_keybd.Visible = True Then
            form_keybd.enable_keys(True)
            cmd_return.Enabled = True
            ' a1 still holds the box chosen when the keyboard was shown, which may not be the box
            ' just clicked. Only that earlier box is turned DarkBlue here. A newly focused box
            ' keeps the Blue its own GotFocus gave it.
            a1.BackColor = Color.DarkBlue
            form_keybd.Hide()
            Exit Sub
        End If
        ' Left, Width and Height are the same for every box: 16, 608 and 172. Only Top changes
        ' from case to case.
        form_keybd.Left = 16
        cmd_return.Enabled = False
        form_keybd.Width = 608
        form_keybd.Height = 172
        ' Show runs before the Select Case, so each case's Focus call comes after the keyboard
        ' form is on screen. That leaves focus on the edited box.
        form_keybd.Show()

        ' Each case copies the box text into inpstr, sets a1 to that box, sets Top, calls
        ' enable_keys and focuses the box. Name boxes pass True to enable_keys, while gain and
        ' offset boxes pass False. Top depends only on the channel. An edit_type outside 38 to 61,
        ' such as the 0 set by cmd_return, matches no case. In that case inpstr and a1 keep their
        ' earlier values, and the keyboard is still shown with cmd_return disabled.
        Select Case edit_type
            ' For channels 1 to 5, Top starts at 96 and rises by 40 per channel: 96, 136, 176, 216
            ' and 256. All three boxes of a channel share the same value.
            Case 38
                inpstr = txt_chan1.Text
                a1 = form_configchans.txt_chan1
                form_keybd.Top = 96
                form_keybd.enable_keys(True)
                txt_chan1.Focus()
            Case 39
                inpstr = txt_gain1.Text
                a1 = form_configchans.txt_gain1
                form_keybd.Top = 96
                form_keybd.enable_keys(False)
                txt_gain1.Focus()
            Case 40
                inpstr = txt_offset1.Text
                a1 = form_configchans.txt_offset1
                form_keybd.Top = 96
                form_keybd.enable_keys(False)
                txt_offset1.Focus()
            Case 41
                inpstr = txt_chan2.Text
                a1 = form_configchans.txt_chan2
                form_keybd.Top = 136
                form_keybd.enable_keys(True)
                txt_chan2.Focus()
            Case 42
                inpstr = txt_gain2.Text
                a1 = form_configchans.txt_gain2
                form_keybd.Top = 136
                form_keybd.enable_keys(False)
                txt_gain2.Focus()
            Case 43
                inpstr = txt_offset2.Text
                a1 = form_configchans.txt_offset2
                form_keybd.Top = 136
                form_keybd.enable_keys(False)
                txt_offset2.Focus()
            Case 44
                inpstr = txt_chan3.Text
                a1 = form_configchans.txt_chan3
                form_keybd.Top = 176
                form_keybd.enable_keys(True)
                txt_chan3.Focus()
            Case 45
                inpstr = txt_gain3.Text
                a1 = form_configchans.txt_gain3
                form_keybd.Top = 176
                form_keybd.enable_keys(False)
                txt_gain3.Focus()
            Case 46
                inpstr = txt_offset3.Text
                a1 = form_configchans.txt_offset3
                form_keybd.Top = 176
                form_keybd.enable_keys(False)
                txt_offset3.Focus()
            Case 47
                inpstr = txt_chan4.Text
                a1 = form_configchans.txt_chan4
                form_keybd.Top = 216
                form_keybd.enable_keys(True)
                txt_chan4.Focus()
            Case 48
                inpstr = txt_gain4.Text
                a1 = form_configchans.txt_gain4
                form_keybd.Top = 216
                form_keybd.enable_keys(False)
                txt_gain4.Focus()
            Case 49
                inpstr = txt_offset4.Text
                a1 = form_configchans.txt_offset4
                form_keybd.Top = 216
                form_keybd.enable_keys(False)
                txt_offset4.Focus()
            Case 50
                inpstr = txt_chan5.Text
                a1 = form_configchans.txt_chan5
                form_keybd.Top = 256
                form_keybd.enable_keys(True)
                txt_chan5.Focus()
            Case 51
                inpstr = txt_gain5.Text
                a1 = form_configchans.txt_gain5
                form_keybd.Top = 256
                form_keybd.enable_keys(False)
                txt_gain5.Focus()
            Case 52
                inpstr = txt_offset5.Text
                a1 = form_configchans.txt_offset5
                form_keybd.Top = 256
                form_keybd.enable_keys(False)
                txt_offset5.Focus()
            Case 53
                inpstr = txt_chan6.Text
                a1 = form_configchans.txt_chan6
                ' Top goes back down here. Channels 6, 7 and 8 use 70, 110 and 150, again 40
                ' apart. Channel 6 therefore sits 186 above channel 5's 256.
                form_keybd.Top = 70
                form_keybd.enable_keys(True)
                txt_chan6.Focus()
            Case 54
                inpstr = txt_gain6.Text
                a1 = form_configchans.txt_gain6
                form_keybd.Top = 70
                form_keybd.enable_keys(False)
                txt_gain6.Focus()
            Case 55
                inpstr = txt_offset6.Text
                a1 = form_configchans.txt_offset6
                form_keybd.Top = 70
                form_keybd.enable_keys(False)
                txt_offset6.Focus()
            Case 56
                inpstr = txt_chan7.Text
                a1 = form_configchans.txt_chan7
                form_keybd.Top = 110
                form_keybd.enable_keys(True)
                txt_chan7.Focus()
            Case 57
                inpstr = txt_gain7.Text
                a1 = form_configchans.txt_gain7
                form_keybd.Top = 110
                form_keybd.enable_keys(False)
                txt_gain7.Focus()
            Case 58
                inpstr = txt_offset7.Text
                a1 = form_configchans.txt_offset7
                form_keybd.Top = 110
                form_keybd.enable_keys(False)
                txt_offset7.Focus()
            Case 59
                inpstr = txt_chan8.Text
                a1 = form_configchans.txt_chan8
                form_keybd.Top = 150
                form_keybd.enable_keys(True)
                txt_chan8.Focus()
            Case 60
                inpstr = txt_gain8.Text
                a1 = form_configchans.txt_gain8
                form_keybd.Top = 150
                form_keybd.enable_keys(False)
                txt_gain8.Focus()
            Case 61
                inpstr = txt_offset8.Text
                a1 = form_configchans.txt_offset8
                form_keybd.Top = 150
                form_keybd.enable_keys(False)
                txt_offset8.Focus()
        End Select

        ' Runs after every outcome of the Select Case. It turns Blue whichever box a1 holds at
        ' that point, which is the same colour GotFocus uses for the active box.
        a1.BackColor = Color.Blue
        ' Stores the length of the starting text in txtbox_curspos, which is one past the index of
        ' its last character. For a gain box holding "2.5" this gives 3, and for an empty box it
        ' gives 0.
        txtbox_curspos = Len(inpstr)

    End Sub

#End Region

    ''' <summary>
    ''' The handler body is empty. Typing into txt_chan1 does not change chan_name1 until the box
    ''' loses focus and txt_chan1_LostFocus copies the text.
    ''' </summary>
    Private Sub txt_chan1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chan1.TextChanged

    End Sub

End Class
