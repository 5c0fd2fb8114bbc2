Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Reflection

''' <summary>
''' Analysis, data management, process summary and data export, on procedures that
''' the program itself logs in simulation and saves.
''' </summary>
Public Class AnalysisDataTests
    Inherits ProgramFixture

    ''' <summary>
    ''' Folder the program writes procedure files to; Export reads from it and the list and delete
    ''' tests count and remove files in it, so it must match where saving happens.
    ''' </summary>
    Private Const Data As String = "C:/VALSAFEN/DATA/"
    ''' <summary>
    ''' Shared, so the constructor saves ANPULSE and ANTRANS on the first construction only; xUnit
    ''' builds a new instance for each test, and later tests reuse the files already saved.
    ''' </summary>
    Private Shared saved As Boolean

    Public Sub New()
        If saved Then Return
        saved = True
        ' ANPULSE: MIG (pulsed), channels 1-3 and 5, standard save, arcs of 3 and 4 blocks.
        SaveProcedure("ANPULSE", True, False, {3, 4}, "400")
        ' ANTRANS: TIG (DC), channels 1-3, standard + transient save, arcs of 2 and 3 blocks.
        SaveProcedure("ANTRANS", False, True, {2, 3}, "250")
    End Sub

    ' ---- helpers, private to this file ----

    ''' <summary>
    ''' Starts a new procedure on the configure screen, logs the arcs through the main loop with
    ''' ARC ON/OFF in simulation (one clock tick per block), then enters the weld length on the
    ''' procedure-complete screen, which saves the files.
    ''' </summary>
    Private Shared Sub SaveProcedure(ByVal name As String, ByVal pulsed As Boolean, ByVal transient As Boolean, ByVal arcs As Integer(), ByVal weldLength As String, Optional ByVal halfBlocks As Boolean = False)
        ' Both timers are stopped so the program's own ticks cannot advance the clock or run the
        ' loop between the scripted steps; their states are captured here and put back at the end.
        Dim clockOn As Boolean = form_main.timer_clock.Enabled, loopOn As Boolean = form_main.timer_mainloop.Enabled
        ' The configure steps overwrite the procedure name and block size, so the caller's values
        ' are kept and restored once the save is done.
        Dim previous As String = procedure_name, blocksize As Integer = block_size
        form_main.timer_clock.Enabled = False
        form_main.timer_mainloop.Enabled = False
        proc_done = -1
        form_configure.do_newproc()
        form_configure.txt_procname.Text = name
        procedure_name = name
        operator_name = "OP-" & name
        refno_str = "REF-" & name
        description_str = "DESC-" & name
        ' The chosen process button is what the data management and view-settings tests compare
        ' against: button 4 when pulsed, button 6 otherwise.
        If pulsed Then form_configure.do_weldproc4() Else form_configure.do_weldproc6()
        ' do_ch5 is toggled here and again after the save, so a pulsed save leaves channel 5 as it
        ' found it.
        If pulsed Then form_configure.do_ch5()
        ' The transient option is what makes the .amvtr10 and .amvtrans files that
        ' DeleteAsksFirstAndThenRemovesAllFourFiles expects beside .amvstd and .amvinf.
        If transient Then form_advancedconfig.do_saveopt2() Else form_advancedconfig.do_saveopt1()
        ' The second block size gives the 512-sample blocks
        ' ProcedureLoggedAtAnotherBlockSizeLoadsAndZooms expects; block_size is put back at the
        ' end.
        If halfBlocks Then form_advancedconfig.do_blksize2()
        form_configure.do_newprocdone()
        stop_a2d = 0
        ' do_simulate toggles ARC ON/OFF and sim_mode is true while the arc is on, so if it was
        ' left on, this toggle turns it off and every arc below starts from arc off.
        If frm_main.sim_mode Then form_main.do_simulate()
        ' One idle block with the arc off before the first arc.
        ClockTickAndLoop()
        ' Each arc is: arc on, its blocks, arc off, then one more block so the loop sees the end.
        ' For {3, 4} that is 1 + (1 + 3 + 1) + (1 + 4 + 1) toggles and ticks, giving two arcs.
        For Each blocks As Integer In arcs
            form_main.do_simulate()
            For b As Integer = 1 To blocks
                ClockTickAndLoop()
            Next
            form_main.do_simulate()
            ClockTickAndLoop()
        Next
        ' Entering the weld length on this screen is what saves the files, so final_comment is set
        ' before do_weldlength to be written into them.
        form_procdone.do_dispprocdone()
        form_procdone.txt_weldlength.Text = weldLength
        final_comment = "COMMENT-" & name
        form_procdone.do_weldlength()
        ' Edit mode is set only while the configure screen is put back to process 1, with channel
        ' 5 toggled back for a pulsed save.
        proc_editmode = -1
        If pulsed Then form_configure.do_ch5()
        form_configure.do_weldproc1()
        proc_editmode = 0
        ' Back to the standard save option, which the transient save changed.
        save_option = 1
        block_size = blocksize
        procedure_name = previous
        form_configure.txt_procname.Text = previous
        form_main.timer_clock.Enabled = clockOn
        form_main.timer_mainloop.Enabled = loopOn
    End Sub

    ''' <summary>
    ''' One simulated block: Fire raises the private clock tick handler by name, then the main loop
    ''' handles what the tick produced.
    ''' </summary>
    Private Shared Sub ClockTickAndLoop()
        Fire(form_main, "timer_clock_Tick")
        form_main.do_main_loop()
    End Sub

    ''' <summary>Loads a procedure as DATA MANAGEMENT does: list, choose the name, LOAD, Yes.</summary>
    Private Shared Sub LoadProcedure(ByVal name As String)
        ChooseProcedure(name)
        ' The answer is queued before do_loaddata because loading asks for confirmation, and the
        ' box appears inside that call.
        AnswerMsgBox(DialogResult.Yes)
        form_filemanagement.do_loaddata()
        ' Loading shows the procedure summary; hiding it leaves later steps starting from the
        ' other screens.
        form_fileprocsummary.Hide()
    End Sub

    ''' <summary>Shows the data management list and chooses name in it.</summary>
    Private Shared Sub ChooseProcedure(ByVal name As String)
        ' The list is read again first, so procedures saved since the last listing appear.
        form_filemanagement.get_filelist()
        form_filemanagement.Show()
        ' The index is the name's 0-based position among the visible boxes; a name not on the page
        ' shown gives -1.
        form_filemanagement.do_dispdetails(VisibleBoxes().IndexOf(name))
    End Sub

    ''' <summary>Texts of the file boxes shown on the current page.</summary>
    Private Shared Function VisibleBoxes() As List(Of String)
        Dim names As New List(Of String)
        For n As Integer = 1 To 21
            ' Find searches nested controls too, and the first match is taken; the page has boxes
            ' txt_file1 to txt_file21.
            Dim box As Control = form_filemanagement.Controls.Find("txt_file" & n, True)(0)
            ' Hidden boxes are skipped, so a partly filled last page yields fewer than 21 names.
            If box.Visible Then names.Add(box.Text)
        Next
        Return names
    End Function

    ''' <summary>Runs an export of the data export screen, answering Yes to its question.</summary>
    Private Shared Function Export(ByVal run As Action, ByVal suffix As String) As String
        ' The file name comes from the loaded procedure's name, so a procedure must be loaded
        ' before Export is called.
        Dim path As String = Data & file_procedurename & suffix
        ' Removing the old file means the read below sees only this export, and the export meets
        ' no existing file, which would add an overwrite question.
        File.Delete(path)
        AnswerMsgBox(DialogResult.Yes)
        run()
        Return File.ReadAllText(path)
    End Function

    ''' <summary>Selects a statistics page on the export screen with its PREV/NEXT buttons.</summary>
    Private Shared Sub StatsPage(ByVal page As Integer)
        ' Five PREV presses bring the screen back to page 0 from any of pages 0 to 5, then page
        ' NEXT presses select the page; for page 3 that is five PREV and three NEXT.
        For n As Integer = 1 To 5
            Fire(form_dataexport, "cmd_prevstats_Click")
        Next
        For n As Integer = 1 To page
            Fire(form_dataexport, "cmd_nextstats_Click")
        Next
    End Sub

    ''' <summary>The channel 1 column of the block rows of one arc section of a statistics file.</summary>
    Private Shared Function ArcColumn(ByVal text As String, ByVal arc As Integer, ByRef arcAverage As Double) As List(Of Double)
        ' Piece 0 is the file header before the first arc, so piece arc is that arc's section; arc
        ' 1 is the first arc.
        Dim section As String = text.Split(New String() {"FOR ARC: "}, StringSplitOptions.None)(arc)
        Dim values As New List(Of Double)
        For Each line As String In section.Split(ChrW(10))
            ' Lines are split on LF with any trailing CR dropped, then into cells on tabs.
            Dim cells As String() = line.TrimEnd(ChrW(13)).Split(ChrW(9))
            ' arcAverage is set through ByRef from the arc average row; without that row the
            ' caller's variable keeps its value.
            If cells(0) = "ARC AVG:" Then arcAverage = CDbl(cells(1))
            ' A block row starts with a numeric block number and channel 1 is its second cell;
            ' headers and the average row are skipped.
            If cells.Length > 1 AndAlso IsNumeric(cells(0)) Then values.Add(CDbl(cells(1)))
        Next
        Return values
    End Function

    ' ---- analysis ----

    <Fact>
    Public Sub AnalysisGraphsDrawTheLoadedArcAverages()
        LoadProcedure("ANPULSE")
        form_analysis1.do_waveforms()
        Assert.Equal("PLOT FOR ARC AVERAGES - ARC: 1", form_analysis1.lbl_graphtitle.Text)
        ' The arc voltage line lies at its block means on the 0 to gain/2 scale of the plot area,
        ' 180 pixels high from y = 20.
        Dim img As Bitmap = CType(form_analysis1.WinChartViewer1.Image, Bitmap)
        ' Every purple pixel's y in columns 140 to 250 is collected, so their average is the
        ' line's mean height.
        Dim rows As New List(Of Integer)
        For x As Integer = 140 To 250
            For y As Integer = 20 To 200
                Dim p As Color = img.GetPixel(x, y)
                ' Purple (&H800080), also where smoothing blends it with the white plot area.
                If p.R - p.G > 30 AndAlso p.B - p.G > 30 Then rows.Add(y)
            Next
        Next
        Assert.True(rows.Count > 50, "no line drawn")
        ' Top of the plot at 20 plus 180 times the fraction below full scale; a mean of a quarter
        ' of gain/2 gives 20 + 180 * 0.75 = 155, with 6 pixels allowed each way.
        Dim expected As Double = 20 + 180 * (1 - file_meandata(0, 1) / (file_gainch1 / 2))
        Assert.InRange(rows.Average(), expected - 6, expected + 6)
        form_analysis1.do_nextarc()
        Assert.Equal("PLOT FOR ARC AVERAGES - ARC: 2", form_analysis1.lbl_graphtitle.Text)
        ' Blocks of all arcs are stored one after another from 0, so arc 2's first block is index
        ' file_arcduration(0).
        Assert.Equal(file_meandata(0, file_arcduration(0)), file_meanchan(0, 0))
        ' Back to the digital view so later steps start from it.
        form_analysis1.do_digital()
        form_analysis1.Hide()
    End Sub

    <Fact>
    Public Sub BlockStepsShowEachBlockAndAutoReplayRunsToTheEndThenManual()
        LoadProcedure("ANPULSE")
        form_analysis1.do_digital()
        form_analysis1.do_nextblock()
        ' NEXT BLOCK from the start shows index 1, so the display starts at block 0.
        Assert.Equal(CStr(file_meandata(0, 1)), form_analysis1.lbl_ch1.Text)
        ' Mono draws no line of a label's text that its box can't hold in full.
        For Each l In {form_analysis1.lbl_ch1, form_analysis1.lbl_ch1h, form_analysis1.lbl_ch8, form_analysis1.lbl_ch8h}
            Assert.True(l.Font.Height <= l.ClientSize.Height, l.Name)
        Next
        form_analysis1.do_prevblock()
        Assert.Equal(CStr(file_meandata(0, 0)), form_analysis1.lbl_ch1.Text)
        form_analysis1.do_replaymodeset()
        Assert.Equal("AUTO", form_analysis1.cmd_replaymode.Text)
        form_analysis1.do_nextblock()
        ' AUTO replay runs to the last block, file_seccount - 1, ends on arc 2 of 2 and falls back
        ' to MANUAL.
        Assert.Equal(CInt(file_seccount) - 1, disp_block)
        Assert.Equal(CStr(file_meandata(0, disp_block)), form_analysis1.lbl_ch1.Text)
        Assert.Equal("2 OF 2", form_analysis1.lbl_arcno.Text)
        Assert.Equal("MANUAL", form_analysis1.cmd_replaymode.Text)
        form_analysis1.do_digital()
    End Sub

    <Fact>
    Public Sub ArcStepsShowThatArcsOwnBlocks()
        LoadProcedure("ANPULSE")
        form_analysis1.Show()
        form_analysis1.do_digital()
        ' The view options fall back to the chosen view after 5 s; till then the arc buttons wait.
        Fire(form_analysis1, "timer_restoreoption_Tick")
        ' Index of arc 2's second block: if arc 1 has 3 blocks (0 to 2), arc 2 starts at 3 and
        ' second is 4.
        Dim second As Integer = file_arcduration(0) + 1
        ' The two blocks must differ, or the arc step checks below could pass on the wrong block.
        Assert.NotEqual(file_meandata(0, 1), file_meandata(0, second))
        form_analysis1.do_nextarc()
        ' NEXT ARC shows arc 2's first block, index second - 1; the next block is numbered 2 of
        ' arc 2's length.
        Assert.Equal(CStr(file_meandata(0, second - 1)), form_analysis1.lbl_ch1.Text)
        form_analysis1.do_nextblock()
        Assert.Equal(CStr(file_meandata(0, second)), form_analysis1.lbl_ch1.Text)
        Assert.Equal("BLOCK: 2 OF " & file_arcduration(1), form_analysis1.lbl_blocknum.Text)
        form_analysis1.do_prevarc()
        form_analysis1.do_nextblock()
        ' PREV ARC goes back to arc 1's first block, so NEXT BLOCK shows index 1.
        Assert.Equal(CStr(file_meandata(0, 1)), form_analysis1.lbl_ch1.Text)
        form_analysis1.Hide()
    End Sub

    <Fact>
    Public Sub ZoomGoesToChannels5To8OnlyWhenOneWasLogged()
        LoadProcedure("ANTRANS")
        form_analysis1.Show()
        form_analysis1.do_waveforms()
        ' ANTRANS logs channels 1 to 3 only, so the step after channels 1-4 offers channel 1
        ' itself rather than 5-8.
        form_analysis1.do_zoomnext()
        Assert.Equal("DISPLAY " & file_chname1, form_analysis1.lbl_zoomreqd.Text)
        form_analysis1.do_dispnewzoom()
        Assert.True(form_analysis1.WinChartViewer5.Visible)
        ' The file's red alarm limits for volts shade a green band on the zoomed arc averages.
        Assert.InRange(ZoomColumnPixels(form_analysis1.WinChartViewer5.Image), CInt(file_alarm1max(0) - file_alarm1min(0)) * 3, 398)
        form_analysis1.do_zoomprev()
        Assert.Equal("DISPLAY CHANNELS 1-4", form_analysis1.lbl_zoomreqd.Text)
        ' ANPULSE logs channel 5, so after reloading it the zoom step offers channels 5-8.
        LoadProcedure("ANPULSE")
        form_analysis1.do_zoomnext()
        Assert.Equal("DISPLAY CHANNELS 5-8", form_analysis1.lbl_zoomreqd.Text)
        ' The 5 s restore timer is stopped so it cannot fire into a later test.
        form_analysis1.timer_restoreoption.Enabled = False
        form_analysis1.do_digital()
        form_analysis1.Hide()
    End Sub

    <Fact>
    Public Sub ProcedureLoggedAtAnotherBlockSizeLoadsAndZooms()
        SaveProcedure("ANHALF", False, False, {2}, "100", True)
        LoadProcedure("ANHALF")
        Assert.Equal(512, file_blocksize)
        Assert.InRange(file_transbuffers(0, 1, 10), 300.0F, 900.0F)
        form_analysis1.Show()
        form_analysis1.do_waveforms()
        ' Stepping the view option back selects block waveforms, which do_dispnewdata draws.
        form_analysis1.do_optionprev()
        form_analysis1.do_dispnewdata()
        Assert.Equal("BLOCK WAVEFORMS", form_analysis1.lbl_messagegrf.Text)
        form_analysis1.do_zoomnext()
        form_analysis1.do_dispnewzoom()
        Assert.True(form_analysis1.WinChartViewer5.Visible)
        ' And on the zoomed block waveform.
        Assert.InRange(ZoomColumnPixels(form_analysis1.WinChartViewer5.Image), CInt(file_alarm1max(0) - file_alarm1min(0)) * 3, 398)
        form_analysis1.timer_restoreoption.Enabled = False
        form_analysis1.do_digital()
        form_analysis1.Hide()
    End Sub

    <Fact>
    Public Sub ViewSettingsShowTheLoadedProcedureNotTheCurrentSetup()
        LoadProcedure("ANTRANS")
        Dim current As Long = srate_freq
        ' The current set-up gets a rate of its own while display_config runs, so the label must
        ' come from the loaded file; the old rate is put back straight after.
        srate_freq = 5000
        form_analysis1.display_config()
        srate_freq = current
        Assert.Equal(CStr(file_sratefreq), form_analysis1.lbl_srate.Text)
        Assert.Equal("ANTRANS", form_analysis1.lbl_procname.Text)
        Assert.Equal("STANDARD + TRANSIENT BLOCK", form_analysis1.lbl_dsave.Text)
        ' ANTRANS was saved with process button 6.
        Assert.Equal(form_configure.cmd_weldproc6.Text, form_analysis1.lbl_wproc.Text)
        form_analysis1.do_viewconfiguration()
        Assert.Equal("HIDE PROCEDURE CONFIGURATION", form_analysis1.cmd_viewsettings.Text)
        ' The second call hides the configuration again.
        form_analysis1.do_viewconfiguration()
    End Sub

    ' ---- data management ----

    <Fact>
    Public Sub DataManagementListsShowsDetailsAndLoads()
        ChooseProcedure("ANPULSE")
        Assert.Contains("ANTRANS", VisibleBoxes())
        ' These texts were built from the procedure's name by SaveProcedure, so each box shows
        ' ANPULSE's own record.
        Assert.Equal("OP-ANPULSE", form_filemanagement.txt_operatorname.Text)
        Assert.Equal("REF-ANPULSE", form_filemanagement.txt_refno.Text)
        Assert.Equal("DESC-ANPULSE", form_filemanagement.txt_description.Text)
        Assert.Equal("COMMENT-ANPULSE", form_filemanagement.txt_comments.Text)
        Assert.Equal("STANDARD", form_filemanagement.txt_savemode.Text)
        Assert.Equal(form_configure.cmd_weldproc4.Text, form_filemanagement.txt_weldproc.Text)
        Assert.NotEqual("", form_filemanagement.txt_datecomp.Text)
        AnswerMsgBox(DialogResult.Yes)
        form_filemanagement.do_loaddata()
        Assert.True(form_fileprocsummary.Visible)
        Assert.False(form_filemanagement.Visible)
        form_fileprocsummary.Hide()
        ' The program marks a loaded file with -1.
        Assert.Equal(-1, CInt(file_loaded))
        Assert.Equal("ANPULSE", file_procedurename)
        Assert.Equal(2, file_arccount)
        ' Two arcs and weld length 400, as ANPULSE was saved in the constructor.
        Assert.Equal(400.0F, file_weldlength)
    End Sub

    <Fact>
    Public Sub ListShows21AProcedurePerPageWithPageNumbers()
        form_filemanagement.get_filelist()
        Dim made As New List(Of String)
        ' Procedures are counted by their .amvstd files; ANPAGE procedures are added until there
        ' are 22, one more than a page holds, and none if there are already 22 or more.
        Dim n As Integer = Directory.GetFiles(Data, "*.amvstd").Length
        Do While n < 22
            made.Add("ANPAGE" & n)
            SaveProcedure("ANPAGE" & n, False, False, {1}, "100")
            n += 1
        Loop
        form_filemanagement.get_filelist()
        form_filemanagement.Show()
        Assert.Equal("Page 1 of 2", form_filemanagement.lbl_pageno.Text)
        Assert.Equal(21, VisibleBoxes().Count)
        Assert.True(form_filemanagement.cmd_moreright.Visible)
        Assert.False(form_filemanagement.cmd_moreleft.Visible)
        Fire(form_filemanagement, "cmd_moreright_Click")
        Assert.Equal("Page 2 of 2", form_filemanagement.lbl_pageno.Text)
        ' The second page holds the rest: one name when there are exactly 22.
        Assert.Equal(n - 21, VisibleBoxes().Count)
        Assert.False(form_filemanagement.cmd_moreright.Visible)
        Assert.True(form_filemanagement.cmd_moreleft.Visible)
        Fire(form_filemanagement, "cmd_moreleft_Click")
        Assert.Equal("Page 1 of 2", form_filemanagement.lbl_pageno.Text)
        ' Only the procedures made here are removed, each with every extension.
        For Each name As String In made
            For Each f As String In Directory.GetFiles(Data, name & ".*")
                File.Delete(f)
            Next
        Next
        form_filemanagement.Hide()
    End Sub

    <Fact>
    Public Sub DeleteAsksFirstAndThenRemovesAllFourFiles()
        SaveProcedure("ANDELETE", False, True, {1}, "100")
        Dim files As String() = {".amvstd", ".amvinf", ".amvtr10", ".amvtrans"}
        ChooseProcedure("ANDELETE")
        ' The returned function gives the question's text; answering No first checks that nothing
        ' is removed without a Yes.
        Dim question = AnswerMsgBox(DialogResult.No)
        form_filemanagement.do_deleteproc()
        Assert.Contains("DELETE", question())
        Assert.All(files, Sub(ext) Assert.True(File.Exists(Data & "ANDELETE" & ext)))
        AnswerMsgBox(DialogResult.Yes)
        form_filemanagement.do_deleteproc()
        Assert.All(files, Sub(ext) Assert.False(File.Exists(Data & "ANDELETE" & ext)))
        Assert.DoesNotContain("ANDELETE", VisibleBoxes())
        form_filemanagement.Hide()
    End Sub

    <Fact>
    Public Sub WithoutASecondDriveBackUpAndViewSayBackUpDriveNotFound()
        Dim shown As New List(Of String)
        ' The label is recorded at each change, because the drive messages are later replaced and
        ' reading it once at the end would miss them.
        Dim record As EventHandler = Sub(s, e) shown.Add(form_filemanagement.lbl_select.Text)
        ChooseProcedure("ANPULSE")
        AddHandler form_filemanagement.lbl_select.TextChanged, record
        AnswerMsgBox(DialogResult.Yes)
        form_filemanagement.do_backup()
        form_filemanagement.do_viewbackup()
        RemoveHandler form_filemanagement.lbl_select.TextChanged, record
        Assert.Contains("BACK UP DRIVE NOT FOUND - PLEASE CONNECT & TRY AGAIN !", shown)
        Assert.Contains("BACK UP DRIVE NOT FOUND !", shown)
        Assert.Equal("VIEW BACK UP DRIVE", form_filemanagement.cmd_viewbackupdrv.Text)
        ' The failed back-up created no folder on the second drive.
        Assert.False(Directory.Exists("D:/VALSAFEN"))
        form_filemanagement.Hide()
    End Sub

    ' ---- process summary ----

    <Fact>
    Public Sub ProcessSummaryStepsArcsAndShowsPulseAndChannels5To8()
        LoadProcedure("ANPULSE")
        form_analysis1.do_procsummary()
        Dim s As frm_fileprocsummary = form_fileprocsummary
        Assert.True(s.Visible)
        Assert.Equal("2", s.txt_arccount.Text)
        ' One decimal through CLng, which rounds to nearest: 61.27 becomes 613 / 10 = 61.3.
        Assert.Equal(CStr(CLng(file_meanproc(0) * 10) / 10), s.lbl_average1.Text)
        Fire(s, "cmd_indview_Click")
        Assert.Equal("ARC: 1", s.lbl_arcno.Text)
        Assert.Equal(CStr(CLng(file_meanarc(0, 0) * 10) / 10), s.lbl_average1.Text)
        Fire(s, "cmd_nextarc_Click")
        Assert.Equal("ARC: 2", s.lbl_arcno.Text)
        Assert.Equal(CStr(CLng(file_meanarc(0, 1) * 10) / 10), s.lbl_average1.Text)
        ' NEXT ARC is hidden on the last arc.
        Assert.False(s.cmd_nextarc.Visible)
        s.do_showpulsed()
        Assert.True(s.group_pulsedata.Visible)
        s.do_dispch14()
        Assert.Equal(CStr(CLng(file_meanarc(4, 1) * 10) / 10), s.lbl_avg15.Text)
        Assert.Equal(file_chname5, s.lbl_hdrch15.Text)
        ' Changing arc returns the headers to channels 1-4, as the check on row 15's header after
        ' PREV ARC shows.
        Fire(s, "cmd_prevarc_Click")
        Assert.Equal("ARC: 1", s.lbl_arcno.Text)
        Assert.Equal(CStr(CLng(file_meanarcpklev(0, 0) * 10) / 10), s.lbl_pklev15.Text)
        Assert.Equal(file_chname1, s.lbl_hdrch15.Text)
        Fire(s, "cmd_indview_Click")
        ' RETURN TO LOG goes back to the analysis screen.
        Fire(s, "cmd_returntolog_Click")
        Assert.False(s.Visible)
        Assert.True(form_analysis1.Visible)
        form_analysis1.Hide()
    End Sub

    ' ---- data export ----

    <Fact>
    Public Sub EachExportButtonWritesItsFileWithTheLoadedValues()
        LoadProcedure("ANPULSE")
        form_analysis1.do_waveforms()
        Fire(form_analysis1, "cmd_dataexport_Click")
        Dim x As frm_dataexport = form_dataexport
        Assert.True(x.Visible)
        Assert.Equal("PROCEDURE: ANPULSE", x.lbl_procedurename.Text)
        Dim files As New Dictionary(Of String, String)
        files("_TRANS10.TXT") = Export(AddressOf x.do_exporttransient_tr10, "_TRANS10.TXT")
        files("_AVERAGES.TXT") = Export(AddressOf x.do_exportaverages, "_AVERAGES.TXT")
        files("_SUMMARY.TXT") = Export(AddressOf x.do_exportsummary, "_SUMMARY.TXT")
        Dim stats As String() = {"_PEAKS.TXT", "_BKGNDS.TXT", "_OTIMES.TXT", "_PKTIMES.TXT", "_BKTIMES.TXT", "_SDEVS.TXT"}
        ' Pages 0 to 5 match the stats names in order, so the page decides which file
        ' do_exportstats writes.
        For page As Integer = 0 To 5
            StatsPage(page)
            files(stats(page)) = Export(AddressOf x.do_exportstats, stats(page))
        Next
        ' Back to page 0 so later tests start there.
        StatsPage(0)
        For Each f In files
            Assert.Contains("PROCEDURE NAME: ANPULSE", f.Value)
        Next
        ' Row 11 holds sample index 10, rows being numbered from 1.
        Assert.Contains(vbLf & "11" & vbTab & CStr(file_transbuffers(0, 0, 10)) & vbTab, files("_TRANS10.TXT"))
        ' Two decimals through CLng: 61.276 becomes 6128 / 100 = 61.28.
        Assert.Contains(vbLf & "1" & vbTab & CStr(CLng(file_meandata(0, 0) * 100) / 100) & vbTab, files("_AVERAGES.TXT"))
        Assert.Contains(vbLf & "1" & vbTab & CStr(CLng(file_meanpklev(0, 0) * 100) / 100) & vbTab, files("_PEAKS.TXT"))
        Assert.Contains("BKGND AMPLITUDE DATA FOR ARC: 1", files("_BKGNDS.TXT"))
        Assert.Contains("ARC COUNT: 2", files("_SUMMARY.TXT"))
        x.do_returntoanalysis()
        Assert.False(x.Visible)
        Assert.True(form_analysis1.Visible)
        form_analysis1.do_digital()
        form_analysis1.Hide()
    End Sub

    <Fact>
    Public Sub SummaryExportGivesTheLoadedWeldLength()
        LoadProcedure("ANPULSE")
        Dim current As Single = weld_length
        ' The current weld length differs from the loaded 400 during the export, so the file's
        ' value must come from the loaded procedure.
        weld_length = 7
        Dim text As String = Export(AddressOf form_dataexport.do_exportsummary, "_SUMMARY.TXT")
        weld_length = current
        ' Lines are split on CR and LF with empties dropped, so one line must equal the whole
        ' text.
        Assert.Contains("WELD LENGTH: 400", text.Split(New String() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

    <Fact>
    Public Sub TimeExportsGiveBlocksInTheSameUnitsAsTheArcAverage()
        LoadProcedure("ANPULSE")
        Dim names As String() = {"_OTIMES.TXT", "_PKTIMES.TXT", "_BKTIMES.TXT"}
        For page As Integer = 2 To 4
            StatsPage(page)
            ' Pages 2 to 4 are the time statistics; page - 2 maps page 2 to _OTIMES.TXT.
            Dim text As String = Export(AddressOf form_dataexport.do_exportstats, names(page - 2))
            Dim arcAverage As Double
            Dim blocks As List(Of Double) = ArcColumn(text, 1, arcAverage)
            ' Arc 1 of ANPULSE holds 3 block rows.
            Assert.Equal(3, blocks.Count)
            ' The block values must average within 5% of the arc average, so both share units; an
            ' average of 8.4 allows 7.98 to 8.82.
            Assert.InRange(blocks.Average(), arcAverage * 0.95, arcAverage * 1.05)
        Next
        StatsPage(0)
    End Sub

    <Fact>
    Public Sub StandardDeviationOfAnArcUsesExactlyItsOwnBlocks()
        LoadProcedure("ANPULSE")
        ' first is the index of the current arc's first block, advanced by each arc's duration.
        Dim first As Integer = 0
        For arc As Integer = 0 To 1
            Dim sum As Double = 0
            For b As Integer = first To first + CInt(file_arcduration(arc)) - 1
                sum += (file_meandata(0, b) - file_meanarc(0, arc)) ^ 2
            Next
            ' Population deviation over the arc's own blocks, divided by their count, to 3
            ' decimals: blocks 59, 60, 61 about 60 give sqrt(2 / 3), about 0.816.
            Assert.Equal(Math.Sqrt(sum / file_arcduration(arc)), file_sdarc(0, arc), 3)
            first += CInt(file_arcduration(arc))
        Next
    End Sub

    <Fact>
    Public Sub TransientExportGivesEveryLoadedTransientBlock()
        LoadProcedure("ANTRANS")
        Dim text As String = Export(AddressOf form_dataexport.do_exporttransient_all, "_TRANSALL.TXT")
        ' The last header, numbered n of n, shows every block was written.
        Assert.Contains("TRANSIENT DATA BLOCK: " & file_seccount & " OF " & file_seccount, text)
        ' A positive sample shows transient data was loaded, so the next check cannot pass on
        ' zeros.
        Assert.True(file_transdatabuffers(0, 0, 10) > 0)
        Assert.Contains(vbLf & "11" & vbTab & CStr(file_transdatabuffers(0, 0, 10)) & vbTab, text)
    End Sub

    <Fact>
    Public Sub ExportAsksBeforeOverwritingAnExistingFile()
        LoadProcedure("ANPULSE")
        Dim path As String = Data & "ANPULSE_SUMMARY.TXT"
        File.WriteAllText(path, "KEEP")
        ' Yes answers the export question and No the overwrite question, and both texts are
        ' recorded in order.
        Dim questions As List(Of String) = AnswerInTurn(DialogResult.Yes, DialogResult.No)
        form_dataexport.do_exportsummary()
        Assert.Equal(2, questions.Count)
        Assert.Contains("OVERWRITE", questions(1))
        ' Declining to overwrite leaves the marker text in place.
        Assert.Equal("KEEP", File.ReadAllText(path))
    End Sub

End Class
