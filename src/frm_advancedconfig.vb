''' <summary>
''' Full-screen page for the advanced acquisition settings, all held in valsafen. In each group of
''' buttons the one coloured Aqua marks the current value and the rest are PowderBlue.
''' </summary>
Public Class frm_advancedconfig

    ''' <summary>
    ''' InitializeComponent must run before any handler touches the buttons and labels it creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Gain value shared by the trigger-level handlers. do_tchgain fills it from valsafen.chan_gain
    ''' for the current trigger channel, and the second-level handlers overwrite it with
    ''' chan_gain(2), so it holds the gain of whichever level was stepped last.
    ''' </summary>
    Dim chan_gn As Double = 0

    Private Sub cmd_advconfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
        valsafen.form_configure.Show()
    End Sub
    ''' <summary>
    ''' Hides this form rather than closing it, so its button colours and label texts are still
    ''' there the next time it is shown, then brings up valsafen.form_configure.
    ''' </summary>
    Private Sub cmd_advconfig_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_advconfig.Click
        Me.Hide()
        valsafen.form_configure.Show()
    End Sub
    ''' <summary>
    ''' Resets all three save-option buttons so that the setter which follows can mark a single one
    ''' Aqua.
    ''' </summary>
    Public Sub do_clearsaveoptcolor()
        cmd_saveopt1.BackColor = Color.PowderBlue
        cmd_saveopt2.BackColor = Color.PowderBlue
        cmd_saveopt3.BackColor = Color.PowderBlue
    End Sub
    ''' <summary>
    ''' The Click handlers on this form only delegate. The Public do_ methods hold the guard and the
    ''' work, so calling one from code gives the same result as a press.
    ''' </summary>
    Private Sub cmd_saveopt1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_saveopt1.Click
        do_saveopt1()
    End Sub
    Public Sub do_saveopt1()
        ' Every setter on this form acts only when valsafen.proc_editmode is exactly -1. Any other
        ' value ignores the press and leaves both the setting and the highlight as they were.
        If (valsafen.proc_editmode = -1) Then
            do_clearsaveoptcolor()
            ' save_option takes 1, 2 or 3, matching the button number. The highlight is set only
            ' after the clear, so the group never shows two Aqua buttons.
            valsafen.save_option = 1
            cmd_saveopt1.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_saveopt2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_saveopt2.Click
        do_saveopt2()
    End Sub
    Public Sub do_saveopt2()
        ' Same pattern as do_saveopt1: clear the group, store the option number, then mark the
        ' pressed button.
        If (valsafen.proc_editmode = -1) Then
            do_clearsaveoptcolor()
            valsafen.save_option = 2
            cmd_saveopt2.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_saveopt3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_saveopt3.Click
        do_saveopt3()
    End Sub
    Public Sub do_saveopt3()
        If (valsafen.proc_editmode = -1) Then
            do_clearsaveoptcolor()
            valsafen.save_option = 3
            cmd_saveopt3.BackColor = Color.Aqua
        End If
    End Sub
    ''' <summary>
    ''' Covers all five block-size buttons, one for each value from 256 to 4096.
    ''' </summary>
    Public Sub do_clearblksizecolor()
        cmd_blksize1.BackColor = Color.PowderBlue
        cmd_blksize2.BackColor = Color.PowderBlue
        cmd_blksize3.BackColor = Color.PowderBlue
        cmd_blksize4.BackColor = Color.PowderBlue
        cmd_blksize5.BackColor = Color.PowderBlue
    End Sub
    Private Sub cmd_blksize1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blksize1.Click
        do_blksize1()
    End Sub
    Public Sub do_blksize1()
        If (valsafen.proc_editmode = -1) Then
            do_clearblksizecolor()
            ' Block sizes double with each button: 256, 512, 1024, 2048 and 4096 for buttons 1 to
            ' 5, so button n stores 2 to the power 7 + n. For example, button 3 gives 2^10 = 1024.
            valsafen.block_size = 256
            cmd_blksize1.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blksize2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blksize2.Click
        do_blksize2()
    End Sub
    Public Sub do_blksize2()
        If (valsafen.proc_editmode = -1) Then
            do_clearblksizecolor()
            ' 512 is the second step of the doubling series.
            valsafen.block_size = 512
            cmd_blksize2.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blksize3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blksize3.Click
        do_blksize3()
    End Sub
    Public Sub do_blksize3()
        If (valsafen.proc_editmode = -1) Then
            do_clearblksizecolor()
            valsafen.block_size = 1024
            cmd_blksize3.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blksize4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blksize4.Click
        do_blksize4()
    End Sub
    Public Sub do_blksize4()
        If (valsafen.proc_editmode = -1) Then
            do_clearblksizecolor()
            valsafen.block_size = 2048
            cmd_blksize4.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blksize5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blksize5.Click
        do_blksize5()
    End Sub
    Public Sub do_blksize5()
        If (valsafen.proc_editmode = -1) Then
            do_clearblksizecolor()
            ' 4096 is the largest block size offered, and no button goes beyond cmd_blksize5.
            valsafen.block_size = 4096
            cmd_blksize5.BackColor = Color.Aqua
        End If
    End Sub
    ''' <summary>
    ''' Clears all fifteen interval buttons, numbered 0 to 14 to match the blk_interval value each
    ''' one stores.
    ''' </summary>
    Public Sub do_clearblkintvlcolor()
        cmd_blkintvl0.BackColor = Color.PowderBlue
        cmd_blkintvl1.BackColor = Color.PowderBlue
        cmd_blkintvl2.BackColor = Color.PowderBlue
        cmd_blkintvl3.BackColor = Color.PowderBlue
        cmd_blkintvl4.BackColor = Color.PowderBlue
        cmd_blkintvl5.BackColor = Color.PowderBlue
        cmd_blkintvl6.BackColor = Color.PowderBlue
        cmd_blkintvl7.BackColor = Color.PowderBlue
        cmd_blkintvl8.BackColor = Color.PowderBlue
        cmd_blkintvl9.BackColor = Color.PowderBlue
        cmd_blkintvl10.BackColor = Color.PowderBlue
        cmd_blkintvl11.BackColor = Color.PowderBlue
        cmd_blkintvl12.BackColor = Color.PowderBlue
        cmd_blkintvl13.BackColor = Color.PowderBlue
        cmd_blkintvl14.BackColor = Color.PowderBlue
    End Sub
    Private Sub cmd_blkintvl0_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl0.Click
        do_blkintvl0()
    End Sub
    Public Sub do_blkintvl0()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            ' blk_interval holds the button index itself, from 0 to 14.
            valsafen.blk_interval = 0
            ' block_interval_real is derived from the new blk_interval by
            ' valsafen.do_calcblockintervalreal, so it has to be computed after the index is
            ' stored. Reordering these two lines would derive it from the previous index.
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl0.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl1.Click
        do_blkintvl1()
    End Sub
    Public Sub do_blkintvl1()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 1
            ' Same two-step update as do_blkintvl0: store index 1, then recompute
            ' block_interval_real from it.
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl1.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl2.Click
        do_blkintvl2()
    End Sub
    Public Sub do_blkintvl2()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 2
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl2.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl3.Click
        do_blkintvl3()
    End Sub
    Public Sub do_blkintvl3()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 3
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl3.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl4.Click
        do_blkintvl4()
    End Sub
    Public Sub do_blkintvl4()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 4
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl4.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl5.Click
        do_blkintvl5()
    End Sub
    Public Sub do_blkintvl5()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 5
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl5.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl6.Click
        do_blkintvl6()
    End Sub
    Public Sub do_blkintvl6()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 6
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl6.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl7.Click
        do_blkintvl7()
    End Sub
    Public Sub do_blkintvl7()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 7
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl7.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl8.Click
        do_blkintvl8()
    End Sub
    Public Sub do_blkintvl8()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 8
            ' Index 8 follows the same sequence. The highlight comes last, after both stored
            ' values are updated.
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl8.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl9.Click
        do_blkintvl9()
    End Sub
    Public Sub do_blkintvl9()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 9
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl9.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl10.Click
        do_blkintvl10()
    End Sub
    Public Sub do_blkintvl10()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 10
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl10.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl11.Click
        do_blkintvl11()
    End Sub
    Public Sub do_blkintvl11()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 11
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl11.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl12.Click
        do_blkintvl12()
    End Sub
    Public Sub do_blkintvl12()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 12
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl12.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl13.Click
        do_blkintvl13()
    End Sub
    Public Sub do_blkintvl13()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 13
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl13.BackColor = Color.Aqua
        End If
    End Sub
    Private Sub cmd_blkintvl14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_blkintvl14.Click
        do_blkintvl14()
    End Sub
    Public Sub do_blkintvl14()
        If (valsafen.proc_editmode = -1) Then
            do_clearblkintvlcolor()
            valsafen.blk_interval = 14
            ' Index 14 is the highest interval on this page.
            valsafen.block_interval_real = valsafen.do_calcblockintervalreal(valsafen.blk_interval)
            cmd_blkintvl14.BackColor = Color.Aqua
        End If
    End Sub
    ''' <summary>
    ''' Clears all sixteen sample-rate buttons, cmd_srate1 to cmd_srate16.
    ''' </summary>
    Public Sub do_clearsratecolor()
        cmd_srate1.BackColor = Color.PowderBlue
        cmd_srate2.BackColor = Color.PowderBlue
        cmd_srate3.BackColor = Color.PowderBlue
        cmd_srate4.BackColor = Color.PowderBlue
        cmd_srate5.BackColor = Color.PowderBlue
        cmd_srate6.BackColor = Color.PowderBlue
        cmd_srate7.BackColor = Color.PowderBlue
        cmd_srate8.BackColor = Color.PowderBlue
        cmd_srate9.BackColor = Color.PowderBlue
        cmd_srate10.BackColor = Color.PowderBlue
        cmd_srate11.BackColor = Color.PowderBlue
        cmd_srate12.BackColor = Color.PowderBlue
        cmd_srate13.BackColor = Color.PowderBlue
        cmd_srate14.BackColor = Color.PowderBlue
        cmd_srate15.BackColor = Color.PowderBlue
        cmd_srate16.BackColor = Color.PowderBlue
    End Sub
    Private Sub cmd_srate1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate1.Click
        do_srate1()
    End Sub
    Public Sub do_srate1()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            ' srate is a button index running from 1 to 16, starting at the largest setting, while
            ' srate_freq holds the matching numeric rate. Both are written on every press, so they
            ' always describe the same choice.
            valsafen.srate = 1 ' 100K
            cmd_srate1.BackColor = Color.Aqua
            valsafen.srate_freq = 100000
        End If
    End Sub
    Private Sub cmd_srate2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate2.Click
        do_srate2()
    End Sub
    Public Sub do_srate2()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 2 ' 50K
            cmd_srate2.BackColor = Color.Aqua
            ' The ratios between steps vary: 100000 to 50000 halves, but 50000 to 40000 is four
            ' fifths. The frequency therefore cannot be worked out from srate by a formula, and
            ' code that needs the number has to read srate_freq.
            valsafen.srate_freq = 50000
        End If
    End Sub
    Private Sub cmd_srate3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate3.Click
        do_srate3()
    End Sub
    Public Sub do_srate3()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 3 ' 40K
            cmd_srate3.BackColor = Color.Aqua
            valsafen.srate_freq = 40000
        End If
    End Sub
    Private Sub cmd_srate4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate4.Click
        do_srate4()
    End Sub
    Public Sub do_srate4()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 4 ' 20K
            cmd_srate4.BackColor = Color.Aqua
            valsafen.srate_freq = 20000
        End If
    End Sub
    Private Sub cmd_srate5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate5.Click
        do_srate5()
    End Sub
    Public Sub do_srate5()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 5 ' 10K
            cmd_srate5.BackColor = Color.Aqua
            valsafen.srate_freq = 10000
        End If
    End Sub
    Private Sub cmd_srate6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate6.Click
        do_srate6()
    End Sub
    Public Sub do_srate6()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 6 ' 5K
            cmd_srate6.BackColor = Color.Aqua
            ' Index 6 pairs with 5000. Each index from 1 to 16 has its own fixed number, written
            ' alongside the index.
            valsafen.srate_freq = 5000
        End If
    End Sub
    Private Sub cmd_srate7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate7.Click
        do_srate7()
    End Sub
    Public Sub do_srate7()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 7 ' 2K
            cmd_srate7.BackColor = Color.Aqua
            valsafen.srate_freq = 2000
        End If
    End Sub
    Private Sub cmd_srate8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate8.Click
        do_srate8()
    End Sub
    Public Sub do_srate8()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 8 ' 1K
            cmd_srate8.BackColor = Color.Aqua
            valsafen.srate_freq = 1000
        End If
    End Sub
    Private Sub cmd_srate9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate9.Click
        do_srate9()
    End Sub
    Public Sub do_srate9()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 9 ' 500
            cmd_srate9.BackColor = Color.Aqua
            valsafen.srate_freq = 500
        End If
    End Sub
    Private Sub cmd_srate10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate10.Click
        do_srate10()
    End Sub
    Public Sub do_srate10()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 10 ' 200
            cmd_srate10.BackColor = Color.Aqua
            valsafen.srate_freq = 200
        End If
    End Sub
    Private Sub cmd_srate11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate11.Click
        do_srate11()
    End Sub
    Public Sub do_srate11()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 11 ' 100
            cmd_srate11.BackColor = Color.Aqua
            valsafen.srate_freq = 100
        End If
    End Sub
    Private Sub cmd_srate12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate12.Click
        do_srate12()
    End Sub
    Public Sub do_srate12()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 12 ' 50
            cmd_srate12.BackColor = Color.Aqua
            valsafen.srate_freq = 50
        End If
    End Sub
    Private Sub cmd_srate13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate13.Click
        do_srate13()
    End Sub
    Public Sub do_srate13()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 13 ' 20
            cmd_srate13.BackColor = Color.Aqua
            valsafen.srate_freq = 20
        End If
    End Sub
    Private Sub cmd_srate14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate14.Click
        do_srate14()
    End Sub
    Public Sub do_srate14()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 14 ' 10
            cmd_srate14.BackColor = Color.Aqua
            valsafen.srate_freq = 10
        End If
    End Sub
    Private Sub cmd_srate15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate15.Click
        do_srate15()
    End Sub
    Public Sub do_srate15()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 15 ' 5
            cmd_srate15.BackColor = Color.Aqua
            valsafen.srate_freq = 5
        End If
    End Sub
    Private Sub cmd_srate16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_srate16.Click
        do_srate16()
    End Sub
    Public Sub do_srate16()
        If (valsafen.proc_editmode = -1) Then
            do_clearsratecolor()
            valsafen.srate = 16 ' 1
            cmd_srate16.BackColor = Color.Aqua
            ' Index 16 is the smallest setting, with srate_freq equal to 1.
            valsafen.srate_freq = 1
        End If
    End Sub
    ''' <summary>
    ''' Resets the same ten trigger buttons as do_change_trigcolors below.
    ''' </summary>
    Public Sub cleartrigchancolor()
        cmd_trig0.BackColor = Color.PowderBlue
        cmd_trig1.BackColor = Color.PowderBlue
        cmd_trig2.BackColor = Color.PowderBlue
        cmd_trig3.BackColor = Color.PowderBlue
        cmd_trig4.BackColor = Color.PowderBlue
        cmd_trig5.BackColor = Color.PowderBlue
        cmd_trig6.BackColor = Color.PowderBlue
        cmd_trig7.BackColor = Color.PowderBlue
        cmd_trig8.BackColor = Color.PowderBlue
        cmd_trig9.BackColor = Color.PowderBlue
    End Sub
    Private Sub cmd_trig0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig0.Click
        do_trig0()
    End Sub
    ''' <summary>
    ''' Every trigger setter follows the same order. If the chosen channel differs from
    ''' valsafen.trig_chan, it resets both levels through do_inittlev, stores the new channel, sets
    ''' the first-level controls and relabels. It then always recolours the group and sets the
    ''' second-level controls.
    ''' </summary>
    Public Sub do_trig0()
        If (valsafen.proc_editmode = -1) Then
            ' Pressing the current trigger again keeps its levels. Only a change of channel zeroes
            ' them.
            If (valsafen.trig_chan <> 0) Then
                do_inittlev()
                valsafen.trig_chan = 0
                ' trig_chan 0 disables the first-level controls, so no level can be stepped from
                ' the buttons for this choice. The label is still set to "Trigger".
                do_tlev1(0)
                lbl_settriglev1.Text = "Trigger"
            End If
            ' do_change_trigcolors runs even when the channel did not change, so pressing the
            ' current trigger again only refreshes its highlight and the second-level enabled
            ' state.
            do_change_trigcolors()
            cmd_trig0.BackColor = Color.Aqua
            ' The second-level controls are disabled here, as they are for every trigger except
            ' cmd_trig1.
            do_tlev2(0)
        End If
    End Sub
    Private Sub cmd_trig1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig1.Click
        do_trig1()
    End Sub
    Public Sub do_trig1()
        If (valsafen.proc_editmode = -1) Then
            ' cmd_trig1 stores trig_chan 10, not 1. The other buttons are shifted: cmd_trigN
            ' stores N - 1 for N from 2 to 9, so cmd_trig4 stores 3.
            If (valsafen.trig_chan <> 10) Then
                do_inittlev()
                valsafen.trig_chan = 10
                ' do_tlev1 is called only on a change of channel, so the enabled state of the
                ' first-level controls follows the last channel change, not the last press.
                do_tlev1(-1)
                lbl_settriglev1.Text = "Trigger Volts (V)"
            End If
            do_change_trigcolors()
            cmd_trig1.BackColor = Color.Aqua
            ' Only this trigger enables the second-level controls, so trig_lev2 can be stepped
            ' from its buttons only after cmd_trig1 is chosen.
            do_tlev2(-1)
        End If
    End Sub
    Private Sub cmd_trig2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig2.Click
        do_trig2()
    End Sub
    Public Sub do_trig2()
        If (valsafen.proc_editmode = -1) Then
            If (valsafen.trig_chan <> 1) Then
                do_inittlev()
                valsafen.trig_chan = 1
                ' trig_chan 1 enables the first-level controls and labels them in volts.
                do_tlev1(-1)
                lbl_settriglev1.Text = "Trigger Volts (V)"
            End If
            do_change_trigcolors()
            cmd_trig2.BackColor = Color.Aqua
            do_tlev2(0)
        End If
    End Sub
    Private Sub cmd_trig3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig3.Click
        do_trig3()
    End Sub
    Public Sub do_trig3()
        If (valsafen.proc_editmode = -1) Then
            If (valsafen.trig_chan <> 2) Then
                do_inittlev()
                valsafen.trig_chan = 2
                do_tlev1(-1)
                ' Trigger channel 2 is labelled in amps.
                lbl_settriglev1.Text = "Trigger Amps (A)"
            End If
            do_change_trigcolors()
            cmd_trig3.BackColor = Color.Aqua
            do_tlev2(0)
        End If
    End Sub
    Private Sub cmd_trig4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig4.Click
        do_trig4()
    End Sub
    Public Sub do_trig4()
        If (valsafen.proc_editmode = -1) Then
            If (valsafen.trig_chan <> 3) Then
                do_inittlev()
                valsafen.trig_chan = 3
                do_tlev1(-1)
                ' Trigger channel 3 is labelled in m/min.
                lbl_settriglev1.Text = "Trig WFS (m/min)"
            End If
            do_change_trigcolors()
            cmd_trig4.BackColor = Color.Aqua
            do_tlev2(0)
        End If
    End Sub
    Private Sub cmd_trig5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig5.Click
        do_trig5()
    End Sub
    Public Sub do_trig5()
        If (valsafen.proc_editmode = -1) Then
            If (valsafen.trig_chan <> 4) Then
                do_inittlev()
                valsafen.trig_chan = 4
                do_tlev1(-1)
                ' For channels 4 to 8, the label only names the channel number, which matches the
                ' stored trig_chan.
                lbl_settriglev1.Text = "Trigger Chan 4"
            End If
            do_change_trigcolors()
            cmd_trig5.BackColor = Color.Aqua
            do_tlev2(0)
        End If
    End Sub
    Private Sub cmd_trig6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig6.Click
        do_trig6()
    End Sub
    Public Sub do_trig6()
        If (valsafen.proc_editmode = -1) Then
            If (valsafen.trig_chan <> 5) Then
                do_inittlev()
                valsafen.trig_chan = 5
                do_tlev1(-1)
                lbl_settriglev1.Text = "Trigger Chan 5"
            End If
            do_change_trigcolors()
            cmd_trig6.BackColor = Color.Aqua
            do_tlev2(0)
        End If
    End Sub
    Private Sub cmd_trig7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig7.Click
        do_trig7()
    End Sub
    Public Sub do_trig7()
        If (valsafen.proc_editmode = -1) Then
            If (valsafen.trig_chan <> 6) Then
                do_inittlev()
                valsafen.trig_chan = 6
                do_tlev1(-1)
                lbl_settriglev1.Text = "Trigger Chan 6"
            End If
            do_change_trigcolors()
            cmd_trig7.BackColor = Color.Aqua
            do_tlev2(0)
        End If
    End Sub

    Private Sub cmd_trig8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig8.Click
        do_trig8()
    End Sub
    Public Sub do_trig8()
        If (valsafen.proc_editmode = -1) Then
            If (valsafen.trig_chan <> 7) Then
                do_inittlev()
                valsafen.trig_chan = 7
                do_tlev1(-1)
                lbl_settriglev1.Text = "Trigger Chan 7"
            End If
            do_change_trigcolors()
            cmd_trig8.BackColor = Color.Aqua
            do_tlev2(0)
        End If
    End Sub
    Private Sub cmd_trig9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trig9.Click
        do_trig9()
    End Sub
    Public Sub do_trig9()
        If (valsafen.proc_editmode = -1) Then
            If (valsafen.trig_chan <> 8) Then
                do_inittlev()
                valsafen.trig_chan = 8
                ' cmd_trig9 is the last button and stores trig_chan 8, the highest index that
                ' do_tchgain maps to its own gain.
                do_tlev1(-1)
                lbl_settriglev1.Text = "Trigger Chan 8"
            End If
            do_change_trigcolors()
            cmd_trig9.BackColor = Color.Aqua
            do_tlev2(0)
        End If
    End Sub
    ''' <summary>
    ''' Zeroes both step counters and both scaled levels, then shows the zeroed levels. The trigger
    ''' setters call it only when the channel changes, so a level scaled by one channel's gain is
    ''' not carried over to another.
    ''' </summary>
    Public Sub do_inittlev()
        valsafen.tlev1 = 0
        valsafen.tlev2 = 0
        valsafen.trig_lev1 = 0.0
        valsafen.trig_lev2 = 0.0
        ' Assigning a Double to Text relies on implicit conversion, so the label shows the number
        ' in its default string form, for example "0".
        lbl_trigch1set.Text = valsafen.trig_lev1
        lbl_trigch2set.Text = valsafen.trig_lev2
    End Sub
    Public Sub do_change_trigcolors()
        cmd_trig0.BackColor = Color.PowderBlue
        cmd_trig1.BackColor = Color.PowderBlue
        cmd_trig2.BackColor = Color.PowderBlue
        cmd_trig3.BackColor = Color.PowderBlue
        cmd_trig4.BackColor = Color.PowderBlue
        cmd_trig5.BackColor = Color.PowderBlue
        cmd_trig6.BackColor = Color.PowderBlue
        cmd_trig7.BackColor = Color.PowderBlue
        cmd_trig8.BackColor = Color.PowderBlue
        cmd_trig9.BackColor = Color.PowderBlue
    End Sub
    ''' <summary>
    ''' flg -1 enables the four first-level controls. Any other value, including 0, disables them.
    ''' </summary>
    Public Sub do_tlev1(ByVal flg As Integer)
        If (flg = -1) Then
            lbl_settriglev1.Enabled = True
            cmd_trigch1dn.Enabled = True
            lbl_trigch1set.Enabled = True
            cmd_trigch1up.Enabled = True
        Else
            lbl_settriglev1.Enabled = False
            cmd_trigch1dn.Enabled = False
            lbl_trigch1set.Enabled = False
            cmd_trigch1up.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same convention for the second-level controls: only -1 enables them.
    ''' </summary>
    Public Sub do_tlev2(ByVal flg As Integer)
        If (flg = -1) Then
            lbl_settriglev2.Enabled = True
            cmd_trigch2dn.Enabled = True
            lbl_trigch2set.Enabled = True
            cmd_trigch2up.Enabled = True
        Else
            lbl_settriglev2.Enabled = False
            cmd_trigch2dn.Enabled = False
            lbl_trigch2set.Enabled = False
            cmd_trigch2up.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Maps valsafen.trig_chan to the valsafen.chan_gain index that scales the first level.
    ''' Channels 0, 1 and 10 all use chan_gain(1), and 2 to 8 use the index equal to the channel. A
    ''' trig_chan with no case, such as 9, leaves chan_gn at its previous value.
    ''' </summary>
    Public Sub do_tchgain()
        Select Case valsafen.trig_chan
            Case 0
                chan_gn = valsafen.chan_gain(1)
            Case 1
                chan_gn = valsafen.chan_gain(1)
            Case 2
                chan_gn = valsafen.chan_gain(2)
            Case 3
                chan_gn = valsafen.chan_gain(3)
            Case 4
                chan_gn = valsafen.chan_gain(4)
            Case 5
                chan_gn = valsafen.chan_gain(5)
            Case 6
                chan_gn = valsafen.chan_gain(6)
            Case 7
                chan_gn = valsafen.chan_gain(7)
            Case 8
                chan_gn = valsafen.chan_gain(8)
            ' Case 10 is cmd_trig1's channel and shares chan_gain(1) with channels 0 and 1.
            Case 10
                chan_gn = valsafen.chan_gain(1)
        End Select
    End Sub
    Private Sub cmd_trigch1dn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trigch1dn.Click
        do_trigch1dn()
    End Sub
    Public Sub do_trigch1dn()
        If (valsafen.proc_editmode = -1) Then
            ' The decrement comes before the clamp, so pressing down at 0 leaves tlev1 at 0 rather
            ' than -1.
            valsafen.tlev1 = valsafen.tlev1 - 1
            If (valsafen.tlev1 < 0) Then valsafen.tlev1 = 0
            ' chan_gn has to be refreshed before the multiply, because a second-level handler may
            ' have left chan_gain(2) in it.
            do_tchgain()
            ' trig_lev1 is a fraction of the channel gain in 1% steps. For example, tlev1 = 25
            ' with a gain of 10 gives 25 / 100.0 * 10 = 2.5.
            valsafen.trig_lev1 = valsafen.tlev1 / 100.0 * chan_gn
            ' Only the scaled level is shown. The step count tlev1 is never displayed on this
            ' page.
            lbl_trigch1set.Text = valsafen.trig_lev1
        End If
    End Sub
    Private Sub cmd_trigch1up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trigch1up.Click
        do_trigch1up()
    End Sub
    Public Sub do_trigch1up()
        If (valsafen.proc_editmode = -1) Then
            valsafen.tlev1 = valsafen.tlev1 + 1
            ' Clamped at 100, so the highest level equals the full gain: 100 / 100.0 * gain.
            If (valsafen.tlev1 > 100) Then valsafen.tlev1 = 100
            do_tchgain()
            valsafen.trig_lev1 = valsafen.tlev1 / 100.0 * chan_gn
            lbl_trigch1set.Text = valsafen.trig_lev1
        End If
    End Sub
    Private Sub cmd_trigch2dn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trigch2dn.Click
        do_trigch2dn()
    End Sub
    Public Sub do_trigch2dn()
        If (valsafen.proc_editmode = -1) Then
            valsafen.tlev2 = valsafen.tlev2 - 1
            If (valsafen.tlev2 < 0) Then valsafen.tlev2 = 0
            ' The second level always scales by chan_gain(2), whatever trig_chan is, and this line
            ' overwrites the shared chan_gn.
            chan_gn = valsafen.chan_gain(2)
            valsafen.trig_lev2 = valsafen.tlev2 / 100.0 * chan_gn
            lbl_trigch2set.Text = valsafen.trig_lev2
        End If
    End Sub
    Private Sub cmd_trigch2up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trigch2up.Click
        do_trigch2up()
    End Sub
    Public Sub do_trigch2up()
        If (valsafen.proc_editmode = -1) Then
            valsafen.tlev2 = valsafen.tlev2 + 1
            ' The clamp allows at most 100 steps, so trig_lev2 runs from 0 to chan_gain(2). For
            ' example, tlev2 = 50 with a gain of 20 gives 10.
            If (valsafen.tlev2 > 100) Then valsafen.tlev2 = 100
            chan_gn = valsafen.chan_gain(2)
            valsafen.trig_lev2 = valsafen.tlev2 / 100.0 * chan_gn
            lbl_trigch2set.Text = valsafen.trig_lev2
        End If
    End Sub
    Private Sub cmd_trigdelup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trigdelup.Click
        do_trigdelup()
    End Sub
    Public Sub do_trigdelup()
        If (valsafen.proc_editmode = -1) Then
            ' trig_del counts tenths. Clamped to 0 to 100, it maps to a trig_delay of 0.0 to 10.0
            ' in steps of 0.1; for example, 37 gives 3.7.
            valsafen.trig_del = valsafen.trig_del + 1
            If (valsafen.trig_del > 100) Then valsafen.trig_del = 100
            ' The label is computed from the same expression as trig_delay, so the displayed value
            ' and the stored value agree.
            lbl_trigdel.Text = (valsafen.trig_del / 10.0)
            ' trig_delay holds the scaled value and trig_del the step count. Both are updated on
            ' each accepted press.
            valsafen.trig_delay = valsafen.trig_del / 10.0
        End If
    End Sub
    Private Sub cmd_trigdeldn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_trigdeldn.Click
        do_trigdeldn()
    End Sub
    Public Sub do_trigdeldn()
        If (valsafen.proc_editmode = -1) Then
            valsafen.trig_del = valsafen.trig_del - 1
            ' The clamp after the decrement keeps the delay from going below zero, so pressing
            ' down at 0 keeps 0.
            If (valsafen.trig_del < 0) Then valsafen.trig_del = 0
            lbl_trigdel.Text = (valsafen.trig_del / 10.0)
            ' Same scaling as do_trigdelup: one step down from 37 stores 36 and a delay of 3.6.
            valsafen.trig_delay = valsafen.trig_del / 10.0
        End If
    End Sub

End Class
