' Supports the analysis form. It turns a zoom selection number into a caption, opens the data
' export form, works out standard deviations for each channel and arc, and redraws the display
' according to the view mode and zoom selection. All state, such as channel logs, arc timings,
' means and the selected view, is kept in fields of valsafen_1 and shared with the other members
' of this form. do_dispnewzoom copies the pending zoom request into zoom_reqd_selected before
' display_zoomgrf reads it.
Partial Public Class frm_analysis1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values 0 and 1 name the two groups of four channels, and values 2 to 9 name one channel
    ''' each, so value n shows file_chname(n-1). For example, 4 gives channel name 3. Any other
    ''' value gives "ERROR".
    ''' </summary>
    Public Function disp_zoomtype(ByVal vm As Integer) As String
        Select Case vm
            Case 0
                Return "DISPLAY CHANNELS 1-4"
            Case 1
                Return "DISPLAY CHANNELS 5-8"
            Case 2
                Return "DISPLAY " + valsafen_1.file_chname1
            Case 3
                Return "DISPLAY " + valsafen_1.file_chname2
            Case 4
                Return "DISPLAY " + valsafen_1.file_chname3
            Case 5
                Return "DISPLAY " + valsafen_1.file_chname4
            Case 6
                Return "DISPLAY " + valsafen_1.file_chname5
            Case 7
                Return "DISPLAY " + valsafen_1.file_chname6
            Case 8
                Return "DISPLAY " + valsafen_1.file_chname7
            Case 9
                Return "DISPLAY " + valsafen_1.file_chname8
            Case Else
                Return "ERROR"
        End Select

    End Function


    Private Sub cmd_dataexport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_dataexport.Click
        ' The export form's label is set before the form is shown. This form is then hidden, not
        ' closed, so its state stays in place.
        valsafen_1.form_dataexport.lbl_procedurename.Text = "PROCEDURE: " + valsafen_1.file_procedurename
        valsafen_1.form_dataexport.Show()
        Me.Hide()

    End Sub

    Public Sub do_calcsdevs()

        'to calculate st dev for each arc
        Dim ix As Integer
        Dim jx As Short

        Dim lx As Integer
        Dim ca As Single
        Dim ic As Integer
        Dim jc As Integer
        ix = 0
        jx = 0
        ic = 0
        jc = 0
        valsafen_1.file_sdarc(jx, ix) = 0
        For jx = 0 To 7
            valsafen_1.file_sdsum(jx, 0) = 0
            valsafen_1.file_sdarc(jx, 0) = 0
            valsafen_1.file_sdasum(jx) = 0
            valsafen_1.file_sdproc(jx) = 0
        Next jx
        ' ReDim without Preserve zeroes both arrays. The upper bound file_arccount leaves room for
        ' the slot one past the last arc, which is written when the final arc ends.
        ReDim valsafen_1.file_sdarc(8, valsafen_1.file_arccount)
        ReDim valsafen_1.file_sdsum(8, valsafen_1.file_arccount)
        For jx = 0 To 7
            If valsafen_1.file_chlog(jx) = True Then
                lx = 0
                ix = 0
                jc = 0
                ' Seconds are assigned to arcs in order. ix moves on only when jc reaches that
                ' arc's file_arcduration. For example, with durations 3 and 2, seconds 0 to 2
                ' belong to arc 0.
                For lx = 0 To valsafen_1.file_seccount - 1
                    ca = valsafen_1.file_meandata(jx, lx) - valsafen_1.file_meanarc(jx, ix)
                    valsafen_1.file_sdsum(jx, ix) += ca * ca
                    jc += 1
                    ' An arc ends when the counter reaches its duration. The counter then
                    ' restarts and the next arc's totals are cleared.
                    If jc = valsafen_1.file_arcduration(ix) Then
                        ' This is the population standard deviation of the arc. Deviations of 1,
                        ' -1 and 2 over a duration of 3 give a sum of 6, so the result is sqrt(2),
                        ' about 1.41.
                        valsafen_1.file_sdarc(jx, ix) = Math.Sqrt(valsafen_1.file_sdsum(jx, ix) / valsafen_1.file_arcduration(ix))
                        valsafen_1.file_sdasum(jx) += valsafen_1.file_sdarc(jx, ix)
                        ix += 1
                        jc = 0
                        valsafen_1.file_sdarc(jx, ix) = 0
                        valsafen_1.file_sdsum(jx, ix) = 0
                    End If
                Next lx
                ' The procedure value is the mean of the arc deviations, not a deviation taken
                ' over every second.
                valsafen_1.file_sdproc(jx) = valsafen_1.file_sdasum(jx) / valsafen_1.file_arccount
            End If
        Next jx

    End Sub


    Public Sub do_dispnewzoom()

        timer_restoreoption.Enabled = False
        valsafen_1.zoom_reqd_selected = valsafen_1.zoom_reqd
        If valsafen_1.zoom_reqd_selected = 1 Then
            ' -1 is the Visual Basic value of True. Only zoom selection 1 selects channels 5-8.
            valsafen_1.file_viewchans5to8 = -1
        Else
            valsafen_1.file_viewchans5to8 = 0
        End If
        display_zoomgrf()
    End Sub

    Private Sub lbl_zoomreqd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_zoomreqd.Click
        do_dispnewzoom()
    End Sub

    Public Sub display_zoomgrf()
        ' Modes 0 and 7 draw coloured blocks, and they set up the graphs only when graph mode is
        ' off. Modes 1 to 6 draw graphs.
        Select Case valsafen_1.aview_mode_selected
            Case 0
                'display selected arc data in coloured block format
                If valsafen_1.file_viewgraphmode = False Then
                    do_setupgrfs()
                End If
                do_disablearcnobuttons()
                ' A selection below 2 shows a group of channels. Higher values zoom on one
                ' channel.
                If valsafen_1.zoom_reqd_selected < 2 Then
                    do_dispblocktrans()
                Else
                    do_dispblocktranszoom(valsafen_1.arc_block)
                End If

            Case 1, 2, 3, 4, 5, 6 'graph
                If valsafen_1.zoom_reqd_selected < 2 Then
                    do_plotmeangraphs(valsafen_1.disp_arcno)
                Else
                    ' The channel index is the selection minus 2. An unlogged channel leaves the
                    ' display unchanged.
                    If valsafen_1.file_chlog(valsafen_1.zoom_reqd - 2) = True Then 'channel log on?
                        do_filezoomtgraph(valsafen_1.zoom_reqd_selected - 2)
                    End If
                End If
            Case 7
                'display all arc data in coloured block format
                If valsafen_1.file_viewgraphmode = False Then
                    do_setupgrfs()
                End If
                If valsafen_1.zoom_reqd_selected < 2 Then
                    do_dispblocktrans()
                Else
                    do_dispblocktranszoom(valsafen_1.arc_block)
                End If
        End Select

    End Sub


End Class
