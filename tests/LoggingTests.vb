Imports System.Drawing
Imports System.Reflection

''' <summary>
''' The main screen in simulation, the card path on the stand-in, status and procedure complete,
''' and data management's listing of a saved procedure. Each test drives the main
''' loop one block at a time with the program's timers stopped, and puts back what it changed.
''' </summary>
Public Class LoggingTests
    Inherits ProgramFixture

    Private Shared ReadOnly Saved As String() = {"log_chan1", "log_chan2", "log_chan3", "log_chan4", "log_chan5",
        "log_chan6", "log_chan7", "log_chan8", "num_chans", "srate_freq", "block_size", "save_option", "process_pulsed",
        "process_ac", "trig_chan", "trig_lev1", "trig_lev2", "trig_delay", "blk_interval", "procedure_name",
        "offset_ch1", "offset_ch2", "offset_ch3", "no_hardware", "proc_done", "ad_bufr", "hi_factor", "weld_length", "alarms_on", "chan_alarm1min", "chan_alarm1max", "chan_alarm2min", "chan_alarm2max"}
    Private ReadOnly before As New Dictionary(Of String, Object)
    Private ReadOnly m As frm_main = valsafen.form_main
    Private mainShown As Boolean
    Private dataFiles As String()

    ' Private helper: the default three-channel set-up, the timers stopped, no arc logged yet.
    Private Sub Quiet(ByVal name As String)
        For Each f In Saved
            Dim v = Field(f).GetValue(Nothing)
            before(f) = If(TypeOf v Is Array, CType(v, Array).Clone(), v)
        Next
        dataFiles = Directory.GetFiles("C:/VALSAFEN/DATA")
        mainShown = m.Visible
        m.Show()
        m.timer_clock.Enabled = False
        GetType(frm_main).GetMethod("timer_clock_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, {Nothing, EventArgs.Empty})
        valsafen.log_chan1 = True : valsafen.log_chan2 = True : valsafen.log_chan3 = True
        valsafen.log_chan4 = False : valsafen.log_chan5 = False : valsafen.log_chan6 = False
        valsafen.log_chan7 = False : valsafen.log_chan8 = False
        valsafen.num_chans = 3 : valsafen.srate_freq = 20000 : valsafen.block_size = 1024 : valsafen.save_option = 1
        valsafen.process_pulsed = 0 : valsafen.process_ac = 0 : valsafen.trig_chan = 10
        valsafen.trig_lev1 = 5 : valsafen.trig_lev2 = 20 : valsafen.trig_delay = 0 : valsafen.blk_interval = 0
        valsafen.procedure_name = name
        For ch = 1 To 8
            valsafen.alarms_on(ch) = False
        Next
        Counters()
    End Sub

    ' Private helper: back to the state found: settings, no arc, timers running, this test's
    ' data files deleted.
    Private Sub Restore()
        For Each f In Saved
            Field(f).SetValue(Nothing, before(f))
        Next
        For Each f In Directory.GetFiles("C:/VALSAFEN/DATA").Except(dataFiles)
            File.Delete(f)
        Next
        Counters()
        m.do_digital1()
        m.timer_clock.Enabled = True
        m.timer_mainloop.Enabled = True
        valsafen.form_status.Hide()
        valsafen.form_procdone.Hide()
        m.Visible = mainShown
    End Sub

    Private Shared Function Field(ByVal name As String) As FieldInfo
        Return GetType(valsafen).GetField(name)
    End Function

    Private Sub Counters()
        frm_main.sim_mode = False : frm_main.triggered = 0 : frm_main.trigger_prev = 0
        valsafen.arc_count = 0 : valsafen.sec_count = 0 : valsafen.prev_sec_count = 0 : valsafen.block_count = 0
        valsafen.allfailures_red = 0 : valsafen.allfailures_orange = 0
        valsafen.stop_a2d = 0 : valsafen.menu_return = 0 : valsafen.displaymode = 0 : valsafen.scopemode = 0
        valsafen.sim_cnt = 0 : valsafen.no_hardware = -1 : valsafen.zoom_mode = False : valsafen.viewchans5to8 = 0
        m.timer_mainloop.Enabled = False
    End Sub

    ' Private helper: one second of simulated data through the main loop, with the arc on or off.
    Private Sub Block(ByVal arcOn As Boolean)
        frm_main.sim_mode = arcOn
        m.generate_data()
        valsafen.new_data_available = -1
        m.do_main_loop()
        m.timer_mainloop.Enabled = False
    End Sub

    ' Private helper: pixels in rows y0 to y1 (x from 35 on, past the legend) whose colour leans
    ' to the given one: green for the standard waveforms, purple for zoom and trends.
    Private Shared Function LinePixels(ByVal img As Image, ByVal purple As Boolean, ByVal y0 As Integer, ByVal y1 As Integer) As Integer
        Dim bmp = CType(img, Bitmap), n = 0
        For y = y0 To y1
            For x = 35 To bmp.Width - 3
                Dim c = bmp.GetPixel(x, y)
                If purple Then
                    If CInt(c.R) - c.G > 40 AndAlso CInt(c.B) - c.G > 40 Then n += 1
                ElseIf CInt(c.G) - c.R > 40 AndAlso CInt(c.G) - c.B > 40 Then
                    n += 1
                End If
            Next
        Next
        Return n
    End Function

    Private Shared Function DataFile(ByVal ext As String) As String
        Return "C:/VALSAFEN/DATA/" & valsafen.procedure_name & ext
    End Function

    ''' <summary>ARC ON logs an arc, the digital boxes show names and values, alarms count.</summary>
    <Fact>
    Public Sub SimulatedArcShowsValuesOnDigitalDisplayAndCountsAlarms()
        Quiet("LOGMAIN")
        Try
            ' As set on the alarms screen: volts only past orange, amps past red above, wire feed
            ' past red below.
            valsafen.alarms_on(1) = True : valsafen.alarms_on(2) = True : valsafen.alarms_on(3) = True
            valsafen.chan_alarm1min(1) = 0 : valsafen.chan_alarm1max(1) = 100 : valsafen.chan_alarm2min(1) = 0 : valsafen.chan_alarm2max(1) = 50
            valsafen.chan_alarm1min(2) = 0 : valsafen.chan_alarm1max(2) = 500 : valsafen.chan_alarm2min(2) = 0 : valsafen.chan_alarm2max(2) = 500
            valsafen.chan_alarm1min(3) = 20 : valsafen.chan_alarm1max(3) = 100 : valsafen.chan_alarm2min(3) = 0 : valsafen.chan_alarm2max(3) = 100
            Block(False)
            m.do_simulate()
            Assert.Equal("ARC OFF", m.cmd_simulate.Text)
            Block(frm_main.sim_mode)
            Assert.Equal(1, valsafen.arc_count)
            Assert.Equal({"ARC VOLTAGE", "60", "ARC CURRENT", "600", "15", "OFF"},
                         {m.lbl_ch1h.Text, m.lbl_ch1.Text, m.lbl_ch2h.Text, m.lbl_ch2.Text, m.lbl_ch3.Text, m.lbl_ch4.Text})
            ' Mono draws no line of a label's text that its box can't hold in full.
            For Each l In {m.lbl_ch1, m.lbl_ch1h, m.lbl_ch2, m.lbl_ch2h, m.lbl_ch8, m.lbl_ch8h}
                Assert.True(l.Font.Height <= l.ClientSize.Height, l.Name)
            Next
            Assert.Equal({"2", "1"}, {m.lbl_redfail.Text, m.lbl_orangefail.Text})
            Assert.Equal({Color.DarkOrange, Color.Red, Color.Red}, {m.lbl_ch1.ForeColor, m.lbl_ch2.ForeColor, m.lbl_ch3.ForeColor})
            m.do_simulate()
            Block(frm_main.sim_mode)
            Assert.Equal({"ARC ON", "PELREVEX Ready.."}, {m.cmd_simulate.Text, m.lbl_message.Text})
            Assert.True(File.Exists(DataFile(".amvstd")))
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>The waveform view draws the live samples as lines, through do_chgraphs.</summary>
    <Fact>
    Public Sub WaveformViewDrawsLiveSamplesAsLines()
        Quiet("LOGWAVE")
        Try
            m.do_waveform()
            Block(True)
            ' Volts run 40 and 80 on a 0 to 100 axis: plot rows 128 and 56 of the 180-row plot at 20.
            Dim img = m.WinChartViewer1.Image
            Assert.True(m.WinChartViewer1.Visible AndAlso m.panel_graphs.Visible)
            Assert.True(LinePixels(img, False, 54, 58) > 100, "80 V level")
            Assert.True(LinePixels(img, False, 126, 130) > 100, "40 V level")
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>Zoom, multi view, channels 5-8 and trends each change what is drawn.</summary>
    <Fact>
    Public Sub ZoomChannels5To8AndTrendsChangeTheGraphs()
        Quiet("LOGVIEWS")
        Try
            m.do_waveform()
            Block(True)
            valsafen.chan_alarm1min(1) = 30 : valsafen.chan_alarm1max(1) = 90
            m.do_zoomch1()
            ' Zoomed volts, 80 on a 0 to 100 axis of 398 rows from 20: row 100.
            Assert.True(m.WinChartViewer5.Visible And Not m.WinChartViewer1.Visible)
            Assert.True(LinePixels(m.WinChartViewer5.Image, True, 98, 102) > 200)
            ' The red alarm limits, 30 to 90 V (rows 298 to 60), shade a green band, and the 40 to
            ' 80 V curve inside them is marked nowhere in red.
            Assert.InRange(ZoomColumnPixels(m.WinChartViewer5.Image), 200, 240)
            Assert.Equal(0, ZoomColumnPixels(m.WinChartViewer5.Image, True))
            m.do_unzoom()
            Assert.True(m.WinChartViewer1.Visible And Not m.WinChartViewer5.Visible)
            ' Channel 5 logged and flat at 5 of its 0 to gain/2 axis: a full line across the plot.
            valsafen.log_chan5 = True
            m.do_chans5to8grf()
            Assert.Equal("ZOOM 5", m.cmd_zoomch1.Text)
            frm_main.sim_mode = True
            m.generate_data()
            For k = 0 To 1023
                valsafen.onesec_buffer(4, k) = 5
            Next
            m.do_updatescreen()
            Dim row = CInt(200 - 5 / (valsafen.gain_ch5 / 2) * 180)
            Assert.True(LinePixels(m.WinChartViewer1.Image, False, row - 2, row + 2) > 150)
            m.do_chans5to8grf()
            m.do_viewtrends()
            Block(True)
            Block(True)
            ' Trend of the volts means, 60 of 100: row 92.
            Assert.Equal(2, valsafen.displaymode)
            Assert.True(LinePixels(m.WinChartViewer1.Image, True, 90, 94) > 100)
            ' The zoomed trend, redrawn by the next block, shades the same band.
            m.do_zoomch1()
            Block(True)
            Assert.InRange(ZoomColumnPixels(m.WinChartViewer5.Image), 200, 240)
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>Scope mode shows the values but logs no arc.</summary>
    <Fact>
    Public Sub ScopeModeShowsValuesWithoutLoggingAnArc()
        Quiet("LOGSCOPE")
        Try
            Press(m.cmd_scopemode)
            Assert.True(m.lbl_scopemode.Visible)
            Block(True)
            Assert.Equal({"0", "60"}, {CStr(valsafen.arc_count), m.lbl_ch1.Text})
            Press(m.cmd_scopemode)
            Assert.False(m.lbl_scopemode.Visible)
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>Trigger on channels 1 and 2: both means must pass their own levels.</summary>
    <Fact>
    Public Sub ArcStartsOnlyWhenBothTriggerChannelsPassTheirLevels()
        Quiet("LOGTRIG")
        Try
            valsafen.trig_lev2 = 700
            Block(True)
            Assert.Equal(0, valsafen.arc_count)
            valsafen.trig_lev2 = 20
            Block(True)
            Block(True)
            Assert.Equal(1, valsafen.arc_count)
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>
    ''' With the card fitted, set-up, start, ADUNREAD and conversion of the samples; then the
    ''' welder's bursts start and end arcs in the main loop, and PROCEDURE saves them.
    ''' </summary>
    <Fact>
    Public Sub CardPathConvertsTheStandInSamples()
        Quiet("LOGCARD")
        Try
            Environment.SetEnvironmentVariable("EDRE_SERIAL", "12345")
            valsafen.offset_ch1 = 10
            m.do_formload()
            Assert.Equal({0L, 12345L}, {CLng(valsafen.no_hardware), valsafen.ad_sno})
            m.check_new_data_available()
            Assert.Equal(-1, valsafen.new_data_available)
            m.do_transfer_a2ddata(0)
            ' First frame: channel n at n/8 of a sine cycle about 2500000 counts, 2000000 swing.
            Assert.Equal(2500000 * valsafen.gain_ch1 / 10000000 - 10, valsafen.onesec_buffer(0, 0), 3)
            Assert.Equal((2500000 + 2000000 * Math.Sin(Math.PI / 4)) * valsafen.gain_ch2 / 10000000, valsafen.onesec_buffer(1, 0), 1)
            Assert.Equal(4500000 * valsafen.gain_ch3 / 10000000, valsafen.onesec_buffer(2, 0), 3)
            m.calc_means(0)
            m.do_updatedigital()
            Assert.Equal(CStr(CLng(valsafen.mean_chan(1) * 10) / 10), m.lbl_ch1.Text)
            Assert.InRange(valsafen.mean_chan(1), 39.0F, 42.0F)
            For n = 1 To 30
                m.do_main_loop()
                m.timer_mainloop.Enabled = False
                If valsafen.arc_count = 2 And frm_main.triggered = 0 Then Exit For
            Next
            Assert.Equal({"ARC COUNT :2", "0"}, {m.lbl_arccount.Text, CStr(frm_main.triggered)})
            AnswerMsgBox(DialogResult.Yes)
            Press(m.cmd_procdone)
            valsafen.form_procdone.do_weldlength()
            Using r As New BinaryReader(File.OpenRead(DataFile(".amvstd")))
                r.BaseStream.Position = FileLen(DataFile(".amvinf"))
                Assert.Equal({2L, valsafen.sec_count}, {CLng(r.ReadInt32()), r.ReadInt64()})
            End Using
        Finally
            Environment.SetEnvironmentVariable("EDRE_SERIAL", Nothing)
            m.do_formload()
            Restore()
        End Try
    End Sub

    ''' <summary>With channel 1 off, each logged channel still reads its own slot of a frame.</summary>
    <Fact>
    Public Sub CardConversionWithChannel1OffReadsEachChannelsOwnSlot()
        Quiet("LOGCARD3")
        Try
            valsafen.no_hardware = 0
            valsafen.log_chan1 = False : valsafen.num_chans = 2 : valsafen.block_size = 2
            valsafen.offset_ch2 = 0 : valsafen.offset_ch3 = 0
            valsafen.ad_bufr = {1000000, 2000000, 3000000, 4000000}
            m.do_transfer_a2ddata(0)
            Assert.Equal(3000000 * valsafen.gain_ch2 / 10000000, valsafen.onesec_buffer(1, 1), 3)
            Assert.Equal(4000000 * valsafen.gain_ch3 / 10000000, valsafen.onesec_buffer(2, 1), 3)
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>A card that has not been started has no block ready.</summary>
    <Fact>
    Public Sub CardBlockIsNotReadyBeforeTheCardStarts()
        Quiet("LOGCARD2")
        Dim card = valsafen.ad104
        Try
            valsafen.no_hardware = 0
            valsafen.ad104 = New EDREApi()
            valsafen.new_data_available = -1
            m.check_new_data_available()
            Assert.Equal(0, valsafen.new_data_available)
        Finally
            valsafen.ad104 = card
            Restore()
        End Try
    End Sub

    ''' <summary>Status of each arc, previous and next, overall view, back to logging.</summary>
    <Fact>
    Public Sub StatusStepsThroughArcsAndReturnsToLogging()
        Quiet("LOGSTAT")
        Dim s = valsafen.form_status
        Try
            valsafen.alarms_on(2) = True
            valsafen.chan_alarm1max(2) = 500
            Block(True) : Block(True) : Block(True) : Block(False)
            Block(True) : Block(True) : Block(False)
            m.do_status()
            Assert.True(s.Visible And Not m.Visible)
            Assert.Equal({"2", "2", "60", "2"}, {s.lbl_arcno.Text, s.lbl_arcduration.Text, s.lbl_average1.Text, s.lbl_failuresred2.Text})
            Press(s.cmd_prevarcno)
            Assert.Equal({"1", "3", "3"}, {s.lbl_arcno.Text, s.lbl_arcduration.Text, s.lbl_failuresred2.Text})
            Press(s.cmd_nextarcno)
            Press(s.cmd_nextarcno)
            Assert.Equal({"2", "2"}, {s.lbl_arcno.Text, s.lbl_arcduration.Text})
            Press(s.cmd_viewwhat)
            Assert.Equal({"OVERALL AVERAGES (DC)", "5"}, {s.lbl_viewwhat.Text, s.lbl_failuresred2.Text})
            Press(s.cmd_returntolog)
            Assert.True(m.Visible And Not s.Visible)
            Assert.Equal(1, valsafen.menu_return)
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>The pulse view of a pulsed process, and its channels 5-8 page.</summary>
    <Fact>
    Public Sub StatusPulseViewShowsPeakAndBackgroundOfThePulsedArc()
        Quiet("LOGPULSE")
        Dim s = valsafen.form_status
        Try
            ' The pulse figures of a block are added in with the next block, so arc 1 primes them.
            valsafen.process_pulsed = -1
            Block(True) : Block(False)
            Block(True) : Block(True) : Block(False)
            m.do_status()
            Assert.True(s.cmd_viewpulse.Visible)
            Press(s.cmd_viewpulse)
            ' Square wave 80/40 V in runs of 64 samples, 3 channels at 20000 Hz: 0.15 ms a sample.
            Assert.True(s.group_pulsedata.Visible)
            Assert.Equal({"80", "40", "8.4", "9.6", "800"},
                         {s.lbl_pklev15.Text, s.lbl_bklev15.Text, s.lbl_pktime15.Text, s.lbl_bktime15.Text, s.lbl_pklev26.Text})
            Press(s.cmd_chs5to8)
            Assert.Equal(valsafen.chan_name5, s.lbl_hdrch15.Text)
            Press(s.cmd_chs5to8)
            Assert.Equal(valsafen.chan_name1, s.lbl_hdrch15.Text)
            Assert.Equal("2", s.lbl_arcduration2.Text)
            Press(s.cmd_prevarcno)
            Assert.Equal({"1", "1"}, {s.lbl_arcno.Text, s.lbl_arcduration2.Text})
            ' The main data behind the pulse view follows the arc too.
            Assert.True(s.group_pulsedata.Visible)
            Press(s.cmd_viewpulse)
            Assert.Equal("1", s.lbl_arcduration.Text)
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>Status and procedure complete need an arc, and closing needs a Yes.</summary>
    <Fact>
    Public Sub StatusAndProcedureCompleteNeedAnArcAndAYes()
        Quiet("LOGGUARD")
        Try
            m.do_status()
            Press(m.cmd_procdone)
            Assert.False(valsafen.form_status.Visible Or valsafen.form_procdone.Visible)
            Block(True) : Block(False)
            Dim asked = AnswerMsgBox(DialogResult.No)
            Press(m.cmd_procdone)
            Assert.StartsWith("PROCEDURE COMPLETE ?", asked())
            Assert.False(valsafen.form_procdone.Visible)
            Assert.True(m.Visible)
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>Results, heat input from the weld length, the four files, then DONE.</summary>
    <Fact>
    Public Sub ProcedureCompleteComputesHeatInputAndSavesTheFiles()
        Quiet("LOGDONE")
        Dim p = valsafen.form_procdone
        Try
            valsafen.save_option = 2
            valsafen.hi_factor = 0.8F
            valsafen.form_configure.do_clearmems()
            Block(True) : Block(True) : Block(True) : Block(False)
            valsafen.arc_duration_real(0) = 12.5F
            AnswerMsgBox(DialogResult.Yes)
            Press(m.cmd_procdone)
            Assert.True(p.Visible)
            Assert.Equal({"60", "600", "15", "INVAL"}, {p.lbl_average1.Text, p.lbl_average2.Text, p.lbl_average3.Text, p.lbl_arcenergy.Text})
            p.txt_weldlength.Text = "200"
            p.do_weldlength()
            ' 60 V * 600 A * 12.5 s / 200 mm / 1000 = 2.25 kJ/mm, times 0.8 for MIG.
            Assert.Equal({"2.25", "1.8"}, {p.lbl_arcenergy.Text, p.lbl_heatinput.Text})
            ' Each file is the run header (as .amvinf) and its data: 3 channels, 1 arc, 3 seconds.
            Dim h = FileLen(DataFile(".amvinf"))
            Assert.Equal(h + 20 + 3 * (4 + 32 + 8) + 3 * 3 * 4, FileLen(DataFile(".amvstd")))
            Assert.Equal(h + 10 * 3 * 1024 * 4, FileLen(DataFile(".amvtr10")))
            Assert.Equal(h + 3 * 3 * 1024 * 4, FileLen(DataFile(".amvtrans")))
            Press(p.cmd_gotonewproc)
            Assert.True(valsafen.form_configure.Visible And Not p.Visible)
            Assert.Equal({0, 0}, {valsafen.arc_count, valsafen.proc_done})
            valsafen.procedure_name = "LOGNEXT"
            valsafen.form_configure.txt_procname.Text = "LOGNEXT"
            valsafen.form_configure.do_newprocdone()
        Finally
            valsafen.form_configure.Hide()
            valsafen.form_configure.txt_procname.Text = "PROCEDURE1"
            Restore()
        End Try
    End Sub

    ''' <summary>A weld length that is not a number is put back to the last one.</summary>
    <Fact>
    Public Sub WeldLengthThatIsNotANumberKeepsTheLastLength()
        Quiet("LOGLEN")
        Dim p = valsafen.form_procdone
        Try
            valsafen.weld_length = 250
            p.txt_weldlength.Text = "12a"
            p.do_weldlength()
            Assert.Equal({"250", "250"}, {p.txt_weldlength.Text, CStr(valsafen.weld_length)})
        Finally
            Restore()
        End Try
    End Sub

    ''' <summary>A procedure saved by the program is listed by data management.</summary>
    <Fact>
    Public Sub SavedProcedureIsListedByDataManagement()
        Quiet("LOGLIST")
        Try
            m.do_savestdtodisk()
            Dim f = valsafen.form_filemanagement
            f.get_filelist()
            Dim n = Directory.GetFiles("C:/VALSAFEN/DATA", "*.amvstd").Length
            Assert.Equal(n & " Files Found", f.lbl_numfilesfound.Text)
            Dim names As New List(Of String)
            For i = 1 To Math.Min(n, 21)
                names.Add(f.Controls.Find("txt_file" & i, True)(0).Text)
            Next
            Assert.Contains("LOGLIST", names)
        Finally
            Restore()
        End Try
    End Sub
End Class
