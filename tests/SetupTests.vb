Imports System.Drawing
Imports System.Linq
Imports System.Reflection

''' <summary>
''' Configure (new procedure, disk space, process and channel buttons, save and
''' restore of the setup), advanced configuration and alarm limits. Each test puts the program's
''' shared state back as it found it.
''' </summary>
Public Class SetupTests
    Inherits ProgramFixture

    Private Const ConfigFile As String = "C:/VALSAFEN/VALSAFEN.CFG"

    ''' <summary>A new procedure takes its details, process and channels, then locks.</summary>
    <Fact>
    Public Sub NewProcedureTakesDetailsProcessAndChannels()
        Dim restore = KeepState()
        Dim f = valsafen.form_configure
        Try
            valsafen.proc_done = 0
            valsafen.log_chan4 = False
            Assert.Equal(-1, f.do_checkspaceOK())
            Dim question = AnswerMsgBox(DialogResult.Yes)
            Press(f.cmd_newproc)
            Assert.Contains("START A NEW PROCEDURE", question())
            Assert.Equal(-1, valsafen.proc_editmode)

            ' The name is typed and DONE pressed without leaving the box first.
            f.txt_procname.Text = "SETUPJOB6"
            Leave(f.txt_operatorname, "OPERATOR6")
            Leave(f.txt_data3, "REF6")
            Leave(f.txt_data4, "DESC6")
            Press(f.cmd_weldproc4)
            Dim chans = valsafen.num_chans
            Press(f.cmd_ch4)
            Press(f.cmd_newprocdone)

            Assert.Equal(4, valsafen.welding_proc)
            Assert.Equal(-1, valsafen.process_pulsed)
            Assert.Equal(Color.RoyalBlue, f.cmd_weldproc4.BackColor)
            Assert.True(valsafen.log_chan4)
            Assert.Equal(chans + 1, valsafen.num_chans)
            Assert.Equal({"SETUPJOB6", "OPERATOR6", "REF6", "DESC6"},
                         {valsafen.procedure_name, valsafen.operator_name, valsafen.refno_str, valsafen.description_str})
            Assert.Equal(0, valsafen.proc_editmode)
            Assert.True(f.txt_procname.ReadOnly)
            Dim five = valsafen.log_chan5
            Press(f.cmd_ch5)
            Assert.Equal(five, valsafen.log_chan5)
        Finally
            PutBack(restore)
        End Try
    End Sub

    ''' <summary>Started with no saved setup, as on a fresh install, a process button applies its defaults.</summary>
    <Fact>
    Public Sub ProcessButtonAppliesItsDefaultsWithNoSavedSetup()
        Dim restore = KeepState()
        Dim f = valsafen.form_configure
        Try
            File.Delete(ConfigFile)
            valsafen.default_load = True
            f.do_loaddefaultconfig()
            valsafen.proc_editmode = -1
            valsafen.log_chan3 = True
            Press(f.cmd_weldproc6)
            Assert.False(valsafen.log_chan3)
        Finally
            PutBack(restore)
        End Try
    End Sub

    ''' <summary>The disk-space check reads the free space of the data drive.</summary>
    <Fact>
    Public Sub DiskSpaceCheckPassesOnlyWithRoomOnTheDataDrive()
        Dim data = Path.GetFullPath("C:")
        Dim free = DriveInfo.GetDrives().Where(Function(d) data.StartsWith(d.RootDirectory.FullName)).
            OrderBy(Function(d) d.RootDirectory.FullName.Length).Last().AvailableFreeSpace
        Assert.Equal(If(free < 120000000, 0, -1), valsafen.form_configure.do_checkspaceOK())
        Assert.True(valsafen.form_configure.Enabled)
    End Sub

    ''' <summary>SAVE AS DEFAULTS writes the setup; RESTORE DEFAULTS, as the start does, reads it back.</summary>
    <Fact>
    Public Sub SavedSetupComesBackOnRestore()
        Dim restore = KeepState()
        Dim f = valsafen.form_configure
        Try
            valsafen.operator_name = "SAVED OP"
            valsafen.welding_proc = 10
            valsafen.log_chan6 = True
            valsafen.srate = 7 : valsafen.srate_freq = 2000
            valsafen.trig_chan = 3 : valsafen.tlev1 = 30
            valsafen.chan_alarm2max(8) = 42
            Dim save = AnswerMsgBox(DialogResult.Yes)
            Press(f.cmd_savesetup)
            Assert.Contains("save these settings", save())
            Assert.True(File.Exists(ConfigFile))

            valsafen.operator_name = "OTHER"
            valsafen.welding_proc = 1
            valsafen.log_chan6 = False
            valsafen.srate = 4 : valsafen.srate_freq = 20000
            valsafen.trig_chan = 10 : valsafen.tlev1 = 5
            valsafen.chan_alarm2max(8) = 100
            Dim restoring = AnswerMsgBox(DialogResult.Yes)
            Press(f.cmd_restoredefaults)
            Assert.Contains("restore your settings", restoring())

            Assert.Equal("SAVED OP", f.txt_operatorname.Text)
            Assert.Equal(10, valsafen.welding_proc)
            Assert.Equal(Color.RoyalBlue, f.cmd_weldproc10.BackColor)
            Assert.True(valsafen.log_chan6)
            Assert.Equal(Color.RoyalBlue, f.cmd_ch6.BackColor)
            Assert.Equal(2000, valsafen.srate_freq)
            Assert.Equal(3, valsafen.trig_chan)
            Assert.Equal(0.3F * valsafen.chan_gain(3), valsafen.trig_lev1, 4)
            Assert.Equal("42", valsafen.form_setalarms.txt_alarm2maxch8.Text)
            Assert.Equal(0, valsafen.proc_editmode)
        Finally
            File.Delete(ConfigFile)
            PutBack(restore)
        End Try
    End Sub

    ''' <summary>The advanced buttons set the values the logging uses, and BACK returns.</summary>
    <Fact>
    Public Sub AdvancedButtonsSetTheLoggingValues()
        Dim restore = KeepState()
        Dim a = valsafen.form_advancedconfig
        Try
            Press(valsafen.form_configure.cmd_newprocadvanced)
            Assert.True(a.Visible)
            Press(a.cmd_srate6)
            Press(a.cmd_blksize2)
            Press(a.cmd_blkintvl5)
            Press(a.cmd_saveopt2)
            Press(a.cmd_trig4)
            Press(a.cmd_trigch1up)
            Dim delay = valsafen.trig_del
            Press(a.cmd_trigdelup)

            Assert.Equal(5000, valsafen.srate_freq)
            Assert.Equal(512, valsafen.block_size)
            Assert.Equal(20, valsafen.block_interval_real)
            Assert.Equal(2, valsafen.save_option)
            Assert.Equal(3, valsafen.trig_chan)
            Assert.Equal(0.01F * valsafen.chan_gain(3), valsafen.trig_lev1, 4)
            Assert.Equal((delay + 1) / 10.0F, valsafen.trig_delay, 4)

            Press(a.cmd_advconfig)
            Assert.False(a.Visible)
            Assert.True(valsafen.form_configure.Visible)
        Finally
            valsafen.form_configure.Hide()
            a.Hide()
            PutBack(restore)
        End Try
    End Sub

    ''' <summary>After No Trigger, Amps brings back its level, scaled by the amps gain.</summary>
    <Fact>
    Public Sub AmpsTriggerLevelCanBeSetAfterNoTrigger()
        Dim restore = KeepState()
        Dim a = valsafen.form_advancedconfig
        Try
            valsafen.proc_editmode = -1
            Press(a.cmd_trig0)
            Assert.False(a.cmd_trigch1up.Enabled)
            Press(a.cmd_trig3)
            Assert.True(a.cmd_trigch1up.Enabled)
            Assert.False(a.cmd_trigch2up.Enabled)
            Press(a.cmd_trigch1up)
            Assert.Equal(2, valsafen.trig_chan)
            Assert.Equal(0.01F * valsafen.chan_gain(2), valsafen.trig_lev1, 4)
        Finally
            PutBack(restore)
        End Try
    End Sub

    ''' <summary>A channel's alarms switch on and its four limits are stored as entered.</summary>
    <Fact>
    Public Sub AlarmChannelSwitchesOnAndStoresItsLimits()
        Dim restore = KeepState()
        Dim s = valsafen.form_setalarms
        Try
            valsafen.alarms_on(6) = False
            Press(valsafen.form_configure.cmd_setalarms)
            Assert.True(s.Visible)
            valsafen.proc_editmode = -1
            Press(s.cmd_ch6alarmset)
            Assert.True(valsafen.alarms_on(6))
            Assert.Equal("ENABLED", s.lbl_ch6alarmset.Text)
            Assert.True(s.group_ch6alarms.Enabled)

            EnterValue(s.txt_alarm1minch6, "10")
            EnterValue(s.txt_alarm1maxch6, "80")
            EnterValue(s.txt_alarm2minch6, "20")
            EnterValue(s.txt_alarm2maxch6, "70")
            Assert.Equal({10.0F, 80.0F, 20.0F, 70.0F},
                         {valsafen.chan_alarm1min(6), valsafen.chan_alarm1max(6), valsafen.chan_alarm2min(6), valsafen.chan_alarm2max(6)})

            Press(s.cmd_alarmsdone)
            Assert.False(s.Visible)
            Assert.True(valsafen.form_configure.Visible)
        Finally
            valsafen.form_configure.Hide()
            s.Hide()
            PutBack(restore)
        End Try
    End Sub

    ''' <summary>Text is refused, a limit above the gain is cut to it, a max below its min is raised.</summary>
    <Fact>
    Public Sub AlarmLimitsAreCheckedAsEntered()
        Dim restore = KeepState()
        Dim s = valsafen.form_setalarms
        Try
            valsafen.proc_editmode = -1
            Dim stored = valsafen.chan_alarm1max(2)
            EnterValue(s.txt_alarm1maxch2, "abc")
            Assert.Equal(stored, valsafen.chan_alarm1max(2))
            Assert.Equal(CStr(stored), s.txt_alarm1maxch2.Text)
            Assert.Equal("INVALID ENTRY ! VALUES MUST BE NUMERIC !", s.lbl_errmessage.Text)

            s.txt_alarm2maxch2.Text = "9999"
            Raise(s.txt_alarm2maxch2, "OnLostFocus", EventArgs.Empty)
            Assert.Equal(valsafen.chan_gain(2), valsafen.chan_alarm2max(2))
            Assert.Equal(CStr(valsafen.chan_gain(2)), s.txt_alarm2maxch2.Text)

            EnterValue(s.txt_alarm1minch2, "50")
            EnterValue(s.txt_alarm1maxch2, "5")
            Assert.Equal(50.0F, valsafen.chan_alarm1max(2))
            Assert.Equal("50", s.txt_alarm1maxch2.Text)
            Assert.Equal("MAXIMUM VALUES CANNOT BE LESS THAN MINIMUM VALUES !", s.lbl_errmessage.Text)
        Finally
            s.lbl_errmessage.Text = ""
            PutBack(restore)
        End Try
    End Sub

    ''' <summary>The alarm 2 max boxes of channels 6 to 8 open the keyboard on themselves.</summary>
    <Fact>
    Public Sub AlarmTwoMaxBoxesOfChannels6To8OpenTheKeyboardOnThemselves()
        Dim restore = KeepState()
        Dim s = valsafen.form_setalarms
        Try
            For Each row In {Tuple.Create(s.txt_alarm2maxch6, 112), Tuple.Create(s.txt_alarm2maxch7, 152), Tuple.Create(s.txt_alarm2maxch8, 192)}
                Raise(row.Item1, "OnGotFocus", EventArgs.Empty)
                Press(row.Item1)
                Assert.True(valsafen.form_keybd.Visible)
                Assert.Same(row.Item1, valsafen.a1)
                Assert.Equal(row.Item2, valsafen.form_keybd.Top)
                s.do_editprocdata()
                Assert.False(valsafen.form_keybd.Visible)
            Next
        Finally
            valsafen.form_keybd.Hide()
            restore()
        End Try
    End Sub

    ''' <summary>Types a value into a box and leaves it, as LostFocus copies it into its global.</summary>
    Private Shared Sub Leave(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        Raise(box, "OnLostFocus", EventArgs.Empty)
    End Sub

    ''' <summary>Types a value into a box and presses Enter on it.</summary>
    Private Shared Sub EnterValue(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>
    ''' Remembers every shared value of the program (not its forms) and gives back a call that puts
    ''' them back, so a test leaves the settings and results as it found them.
    ''' </summary>
    Private Shared Function KeepState() As Action
        Dim fields = GetType(valsafen).GetFields(BindingFlags.Public Or BindingFlags.Static).
            Where(Function(x) Not GetType(Form).IsAssignableFrom(x.FieldType)).ToArray()
        Dim values = fields.Select(Function(x) If(TypeOf x.GetValue(Nothing) Is Array, DirectCast(x.GetValue(Nothing), Array).Clone(), x.GetValue(Nothing))).ToArray()
        Return Sub()
                   For n = 0 To fields.Length - 1
                       fields(n).SetValue(Nothing, If(TypeOf values(n) Is Array, DirectCast(values(n), Array).Clone(), values(n)))
                   Next
               End Sub
    End Function

    ''' <summary>
    ''' Puts the remembered values back, lets do_updateconfig show them again on the configure,
    ''' advanced, alarm and channel forms, then puts back the values that it changes.
    ''' </summary>
    Private Shared Sub PutBack(ByVal restore As Action)
        restore()
        valsafen.form_configure.do_updateconfig()
        restore()
    End Sub
End Class
