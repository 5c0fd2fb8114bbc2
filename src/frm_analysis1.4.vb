' Steps through a recorded file block by block and arc by arc, and shows the current block either
' as per-channel values or as ChartDirector charts. Button handlers call do_prevblock or
' do_nextblock, which choose a stepping routine from aview_mode_selected. Modes 0 and 7 redraw
' through display_modedatagrf, each with its own block limit, and modes 1 to 6 redraw the channel
' means through do_dispblkavgsdig. All routines share form-level state: disp_block and arc_block
' move together, disp_arcno is the one-based current arc, disp_rightdir records the last
' direction, and autoreplay switches stepping to continuous replay. do_calcmeanoffset must set
' mnofset before do_dispblockktransstd counts positions from it, and the chart methods share the
' curveX, curveY and alarm-band arrays, sizing each one before filling it.
Option Strict Off
Option Explicit On

Imports ChartDirector 'Step 1 : import ChartDirector
Imports System.Math

Partial Public Class frm_analysis1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replays blocks continuously when autoreplay is TRUE, or draws the current block once when it
    ''' is not. Positions are counted from mnofset, so do_calcmeanoffset must already have run for
    ''' the current arc. Once that count passes maxsamples - 1, the method only re-enables the
    ''' buttons and draws nothing. The direction comes from disp_rightdir.
    ''' </summary>
    Public Sub do_dispblockktransstd()
        Dim arccount As Integer
        Dim block As Integer
        Dim i As Integer
        Dim max_toread As Integer
        Dim curr_toread As Integer
        Dim total_count As Integer
        Dim maxsamples As Integer

        ' maxsamples is file_seccount capped at 249: a file of 300 seconds gives 249, and one of
        ' 120 gives 120.
        If (file_seccount > 249) Then
            maxsamples = 249
        Else
            maxsamples = file_seccount
        End If


        total_count = mnofset

        lbl_zoomreqd.Text = "pos=" & total_count

        ' For example, mnofset 250 with maxsamples 249 gives 250 > 248, so no replay happens.
        If total_count > (maxsamples - 1) Then
            do_enablebuttons()
        Else
            If autoreplay = TRUE Then
                ' Both replay buttons turn salmon while the loop runs; nothing in this method sets
                ' them back.
                cmd_replaymodeman.BackColor = Color.Salmon
                cmd_replaymode.BackColor = Color.Salmon

                '*** Disable buttons here ...
                do_disablebuttons()

                If disp_rightdir = TRUE Then  'True
                    ' Forward replay walks from the current arc to the last one, and within each
                    ' arc from disp_block to its last block. file_arcduration is zero-based by
                    ' arc, hence arccount - 1.
                    For arccount = disp_arcno To file_arccount
                        ' Each later arc is replayed from its own first block.
                        If arccount > disp_arcno Then disp_block = 0
                        disp_arcno = arccount
                        lbl_arcno.Text = CStr(arccount) & " OF " & CStr(file_arccount)
                        lbl_arcnum.Text = CStr(arccount) & " OF " & CStr(file_arccount)

                        ' The loop's lower bound is read once when the inner loop starts, so the
                        ' disp_block reset above takes effect for each new arc.
                        For block = disp_block To file_arcduration(arccount - 1) - 1
                            ' total_count rises before the check. With mnofset 0 and maxsamples
                            ' 249, the step that reaches 249 jumps out before drawing, so only
                            ' positions 1 to 248 are drawn.
                            total_count = total_count + 1
                            lbl_zoomreqd.Text = "pos=" & total_count
                            If total_count = maxsamples Then
                                GoTo 1
                            End If
                            disp_block = block
                            do_displayblockall((disp_block))

                            ' autoreplay is tested after every drawn block. DoEvents lets pending
                            ' UI events run between blocks, so a change to autoreplay made by
                            ' another handler in that window ends the replay at the next block.
                            If autoreplay = FALSE Then
                                GoTo 1
                            Else
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Next

                    Next


