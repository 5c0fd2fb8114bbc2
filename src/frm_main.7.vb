' Draws per-channel time graphs with ChartDirector and switches the form between digital, graph,
' zoomed and bank views, where a bank is channels 1–4 or 5–8. Both graph routines build curveX and
' curveY from the duration of the latest archive entry and valsafen.mean_data, then render into
' one of the WinChartViewer controls. The zoomed routine also overlays the channel's alarm band.
' Display state lives in shared valsafen fields: viewchans5to8 (-1 when channels 5–8 are shown),
' zoom_mode, zoom_chan and displaymode. The button handlers set these fields and the other
' routines read them.
Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' Renders one 0-based channel (0–7) full size in WinChartViewer5 with its alarm band, and
    ''' hides the four small viewers. The channel-indexed arrays chan_alarm1max, chan_alarm1min and
    ''' mean_chan are read at ch + 1, while mean_data takes ch directly.
    ''' </summary>
    Public Sub do_zoomtgraph(ByVal ch As Integer)
        Dim w As ChartDirector.XYChart
        Dim tstr As String
        Dim gain As Single
        Dim i As Integer

        ' Each array gets n+1 slots (0..n), where n is the duration of the latest archive entry at
        ' index arc_count - 1. An arc_count of 0 would index -1 and fail.
        ReDim curveY(valsafen.arc_duration(valsafen.arc_count - 1))
        ReDim curveX(valsafen.arc_duration(valsafen.arc_count - 1))

        ' Slots 1..n-1 take consecutive samples starting at prev_sec_count, and slot 0 stays at 0.
        ' For example, with n = 5 and prev_sec_count = 100, curveY(1..4) = mean_data(ch,
        ' 100..103).
        For i = 1 To (valsafen.arc_duration(valsafen.arc_count - 1) - 1)
            curveY(i) = valsafen.mean_data(ch, valsafen.prev_sec_count + i - 1)
        Next i
        ' After the loop, i equals n, so the last slot repeats the final sample and curveY has as
        ' many filled points as curveX.
        curveY(i) = curveY(i - 1)

        ' X values run 1..n seconds, matching curveY slot by slot. Slot 0 stays at x = 0.
        For i = 1 To valsafen.arc_duration(valsafen.arc_count - 1)
            curveX(i) = i
        Next i

        ' The band between upperY and lowerY is the channel's red alarm limits.
        ReDim upperY(UBound(curveX)), lowerY(UBound(curveX)), zoneX(UBound(curveX))
        ' Both limits are the same at every x point, so the band layers below get two flat lines.
        For i = 0 To UBound(curveX)
            zoneX(i) = curveX(i)
            upperY(i) = valsafen.chan_alarm1max(ch + 1)
            lowerY(i) = valsafen.chan_alarm1min(ch + 1)
        Next i
        w = New ChartDirector.XYChart(498 + 10, 434 + 10, &HC0C0C0, &H0, 1)

        ' The local tstr holds the channel name and shadows the Me.tstr field, which carries the
        ' title markup and later the series label. For ch outside 0–7 the name stays Nothing.
        Select Case ch
            Case 0 : tstr = valsafen.chan_name1
            Case 1 : tstr = valsafen.chan_name2
            Case 2 : tstr = valsafen.chan_name3
            Case 3 : tstr = valsafen.chan_name4
            Case 4 : tstr = valsafen.chan_name5
            Case 5 : tstr = valsafen.chan_name6
            Case 6 : tstr = valsafen.chan_name7
            Case 7 : tstr = valsafen.chan_name8
        End Select

        w.setPlotArea(25, 20, 492, 398, &HFFFFFF, -1, -1, &HC0C0C0, &HC0C0C0)
        w.addLegend(15, 25, 0, "", 8).setBackground(&HFF000000)

        ' The mean is rounded to one decimal. For example, 12.34 * 10 = 123.4, CLng gives 123, and
        ' / 10 gives 12.3. CLng rounds halves to even.
        Me.tstr = "<*block,valign=absmiddle*><*img=star.png*><*img=star.png*> " + tstr + ": " + CStr(CLng(valsafen.mean_chan(ch + 1) * 10) / 10) + "<*img=star.png*><*img=star.png*><*/*>"
        w.addTitle(Me.tstr, "arialbi.ttf", 10, &HFFFFFF).setBackground(&H0, -1, 1)

        w.yAxis().setTitle("(Volts)")
        w.xAxis().setTitle("(BLOCK)")
        w.xAxis().setTitle("<*block,valign=absmiddle*><*img=clock.png*>  Time (s)<*/*>")
        w.xAxis().setWidth(2)
        w.yAxis().setWidth(2)

        ' From here Me.tstr is the legend name of the curve. Only channels 0–2 get unit names;
        ' channels 3–7 keep "*Units".
        Me.tstr = "*Units"
        Select Case ch
            Case 0 : Me.tstr = "Volts" : gain = valsafen.gain_ch1
            Case 1 : Me.tstr = "Amps" : gain = valsafen.gain_ch2
            Case 2 : Me.tstr = "m/min" : gain = valsafen.gain_ch3
            Case 3 : gain = valsafen.gain_ch4
            Case 4 : gain = valsafen.gain_ch5
            Case 5 : gain = valsafen.gain_ch6
            Case 6 : gain = valsafen.gain_ch7
            Case 7 : gain = valsafen.gain_ch8
        End Select

        ' When process_ac is -1 (True), the scale is symmetric about zero; otherwise it starts at
        ' zero. With gain 10 this gives -5..5 or 0..5.
        If valsafen.process_ac = -1 Then
            w.yAxis().setLinearScale(-gain / 2, gain / 2)
        Else
            w.yAxis().setLinearScale(0, gain / 2)
        End If

        Dim layer As ChartDirector.SplineLayer
        layer = w.addSplineLayer(curveY, &H800080, Me.tstr)
        layer.setXData(curveX)
        layer.setLineWidth(1)

        Dim zonelayer As ChartDirector.LineLayer = w.addLineLayer2()
        zonelayer.addDataSet(Me.upperY, &H338033, "")
        zonelayer.addDataSet(Me.lowerY, &H338033)

        zonelayer.setXData(Me.zoneX)
        zonelayer.setLineWidth(2)

        ' The &H80 top byte makes the green band half transparent in ChartDirector's colour
        ' format.
        w.addInterLineLayer(zonelayer.getLine(0), zonelayer.getLine(1), &H8099FF99, &H8099FF99) ' zone fill
        ' Fills red only where the curve rises above the upper limit. The opposite case uses
        ' &HFF000000, which ChartDirector draws as transparent.
        w.addInterLineLayer(layer.getLine(0), zonelayer.getLine(0), &HFF0000, &HFF000000)
        ' Fills blue (&HFF) only where the lower limit lies above the curve, that is, where the
        ' signal drops under the band.
        w.addInterLineLayer(layer.getLine(0), zonelayer.getLine(1), &HFF000000, &HFF)
        WinChartViewer5.Image = w.makeImage()

        ' In zoom view only the large viewer stays visible.
        WinChartViewer1.Visible = False
        WinChartViewer2.Visible = False
        WinChartViewer3.Visible = False
        WinChartViewer4.Visible = False
        WinChartViewer5.Visible = True

        w = cz
    End Sub

    ''' <summary>
    ''' Renders a small graph of channel ch, using the same data preparation as do_zoomtgraph but
    ''' without the alarm band or a y-axis title.
    ''' </summary>
    Public Sub do_tgraphs(ByVal ch As Integer)
        Dim w As ChartDirector.XYChart
        Dim tstr As String
        Dim gain As Single
        Dim i As Integer

        ReDim curveY(valsafen.arc_duration(valsafen.arc_count - 1))
        ReDim curveX(valsafen.arc_duration(valsafen.arc_count - 1))

        For i = 1 To (valsafen.arc_duration(valsafen.arc_count - 1) - 1)
            curveY(i) = valsafen.mean_data(ch, valsafen.prev_sec_count + i - 1)
        Next i
        curveY(i) = curveY(i - 1)

        For i = 1 To valsafen.arc_duration(valsafen.arc_count - 1)
            curveX(i) = i
        Next i

        w = New ChartDirector.XYChart(246 + 8, 214 + 8, &HC0C0C0, &H0, 1)

        Select Case ch
            Case 0 : tstr = valsafen.chan_name1
            Case 1 : tstr = valsafen.chan_name2
            Case 2 : tstr = valsafen.chan_name3
            Case 3 : tstr = valsafen.chan_name4
            Case 4 : tstr = valsafen.chan_name5
            Case 5 : tstr = valsafen.chan_name6
            Case 6 : tstr = valsafen.chan_name7
            Case 7 : tstr = valsafen.chan_name8
        End Select

        w.setPlotArea(25, 20, 238, 180, &HFFFFFF, -1, -1, &HC0C0C0, &HC0C0C0)
        w.addLegend(15, 25, 0, "", 8).setBackground(&HFF000000)

        Me.tstr = "<*block,valign=absmiddle*><*img=star.png*><*img=star.png*> " + tstr + ": " + CStr(CLng(valsafen.mean_chan(ch + 1) * 10) / 10) + "<*img=star.png*><*img=star.png*><*/*>"
        w.addTitle(Me.tstr, "arialbi.ttf", 10, &HFFFFFF).setBackground(&H0, -1, 1)

        w.xAxis().setTitle("<*block,valign=absmiddle*><*img=clock.png*>  Time (s)<*/*>")
        w.xAxis().setWidth(2)
        w.yAxis().setWidth(2)

        Me.tstr = "*Units"
        Select Case ch
            Case 0 : Me.tstr = "Volts" : gain = valsafen.gain_ch1
            Case 1 : Me.tstr = "Amps" : gain = valsafen.gain_ch2
            Case 2 : Me.tstr = "m/min" : gain = valsafen.gain_ch3
            Case 3 : gain = valsafen.gain_ch4
            Case 4 : gain = valsafen.gain_ch5
            Case 5 : gain = valsafen.gain_ch6
            Case 6 : gain = valsafen.gain_ch7
            Case 7 : gain = valsafen.gain_ch8
        End Select

        If valsafen.process_ac = -1 Then
            w.yAxis().setLinearScale(-gain / 2, gain / 2)
        Else
            w.yAxis().setLinearScale(0, gain / 2)
        End If

        Dim layer As ChartDirector.SplineLayer
        layer = w.addSplineLayer(curveY, &H800080, Me.tstr)
        layer.setXData(curveX)
        layer.setLineWidth(1)

        ' Banks share the viewers: channel ch goes to viewer (ch Mod 4) + 1. Channels 0 and 4
        ' therefore both draw into WinChartViewer1, and the visibility step below decides which
        ' one shows.
        Select Case ch
            Case 0 : WinChartViewer1.Image = w.makeImage()
            Case 1 : WinChartViewer2.Image = w.makeImage()
            Case 2 : WinChartViewer3.Image = w.makeImage()
            Case 3 : WinChartViewer4.Image = w.makeImage()
            Case 4 : WinChartViewer1.Image = w.makeImage()
            Case 5 : WinChartViewer2.Image = w.makeImage()
            Case 6 : WinChartViewer3.Image = w.makeImage()
            Case 7 : WinChartViewer4.Image = w.makeImage()
        End Select

        WinChartViewer5.Visible = False
        ' Each small viewer is shown only when the matching channel of the selected bank is
        ' logged. A value of -1 selects channels 5–8.
        If valsafen.viewchans5to8 = -1 Then
            If valsafen.log_chan5 Then
                WinChartViewer1.Visible = True
            Else
                WinChartViewer1.Visible = False
            End If
            If valsafen.log_chan6 Then
                WinChartViewer2.Visible = True
            Else
                WinChartViewer2.Visible = False
            End If
            If valsafen.log_chan7 Then
                WinChartViewer3.Visible = True
            Else
                WinChartViewer3.Visible = False
            End If
            If valsafen.log_chan8 Then
                WinChartViewer4.Visible = True
            Else
                WinChartViewer4.Visible = False
            End If
        Else
            If valsafen.log_chan1 Then
                WinChartViewer1.Visible = True
            Else
                WinChartViewer1.Visible = False
            End If
            If valsafen.log_chan2 Then
                WinChartViewer2.Visible = True
            Else
                WinChartViewer2.Visible = False
            End If
            If valsafen.log_chan3 Then
                WinChartViewer3.Visible = True
            Else
                WinChartViewer3.Visible = False
            End If
            If valsafen.log_chan4 Then
                WinChartViewer4.Visible = True
            Else
                WinChartViewer4.Visible = False
            End If
        End If

        w = c5
    End Sub

    Private Sub cmd_digital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_digital.Click
        do_digital1()
    End Sub


    ''' <summary>
    ''' Switches to the digital readout: sets displaymode to 0, clears zoom, shows the digital
    ''' panels and hides the graph panels.
    ''' </summary>
    Public Sub do_digital1()
        valsafen.displaymode = 0
        valsafen.zoom_mode = False
        valsafen.zoom_chan = 1


        lbl_mainheading.Visible = True
        panel_digitaloptions.Visible = True
        Panel_digitaldisplay.Visible = True
        panel_graphmenu.Visible = False
        panel_graphs.Visible = False

    End Sub

    Private Sub cmd_zoomch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_zoomch1.Click
        do_zoomch1()
    End Sub

    ''' <summary>
    ''' Zoom button 1 maps to channel 0 in the 1–4 bank or channel 4 in the 5–8 bank. It does
    ''' nothing if that channel is not logged. zoom_chan stores the 0-based channel, although the
    ''' reset routines set it to 1.
    ''' </summary>
    Public Sub do_zoomch1()
        If valsafen.viewchans5to8 = -1 Then
            If valsafen.log_chan5 Then
                valsafen.zoom_mode = True
                valsafen.zoom_chan = 4
                Me.do_zoomgraph(4)
            End If
        Else
            If valsafen.log_chan1 Then
                valsafen.zoom_mode = True
                valsafen.zoom_chan = 0
                Me.do_zoomgraph(0)
            End If
        End If
    End Sub

    Private Sub cmd_zoomch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_zoomch2.Click
        do_zoomch2()
    End Sub

    ''' <summary>
    ''' Follows the same pattern for button 2, which selects channel 1 or channel 5.
    ''' </summary>
    Public Sub do_zoomch2()
        If valsafen.viewchans5to8 = -1 Then
            If valsafen.log_chan6 Then
                valsafen.zoom_mode = True
                valsafen.zoom_chan = 5
                Me.do_zoomgraph(5)
            End If
        Else
            If valsafen.log_chan2 Then
                valsafen.zoom_mode = True
                valsafen.zoom_chan = 1
                Me.do_zoomgraph(1)
            End If
        End If
    End Sub

    Private Sub cmd_zoomch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_zoomch3.Click
        do_zoomch3()
    End Sub

    ''' <summary>
    ''' Button 3 selects channel 2 or 6, and button 4 below selects channel 3 or 7.
    ''' </summary>
    Public Sub do_zoomch3()
        If valsafen.viewchans5to8 = -1 Then
            If valsafen.log_chan7 Then
                valsafen.zoom_mode = True
                valsafen.zoom_chan = 6
                Me.do_zoomgraph(6)
            End If
        Else
            If valsafen.log_chan3 Then
                valsafen.zoom_mode = True
                valsafen.zoom_chan = 2
                Me.do_zoomgraph(2)
            End If
        End If
    End Sub

    Private Sub cmd_zoomch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_zoomch4.Click
        do_zoomch4()
    End Sub

    Public Sub do_zoomch4()
        If valsafen.viewchans5to8 = -1 Then
            If valsafen.log_chan8 Then
                valsafen.zoom_mode = True
                valsafen.zoom_chan = 7
                Me.do_zoomgraph(7)
            End If
        Else
            If valsafen.log_chan4 Then
                valsafen.zoom_mode = True
                valsafen.zoom_chan = 3
                Me.do_zoomgraph(3)
            End If
        End If
    End Sub

    Private Sub cmd_unzoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_unzoom.Click
        do_unzoom()
    End Sub

    ''' <summary>
    ''' Leaves zoom and returns to channels 1–4. zoom_mode must be False before do_chans5to8grf is
    ''' called, because that routine exits early while zoomed. Setting viewchans5to8 to -1 first
    ''' makes its toggle land on 0, the 1–4 bank.
    ''' </summary>
    Public Sub do_unzoom()
        valsafen.zoom_mode = False
        valsafen.zoom_chan = 1
        valsafen.viewchans5to8 = -1
        do_chans5to8grf()

        ' Only logged channels 1–4 are redrawn.
        If valsafen.log_chan1 Then Call do_chgraphs(0)
        If valsafen.log_chan2 Then Call do_chgraphs(1)
        If valsafen.log_chan3 Then Call do_chgraphs(2)
        If valsafen.log_chan4 Then Call do_chgraphs(3)
    End Sub

    Private Sub cmd_chans5to8grf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_chans5to8grf.Click
        do_chans5to8grf()
    End Sub

    ''' <summary>
    ''' Toggles the bank between channels 1–4 (0) and 5–8 (-1), and does nothing while zoomed. The
    ''' button text names the bank it would switch to next, and the zoom buttons are relabelled to
    ''' match the bank now shown.
    ''' </summary>
    Public Sub do_chans5to8grf()
        If valsafen.zoom_mode = True Then Exit Sub

        If valsafen.viewchans5to8 = -1 Then
            valsafen.viewchans5to8 = 0
            cmd_chans5to8grf.BackColor = Color.LightSkyBlue
            cmd_chans5to8grf.Text = "VIEW          CHANS 5-8"
            cmd_zoomch1.Text = "ZOOM 1"
            cmd_zoomch2.Text = "ZOOM 2"
            cmd_zoomch3.Text = "ZOOM 3"
            cmd_zoomch4.Text = "ZOOM 4"
        Else
            valsafen.viewchans5to8 = -1
            cmd_chans5to8grf.BackColor = Color.Aqua
            cmd_chans5to8grf.Text = "VIEW          CHANS 1-4"
            cmd_zoomch1.Text = "ZOOM 5"
            cmd_zoomch2.Text = "ZOOM 6"
            cmd_zoomch3.Text = "ZOOM 7"
            cmd_zoomch4.Text = "ZOOM 8"
        End If

    End Sub

    Private Sub cmd_viewtrends_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_viewtrends.Click
        do_viewtrends()
    End Sub

    ''' <summary>
    ''' Toggles trends_show and sets displaymode to standard (1) or trend (2). The button text
    ''' offers the other mode, and any zoom is cleared.
    ''' </summary>
    Public Sub do_viewtrends()
        If trends_show = -1 Then
            cmd_viewtrends.Text = " View TRENDS"
            trends_show = 0
            valsafen.displaymode = 1
            lbl_graphtitle.Text = "STANDARD TRANSIENT WAVEFORMS: " + valsafen.procedure_name
        Else
            cmd_viewtrends.Text = " View STANDARD"
            trends_show = -1
            valsafen.displaymode = 2
            lbl_graphtitle.Text = "TREND UPDATE WAVEFORMS: " + valsafen.procedure_name
        End If
        valsafen.zoom_mode = False
        valsafen.zoom_chan = 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        do_timeintvl()
    End Sub

    ''' <summary>
    ''' Stores the milliseconds elapsed since valsafen.tmst into tmdiffmsecs, so 2.5 s later it
    ''' holds 2500. The Double from TotalMilliseconds is rounded to Long on assignment.
    ''' </summary>
    Sub do_calcarcdur()
        Dim currentTime As TimeSpan = Now.Subtract(valsafen.tmst)
        Dim msecs As Long
        msecs = currentTime.TotalMilliseconds
        valsafen.tmdiffmsecs = msecs
    End Sub

End Class
