''' <summary>
''' Runs the startup screen. A startup timer counts down and then shows the Next and Change Language
''' buttons, while an init timer calls valsafen.do_initialise, copies the stored serial number,
''' dates and software version into both labels and edit boxes, and enables those buttons. Change
''' Language steps a language index from 0 to 5, which picks the label text and the one visible
''' flag; Next confirms any change, starts the main form's loop timer, shows that form and hides
''' this one. Clicking the serial number header asks for a password that reveals the edit boxes,
''' whose Enter and LostFocus handlers write straight into valsafen. Every timed message goes
''' through clear_message, which pumps events until timer_del ticks.
''' </summary>
Public Class frm_start

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub do_next()
        ' With no language change ans keeps its default, which is not Yes, so the Else path runs
        ' and restores valsafen.user_language.
        Dim ans As MsgBoxResult
        ' The prompt appears only once Change Language has been pressed, and ch_langflag is never
        ' cleared here.
        If (ch_langflag = True) Then ans = MsgBox("Change Language to " + langstr + " ?", MsgBoxStyle.YesNo, "PELREVEX 4000")
        If (ans = MsgBoxResult.Yes) Then
            do_changeformlanguages()
            ' Storing the index here is what lets do_undolanguage restore it after a later No.
            valsafen.user_language = language
        Else
            ' This reset is overwritten at once by do_undolanguage, which reloads
            ' valsafen.user_language and redraws the label and flag.
            language = 0
            do_undolanguage()
        End If
        ' The main loop timer is started whichever path ran, before do_gotonext shows the main
        ' form.
        valsafen.form_main.timer_mainloop.Enabled = True
    End Sub

    Private Sub cmd_gotonext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_gotonext.Click
        do_gotonext()
    End Sub

    ''' <summary>
    ''' Set only by do_changelang; it decides whether do_next asks for confirmation.
    ''' </summary>
    Private ch_langflag As Boolean = False

    Public Sub do_gotonext()
        ' DoEvents repaints the label before do_next, which may block on a message box.
        lbl_message.Text = "Please Wait.." : Application.DoEvents()
        do_next()
        valsafen.form_main.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Holds the name used in the do_next prompt and is kept in step with the label by
    ''' display_newlanguage.
    ''' </summary>
    Dim langstr As String = "ENGLISH"
    ''' <summary>
    ''' Index 0 to 5, matching the Select Case tables in display_newlanguage and display_newflag.
    ''' </summary>
    Dim language As Integer = 0

    Private Sub cmd_changelang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_changelang.Click
        do_changelang()
    End Sub

    Public Sub do_changelang()
        ch_langflag = True
        ' Wraps around: from 5 it becomes 6 and then 0 (ENGLISH), so six presses return to the
        ' starting language.
        language = language + 1
        If (language > 5) Then language = 0
        display_newlanguage()
        display_newflag()
        do_updatelanguage()
    End Sub

    Public Sub display_newlanguage()
        Dim thisstr As String

        ' An index outside 0 to 5 matches no case and leaves thisstr unset; do_changelang keeps it
        ' in range, but do_undolanguage copies valsafen.user_language as it is.
        Select Case (language)
            Case 0 : thisstr = "ENGLISH"
            Case 1 : thisstr = "FRENCH"
            Case 2 : thisstr = "GERMAN"
            Case 3 : thisstr = "ITALIAN"
            Case 4 : thisstr = "SPANISH"
            Case 5 : thisstr = "PORTUGUESE"
        End Select
        lbl_language.Text = thisstr
        langstr = thisstr
        ' Any index above 0 shows the not-available notice, e.g. index 2 gives "Sorry GERMAN
        ' Language Not Available Yet !"; index 0 clears the message.
        If (language > 0) Then
            lbl_message.Text = "Sorry " + thisstr + " Language Not Available Yet !"
        Else
            lbl_message.Text = ""
            Application.DoEvents()
        End If
    End Sub

    Public Sub do_updatelanguage()
    End Sub

    Public Sub display_newflag()
        ' All six flags are hidden first so that at most one shows after the Select; an index
        ' outside 0 to 5 leaves none visible.
        pic_ukflag.Visible = False
        pic_frenchflag.Visible = False
        pic_germanflag.Visible = False
        pic_italianflag.Visible = False
        pic_spanishflag.Visible = False
        pic_portugueseflag.Visible = False

        Select Case (language)
            Case 0 : pic_ukflag.Visible = True
            Case 1 : pic_frenchflag.Visible = True
            Case 2 : pic_germanflag.Visible = True
            Case 3 : pic_italianflag.Visible = True
            Case 4 : pic_spanishflag.Visible = True
            Case 5 : pic_portugueseflag.Visible = True
        End Select
    End Sub

    Public Sub do_changeformlanguages()

    End Sub

    Public Sub do_undolanguage()

        ' Going through display_newlanguage also resets langstr, so a later prompt names the
        ' restored language.
        language = valsafen.user_language
        display_newlanguage()
        display_newflag()

    End Sub

    Private Sub lbl_copyright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_copyright.Click

    End Sub

    Private Sub lbl_serialnum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_serialnum.Click

    End Sub

    Private Sub panel_openscreen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles panel_openscreen.GotFocus
        ' Focusing the panel clears any message still on screen.
        lbl_message.Text = ""
    End Sub

    ''' <summary>
    ''' Edits were already written to valsafen on Enter or when each box lost focus. Answering No or
    ''' Cancel skips only the save, and the edit boxes are hidden either way.
    ''' </summary>
    Private Sub cmd_updateuserinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_updateuserinfo.Click
        Dim myans As MsgBoxResult
        myans = MsgBox("Update Customer Information ?", MsgBoxStyle.YesNoCancel, "PELREVEX 4000 V1.1")
        If (myans = MsgBoxResult.Yes) Then valsafen.form_main.do_datasaveheader(4)
        ' The password box was already hidden by the successful check, so after this editing needs
        ' the password again.
        txt_serialnum.Visible = False
        txt_lastcaldate.Visible = False
        txt_nextcaldate.Visible = False
        txt_swversion.Visible = False
        txt_purchasedate.Visible = False
        cmd_updateuserinfo.Visible = False
        lbl_message.Text = ""
    End Sub

    Private Sub lbl_serielnohdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_serielnohdr.Click
        ' The box is emptied before it is shown so that old text is never checked.
        lbl_message.Text = "Enter Password: "
        txt_passwd.Text = ""
        txt_passwd.Visible = True
        txt_passwd.Focus()
    End Sub

    Private Sub txt_passwd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_passwd.KeyPress
        ' Chr(13) is Enter; any other key is typed as normal.
        If (e.KeyChar = Chr(13)) Then do_passwdCheck()
    End Sub


    ''' <summary>
    ''' Decoded from Base64 in do_passwdCheck; the salt, hash, 10000 rounds and 32-byte length must
    ''' all change together or no password will match.
    ''' </summary>
    Private Const passwd_salt As String = "tdxLRNLPRCQQ+uh/kw2Q+A=="
    Private Const passwd_hash As String = "F7l/s5SZwXTm7kAoGs04iOsaU34jFrImsYbd1cSkxox="
    ''' <summary>
    ''' Called on Enter and again on LostFocus. A failed check hides every edit control and blocks
    ''' for 2 s while the message shows. The password is held only as its PBKDF2 hash (HMAC-SHA1,
    ''' 10000 rounds) with passwd_salt.
    ''' </summary>
    Public Sub do_passwdCheck()
        ' Derives 32 bytes from the typed text, Base64-encodes them and compares the string with
        ' passwd_hash; an empty box is hashed like any other text.
        If (Convert.ToBase64String(New System.Security.Cryptography.Rfc2898DeriveBytes(txt_passwd.Text, Convert.FromBase64String(passwd_salt), 10000).GetBytes(32)) = passwd_hash) Then
            txt_serialnum.Visible = True
            txt_lastcaldate.Visible = True
            txt_nextcaldate.Visible = True
            txt_swversion.Visible = True
            txt_purchasedate.Visible = True
            cmd_updateuserinfo.Visible = True
            lbl_message.Text = "PLEASE ENTER NEW DETAILS & THEN PRESS UPDATE !"
            txt_passwd.Visible = False
        Else
            txt_serialnum.Visible = False
            txt_lastcaldate.Visible = False
            txt_nextcaldate.Visible = False
            txt_swversion.Visible = False
            txt_purchasedate.Visible = False
            cmd_updateuserinfo.Visible = False
            cmd_updateuserinfo.Visible = False
            txt_passwd.Visible = False
            lbl_message.Text = "INCORRECT PASSWORD !"
            ' Blocks for about 2 s, pumping events, then clears the message.
            clear_message(2)
        End If
    End Sub

    Private Sub txt_passwd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_passwd.LostFocus
        do_passwdCheck()
    End Sub

    Private Sub txt_serialnum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_serialnum.KeyPress
        If (e.KeyChar = Chr(13)) Then
            ' Enter commits the serial number exactly as typed, with no check, and mirrors it to
            ' the label.
            valsafen.serial_num = txt_serialnum.Text
            lbl_serialnum.Text = valsafen.serial_num
        End If
    End Sub

    Private Sub txt_serialnum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_serialnum.LostFocus
        ' The same commit on leaving the box, so tabbing away also saves the text.
        valsafen.serial_num = txt_serialnum.Text
        lbl_serialnum.Text = valsafen.serial_num
    End Sub

    Private Sub txt_swversion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_swversion.KeyPress
        If (e.KeyChar = Chr(13)) Then
            ' Only numeric text is stored, e.g. "1.20" becomes 1.2; "abc" is rejected and the box
            ' is reset to the stored value.
            If (IsNumeric(txt_swversion.Text) = True) Then
                valsafen.sw_version = CDbl(txt_swversion.Text)
            Else
                lbl_message.Text = "Invalid Software Version was Entered !"
                txt_swversion.Text = valsafen.sw_version
            End If
            ' The label shows the Double converted back to text, so "1.20" shows as 1.2.
            lbl_swversion.Text = valsafen.sw_version
            ' Runs on success too, so every Enter here blocks for about 1 s.
            clear_message(1)
        End If
    End Sub

    Private Sub txt_swversion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_swversion.LostFocus
        ' Same rules as the Enter handler above, applied when focus leaves.
        If (IsNumeric(txt_swversion.Text) = True) Then
            valsafen.sw_version = CDbl(txt_swversion.Text)
        Else
            lbl_message.Text = "Invalid Software Version was Entered !"
            txt_swversion.Text = valsafen.sw_version
        End If
        lbl_swversion.Text = valsafen.sw_version
        clear_message(1)
    End Sub

    Private Sub txt_purchasedate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_purchasedate.TextChanged

    End Sub

    Private Sub txt_purchasedate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_purchasedate.KeyPress
        If (e.KeyChar = Chr(13)) Then
            ' IsDate and CDate parse with the current culture; rejected text is replaced by the
            ' stored date.
            If (IsDate(txt_purchasedate.Text) = True) Then
                valsafen.purchase_date = CDate(txt_purchasedate.Text)
            Else
                lbl_message.Text = "Invalid Purchase Date was Entered !"
                txt_purchasedate.Text = valsafen.purchase_date
            End If
            ' The label shows the stored date converted back to text, so its format may differ
            ' from what was typed.
            lbl_purchasedate.Text = valsafen.purchase_date
            clear_message(1)
        End If
    End Sub

    Private Sub txt_purchasedate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_purchasedate.LostFocus
        ' Same validation as the Enter handler, applied when focus leaves.
        If (IsDate(txt_purchasedate.Text) = True) Then
            valsafen.purchase_date = CDate(txt_purchasedate.Text)
        Else
            lbl_message.Text = "Invalid Purchase Date was Entered !"
            txt_purchasedate.Text = valsafen.purchase_date
        End If
        lbl_purchasedate.Text = valsafen.purchase_date
        clear_message(1)
    End Sub

    Private Sub txt_lastcaldate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_lastcaldate.KeyPress
        If (e.KeyChar = Chr(13)) Then
            ' Same date rules as the purchase date box: parse with the current culture or revert
            ' to the stored value.
            If (IsDate(txt_lastcaldate.Text) = True) Then
                valsafen.lastcal_date = CDate(txt_lastcaldate.Text)
            Else
                lbl_message.Text = "Invalid Last Calibration Date was Entered !"
                txt_lastcaldate.Text = valsafen.lastcal_date
            End If
            lbl_lastcaldate.Text = valsafen.lastcal_date
            clear_message(1)
        End If
    End Sub

    Private Sub txt_lastcaldate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_lastcaldate.LostFocus
        ' LostFocus twin of the Enter handler above.
        If (IsDate(txt_lastcaldate.Text) = True) Then
            valsafen.lastcal_date = CDate(txt_lastcaldate.Text)
        Else
            lbl_message.Text = "Invalid last Calibration Date was Entered !"
            txt_lastcaldate.Text = valsafen.lastcal_date
        End If
        lbl_lastcaldate.Text = valsafen.lastcal_date
        clear_message(1)
    End Sub

    Private Sub txt_nextcaldate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_nextcaldate.KeyPress
        If (e.KeyChar = Chr(13)) Then
            ' Same date rules as the other date boxes.
            If (IsDate(txt_nextcaldate.Text) = True) Then
                valsafen.nextcal_date = CDate(txt_nextcaldate.Text)
            Else
                lbl_message.Text = "Invalid Next Calibration Date was Entered !"
                txt_nextcaldate.Text = valsafen.nextcal_date
            End If
            lbl_nextcaldate.Text = valsafen.nextcal_date
            clear_message(1)
        End If
    End Sub

    Private Sub txt_nextcaldate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_nextcaldate.LostFocus
        ' LostFocus twin of the Enter handler above.
        If (IsDate(txt_nextcaldate.Text) = True) Then
            valsafen.nextcal_date = CDate(txt_nextcaldate.Text)
        Else
            lbl_message.Text = "Invalid Next Calibration Date was Entered !"
            txt_nextcaldate.Text = valsafen.nextcal_date
        End If
        lbl_nextcaldate.Text = valsafen.nextcal_date
        clear_message(1)
    End Sub

    ''' <summary>
    ''' -1 while clear_message waits; do_timer_deltick sets it to 0 to end the wait.
    ''' </summary>
    Private waiting_flag As Integer

    Public Sub clear_message(ByVal tm As Short)
        ' The flag is set before the timer starts, so a tick cannot come before the wait begins.
        waiting_flag = -1
        ' Seconds to milliseconds, e.g. tm = 2 gives 2000.
        timer_del.Interval = tm * 1000
        timer_del.Enabled = True
        ' Pumping events keeps the form live, so other handlers can run during the wait; a nested
        ' clear_message restarts timer_del with its own interval, and both waits end on the same
        ' tick.
        While (waiting_flag = -1)
            Application.DoEvents()
        End While
        lbl_message.Text = ""
    End Sub

    Private Sub frm_start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub timer_init_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_init.Tick
        do_initdone()
    End Sub

    Public Sub do_initdone()
        ' Disabled first, making init one-shot: clear_message below pumps events, so an enabled
        ' timer could tick again.
        timer_init.Enabled = False
        valsafen.do_initialise()
        lbl_serialnum.Text = valsafen.serial_num : txt_serialnum.Text = valsafen.serial_num
        lbl_purchasedate.Text = valsafen.purchase_date : txt_purchasedate.Text = valsafen.purchase_date
        lbl_swversion.Text = valsafen.sw_version : txt_swversion.Text = valsafen.sw_version
        lbl_lastcaldate.Text = valsafen.lastcal_date : txt_lastcaldate.Text = valsafen.lastcal_date
        lbl_nextcaldate.Text = valsafen.nextcal_date : txt_nextcaldate.Text = valsafen.nextcal_date
        ' Holds any init message for about 3 s before the buttons are enabled.
        clear_message(3)
        cmd_gotonext.Enabled = True
        cmd_changelang.Enabled = True
    End Sub

    Private Sub timer_del_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_del.Tick
        do_timer_deltick()
    End Sub

    Public Sub do_timer_deltick()
        ' Stopping the timer makes each clear_message wait end on one tick.
        timer_del.Enabled = False
        waiting_flag = 0
    End Sub

    ''' <summary>
    ''' Counts timer_startup ticks.
    ''' </summary>
    Private st_count As Integer = 0

    Private Sub timer_startup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_startup.Tick
        do_startup()
    End Sub

    Public Sub do_startup()
        st_count = st_count + 1
        ' Ticks 1 to 19 show nothing; ticks 20 to 39 count down from 20 (40 - 20) to 1 (40 - 39);
        ' tick 40 goes to the Else branch.
        If (st_count < 40) Then
            If (st_count > 19) Then
                lbl_message.Text = "Please Wait..  " + CStr(40 - st_count) + ".."

            End If
        Else
            ' Stopped before clear_message so that no further tick runs do_startup during the 1 s
            ' wait.
            timer_startup.Enabled = False
            clear_message(1)
            cmd_gotonext.Visible = True
            cmd_changelang.Visible = True
        End If
    End Sub
End Class