1:
                    ' Every exit from the forward replay, whether the loops finish or a jump lands
                    ' here, re-enables the buttons.
                    do_enablebuttons()
                Else 'False
                    ' Backward replay walks arcs down to the first one and blocks down to 0, with
                    ' no maxsamples limit.
                    For arccount = disp_arcno To 1 Step -1
                        ' Each earlier arc is replayed from its own last block.
                        If arccount < disp_arcno Then disp_block = file_arcduration(arccount - 1) - 1
                        disp_arcno = arccount
                        lbl_arcno.Text = CStr(arccount) & " OF " & CStr(file_arccount)
                        lbl_arcnum.Text = CStr(arccount) & " OF " & CStr(file_arccount)
                        For block = disp_block To 0 Step -1
                            disp_block = block
                            do_displayblockall((disp_block))

                            If autoreplay = False Then
                                GoTo 2
                            Else
                                System.Windows.Forms.Application.DoEvents()
                            End If
                        Next
                    Next
2:

                    do_enablebuttons()
                End If

            Else
                ' With autoreplay off, only the current block is drawn.
                do_displayblockall((disp_block))
            End If

        End If

    End Sub
    ''' <summary>
    ''' Shows the stored mean of each logged channel at disp_block in lbl_ch1 to lbl_ch8, and the
    ''' current block's position within its arc. In mode 1, it first runs the alarm check for that
    ''' block and recolours all eight channels. A channel whose file_chlog entry is not TRUE keeps
    ''' whatever text its label already had.
    ''' </summary>
    Public Sub do_dispblkavgsdig()
        Dim j As Integer
        Dim block_disp As Int16
        Dim ch_adj As Int16
        Dim lda As Integer
        Dim num_bytes As Integer
        Dim rowsize As Integer
        Dim seekbyte As Integer
        Dim i As Integer
        Dim int16data As Short
        Dim bytebuffer() As Byte
        Dim scale As Single
        Dim curr_mean(7) As Single
        Dim block_count As Int16

        block_count = 0
        block_disp = 0
        ch_adj = 0
        int16data = 0


        If aview_mode_selected = 1 Then
            do_checkalarms(disp_block)

            For j = 0 To 7
                do_setalarmcolorsdig(j)
            Next
        End If

        ' file_meandata is indexed (channel, block), and channel 0 feeds lbl_ch1.
        If file_chlog(0) = TRUE Then
            lbl_ch1.Text = CStr(file_meandata(0, disp_block))
        End If


        If file_chlog(1) = TRUE Then
            lbl_ch2.Text = CStr(file_meandata(1, disp_block))
        End If

        If file_chlog(2) = TRUE Then
            lbl_ch3.Text = CStr(file_meandata(2, disp_block))
        End If


        If file_chlog(3) = TRUE Then
            lbl_ch4.Text = CStr(file_meandata(3, disp_block))
        End If


        If file_chlog(4) = TRUE Then
            lbl_ch5.Text = CStr(file_meandata(4, disp_block))
        End If


        If file_chlog(5) = TRUE Then
            lbl_ch6.Text = CStr(file_meandata(5, disp_block))
        End If


        If file_chlog(6) = TRUE Then
            lbl_ch7.Text = CStr(file_meandata(6, disp_block))
        End If


        If file_chlog(7) = TRUE Then
            lbl_ch8.Text = CStr(file_meandata(7, disp_block))
        End If

        ' arc_block is zero-based, so it is shown plus one. With arc_block 4 in an arc of 60
        ' blocks, the label reads "BLOCK: 5 OF 60".
        lbl_blocknum.Text = "BLOCK: " & CStr(arc_block + 1) & " OF " & CStr(file_arcduration(disp_arcno - 1))
    End Sub
    ''' <summary>
    ''' Sets mnofset to the first block of arc arcno: the sum of the durations of arcs 1 to arcno - 1.
    ''' With durations {10, 20, 30} and arcno 3, this gives 10 + 20 = 30. For arcno 1 or less it is 0.
    ''' </summary>
    Public Sub do_calcmeanoffset(ByVal arcno As Integer)
        mnofset = 0
        If arcno > 1 Then
            For i = 1 To arcno - 1
                ' file_arcduration is zero-based, so the duration of arc i sits at index i - 1.
                mnofset = mnofset + file_arcduration(i - 1)
            Next
        Else
            mnofset = 0
        End If
    End Sub
    ''' <summary>
    ''' Finds where the maxsamples-th block of the file falls by counting blocks across the arcs in
    ''' order. It stores the zero-based arc index in disp_arcmax and the zero-based block index
    ''' within that arc in disp_blockmax. With durations {100, 200} and maxsamples 249, arc 0 brings
    ''' cnt to 100, and j = 148 in arc 1 brings it to 249, giving disp_arcmax 1 and disp_blockmax
    ''' 148.
    ''' </summary>
    Public Sub do_calclasttransblock()
        Dim j As Short
        Dim i As Short


        Dim max As Short
        Dim cnt As Short
        Dim sum As Single
        Dim maxsamples As Short

        If (file_seccount > 249) Then
            maxsamples = 249
        Else
            maxsamples = file_seccount
        End If


        cnt = 0


        ' If the file holds fewer than maxsamples blocks, both loops run out: i ends at
        ' file_arccount and j one past the last block of the last arc.
        For i = 0 To (file_arccount - 1)
            For j = 0 To (file_arcduration(i) - 1)
                cnt = cnt + 1
                If cnt = maxsamples Then
                    GoTo 1
                End If
            Next
        Next


1:

        disp_blockmax = j
        disp_arcmax = i

    End Sub

    ''' <summary>
    ''' The arc and block buttons only delegate. cmd_prevblock and cmd_blockprev both reach
    ''' do_prevblock, and cmd_nextblock and cmd_blocknext both reach do_nextblock.
    ''' </summary>
    Private Sub cmd_arcnoprev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_arcnoprev.Click
        do_prevarc()
    End Sub

    Private Sub cmd_arcnonext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_arcnonext.Click
        do_nextarc()
    End Sub

    Private Sub cmd_prevblock_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_prevblock.Click
        do_prevblock()
    End Sub
    ''' <summary>
    ''' Mode 0 steps with do_transprevblock1 type 0, modes 1 to 6 with do_meansprevblock1, and mode
    ''' 7 with type 1. Any other mode value does nothing.
    ''' </summary>
    Public Sub do_prevblock()

        If aview_mode_selected = 0 Then
            do_transprevblock1(0)
        ElseIf aview_mode_selected >= 1 And aview_mode_selected <= 6 Then
            do_meansprevblock1()
        ElseIf aview_mode_selected = 7 Then
            do_transprevblock1(1)
        End If

    End Sub
    ''' <summary>
    ''' Sets disp_blkmax from the view mode. Mode 0 gives 9 when file_seccount is above 10,
    ''' otherwise file_seccount - 1, so a 10-second file gives 9 either way. Modes 1 to 7 span the
    ''' whole file under autoreplay, with mode 7 capped at 249. Otherwise they span only the current
    ''' arc, so an arc of 60 blocks gives 59. Any other mode leaves disp_blkmax unchanged.
    ''' </summary>
    Public Sub do_setmaxblocks()
        If aview_mode_selected = 0 Then
            If file_seccount > 10 Then
                disp_blkmax = 9
            Else
                disp_blkmax = file_seccount - 1
            End If
        ElseIf (aview_mode_selected >= 1) And (aview_mode_selected <= 6) Then
            If autoreplay = TRUE Then
                disp_blkmax = file_seccount - 1
            Else
                disp_blkmax = file_arcduration(disp_arcno - 1) - 1
            End If
        ElseIf aview_mode_selected = 7 Then
            If autoreplay = TRUE Then
                If file_seccount > 249 Then
                    disp_blkmax = 249
                Else
                    disp_blkmax = file_seccount - 1
                End If
            Else
                disp_blkmax = file_arcduration(disp_arcno - 1) - 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves one block back and redraws through display_modedatagrf, unless mode 1 is in graph
    ''' mode, in which case nothing happens. maxblocks is 9 for type 0. For type 1 it is 255 when
    ''' file_seccount exceeds 256, otherwise file_seccount - 1. Here it only decides whether the
    ''' next-block buttons come back on.
    ''' </summary>
    Public Sub do_transprevblock1(ByVal type As Short)
        Dim maxblocks As Integer

        If aview_mode_selected = 1 And file_viewgraphmode = TRUE Then
        Else
            If type = 1 Then
                If file_seccount > 256 Then
                    maxblocks = 255
                Else
                    maxblocks = file_seccount - 1
                End If
            Else
                maxblocks = 9
            End If

            disp_rightdir = FALSE
            ' disp_block and arc_block step together. At disp_block 0 neither moves, and the
            ' previous-block buttons are disabled instead.
            If disp_block > 0 Then
                disp_block = disp_block - 1 'decrement current block displayed

                arc_block = arc_block - 1
            Else
                cmd_prevblock.Enabled = False
                cmd_blockprev.Enabled = False
            End If

            ' When the step crosses the start of an arc, do_prevarc runs first, so the duration
            ' read next belongs to whichever arc disp_arcno names after it. arc_block becomes that
            ' arc's last index and is added to disp_block; arriving in an arc of 30 blocks sets
            ' arc_block to 29.
            If arc_block < 0 Then
                do_prevarc()
                arc_block = file_arcduration(disp_arcno - 1) - 1
                disp_block = disp_block + arc_block
            End If

            ' This only ever enables the next-block buttons; disabling them is left to the forward
            ' step.
            If disp_block < maxblocks Then
                cmd_nextblock.Enabled = True
                cmd_blocknext.Enabled = True
            End If

            display_modedatagrf()
        End If
    End Sub


    ''' <summary>
    ''' Same backward step as the transient version, but bounded by the whole file (file_seccount -
    ''' 1) and redrawn with do_dispblkavgsdig. Under autoreplay it hands over to do_viewmeansdigital
    ''' and moves nothing, changing only disp_rightdir.
    ''' </summary>
    Public Sub do_meansprevblock1()
        disp_rightdir = FALSE 'False

        If autoreplay = TRUE Then
            do_viewmeansdigital()
            Exit Sub
        End If

        If disp_block > 0 Then
            disp_block = disp_block - 1 'decrement current block displayed

            arc_block = arc_block - 1
        Else
            cmd_prevblock.Enabled = False
            cmd_blockprev.Enabled = False
        End If

        If arc_block < 0 Then
            do_prevarc()
            arc_block = file_arcduration(disp_arcno - 1) - 1
            disp_block = disp_block + arc_block
        End If

        ' The next-block buttons come back on whenever the new position still leaves room before
        ' the file's last block.
        If disp_block < file_seccount - 1 Then
            cmd_nextblock.Enabled = True
            cmd_blocknext.Enabled = True
        End If

        do_dispblkavgsdig()

    End Sub


    Private Sub cmd_nextblock_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_nextblock.Click
        do_nextblock()
    End Sub
    ''' <summary>
    ''' Dispatches to the forward counterparts, using the same mode split as do_prevblock.
    ''' </summary>
    Public Sub do_nextblock()

        If aview_mode_selected = 0 Then
            do_transnextblock1(0)
        ElseIf aview_mode_selected >= 1 And aview_mode_selected <= 6 Then
            do_meansnextblock1(0)
        ElseIf aview_mode_selected = 7 Then
            do_transnextblock1(1)
        End If

    End Sub
    ''' <summary>
    ''' Moves one block forward and redraws through display_modedatagrf. maxblocks is the last
    ''' reachable index: the smaller of 249 and file_seccount - 1 for type 1, or of 9 and
    ''' file_seccount - 1 for type 0. With type 0 and 6 seconds it is 5, so from block 5 the step is
    ''' refused and the next-block buttons are disabled.
    ''' </summary>
    Public Sub do_transnextblock1(ByVal type As Short)

        Dim maxblocks As Integer

        If type = 1 Then
            If file_seccount > 249 Then
                maxblocks = 249
            Else
                maxblocks = file_seccount - 1
            End If

        Else
            If file_seccount > 9 Then
                maxblocks = 9
            Else
                maxblocks = file_seccount - 1
            End If
        End If

        ' In mode 1 graph mode, the view is only redrawn; position and direction stay as they
        ' were.
        If aview_mode_selected = 1 And file_viewgraphmode = TRUE Then
            display_modedatagrf()
            Exit Sub
        End If

        disp_rightdir = TRUE

        If disp_block < maxblocks Then
            disp_block = disp_block + 1
            arc_block = arc_block + 1
        Else
            cmd_nextblock.Enabled = False
            cmd_blocknext.Enabled = False
        End If


        ' arc_block equal to the arc's duration means it has gone one past the arc's last index
        ' (arc_block 59 becoming 60 in an arc of 60 blocks), so control passes to do_nextarc.
        If arc_block = file_arcduration(disp_arcno - 1) Then
            do_nextarc()
        End If

        If disp_block > 0 Then
            cmd_prevblock.Enabled = True
            cmd_blockprev.Enabled = True
        End If

        display_modedatagrf()
    End Sub
    ''' <summary>
    ''' Forward step for the means views, limited to file_seccount - 1 and redrawn with
    ''' do_dispblkavgsdig. Under autoreplay it calls do_viewmeansdigital instead. In mode 1 graph
    ''' mode it returns without drawing, unlike do_transnextblock1.
    ''' </summary>
    Public Sub do_meansnextblock1(ByVal type As Short)
        Dim maxblocks As Integer

        disp_rightdir = TRUE

        If autoreplay = TRUE Then
            do_viewmeansdigital()
            Exit Sub
        End If


        If aview_mode_selected = 1 And file_viewgraphmode = TRUE Then
            Exit Sub
        End If


        If disp_block < file_seccount - 1 Then
            disp_block = disp_block + 1
            arc_block = arc_block + 1
        Else
            cmd_nextblock.Enabled = False
            cmd_blocknext.Enabled = False
        End If


        If arc_block = file_arcduration(disp_arcno - 1) Then
            do_nextarc()
        End If

        If disp_block > 0 Then
            cmd_prevblock.Enabled = True
            cmd_blockprev.Enabled = True
        End If

        do_dispblkavgsdig()

    End Sub

    Private Sub cmd_blocknext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_blocknext.Click
        do_nextblock()
    End Sub
    Private Sub cmd_blockprev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_blockprev.Click
        do_prevblock()
    End Sub
    ''' <summary>
    ''' Draws one channel enlarged in WinChartViewer5 and hides the four small viewers. The arrays
    ''' hold file_blocksize + 1 points, and the last point repeats the previous one. file_blocksize
    ''' must be at least 1.
    ''' </summary>
    Public Sub do_filezoomgraph(ByVal ch As Integer)
        Dim cz As XYChart
        Dim title_t As String
        Dim gain As Single
        Dim discount As Integer
        Dim discount1 As Integer
        Dim bl_lay1 As LineLayer

        Dim scale As Single
        Dim lda As Integer

        Dim seekbyte As Integer
        Dim num_bytes As Integer
        Dim rowsize As Integer
        Dim i As Integer
        Dim int16data As Short
        Dim bytebuffer() As Byte
        Dim bl_lay2 As SplineLayer
        Dim S As String
        Dim ch_adj As Int16
        Dim j As Int16
        Dim sigoffset As Single
        ' These arrays are form-level fields. ReDim without Preserve gives each one file_blocksize
        ' + 1 elements and discards its earlier contents.
        ReDim upperY(file_blocksize)
        ReDim lowerY(file_blocksize)
        ReDim zoneX(file_blocksize)
        ReDim curveY(file_blocksize)
        ReDim curveX(file_blocksize)

        For i = 0 To file_blocksize - 1
            curveY(i) = 0
            curveX(i) = 0
        Next

        discount = 0
        For i = 0 To file_blocksize - 1
            ' file_onesecbuffer is indexed (channel, sample), so this copies the current block of
            ' channel ch.
            curveY(discount) = file_onesecbuffer(ch, i)
            discount = discount + 1
        Next
        ' After the loop, discount equals file_blocksize, so the extra point repeats the last
        ' sample.
        curveY(discount) = curveY(discount - 1)

        discount = 0
        For i = 0 To file_blocksize - 1
            ' Each point's X is i * 1000 * num_chans / srate_freq. With num_chans 8 and srate_freq
            ' 8000, consecutive samples are 1 apart.
            curveX(discount) = (i * 1000.0 * num_chans) / srate_freq
            discount = discount + 1
        Next
        ' The extra X repeats the last one, so the duplicate point sits exactly on the last
        ' sample.
        curveX(discount) = curveX(discount - 1)

        ' The band between upperY and lowerY is the channel's red alarm limits from the file.
        For i = 0 To file_blocksize
            zoneX(i) = curveX(i)
            upperY(i) = file_alarm1max(ch)
            lowerY(i) = file_alarm1min(ch)
        Next

        cz = New XYChart(508, 444, &HC0C0C0, &H0, 1)

        ' A ch outside 0 to 7 leaves title_t as Nothing, which concatenates as empty text.
        Select Case ch
            Case 0
                title_t = chan_name1
            Case 1
                title_t = chan_name2
            Case 2
                title_t = chan_name3
            Case 3
                title_t = chan_name4
            Case 4
                title_t = chan_name5
            Case 5
                title_t = chan_name6
            Case 6
                title_t = chan_name7
            Case 7
                title_t = chan_name8
        End Select

        ' In mode 0, the title value is the average of the samples just plotted. In other modes it
        ' is the stored mean for disp_block.
        If aview_mode_selected = 0 Then
            sigoffset = 0
            For i = 0 To file_blocksize - 1
                sigoffset = sigoffset + file_onesecbuffer(ch, i)
            Next
            sigoffset = sigoffset / file_blocksize
        Else

            sigoffset = file_meandata(ch, disp_block)

        End If


        cz.setPlotArea(25, 20, 492, 398, &HFFFFFF, -1, -1, &HC0C0C0, &HC0C0C0)

        Dim legendBox As Box = cz.addLegend(15, 25, False, "", 8)

        legendBox.setBackground(&HFF000000)

        ' The value is rounded to one decimal with CLng(x * 10) / 10, so 3.14159 gives 31 and then
        ' 3.1. CLng rounds halves to even, so 2.25 shows as 2.2.
        Dim t As TextBox = cz.addTitle("<*block,valign=absmiddle*><*img=star.png*><*img=star.png*> " & title_t & ": " _
            & CStr(CLng(sigoffset * 10) / 10) & "<*img=star.png*><*img=star.png*><*/*>", "arialbi.ttf", 10, &HFFFFFF)
        t.setBackground(&H0, -1, 1) 'TextColor &HFFFFFF

        cz.yAxis.setTitle("(Volts)")
        cz.xAxis.setTitle("(Block)")
        cz.xAxis.setTitle("<*block,valign=absmiddle*><*img=clock.png*>  Block (s)<*/*>")
        cz.xAxis.setWidth(2)
        cz.yAxis.setWidth(2)

        S = "*Units"

        ' S becomes the curve's legend name; channels 3 to 7 keep "*Units". Each channel has its
        ' own gain field.
        Select Case ch
            Case 0
                S = "Volts"
                gain = file_gainch1
            Case 1
                S = "Amps"
                gain = file_gainch2
            Case 2
                S = "m/min"
                gain = file_gainch3
            Case 3
                gain = file_gainch4
            Case 4
                gain = file_gainch5
            Case 5
                gain = file_gainch6
            Case 6
                gain = file_gainch7
            Case 7
                gain = file_gainch8
        End Select


        ' The Y range comes from gain: a gain of 10 gives -5 to 5 when process_ac is TRUE, and 0
        ' to 5 otherwise.
        If process_ac = TRUE Then
            cz.yAxis.setLinearScale(-gain / 2, gain / 2)
        Else
            cz.yAxis.setLinearScale(0, gain / 2)
        End If

        bl_lay2 = cz.addSplineLayer(curveY, &H800080, S)
        bl_lay2.setXData(curveX)
        bl_lay2.setLineWidth(1)

        bl_lay1 = cz.addLineLayer2

        ' upperY is added first and lowerY second, so getLine(0) and getLine(1) below refer to
        ' them in that order.
        bl_lay1.addDataSet(upperY, &H338033, "")
        bl_lay1.addDataSet(lowerY, &H338033)
        bl_lay1.setXData(zoneX)
        bl_lay1.setLineWidth(2)
        ' The band between the two limits is filled in green with 0x80 in the alpha byte, which
        ' makes it translucent.
        cz.addInterLineLayer(bl_lay1.getLine(0), bl_lay1.getLine(1), &H8099FF99, &H8099FF99)
        ' ChartDirector fills with the first colour where the first line lies above the second,
        ' and with the second colour elsewhere; &HFF000000 is transparent. The curve is therefore
        ' shaded red above the upper limit and blue (&HFF) below the lower limit.
        cz.addInterLineLayer(bl_lay2.getLine(0), bl_lay1.getLine(0), &HFF0000, &HFF000000)
        cz.addInterLineLayer(bl_lay2.getLine(0), bl_lay1.getLine(1), &HFF000000, &HFF)

        WinChartViewer5.Image = cz.makeImage

        ' The zoomed chart takes the place of the four small viewers.
        WinChartViewer1.Visible = False
        WinChartViewer2.Visible = False
        WinChartViewer3.Visible = False
        WinChartViewer4.Visible = False
        WinChartViewer5.Visible = True

        cz = Me.cz

        ' The shared arrays are shrunk after rendering. Each drawing method ReDims them again
        ' before filling, so any new filling code must come after that ReDim.
        ReDim upperY(1)
        ReDim lowerY(1)
        ReDim zoneX(1)
        ReDim curveY(1)
        ReDim curveX(1)


    End Sub

    ''' <summary>
    ''' Draws one channel's current block as a small spline chart in one of four viewers, then sets
    ''' which of those four viewers are visible. Unlike do_filezoomgraph, it draws no alarm band,
    ''' and in modes 4 to 6 it sets no Y range, so ChartDirector scales the axis from the data.
    ''' </summary>
    Public Sub do_filechgraphs(ByVal ch As Integer)

        Dim cz As XYChart
        Dim title_t As String
        Dim gain As Single
        Dim discount As Integer
        Dim discount1 As Integer

        Dim scale As Single
        Dim lda As Integer

        Dim seekbyte As Integer
        Dim num_bytes As Integer
        Dim rowsize As Integer
        Dim i As Integer
        Dim int16data As Short
        Dim bytebuffer() As Byte
        Dim bl_lay2 As SplineLayer
        Dim S As String
        Dim ch_adj As Int16
        Dim j As Int16
        Dim sigoffset As Single

        ReDim upperY(file_blocksize)
        ReDim lowerY(file_blocksize)
        ReDim zoneX(file_blocksize)
        ReDim curveY(file_blocksize)
        ReDim curveX(file_blocksize)


        For i = 0 To file_blocksize
            curveY(i) = 0
            curveX(i) = 0
        Next

        discount = 0
        For i = 0 To file_blocksize - 1
            curveY(discount) = file_onesecbuffer(ch, i)
            discount = discount + 1
        Next
        curveY(discount) = curveY(discount - 1)

        discount = 0
        ' This loop runs to file_blocksize inclusive, so the extra point gets its own later X
        ' while curveY repeats the last value. With file_numchans 4, file_sratefreq 2000 and
        ' file_blocksize 500, the points fall at 0, 2, ... 1000.
        For i = 0 To file_blocksize
            curveX(discount) = CDbl((1000 * file_numchans * i)) / CDbl(file_sratefreq)
            discount = discount + 1
        Next

        cz = New XYChart(254, 222, &HC0C0C0, &H0, 1)

        Select Case ch
            Case 0
                title_t = file_chname1
            Case 1
                title_t = file_chname2
            Case 2
                title_t = file_chname3
            Case 3
                title_t = file_chname4
            Case 4
                title_t = file_chname5
            Case 5
                title_t = file_chname6
            Case 6
                title_t = file_chname7
            Case 7
                title_t = file_chname8
        End Select

        ' Same title value as the zoomed chart: the block average in mode 0, otherwise the stored
        ' mean.
        If aview_mode_selected = 0 Then
            sigoffset = 0
            For i = 0 To file_blocksize - 1
                sigoffset = sigoffset + file_onesecbuffer(ch, i)
            Next
            sigoffset = sigoffset / file_blocksize
        Else

            sigoffset = file_meandata(ch, disp_block)

        End If

        cz.setPlotArea(25, 20, 238, 180, Chart.CColor(Color.White), -1, -1, Chart.CColor(Color.White), Chart.CColor(Color.White))

        Dim legendBox As Box = cz.addLegend(15, 25, False, "", 8)

        legendBox.setBackground(&HFF000000)

        ' The title is rounded to one decimal, as in the zoomed chart.
        Dim t As TextBox = cz.addTitle("<*block,valign=absmiddle*><*img=star.png*><*img=star.png*> " & title_t & ": " _
            & CStr(CLng(sigoffset * 10) / 10) & "<*img=star.png*><*img=star.png*><*/*>", "arialbi.ttf", 10, Chart.CColor(Color.White))
        t.setBackground(Chart.CColor(Color.DarkBlue), -1, 1) 'TextColor &HFFFFFF

        cz.xAxis.setTitlePos(1, 0)
        cz.xAxis.setTitle("<*block,valign=absmiddle*><*img=clock.png*>(ms)<*/*>")

        cz.xAxis.setWidth(2)
        cz.yAxis.setWidth(2)

        cz.xAxis.setLabelStyle("arialbi.ttf", 7, Chart.CColor(Color.DarkBlue))
        cz.yAxis.setLabelStyle("arialbi.ttf", 7, Chart.CColor(Color.DarkBlue))

        S = "*Units"

        Select Case ch
            Case 0
                S = "Volts"
                gain = file_gainch1
            Case 1
                S = "Amps"
                gain = file_gainch2
            Case 2
                S = "m/min"
                gain = file_gainch3
            Case 3
                gain = file_gainch4
            Case 4
                gain = file_gainch5
            Case 5
                gain = file_gainch6
            Case 6
                gain = file_gainch7
            Case 7
                gain = file_gainch8
        End Select

        If aview_mode_selected <> 4 And aview_mode_selected <> 5 And aview_mode_selected <> 6 Then
            If process_ac = TRUE Then
                cz.yAxis.setLinearScale(-gain / 2, gain / 2)
            Else
                cz.yAxis.setLinearScale(0, gain / 2)
            End If
        End If

        bl_lay2 = cz.addSplineLayer(curveY, Chart.CColor(Color.DarkGreen), S)
        bl_lay2.setXData(curveX)
        bl_lay2.setLineWidth(1)

        ' Channels 0 to 3 and 4 to 7 share viewers 1 to 4, so drawing channel 4 replaces channel
        ' 0's image.
        Select Case ch
            Case 0
                WinChartViewer1.Image = cz.makeImage
            Case 1
                WinChartViewer2.Image = cz.makeImage
            Case 2
                WinChartViewer3.Image = cz.makeImage
            Case 3
                WinChartViewer4.Image = cz.makeImage
            Case 4
                WinChartViewer1.Image = cz.makeImage
            Case 5
                WinChartViewer2.Image = cz.makeImage
            Case 6
                WinChartViewer3.Image = cz.makeImage
            Case 7
                WinChartViewer4.Image = cz.makeImage
        End Select

        WinChartViewer5.Visible = False


        ' Visibility is set for all four viewers on every call, whatever ch is. file_viewchans5to8
        ' chooses whether channels 4 to 7 or channels 0 to 3 decide it through file_chlog.
        If file_viewchans5to8 = True Then

            If file_chlog(4) = TRUE Then
                WinChartViewer1.Visible = True
            Else
                WinChartViewer1.Visible = False
            End If

            If file_chlog(5) = TRUE Then
                WinChartViewer2.Visible = True
            Else
                WinChartViewer2.Visible = False
            End If

            If file_chlog(6) = TRUE Then
                WinChartViewer3.Visible = True
            Else
                WinChartViewer3.Visible = False
            End If

            If file_chlog(7) = TRUE Then
                WinChartViewer4.Visible = True
            Else
                WinChartViewer4.Visible = False
            End If

        Else
            If file_chlog(0) = TRUE Then
                WinChartViewer1.Visible = True
            Else
                WinChartViewer1.Visible = False
            End If

            If file_chlog(1) = TRUE Then
                WinChartViewer2.Visible = True
            Else
                WinChartViewer2.Visible = False
            End If


            If file_chlog(2) = TRUE Then
                WinChartViewer3.Visible = True
            Else
                WinChartViewer3.Visible = False
            End If

            If file_chlog(3) = TRUE Then
                WinChartViewer4.Visible = True
            Else
                WinChartViewer4.Visible = False
            End If
        End If


        cz = c5

        ' Only curveY and curveX are shrunk here; upperY, lowerY and zoneX keep their full size
        ' until the next ReDim.
        ReDim curveY(1)
        ReDim curveX(1)
    End Sub


End Class
