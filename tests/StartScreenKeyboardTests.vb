''' <summary>
''' Language, unit details, the on-screen keyboard and channel configuration.
''' </summary>
Public Class StartScreenKeyboardTests
    Inherits ProgramFixture

    ''' <summary>
    ''' The same configuration file the setup tests write; each test here that writes it first keeps
    ''' its bytes (or Nothing when it is absent) and puts them back, or deletes the file, in its
    ''' Finally.
    ''' </summary>
    Private Const Cfg As String = "C:/VALSAFEN/VALSAFEN.CFG"

    ''' <summary>
    ''' Runs the form's private handler named after the box (for example txt_serialnum_KeyPress)
    ''' with character 13, the Enter key, so the box's Name must match its handler's prefix; Fire
    ''' passes the form itself as the sender.
    ''' </summary>
    Private Shared Sub PressEnter(ByVal form As Object, ByVal box As TextBox, ByVal text As String)
        box.Text = text
        Fire(form, box.Name & "_KeyPress", New KeyPressEventArgs(Chr(13)))
    End Sub

    ''' <summary>Every text a label shows while act runs (the start screen clears its messages before returning).</summary>
    Private Shared Function MessagesShown(ByVal lbl As Label, ByVal act As Action) As List(Of String)
        ' Only texts that are not empty are kept, each only once, in the order they first appear.
        Dim seen As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, so the label is sampled only while act
        ' lets messages be processed; a text set and cleared with no message processing in between
        ' is not caught.
        Dim t As New Timer With {.Interval = 20}
        AddHandler t.Tick, Sub() If lbl.Text <> "" AndAlso Not seen.Contains(lbl.Text) Then seen.Add(lbl.Text)
        t.Start()
        act()
        ' Stopped and disposed at once so the timer does not keep sampling the label during later
        ' tests.
        t.Stop()
        t.Dispose()
        Return seen
    End Function

    ''' <summary>
    ''' The loop bound is read once, so BACKDEL is pressed exactly as many times as the box had
    ''' characters; the keyboard must already be editing this box, or another box loses characters.
    ''' </summary>
    Private Shared Sub ClearWithDelete(ByVal box As TextBox)
        For n = 1 To box.Text.Length
            valsafen.form_keybd.cmd_BACKDEL.PerformClick()
        Next
    End Sub

    ''' <summary>The start screen never clears its language flag; cleared here so a later Next asks nothing.</summary>
    Private Shared Sub ClearLanguageFlag()
        ' The flag is a private instance field, so it is reached by reflection on the shared start
        ' form.
        GetType(frm_start).GetField("ch_langflag", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(valsafen.form_start, False)
    End Sub

    ' ---- language ----

    <Fact>
    Public Sub LanguageNotAvailableAndNextAnsweredNoGoesBackToEnglish()
        Dim s = valsafen.form_start
        ' The test ends in do_gotonext, so the main form's visibility is kept here and put back in
        ' Finally.
        Dim mainShown = valsafen.form_main.Visible
        s.Show()
        Try
            ' Two presses are needed to reach GERMAN from the starting language.
            s.do_changelang()
            s.do_changelang()
            Assert.Equal("GERMAN", s.lbl_language.Text)
            Assert.True(s.pic_germanflag.Visible)
            Assert.False(s.pic_ukflag.Visible)
            Assert.Equal("Sorry GERMAN Language Not Available Yet !", s.lbl_message.Text)

            ' Set up before do_gotonext, because its timer answers the next modal box that opens;
            ' the returned function is read only after the call.
            Dim asked = AnswerMsgBox(DialogResult.No)
            s.do_gotonext()
            Assert.Equal("Change Language to GERMAN ?", asked())
            ' Answering No still leaves the start screen, and the language falls back to English
            ' with user_language 0.
            Assert.False(s.Visible)
            s.Show()
            Assert.Equal("ENGLISH", s.lbl_language.Text)
            Assert.True(s.pic_ukflag.Visible)
            Assert.False(s.pic_germanflag.Visible)
            Assert.Equal(0, valsafen.user_language)
        Finally
            ClearLanguageFlag()
            s.Hide()
            valsafen.form_main.Visible = mainShown
        End Try
    End Sub

    <Fact>
    Public Sub LanguageCyclesPastPortugueseBackToEnglishWithNoNotice()
        Dim s = valsafen.form_start
        s.Show()
        Try
            ' Five presses reach PORTUGUESE; the sixth wraps round to ENGLISH, and the empty
            ' message shows that wrapping gives no notice.
            For n = 1 To 5
                s.do_changelang()
            Next
            Assert.Equal("PORTUGUESE", s.lbl_language.Text)
            Assert.True(s.pic_portugueseflag.Visible)
            s.do_changelang()
            Assert.Equal("ENGLISH", s.lbl_language.Text)
            Assert.True(s.pic_ukflag.Visible)
            Assert.False(s.pic_portugueseflag.Visible)
            Assert.Equal("", s.lbl_message.Text)
        Finally
            ClearLanguageFlag()
            s.Hide()
        End Try
    End Sub

    ' ---- unit details ----

    Private Shared Sub ShowDefaults(ByVal boxes As Control(), ByVal texts As String())
        ' Puts the unit details back to the values the program holds before any configuration file
        ' is read, and restores the screen texts captured earlier.
        valsafen.serial_num = "UK/060001" : valsafen.purchase_date = "01/01/2006" : valsafen.sw_version = 1.1
        valsafen.lastcal_date = "01/01/2006" : valsafen.nextcal_date = "01/01/2007"
        For n = 0 To boxes.Length - 1
            boxes(n).Text = texts(n)
        Next
    End Sub

    <Fact>
    Public Sub UnitDetailsUpdateIsWrittenToTheCfgAndShownAtTheNextStart()
        Dim s = valsafen.form_start
        Dim before = If(File.Exists(Cfg), File.ReadAllBytes(Cfg), Nothing)
        ' Labels and text boxes are both listed because the update must reach both, and the
        ' Finally must reset both.
        Dim boxes As Control() = {s.lbl_serialnum, s.txt_serialnum, s.lbl_purchasedate, s.txt_purchasedate, s.lbl_swversion, s.txt_swversion, s.lbl_lastcaldate, s.txt_lastcaldate, s.lbl_nextcaldate, s.txt_nextcaldate}
        Dim shownText = Array.ConvertAll(boxes, Function(b) b.Text)
        s.Show()
        Try
            ' Clicking the serial-number header is what shows the password box.
            Fire(s, "lbl_serielnohdr_Click")
            Assert.True(s.txt_passwd.Visible)
            s.txt_passwd.Text = "syvora2005"
            ' The right password shows the edit boxes and the update button.
            s.do_passwdCheck()
            Assert.True(s.txt_serialnum.Visible)
            Assert.True(s.cmd_updateuserinfo.Visible)

            PressEnter(s, s.txt_serialnum, "UK/070042")
            PressEnter(s, s.txt_purchasedate, "02/03/2006")
            PressEnter(s, s.txt_swversion, "1.3")
            PressEnter(s, s.txt_lastcaldate, "04/05/2006")
            PressEnter(s, s.txt_nextcaldate, "06/07/2007")
            ' Enter on a box copies its value into the label beside it.
            Assert.Equal("UK/070042", s.lbl_serialnum.Text)

            Dim asked = AnswerMsgBox(DialogResult.Yes)
            ' On Yes the details are written to the configuration file and the edit boxes are
            ' hidden again.
            Fire(s, "cmd_updateuserinfo_Click")
            Assert.Equal("Update Customer Information ?", asked())
            Assert.False(s.txt_serialnum.Visible)
            Assert.True(File.Exists(Cfg))

            ' Next start: the program's own defaults on screen and in memory, then the start screen's initialisation.
            ShowDefaults(boxes, shownText)
            ' The defaults are shown first, so every value asserted below can only have come from
            ' the file that do_initdone reads.
            s.do_initdone()
            Assert.Equal("UK/070042", valsafen.serial_num)
            Assert.Equal("UK/070042", s.lbl_serialnum.Text)
            Assert.Equal("UK/070042", s.txt_serialnum.Text)
            Assert.Equal("02/03/2006", s.lbl_purchasedate.Text)
            Assert.Equal("1.3", s.lbl_swversion.Text)
            Assert.Equal("04/05/2006", s.lbl_lastcaldate.Text)
            Assert.Equal("06/07/2007", s.txt_nextcaldate.Text)
        Finally
            ' Restores the file exactly as it was: deleted if it did not exist before, otherwise
            ' its old bytes rewritten.
            If before Is Nothing Then File.Delete(Cfg) Else File.WriteAllBytes(Cfg, before)
            ShowDefaults(boxes, shownText)
            s.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub WrongPasswordSaysSoAndHidesTheBoxes()
        Dim s = valsafen.form_start
        s.Show()
        Try
            ' The boxes are opened first, so the test can show that a wrong password hides them
            ' again.
            s.txt_passwd.Text = "syvora2005"
            s.do_passwdCheck()
            Assert.True(s.txt_purchasedate.Visible)

            s.txt_passwd.Text = "guess"
            ' The start screen clears its message before do_passwdCheck returns, so the text is
            ' caught while the call runs.
            Dim seen = MessagesShown(s.lbl_message, Sub() s.do_passwdCheck())
            Assert.Contains("INCORRECT PASSWORD !", seen)
            Assert.False(s.txt_serialnum.Visible)
            Assert.False(s.txt_purchasedate.Visible)
            Assert.False(s.cmd_updateuserinfo.Visible)
            ' The password box itself is hidden too, so another attempt needs the header clicked
            ' again.
            Assert.False(s.txt_passwd.Visible)
        Finally
            s.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub BadDateOrVersionIsRefusedAndTheOldValueRestored()
        Dim s = valsafen.form_start
        Dim oldDate = valsafen.purchase_date, oldVersion = valsafen.sw_version
        s.Show()
        Try
            ' Day 32 and month 13 are both out of range; the refused entry leaves purchase_date
            ' unchanged and puts its old text back in the box.
            Dim seen = MessagesShown(s.lbl_message, Sub() PressEnter(s, s.txt_purchasedate, "32/13/2006"))
            Assert.Contains("Invalid Purchase Date was Entered !", seen)
            Assert.Equal(oldDate, valsafen.purchase_date)
            Assert.Equal(oldDate, s.txt_purchasedate.Text)

            ' A version that is not numeric is refused, and the box shows the stored number
            ' converted to text.
            seen = MessagesShown(s.lbl_message, Sub() PressEnter(s, s.txt_swversion, "1.x"))
            Assert.Contains("Invalid Software Version was Entered !", seen)
            Assert.Equal(oldVersion, valsafen.sw_version)
            Assert.Equal(CStr(oldVersion), s.txt_swversion.Text)
        Finally
            s.Hide()
        End Try
    End Sub

    ' ---- on-screen keyboard ----

    <Fact>
    Public Sub KeyboardTypesIntoTheConfigureNameBoxAndEnterGoesToTheOperatorBox()
        Dim c = valsafen.form_configure
        Dim k = valsafen.form_keybd
        Dim oldTexts = {c.txt_procname.Text, c.txt_operatorname.Text}
        Dim oldName = valsafen.procedure_name, oldOperator = valsafen.operator_name
        c.Show()
        Try
            c.txt_procname.Text = "P"
            ' The box is focused before do_editprocdata, as a tap on it would leave it, so the
            ' keyboard opens on this box.
            c.txt_procname.Focus()
            c.do_editprocdata()
            Assert.True(k.Visible)
            ' Caps is on at first, so A types upper case; the caps key turns it off, so B and X
            ' type lower case, and BACKDEL then removes the x, giving PAb1-., after the starting
            ' P.
            For Each key In {k.cmd_A, k.cms_caps, k.cmd_B, k.cmd_1, k.cmd_MINUS, k.cmd_DOT, k.cmd_COMMA, k.cmd_SPACE, k.cmd_X, k.cmd_BACKDEL}
                key.PerformClick()
            Next
            Assert.Equal("PAb1-., ", c.txt_procname.Text)
            Assert.Equal("b", k.cmd_B.Text)
            ' With caps off, the caption reads CAPS ON and the letter keys show lower case.
            Assert.Equal("CAPS ON", k.cms_caps.Text)

            ' On a procedure box, Enter keeps the keyboard open and moves its target (a1) to the
            ' next box.
            k.cmd_ENTER.PerformClick()
            Assert.True(k.Visible)
            Assert.Same(c.txt_operatorname, valsafen.a1)
        Finally
            ' caps_on 0 means caps is off, so one more press restores the state the other tests
            ' expect.
            If valsafen.caps_on = 0 Then k.cms_caps.PerformClick()
            ' do_editprocdata toggles the keyboard, so a second call closes it.
            If k.Visible Then c.do_editprocdata()
            c.txt_procname.Text = oldTexts(0) : c.txt_operatorname.Text = oldTexts(1)
            valsafen.procedure_name = oldName : valsafen.operator_name = oldOperator
            valsafen.edit_type = 0
            c.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub EnterStepsThroughTheFourProcedureBoxesAndBackToTheName()
        Dim c = valsafen.form_configure
        Dim k = valsafen.form_keybd
        c.Show()
        Try
            c.txt_procname.Focus()
            c.do_editprocdata()
            ' The order wraps after the fourth box back to the name box, and inpstr follows each
            ' new target's text.
            Dim order As TextBox() = {c.txt_operatorname, c.txt_data3, c.txt_data4, c.txt_procname}
            For Each box In order
                k.cmd_ENTER.PerformClick()
                Assert.Same(box, valsafen.a1)
                Assert.Equal(box.Text, valsafen.inpstr)
            Next
        Finally
            If k.Visible Then c.do_editprocdata()
            valsafen.edit_type = 0
            c.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub SymbolKeysTypeWhatTheirCaptionsShowAndDeleteOnAnEmptyBoxLeavesItEmpty()
        Dim c = valsafen.form_configure
        Dim k = valsafen.form_keybd
        Dim oldText = c.txt_data3.Text, oldRef = valsafen.refno_str
        c.Show()
        Try
            c.txt_data3.Text = ""
            c.txt_data3.Focus()
            c.do_editprocdata()
            ' Deleting on an empty box leaves it empty without an error.
            k.cmd_BACKDEL.PerformClick()
            Assert.Equal("", c.txt_data3.Text)
            ' These keys type their own captions, which the next assert pins to %+_.
            For Each key In {k.cmd_bkwd, k.cmd_fwd, k.cmd_FWDDEL}
                key.PerformClick()
            Next
            Assert.Equal(k.cmd_bkwd.Text & k.cmd_fwd.Text & k.cmd_FWDDEL.Text, c.txt_data3.Text)
            Assert.Equal("%+_", c.txt_data3.Text)
        Finally
            If k.Visible Then c.do_editprocdata()
            c.txt_data3.Text = oldText : valsafen.refno_str = oldRef
            valsafen.edit_type = 0
            c.Hide()
        End Try
    End Sub

    ' ---- channel configuration ----

    <Fact>
    Public Sub ChannelNameAndGainTypedInAreStoredAndNameTheMainScreenChannel()
        Dim f = valsafen.form_configchans
        Dim k = valsafen.form_keybd
        Dim oldName = valsafen.chan_name1, oldGain = valsafen.gain_ch1
        Dim m = valsafen.form_main
        Dim shownTexts As Control() = {f.txt_chan1, f.txt_gain1, m.lbl_ch1h, m.lbl_mainheading, m.lbl_graphtitle}
        Dim oldTexts = Array.ConvertAll(shownTexts, Function(b) b.Text)
        f.Show()
        Try
            f.txt_chan1.Focus()
            f.do_editprocdata()
            ' Letter keys are enabled for a name box and disabled for a gain box.
            Assert.True(k.cmd_T.Enabled)
            ClearWithDelete(f.txt_chan1)
            For Each key In {k.cmd_T, k.cmd_I, k.cmd_G}
                key.PerformClick()
            Next
            k.cmd_ENTER.PerformClick()

            f.txt_gain1.Focus()
            f.do_editprocdata()
            Assert.False(k.cmd_T.Enabled)
            ClearWithDelete(f.txt_gain1)
            For Each key In {k.cmd_1, k.cmd_5, k.cmd_DOT, k.cmd_5}
                key.PerformClick()
            Next
            k.cmd_ENTER.PerformClick()
            Assert.False(k.Visible)
            ' Moving focus to RETURN leaves the box, and the stored values are checked only after
            ' that.
            f.cmd_return.Focus()

            Assert.Equal("TIG", valsafen.chan_name1)
            Assert.Equal(15.5!, valsafen.gain_ch1)
            ' A gain box cleared and left keeps the last gain.
            f.txt_gain1.Focus()
            f.do_editprocdata()
            ClearWithDelete(f.txt_gain1)
            ' Entering an empty gain box keeps the last gain, 15.5, rather than zero.
            k.cmd_ENTER.PerformClick()
            f.cmd_return.Focus()
            Assert.Equal(15.5!, valsafen.gain_ch1)
            Assert.Equal(System.Drawing.Color.DarkBlue, f.txt_gain1.BackColor)
            ' do_clearmems is what puts the channel name on the main screen heading.
            valsafen.form_configure.do_clearmems()
            Assert.Equal("TIG", m.lbl_ch1h.Text)
        Finally
            ' Re-enables the letter keys that the gain box turned off, so later keyboard tests can
            ' use them.
            k.enable_keys(True)
            valsafen.chan_name1 = oldName : valsafen.gain_ch1 = oldGain
            For n = 0 To shownTexts.Length - 1
                shownTexts(n).Text = oldTexts(n)
            Next
            valsafen.edit_type = 0
            f.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub SavedChannelNamesHeadTheMainScreenAfterARestart()
        Dim m = valsafen.form_main
        Dim oldName = valsafen.chan_name5, oldHeading = m.lbl_ch5h.Text
        Dim before = If(File.Exists(Cfg), File.ReadAllBytes(Cfg), Nothing)
        Try
            valsafen.chan_name5 = "GAS FLOW"
            ' Only the Yes answer matters here, so the returned text is not read.
            AnswerMsgBox(DialogResult.Yes)
            Fire(valsafen.form_configure, "cmd_savesetup_Click")
            ' The name in memory is reset before the restart, so the heading can only come from
            ' the saved file.
            valsafen.chan_name5 = oldName
            valsafen.form_start.do_initdone()
            Assert.Equal("GAS FLOW", m.lbl_ch5h.Text)
        Finally
            If before Is Nothing Then File.Delete(Cfg) Else File.WriteAllBytes(Cfg, before)
            valsafen.chan_name5 = oldName
            valsafen.form_configchans.txt_chan5.Text = oldName
            ' The configure-channels box and the main heading are reset as well, since the restart
            ' wrote the saved name into them.
            m.lbl_ch5h.Text = oldHeading
        End Try
    End Sub

    <Fact>
    Public Sub ReturnIsBlockedWhileTheKeyboardIsOpenAndTappingABoxClosesIt()
        Dim f = valsafen.form_configchans
        Dim k = valsafen.form_keybd
        f.Show()
        Try
            f.txt_offset2.Focus()
            f.do_editprocdata()
            Assert.True(k.Visible)
            ' While the keyboard is open, RETURN and caps are disabled; MINUS stays enabled for
            ' the offset value.
            Assert.False(f.cmd_return.Enabled)
            Assert.False(k.cms_caps.Enabled)
            Assert.True(k.cmd_MINUS.Enabled)

            ' A second call on the same box closes the keyboard and enables RETURN and caps again.
            f.do_editprocdata()
            Assert.False(k.Visible)
            Assert.True(f.cmd_return.Enabled)
            Assert.True(k.cms_caps.Enabled)
        Finally
            If k.Visible Then f.do_editprocdata()
            valsafen.edit_type = 0
            f.Hide()
        End Try
    End Sub
End Class
