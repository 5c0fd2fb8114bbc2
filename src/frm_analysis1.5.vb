' Draws ChartDirector charts of stored arc statistics and transient blocks on the analysis form,
' and handles a few view-option, timer and alarm-colour tasks. do_plotmeangraphs picks the
' statistic for the current view mode and copies a window of it, starting at mnofset, into
' file_meanchan for each logged channel. It then calls do_filetgraphs for the visible group of
' four channels, while do_filezoomtgraph draws one channel large on WinChartViewer5 with its alarm
' band. Block views first copy a block into file_onesecbuffer with do_transferblock or
' do_transfertransblock, then draw it. do_checkalarms fills file_alarmchan, which
' do_setalarmcolorsdig turns into label colours; all these routines share form-level state such as
' disp_arcno, aview_mode_selected, zoom_reqd and the curve arrays.
Imports ChartDirector
Partial Public Class frm_analysis1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one channel's arc averages as a single 508x444 chart on WinChartViewer5 and hides the
    ''' four small viewers. It fills file_meanchan for this channel only, builds the curve, and
    ''' overlays the channel's alarm1 limits as a shaded band so excursions beyond them stand out.
    ''' </summary>
    Sub do_filezoomtgraph(ByVal ch As Integer)
        Dim arcsamples As Integer
        Dim dsets As Integer
        Dim ivl As String
        Dim gain As Single
        Dim plotColor As Integer
        Dim p1 As Integer

        p1 = 0

        Dim c As Integer
        Dim vertShift, axisHeight As Integer

        ' Arc 0 stands for the whole file, so it uses file_seccount; for example, arc 3 takes its
        ' length from file_arcduration(2).
        If (disp_arcno = 0) Then
            arcsamples = file_seccount
        Else
            arcsamples = file_arcduration(disp_arcno - 1)
        End If
        ' ReDim without Preserve zeroes file_meanchan, so rows of channels that are not logged
        ' stay at zero; it has to come before the copy below.
        ReDim file_meanchan(8, arcsamples)
        ' do_calcmeanoffset sets mnofset, which is then used both as the read start p1 and as
        ' disp_block, so it must run before either is read.
        do_calcmeanoffset(disp_arcno)
        p1 = mnofset


        dsets = arcsamples
        disp_block = mnofset
        ' Runs after disp_block is updated, so the buttons reflect the new position.
        do_enablebuttons()
        ' Copies a window of the arc: with mnofset = 120 and 60 samples, file_meandata(ch,
        ' 120..179) lands in file_meanchan(ch, 0..59).
        If (file_chlog(ch) = True) Then
            For c = 0 To dsets - 1
                file_meanchan(ch, c) = file_meandata(ch, p1 + c)
            Next
        End If


        lbl_graphtitle.Text = "PLOT FOR ARC AVERAGES - ARC: " & disp_arcno

        ' 2. Write the data into XY arrays for plotting
        ReDim curveY(arcsamples)
        ReDim curveX(arcsamples)

        dsets = arcsamples

        ' The loop fills indices 1 to dsets - 1; on exit c equals dsets, so the next line repeats
        ' the last value at index dsets. With dsets = 60, curveY(60) = curveY(59).
        For c = 1 To dsets - 1
            curveY(c) = file_meanchan(ch, c)

        Next
        curveY(c) = curveY(c - 1)

        ' X values are the sample numbers 1 to dsets as Double, matching the "Time (s)" axis title
        ' set below.
        For c = 1 To dsets
            curveX(c) = CDbl(c)
        Next

        ' The band between upperY and lowerY is the channel's red alarm limits from the file.
        ReDim upperY(arcsamples), lowerY(arcsamples), zoneX(arcsamples)
        ' Runs to dsets inclusive, the last index of arrays sized arcsamples; every point gets the
        ' same limits, so the band is two flat lines.
        For c = 0 To dsets
            zoneX(c) = curveX(c)
            upperY(c) = file_alarm1max(ch)
            lowerY(c) = file_alarm1min(ch)
        Next

        ' Create a blank chart
        Dim c1 As New XYChart(508, 444, &HC0C0C0, 0, 1)


        ' Channels 0 to 7 map to chan_name1 to chan_name8 for the chart title; any other ch leaves
        ' ivl unassigned.
        Select Case ch
            Case 0
                ivl = chan_name1
            Case 1
                ivl = chan_name2
            Case 2
                ivl = chan_name3
            Case 3
                ivl = chan_name4
            Case 4
                ivl = chan_name5
            Case 5
                ivl = chan_name6
            Case 6
                ivl = chan_name7
            Case 7
                ivl = chan_name8
        End Select

        ' The plot area of 492x398 pixels sits inside the 508x444 chart, leaving room for the
        ' title and axis labels.
        c1.setPlotArea(25, 20, 492, 398, &HFFFFFF, -1, -1, &HC0C0C0, &HC0C0C0) ' graph area && greyish

        c1.addLegend(15, 25, False, "", 8).setBackground(&HFF000000)

        ' Add the interval being viewed


        tstr = "<*block,valign=absmiddle*><*img=star.png*><*img=star.png*> " & ivl & ": " & CLng(file_meanarc(ch, disp_arcno - 1) * 10) / 10 & "<*img=star.png*><*img=star.png*><*/*>"
        ' The title shows the arc's mean rounded to one decimal with CLng(x * 10) / 10: 12.34
        ' becomes 123.4, then 123, then 12.3.
        c1.addTitle(tstr, "arialbi.ttf", 10, &HFFFFFF).setBackground(&H0, -1, 1)

        ' Set Y axis title
        c1.yAxis().setTitle("(Volts)")
        c1.xAxis().setTitle("(BLOCK)")

        ' This second setTitle call replaces the "(BLOCK)" title set just above.
        c1.xAxis().setTitle("<*block,valign=absmiddle*><*img=clock.png*>  Time (s)<*/*>")
        c1.xAxis().setWidth(2)
        c1.yAxis().setWidth(2)
        ' "*Units" stays as the legend name for channels 3 to 7; only the first three channels get
        ' named units.
        tstr = "*Units"
        Select Case ch
            Case 0
                tstr = "Volts"
                ' The zoomed chart scales from file_gainchN, as the four small charts do.
                gain = file_gainch1
            Case 1
                tstr = "Amps"
                gain = file_gainch2
            Case 2
                tstr = "m/min"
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

        ' Modes 4 to 6 skip this block and leave the Y axis to ChartDirector's automatic scaling.
        ' For the others, a gain of 100 gives -50 to 50 when process_ac is set, otherwise 0 to 50.
        If (aview_mode_selected < 4) Or (aview_mode_selected > 6) Then
            If (process_ac = True) Then
                c1.yAxis().setLinearScale(-gain / 2, gain / 2)
            Else
                c1.yAxis().setLinearScale(0, gain / 2)
            End If
        End If


        ' The legend entry for the curve uses the unit name held in tstr.
        Dim myLineLayer As SplineLayer = c1.addSplineLayer(curveY, &H800080, tstr)
        myLineLayer.setXData(curveX)
        myLineLayer.setLineWidth(1)


        'zones
        Dim layer As LineLayer = c1.addLineLayer2()

        ' Upper limit first, lower second, so getLine(0) is the upper line and getLine(1) the
        ' lower one in the inter-line layers below.
        layer.addDataSet(upperY, &H338033, "")
        layer.addDataSet(lowerY, &H338033)

        layer.setXData(zoneX)

        ' Set line width to 2 pixels
        layer.setLineWidth(2)


        ' Use semi-transparent green for the interline area.
        c1.addInterLineLayer(layer.getLine(0), layer.getLine(1), &H8099FF99, &H8099FF99)
        ' addInterLineLayer takes one colour for where the first line lies above the second and
        ' another for where it lies below. These two layers shade only the parts of the curve
        ' beyond the upper and lower limits.
        c1.addInterLineLayer(myLineLayer.getLine(0), layer.getLine(0), &HFF0000, &HFF000000)
        c1.addInterLineLayer(myLineLayer.getLine(0), layer.getLine(1), &HFF000000, &HFF)

        ' Only the zoom viewer is shown, so a later small-chart draw must hide WinChartViewer5
        ' again, as do_filetgraphs does.
        WinChartViewer5.Image = c1.makeImage()
        WinChartViewer1.Visible = False
        WinChartViewer2.Visible = False
        WinChartViewer3.Visible = False
        WinChartViewer4.Visible = False
        WinChartViewer5.Visible = True
        c1 = cz

    End Sub


    ''' <summary>
    ''' Fills file_meanchan for every logged channel with the statistic chosen by
    ''' aview_mode_selected, then draws the visible group of four small charts. Any mode outside 1
    ''' to 6 returns before drawing, but only after file_meanchan has been cleared and disp_block
    ''' changed.
    ''' </summary>
    Sub do_plotmeangraphs(ByVal arcno As Integer)

        Dim arcsamples As Integer
        Dim dsets As Integer

        Dim p1 As Integer
        Dim chan As Short
        Dim c, finish, vertShift As Integer

        p1 = 0

        ' Same sample-count rule as the zoom chart: arc 0 uses file_seccount, others use
        ' file_arcduration(arcno - 1).
        If (arcno = 0) Then
            arcsamples = file_seccount
        Else
            arcsamples = file_arcduration(arcno - 1)
        End If
        ' Cleared here because each mode below only writes rows of logged channels.
        ReDim file_meanchan(8, arcsamples)
        do_calcmeanoffset(arcno)
        p1 = mnofset


        dsets = arcsamples
        disp_block = mnofset
        do_enablebuttons()
        ' 1. Read all the data to be averaged into array

        Select Case aview_mode_selected
            ' Mode 1 copies the averages, so each small chart shows the same data the zoom chart
            ' would.
            Case 1
                For chan = 0 To 7
                    If (file_chlog(chan) = True) Then
                        For c = 0 To dsets - 1
                            file_meanchan(chan, c) = file_meandata(chan, p1 + c)
                        Next
                    End If
                Next

                ' The label uses disp_arcno rather than the arcno argument.
                lbl_graphtitle.Text = "PLOT FOR ARC AVERAGES - ARC: " & disp_arcno
            Case 2
                For chan = 0 To 7
                    If (file_chlog(chan) = True) Then
                        For c = 0 To dsets - 1
                            file_meanchan(chan, c) = file_meanpklev(chan, p1 + c)
                        Next
                    End If
                Next
                lbl_graphtitle.Text = "PLOT FOR PEAK LEVEL - ARC: " & disp_arcno
            Case 3
                For chan = 0 To 7
                    If (file_chlog(chan) = True) Then
                        For c = 0 To dsets - 1
                            file_meanchan(chan, c) = file_meanbklev(chan, p1 + c)
                        Next
                    End If
                Next
                lbl_graphtitle.Text = "PLOT FOR BKGND LEVEL - ARC: " & disp_arcno
            Case 4
                For chan = 0 To 7
                    If (file_chlog(chan) = True) Then
                        For c = 0 To dsets - 1
                            ' Overall time is the sum of peak and background time, so peak 3 and
                            ' background 7 plot as 10.
                            file_meanchan(chan, c) = file_meanpktime(chan, p1 + c) + _
                                        file_meanbktime(chan, p1 + c)
                        Next
                    End If
                Next
                lbl_graphtitle.Text = "PLOT FOR OVERALL TIME- ARC: " & disp_arcno
            Case 5
                For chan = 0 To 7
                    If (file_chlog(chan) = True) Then
                        For c = 0 To dsets - 1
                            file_meanchan(chan, c) = file_meanpktime(chan, p1 + c)
                        Next
                    End If
                Next
                lbl_graphtitle.Text = "PLOT FOR PEAL TIME - ARC: " & disp_arcno
            Case 6
                For chan = 0 To 7
                    If (file_chlog(chan) = True) Then
                        For c = 0 To dsets - 1
                            file_meanchan(chan, c) = file_meanbktime(chan, p1 + c)
                        Next
                    End If
                Next
                lbl_graphtitle.Text = "PLOT FOR BKGND TIME - ARC: " & disp_arcno
            Case Else
                Exit Sub
        End Select
        ' 2. Write the data into XY arrays for plotting


        If (file_viewchans5to8 = True) Then
            ' Only one group of four is drawn, chosen by file_viewchans5to8, and unlogged channels
            ' are skipped.
            For chan = 4 To 7
                If (file_chlog(chan) = True) Then
                    do_filetgraphs(chan)
                End If
            Next
        Else

            For chan = 0 To 3
                If (file_chlog(chan) = True) Then
                    do_filetgraphs(chan)
                End If
            Next
        End If



    End Sub
    ''' <summary>
    ''' Draws one 254x222 small chart for ch from file_meanchan, which do_plotmeangraphs must fill
    ''' first. Its length comes from file_arcduration(disp_arcno - 1), so disp_arcno must be at
    ''' least 1 here.
    ''' </summary>
    Sub do_filetgraphs(ByVal ch As Integer)

        ReDim curveY(file_arcduration(disp_arcno - 1))
        ReDim curveX(file_arcduration(disp_arcno - 1))

        Dim dsets As Integer
        Dim ivl As String
        Dim gain As Single
        Dim plotColor As Integer
        Dim c As Integer
        Dim vertShift, axisHeight As Integer

        dsets = file_arcduration(disp_arcno - 1)


        ' Same curve build as the zoom chart: indices 1 to dsets - 1 are copied and index dsets
        ' repeats the last value.
        For c = 1 To dsets - 1
            curveY(c) = file_meanchan(ch, c)

        Next
        curveY(c) = curveY(c - 1)


        For c = 1 To dsets
            curveX(c) = CDbl(c)
        Next


        ' Create a blank chart
        Dim c1 As New XYChart(254, 222, &HC0C0C0, 0, 1)


        Select Case ch
            Case 0
                ivl = chan_name1
            Case 1
                ivl = chan_name2
            Case 2
                ivl = chan_name3
            Case 3
                ivl = chan_name4
            Case 4
                ivl = chan_name5
            Case 5
                ivl = chan_name6
            Case 6
                ivl = chan_name7
            Case 7
                ivl = chan_name8
        End Select
        ' Half-size plot area to fit one quarter of the viewer grid.
        c1.setPlotArea(25, 20, 238, 180, &HFFFFFF, -1, -1, &HC0C0C0, &HC0C0C0) ' graph area && greyish

        c1.addLegend(15, 25, False, "", 8).setBackground(&HFF000000)

        ' Add the interval being viewed


        tstr = "<*block,valign=absmiddle*><*img=star.png*><*img=star.png*> " & ivl & ": " & CLng(file_meanarc(ch, disp_arcno - 1) * 10) / 10 & "<*img=star.png*><*img=star.png*><*/*>"
        c1.addTitle(tstr, "arialbi.ttf", 10, &HFFFFFF).setBackground(&H0, -1, 1)

        c1.xAxis().setTitle("<*block,valign=absmiddle*><*img=clock.png*>  Time (s)<*/*>")
        c1.xAxis().setWidth(2)
        c1.yAxis().setWidth(2)
        tstr = "*Units"
        Select Case ch
            Case 0
                tstr = "Volts"
                gain = file_gainch1
            Case 1
                tstr = "Amps"
                gain = file_gainch2
            Case 2
                tstr = "m/min"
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

        ' Same Y scaling rule as the zoom chart: modes 4 to 6 auto-scale, and the others use gain
        ' / 2 either side of zero for AC or from zero for DC.
        If (aview_mode_selected < 4) Or (aview_mode_selected > 6) Then
            If (process_ac = True) Then
                c1.yAxis().setLinearScale(-gain / 2, gain / 2)
            Else
                c1.yAxis().setLinearScale(0, gain / 2)
            End If
        End If


        Dim myLineLayer As SplineLayer = c1.addSplineLayer(curveY, &H800080, tstr)
        myLineLayer.setXData(curveX)
        myLineLayer.setLineWidth(1)


        ' Channels ch and ch + 4 share a viewer, so channel 5 and channel 1 both draw on
        ' WinChartViewer2; file_viewchans5to8 decides which group is visible.
        Select Case ch
            Case 0
                WinChartViewer1.Image = c1.makeImage()
            Case 1
                WinChartViewer2.Image = c1.makeImage()
            Case 2
                WinChartViewer3.Image = c1.makeImage()
            Case 3
                WinChartViewer4.Image = c1.makeImage()
            Case 4
                WinChartViewer1.Image = c1.makeImage()
            Case 5
                WinChartViewer2.Image = c1.makeImage()
            Case 6
                WinChartViewer3.Image = c1.makeImage()
            Case 7
                WinChartViewer4.Image = c1.makeImage()
        End Select
        ' Each small viewer is shown only if its channel in the current group is logged, so a
        ' hidden viewer can still hold an old image.
        WinChartViewer5.Visible = False
        If (file_viewchans5to8 = True) Then
            If (file_chlog(4) = True) Then
                WinChartViewer1.Visible = True
            Else
                WinChartViewer1.Visible = False
            End If
            If (file_chlog(5) = True) Then
                WinChartViewer2.Visible = True
            Else
                WinChartViewer2.Visible = False
            End If
            If (file_chlog(6) = True) Then
                WinChartViewer3.Visible = True
            Else
                WinChartViewer3.Visible = False
            End If
            If (file_chlog(7) = True) Then
                WinChartViewer4.Visible = True
            Else
                WinChartViewer4.Visible = False
            End If
        Else
            If (file_chlog(0) = True) Then
                WinChartViewer1.Visible = True
            Else
                WinChartViewer1.Visible = False
            End If
            If (file_chlog(1) = True) Then
                WinChartViewer2.Visible = True
            Else
                WinChartViewer2.Visible = False
            End If
            If (file_chlog(2) = True) Then
                WinChartViewer3.Visible = True
            Else
                WinChartViewer3.Visible = False
            End If
            If (file_chlog(3) = True) Then
                WinChartViewer4.Visible = True
            Else
                WinChartViewer4.Visible = False
            End If
        End If
        c1 = c5

    End Sub
    Sub do_transferarcdata(ByVal arcno As Integer)

    End Sub
    ''' <summary>
    ''' Copies file_blocksize samples of the given block from file_transbuffers into
    ''' file_onesecbuffer for each logged channel. Rows of unlogged channels keep whatever they held
    ''' before.
    ''' </summary>
    Sub do_transferblock(ByVal block As Integer)

        Dim chan As Short
        Dim c As Integer

        For chan = 0 To 7
            If (file_chlog(chan) = True) Then

                For c = 0 To file_blocksize - 1
                    file_onesecbuffer(chan, c) = file_transbuffers(block, chan, c)
                Next

            End If
        Next
    End Sub
    ''' <summary>
    ''' Same copy as do_transferblock, but from file_transdatabuffers, the source used for procedure
    ''' view mode 7.
    ''' </summary>
    Sub do_transfertransblock(ByVal block As Integer)

        Dim chan As Short
        Dim c As Integer

        For chan = 0 To 7
            If (file_chlog(chan) = True) Then
                For c = 0 To file_blocksize - 1
                    file_onesecbuffer(chan, c) = file_transdatabuffers(block, chan, c)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads a transient block and redraws it. Mode 0 takes it from the last-ten-blocks buffer, and
    ''' mode 7 takes it from the procedure buffer with the arc length as the total. Any other mode
    ''' copies nothing and draws whatever file_onesecbuffer already holds.
    ''' </summary>
    Sub do_displayblockall(ByVal blk As Integer)
        Dim block As Integer
        Dim tstr As String
        Dim chan As Short
        Dim startchan As Short
        Dim finishchan As Short
        block = blk

        If (aview_mode_selected = 0) Then
            ' The title shows arc_block + 1 as a one-based count, so arc_block = 2 reads "Blk: 3
            ' OF 10"; it does not use blk.
            tstr = " (Blk: " & arc_block + 1 & " OF 10)"
            lbl_graphtitle.Text = "TRANSIENT PLOTS FOR (LAST 10 BLOCKS)" & tstr
            do_transferblock(block)
        ElseIf (aview_mode_selected = 7) Then
            tstr = " (Blk: " & arc_block + 1 & " OF " & file_arcduration(disp_arcno - 1) & ")"
            lbl_graphtitle.Text = "TRANSIENT PLOTS FOR PROCEDURE: " & file_procedurename & tstr
            do_transfertransblock(block)
        End If

        ' zoom_reqd below 2 draws the four-chart group; otherwise one zoomed chart is drawn for
        ' channel zoom_reqd_selected - 2, so a selection of 2 means channel 0.
        If (zoom_reqd < 2) Then


            If (file_viewchans5to8 = True) Then
                startchan = 4
                finishchan = 7
            Else
                startchan = 0
                finishchan = 3
            End If
            For chan = startchan To finishchan
                If (file_chlog(chan) = True) Then
                    do_filechgraphs(chan)
                    ' DoEvents lets the form repaint each chart before the next one is built.
                    System.Windows.Forms.Application.DoEvents()

                End If
            Next

        Else

            do_filezoomgraph(zoom_reqd_selected - 2)

        End If

    End Sub
    ''' <summary>
    ''' Same block loading as do_displayblockall, but draws only the zoomed channel, and only if
    ''' that channel is logged.
    ''' </summary>
    Sub do_dispblocktranszoom(ByVal blk As Integer)
        Dim block As Integer
        Dim tstr As String
        Dim chan As Short
        block = blk

        If (aview_mode_selected = 0) Then
            tstr = " (Blk: " & arc_block + 1 & " OF 10)"
            lbl_graphtitle.Text = "TRANSIENT PLOTS FOR (LAST 10 BLOCKS)" & tstr
            do_transferblock(block)
        ElseIf (aview_mode_selected = 7) Then
            tstr = " (Blk: " & arc_block + 1 & " OF " & file_arcduration(disp_arcno - 1) & ")"
            lbl_graphtitle.Text = "TRANSIENT PLOTS FOR PROCEDURE: " & file_procedurename & tstr
            do_transfertransblock(block)
        End If

        ' zoom_reqd_selected - 2 is the channel index, so zoom_reqd_selected must be at least 2
        ' here.
        If (file_chlog(zoom_reqd_selected - 2) = True) Then
            do_filezoomgraph(zoom_reqd_selected - 2)

            System.Windows.Forms.Application.DoEvents()

        End If

    End Sub


    Private Sub cmd_replaymode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_replaymode.Click
        do_replaymodeset()
    End Sub

    Private Sub timer_restoreoption_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_restoreoption.Tick
        do_timer_restoreoption()
    End Sub
    ''' <summary>
    ''' Disables the timer first so it acts as a one-shot. In the zoom case it sets zoom_reqd one
    ''' past the selection before calling do_zoomprev. The last two lines run on both branches,
    ''' setting aview_mode one past the selection before do_optionprev.
    ''' </summary>
    Sub do_timer_restoreoption()
        timer_restoreoption.Enabled = False
        If (zoom_flag = True) Then
            zoom_reqd = zoom_reqd_selected + 1
            do_zoomprev()
        Else
            aview_mode = aview_mode_selected + 1
            do_optionprev()
        End If
        aview_mode = aview_mode_selected + 1
        do_optionprev()
    End Sub


    Private Sub lbl_viewoption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_viewoption.Click
        do_dispnewdata()
    End Sub
    ''' <summary>
    ''' Commits aview_mode as the selected mode and resets navigation to block 0, arc 1, no zoom and
    ''' the first channel group. It then shows either the graph or the digital display, depending on
    ''' file_viewgraphmode.
    ''' </summary>
    Sub do_dispnewdata()
        timer_restoreoption.Enabled = False
        aview_mode_selected = aview_mode
        disp_block = 0
        arc_block = 0
        disp_arcno = 1
        do_enablebuttons()

        zoom_reqd = 0
        zoom_reqd_selected = 0
        ' Zero acts as False here, so the first four channels become the visible group.
        file_viewchans5to8 = 0

        lbl_zoomreqd.Text = disp_zoomtype(zoom_reqd)
        If (file_viewgraphmode = True) Then
            display_modedatagrf()
        Else
            ' In digital mode the heading is rebuilt for the new mode, and label colours return to
            ' normal before the values are shown.
            lbl_mainheading.Text = do_digitaltitle(aview_mode_selected)
            do_clearalarmcolors()
            display_modedatadigital()
        End If

    End Sub
    ''' <summary>
    ''' Builds the main heading from the procedure name plus a suffix for view types 0 to 7. Any
    ''' other type leaves tstr unassigned, so the function returns Nothing.
    ''' </summary>
    Function do_digitaltitle(ByVal type As Integer) As String
        Dim tstr As String
        Dim mainstr As String
        mainstr = "PELREVEX 4000 V1.1 ANALYSIS MENU " & _
            "(PROCEDURE:" & file_procedurename & ") "
        Select Case type

            Case 0
                tstr = mainstr & " - PLEASE VIEW WAVEFORMS"
            Case 1 ' arc averages
                tstr = mainstr & " - BLOCK AVERAGES"
            Case 2 'peak levels
                tstr = mainstr & " - PEAK AMPLITUDES"
            Case 3 'bkgnd levels
                tstr = mainstr & " - BKGND AMPLITUDES"
            Case 4 'overall time
                tstr = mainstr & " - OVERALL PULSE TIMES"
            Case 5 ' peak time
                tstr = mainstr & " - PEAK TIMES"
            Case 6 'bkgnd time
                tstr = mainstr & " - BKGND TIMES"
            Case 7
                tstr = mainstr & " - PLEASE VIEW WAVEFORMS"

        End Select


        do_digitaltitle = tstr

    End Function
    ''' <summary>
    ''' Classifies sample [of] of file_meandata for each channel as 0 (normal), 1 (amber) or 2
    ''' (red). The red test on the alarm1 limits comes first, so a value outside both ranges is 2.
    ''' With alarm1 10..50 and alarm2 20..40: 5 gives 2, 15 gives 1, and 30 gives 0.
    ''' </summary>
    Sub do_checkalarms(ByVal [of] As Integer)

        Dim c As Integer
        For c = 0 To 7

            ' Channels that are not logged, or have alarms off, are always left at 0.
            If (file_chlog(c) = True) Then
                file_alarmchan(c) = 0 ' normals
                ' check alarm state of channel
                If (file_alarmson(c) = True) Then ' alarms on
                    If (file_meandata(c, [of]) < file_alarm1min(c)) Or (file_meandata(c, [of]) > file_alarm1max(c)) Then
                        file_alarmchan(c) = 2 ' red
                    Else
                        If (file_meandata(c, [of]) < file_alarm2min(c)) Or (file_meandata(c, [of]) > file_alarm2max(c)) Then
                            file_alarmchan(c) = 1 ' amber

                        End If
                    End If

                End If
            Else

                file_alarmchan(c) = 0 ' normals
            End If

        Next
    End Sub
    ''' <summary>
    ''' Resets all eight channel labels to the normal colour, matching state 0 in
    ''' do_setalarmcolorsdig.
    ''' </summary>
    Sub do_clearalarmcolors()

        lbl_ch1.ForeColor = Color.PaleGreen
        lbl_ch2.ForeColor = Color.PaleGreen
        lbl_ch3.ForeColor = Color.PaleGreen
        lbl_ch4.ForeColor = Color.PaleGreen
        lbl_ch5.ForeColor = Color.PaleGreen
        lbl_ch6.ForeColor = Color.PaleGreen
        lbl_ch7.ForeColor = Color.PaleGreen
        lbl_ch8.ForeColor = Color.PaleGreen

    End Sub
    ''' <summary>
    ''' Maps file_alarmchan(ch) to the colour of label lbl_ch(ch + 1): 0 gives PaleGreen, 1
    ''' DarkOrange and 2 Red. Any other value leaves the colour unchanged, so do_checkalarms should
    ''' run first.
    ''' </summary>
    Sub do_setalarmcolorsdig(ByVal ch As Integer)

        Select Case ch
            Case 0
                If (file_alarmchan(0) = 0) Then
                    lbl_ch1.ForeColor = Color.PaleGreen
                Else
                    If (file_alarmchan(0) = 1) Then
                        lbl_ch1.ForeColor = Color.DarkOrange
                    Else : If (file_alarmchan(0) = 2) Then
                            lbl_ch1.ForeColor = Color.Red
                        End If
                    End If
                End If
            Case 1
                If (file_alarmchan(1) = 0) Then
                    lbl_ch2.ForeColor = Color.PaleGreen
                Else
                    If (file_alarmchan(1) = 1) Then
                        lbl_ch2.ForeColor = Color.DarkOrange
                    Else : If (file_alarmchan(1) = 2) Then
                            lbl_ch2.ForeColor = Color.Red
                        End If
                    End If
                End If
            Case 2
                If (file_alarmchan(2) = 0) Then
                    lbl_ch3.ForeColor = Color.PaleGreen
                Else
                    If (file_alarmchan(2) = 1) Then
                        lbl_ch3.ForeColor = Color.DarkOrange
                    Else : If (file_alarmchan(2) = 2) Then
                            lbl_ch3.ForeColor = Color.Red
                        End If
                    End If
                End If
            Case 3
                If (file_alarmchan(3) = 0) Then
                    lbl_ch4.ForeColor = Color.PaleGreen
                Else
                    If (file_alarmchan(3) = 1) Then
                        lbl_ch4.ForeColor = Color.DarkOrange
                    Else : If (file_alarmchan(3) = 2) Then
                            lbl_ch4.ForeColor = Color.Red
                        End If
                    End If
                End If
            Case 4
                If (file_alarmchan(4) = 0) Then
                    lbl_ch5.ForeColor = Color.PaleGreen
                Else
                    If (file_alarmchan(4) = 1) Then
                        lbl_ch5.ForeColor = Color.DarkOrange
                    Else : If (file_alarmchan(4) = 2) Then
                            lbl_ch5.ForeColor = Color.Red
                        End If
                    End If
                End If
            Case 5
                If (file_alarmchan(5) = 0) Then
                    lbl_ch6.ForeColor = Color.PaleGreen
                Else
                    If (file_alarmchan(5) = 1) Then
                        lbl_ch6.ForeColor = Color.DarkOrange
                    Else : If (file_alarmchan(5) = 2) Then
                            lbl_ch6.ForeColor = Color.Red
                        End If
                    End If
                End If
            Case 6
                If (file_alarmchan(6) = 0) Then
                    lbl_ch7.ForeColor = Color.PaleGreen
                Else
                    If (file_alarmchan(6) = 1) Then
                        lbl_ch7.ForeColor = Color.DarkOrange
                    Else : If (file_alarmchan(6) = 2) Then
                            lbl_ch7.ForeColor = Color.Red
                        End If
                    End If
                End If
            Case 7
                If (file_alarmchan(7) = 0) Then
                    lbl_ch8.ForeColor = Color.PaleGreen
                Else
                    If (file_alarmchan(7) = 1) Then
                        lbl_ch8.ForeColor = Color.DarkOrange
                    Else : If (file_alarmchan(7) = 2) Then
                            lbl_ch8.ForeColor = Color.Red
                        End If
                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Opens the configuration view through do_viewconfiguration.
    ''' </summary>
    Private Sub cmd_viewsettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_viewsettings.Click

        do_viewconfiguration()

    End Sub

End Class
