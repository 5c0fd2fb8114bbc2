' Fills one shared grid of header, average, pklev, bklev, pktime and bktime labels from values
' held on valsafen_1. The three methods differ only in their source: display_chans14 reads
' per-channel summaries at archive index valsafen_1.summary_arcno, while display_chans14all and
' display_chans58all read the _proc arrays for channels 1–4 and 5–8. All three write the same
' labels, so the method that ran last decides what is shown, and valsafen_1 must already hold its
' values before any of them is called. Each label column keeps the same rounding in all three
' methods.
Partial Public Class frm_status
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The first index runs 0–3 for channels 1–4, and valsafen_1.summary_arcno selects the second
    ''' dimension. It must be within that array's bounds, or an IndexOutOfRangeException stops the
    ''' update partway through with only some labels changed.
    ''' </summary>
    Sub display_chans14()
        Me.lbl_hdrch15.Text = valsafen_1.chan_name1
        Me.lbl_hdrch26.Text = valsafen_1.chan_name2
        Me.lbl_hdrch37.Text = valsafen_1.chan_name3
        Me.lbl_hdrch48.Text = valsafen_1.chan_name4
        ' CLng rounds to the nearest whole number, with halves going to the even neighbour, and /
        ' returns a Double, so scaling by 10 keeps one decimal: 3.456 becomes 34.56, then 35, then
        ' 3.5 as the label text. A scaled value beyond the Long range throws OverflowException.
        Me.lbl_avg15.Text = CLng(valsafen_1.mean_arc(0, valsafen_1.summary_arcno) * 10) / 10
        ' The second column is shown as a whole number, and halves round to even: 12.5 gives 12
        ' and 13.5 gives 14.
        Me.lbl_avg26.Text = CLng(valsafen_1.mean_arc(1, valsafen_1.summary_arcno))
        ' The third column keeps two decimals: 0.1234 becomes 12.34, then 12, then 0.12.
        Me.lbl_avg37.Text = CLng(valsafen_1.mean_arc(2, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_avg48.Text = CLng(valsafen_1.mean_arc(3, valsafen_1.summary_arcno) * 10) / 10
        Me.lbl_pklev15.Text = CLng(valsafen_1.mean_arcpklev(0, valsafen_1.summary_arcno) * 10) / 10
        Me.lbl_pklev26.Text = CLng(valsafen_1.mean_arcpklev(1, valsafen_1.summary_arcno))
        Me.lbl_pklev37.Text = CLng(valsafen_1.mean_arcpklev(2, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_pklev48.Text = CLng(valsafen_1.mean_arcpklev(3, valsafen_1.summary_arcno) * 10) / 10
        Me.lbl_bklev15.Text = CLng(valsafen_1.mean_arcbklev(0, valsafen_1.summary_arcno) * 10) / 10
        Me.lbl_bklev26.Text = CLng(valsafen_1.mean_arcbklev(1, valsafen_1.summary_arcno))
        Me.lbl_bklev37.Text = CLng(valsafen_1.mean_arcbklev(2, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_bklev48.Text = CLng(valsafen_1.mean_arcbklev(3, valsafen_1.summary_arcno) * 10) / 10
        ' Times keep two decimals in every column, unlike the levels above.
        Me.lbl_pktime15.Text = CLng(valsafen_1.mean_arcpktime(0, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_pktime26.Text = CLng(valsafen_1.mean_arcpktime(1, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_pktime37.Text = CLng(valsafen_1.mean_arcpktime(2, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_pktime48.Text = CLng(valsafen_1.mean_arcpktime(3, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_bktime15.Text = CLng(valsafen_1.mean_arcbktime(0, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_bktime26.Text = CLng(valsafen_1.mean_arcbktime(1, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_bktime37.Text = CLng(valsafen_1.mean_arcbktime(2, valsafen_1.summary_arcno) * 100) / 100
        Me.lbl_bktime48.Text = CLng(valsafen_1.mean_arcbktime(3, valsafen_1.summary_arcno) * 100) / 100

    End Sub

    ''' <summary>
    ''' Reads the one-dimensional _proc arrays at indices 5–8, so the first label column shows
    ''' channel 5 and the fourth shows channel 8.
    ''' </summary>
    Sub display_chans58all()
        Me.lbl_hdrch15.Text = valsafen_1.chan_name5
        Me.lbl_hdrch26.Text = valsafen_1.chan_name6
        Me.lbl_hdrch37.Text = valsafen_1.chan_name7
        Me.lbl_hdrch48.Text = valsafen_1.chan_name8
        Me.lbl_avg15.Text = CLng(valsafen_1.mean_proc(5) * 10) / 10
        Me.lbl_avg26.Text = CLng(valsafen_1.mean_proc(6))
        Me.lbl_avg37.Text = CLng(valsafen_1.mean_proc(7) * 100) / 100
        Me.lbl_avg48.Text = CLng(valsafen_1.mean_proc(8) * 10) / 10
        Me.lbl_pklev15.Text = CLng(valsafen_1.pklev_proc(5) * 10) / 10
        Me.lbl_pklev26.Text = CLng(valsafen_1.pklev_proc(6))
        Me.lbl_pklev37.Text = CLng(valsafen_1.pklev_proc(7) * 100) / 100
        Me.lbl_pklev48.Text = CLng(valsafen_1.pklev_proc(8) * 10) / 10
        Me.lbl_bklev15.Text = CLng(valsafen_1.bklev_proc(5) * 10) / 10
        Me.lbl_bklev26.Text = CLng(valsafen_1.bklev_proc(6))
        Me.lbl_bklev37.Text = CLng(valsafen_1.bklev_proc(7) * 100) / 100
        Me.lbl_bklev48.Text = CLng(valsafen_1.bklev_proc(8) * 10) / 10
        Me.lbl_pktime15.Text = CLng(valsafen_1.pktime_proc(5) * 100) / 100
        Me.lbl_pktime26.Text = CLng(valsafen_1.pktime_proc(6) * 100) / 100
        Me.lbl_pktime37.Text = CLng(valsafen_1.pktime_proc(7) * 100) / 100
        Me.lbl_pktime48.Text = CLng(valsafen_1.pktime_proc(8) * 100) / 100
        Me.lbl_bktime15.Text = CLng(valsafen_1.bktime_proc(5) * 100) / 100
        Me.lbl_bktime26.Text = CLng(valsafen_1.bktime_proc(6) * 100) / 100
        Me.lbl_bktime37.Text = CLng(valsafen_1.bktime_proc(7) * 100) / 100
        Me.lbl_bktime48.Text = CLng(valsafen_1.bktime_proc(8) * 100) / 100

    End Sub

    ''' <summary>
    ''' Uses _proc indices 1–4, so these arrays are one-based by channel, while the _arc arrays in
    ''' display_chans14 start at 0. Index 0 of the _proc arrays is not read by any method here.
    ''' </summary>
    Sub display_chans14all()
        Me.lbl_hdrch15.Text = valsafen_1.chan_name1
        Me.lbl_hdrch26.Text = valsafen_1.chan_name2
        Me.lbl_hdrch37.Text = valsafen_1.chan_name3
        Me.lbl_hdrch48.Text = valsafen_1.chan_name4
        Me.lbl_avg15.Text = CLng(valsafen_1.mean_proc(1) * 10) / 10
        Me.lbl_avg26.Text = CLng(valsafen_1.mean_proc(2))
        Me.lbl_avg37.Text = CLng(valsafen_1.mean_proc(3) * 100) / 100
        Me.lbl_avg48.Text = CLng(valsafen_1.mean_proc(4) * 10) / 10
        Me.lbl_pklev15.Text = CLng(valsafen_1.pklev_proc(1) * 10) / 10
        Me.lbl_pklev26.Text = CLng(valsafen_1.pklev_proc(2))
        Me.lbl_pklev37.Text = CLng(valsafen_1.pklev_proc(3) * 100) / 100
        Me.lbl_pklev48.Text = CLng(valsafen_1.pklev_proc(4) * 10) / 10
        Me.lbl_bklev15.Text = CLng(valsafen_1.bklev_proc(1) * 10) / 10
        Me.lbl_bklev26.Text = CLng(valsafen_1.bklev_proc(2))
        Me.lbl_bklev37.Text = CLng(valsafen_1.bklev_proc(3) * 100) / 100
        Me.lbl_bklev48.Text = CLng(valsafen_1.bklev_proc(4) * 10) / 10
        Me.lbl_pktime15.Text = CLng(valsafen_1.pktime_proc(1) * 100) / 100
        Me.lbl_pktime26.Text = CLng(valsafen_1.pktime_proc(2) * 100) / 100
        Me.lbl_pktime37.Text = CLng(valsafen_1.pktime_proc(3) * 100) / 100
        Me.lbl_pktime48.Text = CLng(valsafen_1.pktime_proc(4) * 100) / 100
        Me.lbl_bktime15.Text = CLng(valsafen_1.bktime_proc(1) * 100) / 100
        Me.lbl_bktime26.Text = CLng(valsafen_1.bktime_proc(2) * 100) / 100
        Me.lbl_bktime37.Text = CLng(valsafen_1.bktime_proc(3) * 100) / 100
        Me.lbl_bktime48.Text = CLng(valsafen_1.bktime_proc(4) * 100) / 100

    End Sub


End Class
