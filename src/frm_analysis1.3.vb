' The form browses a processed data file whose blocks are grouped into arcs. It shows the data
' either as digital readouts or as graphs. Three shared values track the position: disp_block is
' the block index across the whole file, disp_arcno is the arc number counted from 1, and
' arc_block is the block within that arc. do_calcarcblock derives the last two from disp_block.
' The view mode is stepped by do_optionprev and do_optionnext, and the display routines read
' aview_mode_selected. Auto replay loops move disp_block one block at a time and call DoEvents, so
' a click on the replay button, which sets autoreplay to 0, stops the loop; do_enablebuttons then
' ends the run in manual mode.
Option Strict Off
Option Explicit On
Partial Public Class frm_analysis1
    Inherits System.Windows.Forms.Form
    '=======================================================================
    '                       VALSAFEN
    '=======================================================================
    '=======================================================================
    '       GENERAL INFO PROCESS FILES AND GRAPH SECTIONS
    '=======================================================================
    '*00033*

    '*00013*

    Private Sub cmd_returntomain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_returntomain.Click
        ' The form is hidden rather than closed, so its arc, block and mode survive until it is
        ' shown again; DoEvents lets the main form repaint at once.
        menu_return = 1
        Me.Visible = False
        form_main.Visible = True
        System.Windows.Forms.Application.DoEvents()
    End Sub
    '*01012*
    Private Sub frm_analysis1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start in mode 1, which modetype labels BLOCK AVERAGES, on arc 1; arc numbers start at 1
        ' and file_arcduration is indexed with disp_arcno - 1.
        aview_mode = 1
        disp_arcno = 1
    End Sub
    ''' <summary>
    ''' For every logged channel of the eight, copies the current arc's slice of one per-block array
    ''' into file_meanchan from index 0 upward, sets the graph title, and shows the readouts for the
    ''' arc's first block.
    ''' </summary>
    Private Sub display_modedatadigital()
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        Dim vta As Integer
        Dim chan_cnt As Short
        Dim k, n As Integer
        Dim yyyy As Integer = 0

        '*00056 start
        If disp_arcno = 0 Then
            ' Arc 0 stands for the whole file, so every block is copied.
            vta = file_seccount
        Else
            ''*00040* start 
            vta = file_arcduration(disp_arcno - 1)
        End If
        ' ReDim without Preserve clears the array to zeros on each call, so channels that are not
        ' logged read as zero instead of keeping the previous arc's values.
        ReDim file_meanchan(8, vta)
        ' Source offset added to every index below: the first block of the arc shown. yyyy + n - 1
        ' must stay inside the file_mean* arrays.
        do_calcmeanoffset(disp_arcno)
        yyyy = mnofset
        '*00078*
        n = vta

        ' Set before do_enablebuttons, so the block buttons start from the arc's first block.
        disp_block = mnofset
        ''*00043*
        do_enablebuttons()
        ' aview_mode_selected chooses the source array; cases 1 to 6 match the modetype labels.
        ' Any other value leaves file_meanchan all zero and the title unchanged.
        Select Case aview_mode_selected
            Case 1
                For chan_cnt = 0 To 7
                    If (file_chlog(chan_cnt)) Then
                        For k = 0 To n - 1
                            file_meanchan(chan_cnt, k) = file_meandata(chan_cnt, yyyy + k)
                        Next k
                    End If
                Next chan_cnt
                lbl_graphtitle.Text = "PLOT FOR ARC AVERAGES - ARC: " & disp_arcno
                ''*00044* end
            Case 2
                For chan_cnt = 0 To 7
                    If (file_chlog(chan_cnt)) Then
                        For k = 0 To n - 1
                            file_meanchan(chan_cnt, k) = file_meanpklev(chan_cnt, yyyy + k)
                        Next k
                    End If
                    '*00044* end
                Next chan_cnt
                lbl_graphtitle.Text = "PLOT FOR PEAK LEVEL - ARC: " & disp_arcno
            Case 3
                For chan_cnt = 0 To 7
                    If (file_chlog(chan_cnt)) Then
                        For k = 0 To n - 1
                            file_meanchan(chan_cnt, k) = file_meanbklev(chan_cnt, yyyy + k)
                        Next k
                    End If
                    '*00044* end
                Next chan_cnt
                lbl_graphtitle.Text = "PLOT FOR BKGND LEVEL - ARC: " & disp_arcno
            Case 4
                For chan_cnt = 0 To 7
                    If (file_chlog(chan_cnt)) Then
                        For k = 0 To n - 1
                            '*00044* end
                            file_meanchan(chan_cnt, k) = file_meanpktime(chan_cnt, yyyy + k) + file_meanbktime(chan_cnt, yyyy + k)
                        Next k
                    End If
                Next chan_cnt
                lbl_graphtitle.Text = "PLOT FOR OVERALL TIME- ARC: " & disp_arcno
            Case 5
                For chan_cnt = 0 To 7
                    If (file_chlog(chan_cnt)) Then
                        For k = 0 To n - 1
                            file_meanchan(chan_cnt, k) = file_meanpktime(chan_cnt, yyyy + k)
                        Next k
                    End If
                Next chan_cnt
                lbl_graphtitle.Text = "PLOT FOR PEAK TIME - ARC: " & disp_arcno
                ''*00044* end
            Case 6
                For chan_cnt = 0 To 7
                    If (file_chlog(chan_cnt)) Then
                        For k = 0 To n - 1
                            file_meanchan(chan_cnt, k) = file_meanbktime(chan_cnt, yyyy + k)
                        Next k
                    End If
                Next chan_cnt
                lbl_graphtitle.Text = "PLOT FOR BKGND TIME - ARC: " & disp_arcno
        End Select
        ' The readouts show the arc's first block.
        do_dispblkavgsdig()
    End Sub
    ''' <summary>
    ''' Replays the digital readouts one block at a time in the direction given by disp_rightdir,
    ''' recomputing the arc and block and pausing 300 ms per step, until the replay is switched to
    ''' manual or the file's first or last block is passed.
    ''' </summary>
    Public Sub do_viewmeansdigital()
        'a-----------------------------------------------------------------------
        'a
        'a-----------------------------------------------------------------------
        '*00074*
        cmd_replaymodeman.BackColor = System.Drawing.Color.Salmon
        cmd_replaymode.BackColor = System.Drawing.Color.Salmon
        ' Navigation buttons are disabled during the run, because the loop uses disp_block itself
        ' as its counter.
        do_disablebuttons()
        If disp_rightdir Then
            ' disp_block is the loop variable, so the block reached is kept when the loop exits,
            ' whether it stops early or runs to the end.
            For disp_block = disp_block To file_seccount - 1
                do_calcarcblock()
                lbl_arcno.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
                lbl_arcnum.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
                do_dispblkavgsdig()
                System.Windows.Forms.Application.DoEvents()
                do_delay(300)
                If autoreplay = 0 Then Exit For
                System.Windows.Forms.Application.DoEvents()
            Next disp_block
            ' A full run leaves the For counter one past the end. For example, with file_seccount
            ' 20 the loop exits with 20, and this line sets it back to 19. After an early Exit
            ' For, disp_block is the block last shown.
            If disp_block > file_seccount - 1 Then disp_block = disp_block - 1
            ' do_enablebuttons also sets autoreplay to 0 and the labels to MANUAL, so every auto
            ' run ends in manual mode.
            do_enablebuttons()
        Else
            For disp_block = disp_block To 0 Step -1
                do_calcarcblock()
                lbl_arcno.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
                lbl_arcnum.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
                do_dispblkavgsdig()
                do_delay(300)
                If autoreplay = 0 Then Exit For
                System.Windows.Forms.Application.DoEvents()
            Next disp_block
            ' A full backward run exits with -1, and this line brings it back to block 0.
            If disp_block < 0 Then disp_block = disp_block + 1
            do_enablebuttons()
            ''*00048*
        End If
    End Sub
    '*01022*
    Public Sub do_calcarcblock()
        ' Adds arc durations until the running sum passes disp_block; vp is then the 0-based arc
        ' that holds the block. Example: durations 5, 4, 6 and disp_block 7 give sums 5 and then
        ' 9, so vp is 1, the arc is 2, and arcblock = 7 - (9 - 4) = 2.
        Dim arcn As Integer
        Dim arcblock As Integer
        Dim aa_arcblock, bb_sum, vp As Integer
        aa_arcblock = 0
        arcn = 1
        bb_sum = 0
        For vp = 0 To file_arccount - 1
            bb_sum = bb_sum + file_arcduration(vp)
            If disp_block < bb_sum Then
                Exit For
            End If
        Next vp
        ' Blocks inside the first arc are taken directly: the arc is 1 and the block within the
        ' arc equals disp_block.
        If disp_block >= file_arcduration(0) Then
            arcn = vp + 1
            arcblock = disp_block - (bb_sum - file_arcduration(vp))
        Else
            arcn = 1
            arcblock = disp_block
        End If
        ' arc_block counts from 0 and disp_arcno from 1; the labels add 1 to arc_block.
        arc_block = arcblock
        disp_arcno = arcn
    End Sub
    ''' <summary>
    ''' Each navigation action has a pair of buttons, and both buttons of a pair are switched
    ''' together.
    ''' </summary>
    Public Sub do_disablebuttons()
        cmd_prevarc.Enabled = False
        cmd_arcnoprev.Enabled = False
        cmd_nextarc.Enabled = False
        cmd_arcnonext.Enabled = False
        cmd_nextblock.Enabled = False
        cmd_blocknext.Enabled = False
        cmd_prevblock.Enabled = False
        cmd_blockprev.Enabled = False
    End Sub
    ''' <summary>
    ''' Enables each navigation pair only where a move is possible. Previous and next arc depend on
    ''' disp_arcno against 1 and file_arccount. Previous and next block use file-wide limits, 0 and
    ''' file_seccount - 1, not the bounds of the current arc.
    ''' </summary>
    Public Sub do_enablebuttons()
        If disp_arcno > 1 Then
            cmd_prevarc.Enabled = True
            cmd_arcnoprev.Enabled = True
        Else
            cmd_prevarc.Enabled = False
            cmd_arcnoprev.Enabled = False
        End If
        If disp_arcno < file_arccount Then
            cmd_nextarc.Enabled = True
            cmd_arcnonext.Enabled = True
        Else
            cmd_nextarc.Enabled = False
            cmd_arcnonext.Enabled = False
        End If
        If disp_block > 0 Then
            cmd_prevblock.Enabled = True
            cmd_blockprev.Enabled = True
        Else
            cmd_prevblock.Enabled = False
            cmd_blockprev.Enabled = False
        End If
        If disp_block < file_seccount - 1 Then
            cmd_nextblock.Enabled = True
            cmd_blocknext.Enabled = True
        Else
            cmd_nextblock.Enabled = False
            cmd_blocknext.Enabled = False
        End If
        ' Setting autoreplay to 0 ends any auto replay, because the replay loops test it after
        ' each block.
        autoreplay = 0
        cmd_replaymodeman.Text = "MANUAL"
        cmd_replaymode.Text = "MANUAL"
        cmd_replaymodeman.BackColor = System.Drawing.Color.SteelBlue
        cmd_replaymode.BackColor = System.Drawing.Color.Beige
        ' The count shown is the current arc's duration, so disp_arcno must be between 1 and
        ' file_arccount here.
        lbl_blocknum.Text = "BLOCK: " & CStr(arc_block + 1) & " OF " & file_arcduration(disp_arcno - 1)

        lbl_arcno.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
        lbl_arcnum.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
        System.Windows.Forms.Application.DoEvents()
    End Sub
    '*01023*
    Public Sub do_delay(ByVal tm As Integer)
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        timer_delay.Enabled = False
        ' Waits by pumping messages until timer_delay's Tick sets tmdone_flag. The UI stays
        ' responsive during the wait, so other handlers can run, including the replay button that
        ' changes autoreplay. tm is the timer interval in milliseconds.
        timer_delay.Interval = tm
        tmdone_flag = False
        timer_delay.Enabled = True
        Do While tmdone_flag = False
            System.Windows.Forms.Application.DoEvents()
        Loop
        ' The timer is stopped after its first tick, so it does not keep firing between delays.
        timer_delay.Enabled = False
    End Sub
    ''' <summary>
    ''' Releases the wait loop in do_delay.
    ''' </summary>
    Private Sub timer_delay_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles timer_delay.Tick
        'a--------------------------------------------------------------------
        'a--------------------------------------------------------------------
        'a--------------------------------------------------------------------
        tmdone_flag = True
    End Sub
    '*01026*
    Private Sub cmd_prevarc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_prevarc.Click
        do_prevarc()
    End Sub
    ''' <summary>
    ''' Moves to the previous arc and places disp_block on that arc's first block by adding the
    ''' durations of the arcs before it. Example: durations 5, 4, 6 and arc 3 give arc 2 and
    ''' disp_block 5.
    ''' </summary>
    Public Sub do_prevarc()
        ' ----------------------------------------------------
        ' Subroutine to get the previous arc
        ' ----------------------------------------------------
        Dim ab As Short

        ' Arc navigation does nothing in mode 0, which modetype labels BLOCK WAVEFORMS.
        If aview_mode = 0 Then Exit Sub
        '*00020*
        If disp_arcno > 1 Then
            disp_arcno = disp_arcno - 1
            '*00046*
            disp_block = 0
            For ab = 1 To disp_arcno - 1
                disp_block = disp_block + file_arcduration(ab - 1)
            Next ab
            arc_block = 0
        End If
        If disp_arcno = 1 Then
            cmd_prevarc.Enabled = False
            cmd_arcnoprev.Enabled = False
        Else
            cmd_prevarc.Enabled = True
            cmd_arcnoprev.Enabled = True
        End If
        ' After moving back, a next arc exists whenever the file has more than one arc.
        If file_arccount > 1 Then
            cmd_nextarc.Enabled = True
        Else
            cmd_nextarc.Enabled = False
        End If
        lbl_arcno.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
        lbl_arcnum.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
        '*00028*
        If file_viewgraphmode Then
            display_modedatagrf()
        Else
            display_modedatadigital()
        End If
    End Sub
    Private Sub cmd_nextarc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_nextarc.Click
        do_nextarc()
    End Sub
    ''' <summary>
    ''' Adds the durations of arcs 1 through the current arc before the arc number is raised, which
    ''' gives the first block of the next arc. Example: at arc 1 with durations 5 and 4, disp_block
    ''' becomes 5 and the arc becomes 2.
    ''' </summary>
    Public Sub do_nextarc()
        ' ----------------------------------------------------
        ' Subroutine to get the Next arc
        ' ----------------------------------------------------
        Dim ab As Short
        If aview_mode = 0 Then Exit Sub
        If disp_arcno < file_arccount Then
            '*00046*
            disp_block = 0
            For ab = 1 To disp_arcno
                disp_block = disp_block + file_arcduration(ab - 1)
            Next ab
            disp_arcno = disp_arcno + 1
            '*00045*
            arc_block = 0
        End If
        If disp_arcno = file_arccount Then
            cmd_nextarc.Enabled = False
            cmd_arcnonext.Enabled = False
        Else
            cmd_nextarc.Enabled = True
            cmd_arcnonext.Enabled = True
        End If
        If file_arccount > 1 Then
            cmd_prevarc.Enabled = True
        Else
            cmd_prevarc.Enabled = False
        End If
        lbl_arcno.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
        lbl_arcnum.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
        If file_viewgraphmode Then
            display_modedatagrf()
        Else
            display_modedatadigital()
        End If
    End Sub
    Private Sub cmd_load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_load.Click
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        Me.Hide()
        ' The file list is refreshed before the file management form is shown.
        form_filemanagement.get_filelist()
        form_filemanagement.Show()
    End Sub
    Private Sub cmd_prevmode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_prevmode.Click
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        do_optionprev()
    End Sub
    Private Sub cmd_nextmode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_nextmode.Click
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        do_optionnext()
    End Sub
    ''' <summary>
    ''' Maps a view mode number from 0 to 7 to its label; any other number gives "ERROR".
    ''' </summary>
    Public Function modetype(ByVal vm As Integer) As String
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        Select Case vm
            Case 0
                modetype = "BLOCK WAVEFORMS"
            Case 1
                modetype = "BLOCK AVERAGES"
            Case 2
                modetype = "PEAK AMPLITUDES"
            Case 3
                modetype = "BACKGROUND AMPLITUDES"
            Case 4
                modetype = "AVERAGE PULSE TIME"
            Case 5
                modetype = "AVERAGE PEAK TIME"
            Case 6
                modetype = "AVERAGE BACKGROUND TIME"
            Case 7
                modetype = "TRANSIENT WAVEFORMS"
            Case Else
                modetype = "ERROR"
        End Select
    End Function
    Private Sub cmd_replaymodeman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_replaymodeman.Click
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        do_replaymodeset()
    End Sub
    ''' <summary>
    ''' Toggles between autoreplay -1, shown as AUTO, and 0, shown as MANUAL. A click during a
    ''' replay loop runs this through DoEvents, and the loop stops after the block it is showing.
    ''' </summary>
    Public Sub do_replaymodeset()
        'a----------------------------------------------------------------
        'a----------------------------------------------------------------
        'a----------------------------------------------------------------
        If autoreplay = -1 Then
            autoreplay = 0
            cmd_replaymodeman.Text = "MANUAL"
            cmd_replaymode.Text = "MANUAL"
            System.Windows.Forms.Application.DoEvents()
        Else
            autoreplay = -1
            cmd_replaymodeman.Text = "AUTO"
            cmd_replaymode.Text = "AUTO"
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    Private Sub cmd_waveform_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_waveform.Click
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        do_waveforms()
    End Sub
    ''' <summary>
    ''' file_loaded holds -1 when a file is loaded; otherwise only a message is shown.
    ''' </summary>
    Public Sub do_waveforms()
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        If file_loaded = -1 Then
            ' The graph panels are set up before anything is drawn.
            do_setupgrfs()
            file_viewgraphmode = True
            '*00028*
            display_modedatagrf()
        Else
            lbl_msg.Text = "NO DATA FILE LOADED !"
        End If
    End Sub
    '*01050*
    Public Sub do_setupgrfs()
        '-------------------------------------------------------------------
        'To setup the display of the graphs
        '-------------------------------------------------------------------
        If show_settings Then do_viewconfiguration()
        ' The digital panels are hidden and the graph panels shown.
        panel_digitaldisplay.Visible = False
        panel_digitaloptions.Visible = False
        lbl_mainheading.Visible = False
        panel_graphs.Visible = True
        panel_graphoptions.Visible = True
        '*01058* start
        If aview_mode > 0 Then
            disp_block = 0
            ''*00043*
            autoreplay = -1
            ' autoreplay is set to -1 first, so the toggle turns it to 0 and sets the MANUAL
            ' labels. The graph view therefore always starts in manual mode at block 0.
            do_replaymodeset()
            ' The count in parentheses is the file's total block count.
            lbl_blocknum.Text = "BLOCK: " & CStr(arc_block + 1) & " OF " & CStr(file_arcduration(disp_arcno - 1)) & " (" & CStr(file_seccount) & ")"
            System.Windows.Forms.Application.DoEvents()
            ''*00031*
        End If

        file_viewgraphmode = True
    End Sub
    '*01006*
    Private Sub cmd_digital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_digital.Click
        do_digital()
    End Sub
    Public Sub do_digital()
        'a------------------------------------------------------------------
        'a
        'a------------------------------------------------------------------
        aview_mode_selected = 1
        aview_mode = 1
        ' do_optionprev steps aview_mode from 1 to 0, disables the previous-mode buttons, enables
        ' the next-mode buttons and calls do_setmaxblocks. aview_mode_selected stays 1, and that
        ' is the value display_modedatadigital reads.
        do_optionprev()
        '*00040*
        panel_digitaldisplay.Visible = True
        panel_digitaloptions.Visible = True
        lbl_mainheading.Visible = True
        panel_graphs.Visible = False
        panel_graphoptions.Visible = False
        file_viewgraphmode = False
        lbl_viewoption.Text = "BLOCK AVERAGES"
        ' The position is reset to the first block of arc 1 before do_enablebuttons, because that
        ' method reads disp_block, arc_block and disp_arcno.
        disp_block = 0
        '*00040* Start
        arc_block = 0
        disp_arcno = 1
        do_enablebuttons()
        zoom_reqd = 0
        zoom_reqd_selected = 0
        '*01022*
        file_viewchans5to8 = 0
        ' The zoom label shows the reset zoom type, 0.
        lbl_zoomreqd.Text = disp_zoomtype(zoom_reqd)
        display_modedatadigital()
    End Sub
    Private Sub cmd_procsumm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_procsumm.Click
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        do_procsummary()
    End Sub
    '*01021*
    Public Sub do_procsummary()
        'a----------------------------------------------------
        'a
        'a----------------------------------------------------
        form_fileprocsummary.do_dispprocresults()
        ' Results are filled in before the summary form is shown.
        form_fileprocsummary.Show()
        Me.Hide()
    End Sub
    Private Sub cmd_optionprev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_optionprev.Click
        'a----------------------------------------------------
        'a
        'a----------------------------------------------------
        do_optionprev()
    End Sub
    ''' <summary>
    ''' Steps the view mode down by one and stops at 0. For files with file_processpulsed 0, any
    ''' mode above 1 is forced to 0 when file_saveoption is 1 and to 1 otherwise. Example: from mode
    ''' 3 with saveoption 2, the mode becomes 2 and is then forced to 1.
    ''' </summary>
    Public Sub do_optionprev()
        ' restoreoption is stopped while the mode changes and started again at the end, which
        ' restarts its interval.
        timer_restoreoption.Enabled = False
        aview_mode_prev = aview_mode
        If aview_mode > 0 Then
            aview_mode = aview_mode - 1
        End If
        If file_processpulsed = 0 Then
            If aview_mode > 1 Then
                If file_saveoption = 1 Then
                    aview_mode = 0
                Else
                    aview_mode = 1
                End If
            End If
        End If
        If aview_mode = 0 Then
            cmd_prevmode.Enabled = False
            cmd_optionprev.Enabled = False
        Else
            cmd_prevmode.Enabled = True
            cmd_optionprev.Enabled = True
        End If
        ' After a step down, a next mode always exists.
        cmd_nextmode.Enabled = True
        cmd_optionnext.Enabled = True
        lbl_viewoption.Text = modetype(aview_mode)
        lbl_messagegrf.Text = modetype(aview_mode)
        do_setmaxblocks()
        timer_restoreoption.Enabled = True
        zoom_flag = False
    End Sub
    Private Sub cmd_optionnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_optionnext.Click
        'a----------------------------------------------------
        'a
        'a----------------------------------------------------
        do_optionnext()
    End Sub
    ''' <summary>
    ''' Steps the view mode up to a limit aa: 7 when file_saveoption is above 1, so TRANSIENT
    ''' WAVEFORMS can be reached, and 6 otherwise. For files with file_processpulsed 0 the mode
    ''' jumps to 1 when saveoption is 1, else to 7. Example: saveoption 2 on such a file gives aa 7
    ''' and mode 7, so the next buttons are disabled.
    ''' </summary>
    Public Sub do_optionnext()
        Dim aa As Short
        aa = 0
        timer_restoreoption.Enabled = False
        aview_mode_prev = aview_mode
        If file_saveoption > 1 Then
            aa = 7
        Else
            aa = 6
        End If
        If aview_mode < aa Then
            aview_mode = aview_mode + 1
        End If
        If file_processpulsed = 0 Then
            If file_saveoption = 1 Then
                aview_mode = 1
            Else
                aview_mode = 7
            End If
        End If
        If aview_mode = aa Then
            cmd_nextmode.Enabled = False
            cmd_optionnext.Enabled = False
        Else
            cmd_optionnext.Enabled = True
            cmd_nextmode.Enabled = True
        End If
        cmd_prevmode.Enabled = True
        cmd_optionprev.Enabled = True
        lbl_viewoption.Text = modetype(aview_mode)
        lbl_messagegrf.Text = modetype(aview_mode)
        do_setmaxblocks()
        timer_restoreoption.Enabled = True
        zoom_flag = False

    End Sub
    ''' <summary>
    ''' A click on the graph message label calls do_dispnewdata.
    ''' </summary>
    Private Sub lbl_messagegrf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_messagegrf.Click
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        do_dispnewdata()
    End Sub
    ''' <summary>
    ''' Dispatches on aview_mode_selected. Modes 0 and 7 show per-block waveforms through
    ''' do_dispblocktrans. Modes 1 to 6 plot the arc's means, or, when zoom_reqd_selected is 2 or
    ''' more, a zoom graph of channel zoom_reqd_selected - 2 if that channel is logged. For example,
    ''' zoom 4 selects channel 2.
    ''' </summary>
    Public Sub display_modedatagrf()
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        'a-------------------------------------------------------------------
        '*00027*
        Select Case aview_mode_selected
            Case 0
                If Not file_viewgraphmode Then
                    ' do_waveforms sets file_viewgraphmode before it redraws, so the nested call
                    ' to display_modedatagrf does not enter this branch again.
                    do_waveforms()
                End If
                do_disablearcnobuttons()
                do_dispblocktrans()
            Case 1, 2, 3, 4, 5, 6
                If zoom_reqd_selected < 2 Then
                    do_plotmeangraphs(disp_arcno)
                Else
                    If file_chlog(zoom_reqd_selected - 2) Then
                        do_filezoomtgraph(zoom_reqd_selected - 2)
                    End If
                End If
            Case 7
                If Not file_viewgraphmode Then
                    do_waveforms()
                End If
                do_dispblocktrans()
        End Select
        'a------------------------------------------------------------------
    End Sub
    '*01055* start
    Public Sub do_disablearcnobuttons()

    End Sub
    ''' <summary>
    ''' Draws waveform blocks up to a limit bklimit. Mode 0 covers at most blocks 0 to 9 and mode 7
    ''' at most 0 to 249; a file with fewer blocks stops at file_seccount - 1.
    ''' </summary>
    Public Sub do_dispblocktrans()
        '*01045* start
        Dim dum_block As Integer
        Dim bklimit As Integer
        If aview_mode_selected = 0 Then
            ' Example: with file_seccount 30 the limit is 9, and with file_seccount 5 it is 4.
            If file_seccount > 9 Then
                bklimit = 9
            Else
                bklimit = file_seccount - 1
            End If
        Else
            If aview_mode_selected = 7 Then
                If file_seccount > 249 Then
                    bklimit = 249
                Else
                    bklimit = file_seccount - 1
                End If
            End If

        End If
        '*01029*
        If autoreplay = -1 Then
            ' In auto mode, every block is drawn from the current one to the limit or back to 0.
            ' No delay is used: each step waits only on the drawing and DoEvents.
            cmd_replaymodeman.BackColor = System.Drawing.Color.Salmon
            cmd_replaymode.BackColor = System.Drawing.Color.Salmon
            '*01030*
            do_disablebuttons()
            If disp_rightdir Then
                '*01048* Start
                '*01044* end 
                dum_block = disp_block
                For disp_block = dum_block To bklimit
                    do_calcarcblock()
                    lbl_arcno.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
                    lbl_arcnum.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
                    do_displayblockall(disp_block)
                    System.Windows.Forms.Application.DoEvents()
                    '*01038* start
                    If autoreplay = 0 Then Exit For
                    System.Windows.Forms.Application.DoEvents()
                    '*01031* start
                Next disp_block
                ' A full forward run exits at bklimit + 1, and this line steps back to the last
                ' block drawn.
                If disp_block > bklimit Then disp_block = disp_block - 1
                ''*01033*
                do_enablebuttons()
            Else
                '*01049* start
                dum_block = disp_block
                '*01049* end
                For disp_block = dum_block To 0 Step -1
                    '*01026*
                    do_calcarcblock()
                    '*00018*
                    lbl_arcno.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
                    lbl_arcnum.Text = CStr(disp_arcno) & " OF " & CStr(file_arccount)
                    do_displayblockall(disp_block)
                    '*01038* start
                    If autoreplay = 0 Then Exit For
                    System.Windows.Forms.Application.DoEvents()
                Next disp_block
                ' A full backward run exits at -1, and this line brings it back to block 0.
                If disp_block < 0 Then disp_block = disp_block + 1
                ''*01033*
                do_enablebuttons()
                ''*00048*
            End If
        Else
            ' In manual mode, only the current block is drawn.
            do_displayblockall(disp_block)
        End If
    End Sub
End Class
