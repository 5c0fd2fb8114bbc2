' Runs the configuration screen for a logging procedure: starting a new procedure, entering its
' name and details, choosing a welding process and the logging channels, and handing control back
' to the main form. Most of the working state is kept in variables rather than on the controls.
' proc_editmode gates every selection routine, so the process buttons, channel toggles and presets
' only act while it is -1. A new procedure goes through do_newproc (confirm, disk check, unlock,
' reset, enable editing) and then do_newprocdone (name check, lock, do_clearmems), and
' do_setupdone starts monitoring on the main form. Saved defaults are read by do_loaddefaultconfig
' and pushed into this form and the alarm, channel and advanced forms by do_updateconfig, which
' drives the toggle routines by inverting values first.
Imports System.IO

Public Class frm_configure1
    Inherits System.Windows.Forms.Form
#Region "** MAIN CONFIGURATION MENU ********************************************"

    Private Sub cmd_newproc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Every load leaves editing off, so the process and channel buttons ignore clicks until a
    ''' routine sets proc_editmode to -1. The first-time hook runs only once because do_initconfig
    ''' clears firsttimein.
    ''' </summary>
    Private Sub frm_valsafenconfig1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        proc_editmode = 0

        If firsttimein Then do_initconfig()

    End Sub

    Private Sub group_configopts_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles group_configopts.Enter

    End Sub

    ''' <summary>
    ''' Hides this menu and shows the alarm form. DoEvents lets the hide be processed before the
    ''' other form appears.
    ''' </summary>
    Private Sub cmd_setalarms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_setalarms.Click

        Me.Visible = False
        Application.DoEvents()
        form_setalarms.Visible = True

    End Sub

    Private Sub cmd_configchans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_configchans.Click

        Me.Visible = False
        form_configchans.Visible = True

    End Sub

    Private Sub cmd_setupdone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_setupdone.Click

        Call do_setupdone()

    End Sub
    ''' <summary>
    ''' Leaves configuration and starts monitoring on the main form. It puts the labels back to
    ''' their plain wording and makes the four detail boxes read-only. It then resets the block
    ''' counter and the longest-arc value, sets menu_return to 1, and starts the main clock with the
    ''' display chosen by save_option.
    ''' </summary>
    Public Sub do_setupdone()

        lbl_procname.Text = "PROCEDURE NAME:  "

        lbl_operatorname.Text = "OPERATOR NAME:  "

        lbl_data3.Text = "REFERENCE NO. "

        lbl_data4.Text = "DESCRIPTION: "

        txt_procname.ReadOnly = True
        txt_operatorname.ReadOnly = True
        txt_data3.ReadOnly = True
        txt_data4.ReadOnly = True

        cmd_newproc.Visible = True

        block_count = 0
        arc_durationmax = 0

        menu_return = 1

        ' Both branches enable the clock before drawing and differ only in the display routine.
        ' For example, save_option = 1 calls do_digital1, while 2 or 3 call do_waveform.
        If save_option > 1 Then
            form_main.timer_clock.Enabled = True
            form_main.do_waveform()

        Else
            form_main.timer_clock.Enabled = True
            form_main.do_digital1()

        End If

        ' DoEvents lets the chosen display draw before the main form is made visible and this one
        ' is hidden.
        Application.DoEvents()

        form_main.Visible = True

        Me.Hide()

        ' MONITOR MODE NEEDS FASTER TIMER

        form_main.timer_clock.Interval = 1000

        form_main.timer_clock.Enabled = True

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Wipes the per-procedure results before logging starts. ReDim without Preserve replaces each
    ''' array with a new zero-filled one. Bounds of (8, 1) give rows 0 to 8, each with slots 0 and
    ''' 1. The loops below cover onesec_buffer and the per-channel totals, which keep their size.
    ''' do_newprocdone calls this once the name has been accepted.
    ''' </summary>
    Public Sub do_clearmems()
        Dim xx As Integer
        Dim yy As Integer

        ReDim arc_duration(1)
        ReDim arc_duration_real(1)

        ReDim mean_arc(8, 1)
        ReDim rms_arc(8, 1)
        ReDim failures_red(8, 1)
        ReDim failures_orange(8, 1)

        ReDim mean_arcpklev(8, 1)
        ReDim mean_arcbklev(8, 1)
        ReDim mean_arcpktime(8, 1)
        ReDim mean_arcbktime(8, 1)

        ' The transient store is sized by the save option. With save_option above 0 it holds 256
        ' blocks by 8 channels by block_size + 1 samples, for example 256 x 8 x 1025 entries when
        ' block_size is 1024. With saving off, a minimal array is kept.
        If save_option > 0 Then
            ReDim trans_databuffers(255, 7, block_size)
            For xx = 0 To 255

                For yy = 0 To 7
                    Dim x As Integer
                    For x = 0 To block_size - 1
                        trans_databuffers(xx, yy, x) = 0
                    Next x
                Next yy

            Next xx
        Else
            ReDim trans_databuffers(255, 7, 1)
        End If

        arc_duration_real(0) = 0
        arc_duration_real(1) = 0

        duration = 0
        Call form_main.display_arcduration()

        ' Channels are indexed 0 to 7 here. Each channel's 4096-entry row of onesec_buffer is
        ' cleared together with its alarm flag, its running statistics and its failure totals.
        For yy = 0 To 7
            For xx = 0 To 4095
                onesec_buffer(yy, xx) = 0
            Next xx

            alarm_chan(yy) = 0
            mean_proc(yy) = 0
            rms_proc(yy) = 0
            pklev_proc(yy) = 0
            bklev_proc(yy) = 0
            pktime_proc(yy) = 0
            bktime_proc(yy) = 0

            total_failures_red(yy) = 0
            total_failures_orange(yy) = 0
        Next yy

        allfailures_red = 0
        allfailures_orange = 0

        ' Refreshes the channel headings on the main form and writes the current procedure name
        ' into both main-form titles, so a newly accepted name appears as soon as memory is
        ' cleared.
        do_showchannames()

        form_main.lbl_mainheading.Text = "PELREVEX 4000 MAIN LOGGING MENU: " & procedure_name
        form_main.lbl_graphtitle.Text = "STANDARD TRANSIENT WAVEFORMS:" & procedure_name

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Copies the eight channel names into the main form's column headings. do_updateconfig also
    ''' calls this after loading saved names.
    ''' </summary>
    Public Sub do_showchannames()
        form_main.lbl_ch1h.Text = chan_name1
        form_main.lbl_ch2h.Text = chan_name2
        form_main.lbl_ch3h.Text = chan_name3
        form_main.lbl_ch4h.Text = chan_name4
        form_main.lbl_ch5h.Text = chan_name5
        form_main.lbl_ch6h.Text = chan_name6
        form_main.lbl_ch7h.Text = chan_name7
        form_main.lbl_ch8h.Text = chan_name8
    End Sub

    Private Sub cmd_advanced_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_advanced.Click

        Me.Visible = False
        form_advancedconfig.Visible = True

    End Sub

    ''' <summary>
    ''' Starts a new procedure in steps. It confirms the loss of data unless proc_done is non-zero,
    ''' checks disk space, opens the detail fields for editing, unlocks the channel settings, and
    ''' resets every counter, buffer and name. It ends with proc_editmode = -1 and focus on the name
    ''' box. do_newprocdone is the matching step that validates the name and locks things again. A
    ''' No, a Cancel or a low-space result leaves the stored data untouched.
    ''' </summary>
    Public Sub do_newproc()

        Dim s As String
        Dim flag As Short
        Dim spaceflag As Short
        Dim x As Integer
        Dim xx, yy As Integer

        ' flag and spaceflag use -1 for yes and 0 for no, the same convention as the other flags
        ' in this form.
        flag = 0
        spaceflag = 0

        ' IF A PROCEDURE IS ALREADY DONE SKIP THIS

        If proc_done = 0 Then

            'IN CASE PROCEDURE IS NOT ALREADY SELECTED - INC WHEN LOADING A PROC.

            ' CHECK IF USER REALLY WANTS TO ERASE A PROCEDURE IS IN MEMORY

            s = "ARE YOU SURE YOU WANT TO START A NEW PROCEDURE ?" & Chr(13) & "(ALL PREVIOUS DATA WILL BE LOST)"

            ' Style 3 shows Yes, No and Cancel. Only Yes (6) goes ahead, so No and Cancel both
            ' leave the current procedure as it is.
            x = MsgBox(s, 3, "PELREVEX 4000 V1.1 Configuration")

            If x = 6 Then flag = -1

        Else
            ' With proc_done non-zero the question is skipped and the reset goes ahead directly.
            flag = -1

        End If

        If flag = -1 Then

            'put msg about checking space
            lbl_message.Text = "CHECKING LOCAL DISK SPACE, PLEASE WAIT.."
            ' The options group is hidden and the keyboard button shown before the check. DoEvents
            ' lets the message paint before the disk query runs.
            lbl_message.Visible = True

            group_configopts.Visible = False
            cmd_keybd.Visible = True

            Application.DoEvents()

            ' A return of 0 means low space. The warning uses an OK-only box, which returns 1, so
            ' the options group comes back with spaceflag still 0 and the routine ends without any
            ' reset.
            If do_checkspaceOK() = 0 Then
                'not enough disk space

                'put msg
                s = "DATA STORAGE SPACE ON THE LOCAL DRIVE IS GETTING LOW !" & Chr(13) & "PLEASE GO TO DATA MANAGEMENT (ANALYSIS MENU) TO BACK UP/DELETE SOME DATA"
                x = MsgBox(s, 0, "PELREVEX 4000 V1.1 Configuration")

                If x = 1 Then

                    group_configopts.Visible = True
                    cmd_keybd.Visible = False
                    spaceflag = 0

                End If

            Else
                spaceflag = -1

            End If


            ' Reached only when space is sufficient. From here the form switches to entry mode:
            ' new-procedure labels, editable fields, and the done and advanced buttons in place of
            ' the new-procedure button.
            If spaceflag = -1 Then

                ' FILE SPACE IS OK - PROCEED - MOVE TO NEW PROCEDURE CONFIGURE MODE

                lbl_message.Text = "PLEASE CONFIGURE NEW PROCEDURE INFORMATION AND SETTINGS"
                lbl_message.Visible = True

                lbl_procname.Text = "NEW PROCEDURE NAME:  "

                lbl_operatorname.Text = "NEW OPERATOR NAME  "

                lbl_data3.Text = "NEW REFERENCE NO.:"

                lbl_data4.Text = "NEW DESCRIPTION:"

                txt_procname.ReadOnly = False
                txt_operatorname.ReadOnly = False
                txt_data3.ReadOnly = False
                txt_data4.ReadOnly = False

                final_comment = ""

                cmd_newproc.Visible = False

                cmd_newprocdone.Visible = True
                cmd_newprocadvanced.Visible = True

                group_configopts.Visible = False
                cmd_keybd.Visible = True

                ' The channel name, gain and offset boxes on the channel form become editable only
                ' for a new procedure. lock_gains in do_newprocdone reverses this.
                Call unlock_gains()

                'clean up mem

                ReDim arc_duration(1)
                ReDim arc_duration_real(1)
                ' ReDim discards every stored result and gives fresh arrays. With bounds (8, 1),
                ' each channel row 1 to 8 has slots 0 and 1. The loop below then zeroes slot 0 for
                ' channels 1 to 8, together with the per-channel totals.
                ReDim mean_data(8, 1)
                ReDim mean_pklev(8, 1)
                ReDim mean_bklev(8, 1)
                ReDim mean_pktime(8, 1)
                ReDim mean_bktime(8, 1)
                ReDim mean_arc(8, 1)
                ReDim mean_arcpklev(8, 1)
                ReDim mean_arcbklev(8, 1)
                ReDim mean_arcpktime(8, 1)
                ReDim mean_arcbktime(8, 1)
                ReDim failures_red(8, 1)
                ReDim failures_orange(8, 1)
                ReDim failures_redarc(1)
                ReDim failures_orangearc(1)

                For x = 1 To 8

                    mean_data(x, 0) = 0
                    mean_pklev(x, 0) = 0
                    mean_bklev(x, 0) = 0
                    mean_pktime(x, 0) = 0
                    mean_bktime(x, 0) = 0

                    mean_arc(x, 0) = 0
                    mean_arcpklev(x, 0) = 0
                    mean_arcbklev(x, 0) = 0
                    mean_arcpktime(x, 0) = 0
                    mean_arcbktime(x, 0) = 0

                    failures_red(x, 0) = 0
                    failures_orange(x, 0) = 0

                    total_failures_red(x) = 0
                    total_failures_orange(x) = 0

                Next x

                ' trans_buffers is cleared for 10 blocks by 8 channels by 4096 samples, 327,680
                ' entries in all.
                For xx = 0 To 9

                    For yy = 0 To 7

                        For x = 0 To 4095

                            trans_buffers(xx, yy, x) = 0

                        Next x

                        onesec_buffer(yy, x) = 0

                    Next yy

                Next xx

                allfailures_red = 0
                allfailures_orange = 0

                arc_duration(0) = 0
                arc_duration_real(0) = 0

                heat_input = 0
                weld_length = 1 'MUST BE INITIALISED TO NON ZERO !!

                arc_count = 0
                sec_count = 0
                block_count = 0

                ' proc_done goes back to 0, so the next call to do_newproc asks for confirmation
                ' again before wiping anything.
                proc_done = 0

                ' Names are cleared both in the variables and in the text boxes. The LostFocus
                ' handlers copy box to variable, so clearing only one side would let old text
                ' return.
                procedure_name = ""
                operator_name = ""
                refno_str = ""
                description_str = ""

                txt_procname.Text = ""
                txt_operatorname.Text = ""
                txt_data3.Text = ""
                txt_data4.Text = ""

                ' Edit mode is set last, so the process and channel buttons stay inert until
                ' everything above is reset. Focusing the name box also sets edit_type to 0
                ' through its GotFocus handler.
                proc_editmode = -1 ' ENABLE EDITING

                txt_procname.Focus()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns -1 when the free space reported for drive C: is at least 120000000, and 0 below
    ''' that, in whatever unit form_filemanagement.GetDiskSpace returns. form_configure is disabled
    ''' during the query, so it takes no input while the check runs.
    ''' </summary>
    Public Function do_checkspaceOK() As Integer

        Dim x As Object
        Dim ddrive As String

        form_configure.Enabled = False

        ddrive = "C:"

        x = form_filemanagement.GetDiskSpace(ddrive)

        ' The result is converted through its text form, so GetDiskSpace must return something
        ' CLng can parse. For example, 119999999 gives 0 and 120000000 gives -1.
        If CLng(x.ToString) < 120000000 Then

            'low space - return zero
            do_checkspaceOK = 0

        Else

            do_checkspaceOK = -1

        End If

        form_configure.Enabled = True

    End Function

    Private Sub cmd_newproc_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_newproc.Click

        do_newproc()

    End Sub

    ''' <summary>
    ''' Each detail box records its index in edit_type when focused: 0 name, 1 operator, 2
    ''' reference, 3 description. do_editprocdata uses it to choose which box the on-screen keyboard
    ''' edits and where to place it. Indigo marks the active box.
    ''' </summary>
    Private Sub txt_procname_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_procname.GotFocus

        edit_type = 0
        txt_procname.BackColor = Color.Indigo

    End Sub

    ''' <summary>
    ''' Leaving the box copies its text into procedure_name. This is how typed or keyboard-entered
    ''' text reaches the variable. Blue restores the normal colour.
    ''' </summary>
    Private Sub txt_procname_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_procname.LostFocus

        txt_procname.BackColor = Color.Blue
        procedure_name = txt_procname.Text

    End Sub
    ''' <summary>
    ''' Guarantees a non-empty procedure name before it is used in file names. An empty box becomes
    ''' PROCEDURE1 in both the variable and the box; anything else is taken exactly as typed,
    ''' without trimming.
    ''' </summary>
    Public Sub do_procname()


        If txt_procname.Text = "" Then

            procedure_name = "PROCEDURE1"
            txt_procname.Text = "PROCEDURE1"

        Else

            procedure_name = txt_procname.Text

        End If

    End Sub

    ''' <summary>
    ''' Decides whether the chosen name may be used. Only the .amvstd file is tested. If it exists,
    ''' the user is asked about overwriting, and Yes deletes it plus any of the three companion
    ''' files that are present. Returns -1 to proceed and 0 to keep editing. When the .amvstd file
    ''' is absent, companion files with the same name are neither checked nor removed.
    ''' </summary>
    Public Function do_proccheck() As Integer

        Dim x As Short
        Dim s As String
        Dim fname, finf, ftrans10, ftrans As String

        Call do_procname()

        ' The name goes straight into the path and must be a valid file name; the text box limits
        ' it to 16 characters. For example, PROCEDURE1 gives C:/VALSAFEN/DATA/PROCEDURE1.amvstd.
        fname = "C:/VALSAFEN/DATA/" & procedure_name & ".amvstd"
        finf = "C:/VALSAFEN/DATA/" & procedure_name & ".amvinf"
        ftrans10 = "C:/VALSAFEN/DATA/" & procedure_name & ".amvtr10"
        ftrans = "C:/VALSAFEN/DATA/" & procedure_name & ".amvtrans"

        s = "PROCEDURE NAME: " & procedure_name & Chr(13) & "ALREADY EXISTS !" & Chr(13) & "DO YOU WISH TO OVERWRITE IT ?" & Chr(13) & "ALL PREVIOUS DATA WILL BE LOST)"

        'check if filename exists

        If File.Exists(fname) Then
            'procedure already exists
            'CHECK IF USER REALLY WANTS TO OVERWRITE PROCEDURE

            x = MsgBox(s, 4, "PELREVEX 4000 V1.1 Configuration Menu")

            ' Style 4 shows Yes and No, and 6 is Yes. The files are deleted here, before anything
            ' new is written, so answering Yes loses the old data even if the new procedure is
            ' later abandoned.
            If x = 6 Then
                'YES - PROCEED WITH PROCEDURE
                'CLEAR   Data ELSE EXIT ROUTINE

                Kill(fname)

                If File.Exists(finf) Then Kill(finf)
                If File.Exists(ftrans10) Then Kill(ftrans10)
                If File.Exists(ftrans) Then Kill(ftrans)

                Return -1

            Else

                Return 0

            End If

        Else
            'procedure doesnt exist - proceed
            'RETURN VAL OF -1

            Return -1

        End If

    End Function

    Private Sub txt_operatorname_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_operatorname.GotFocus

        edit_type = 1
        txt_operatorname.BackColor = Color.Indigo

    End Sub

    Private Sub txt_operatorname_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_operatorname.LostFocus

        txt_operatorname.BackColor = Color.Blue
        operator_name = txt_operatorname.Text

    End Sub

    Private Sub txt_data3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_data3.LostFocus

        txt_data3.BackColor = Color.Blue
        refno_str = txt_data3.Text

    End Sub

    Private Sub txt_data3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_data3.GotFocus

        edit_type = 2
        txt_data3.BackColor = Color.Indigo

    End Sub

    Private Sub txt_data4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_data4.LostFocus

        txt_data4.BackColor = Color.Blue
        description_str = txt_data4.Text

    End Sub

    Private Sub txt_data4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_data4.GotFocus

        edit_type = 3
        txt_data4.BackColor = Color.Indigo

    End Sub

    ''' <summary>
    ''' Finishes new-procedure entry. The keyboard is closed first and the buttons it disabled are
    ''' re-enabled, then the name is checked. A refused overwrite returns focus to the name box and
    ''' keeps edit mode on. An accepted name ends edit mode, restores the plain labels and read-only
    ''' boxes, locks the channel settings, and clears memory through do_clearmems.
    ''' </summary>
    Public Sub do_newprocdone()

        Dim x As Integer

        If form_keybd.Visible Then

            form_keybd.Hide()
            group_channels.Enabled = True
            do_wprocenable(True)

        End If

        ' do_proccheck calls do_procname again, so an empty name is defaulted before either the
        ' check or the file names use it.
        Call do_procname()

        x = do_proccheck()

        If x = 0 Then

            txt_procname.Focus()

        Else

            lbl_message.Visible = False
            ' proc_editmode 0 makes the process and channel buttons ignore clicks from here on.
            proc_editmode = 0

            group_configopts.Visible = True
            cmd_keybd.Visible = False

            lbl_procname.Text = "PROCEDURE NAME:  "

            lbl_operatorname.Text = "OPERATOR NAME  "

            lbl_data3.Text = "REFERENCE NO:"

            lbl_data4.Text = "DESCRIPTION:"

            txt_procname.ReadOnly = True
            txt_operatorname.ReadOnly = True
            txt_data3.ReadOnly = True
            txt_data4.ReadOnly = True


            cmd_newprocdone.Visible = False
            cmd_newprocadvanced.Visible = False
            cmd_newproc.Visible = True

            ' lock sensitive data
            lock_gains()


            'NEED TO CLEAR OUT cpu memory

            do_clearmems()

        End If

    End Sub

    Public Sub do_initconfig()

        'init config menu
        firsttimein = False


    End Sub

    ''' <summary>
    ''' Maps the process number to a preset: 1 to 3 and 12 use do_migdefault1, 4 and 5
    ''' do_migdefault2, 6 do_tigdefault1, 7 to 9 do_tigdefault2, 10 do_mmadefault, and 11
    ''' do_subarcdefault. Any other value leaves the settings as they are. The process buttons call
    ''' this only when default_load is 0, so restoring saved settings does not overwrite them with a
    ''' preset.
    ''' </summary>
    Public Sub do_setdefaultproc()

        Select Case welding_proc

            Case 1, 2, 3

                do_migdefault1()

            Case 4, 5

                do_migdefault2()

            Case 6

                do_tigdefault1()

            Case 7, 8, 9

                do_tigdefault2()


            Case 10

                ' MMA

                do_mmadefault()

            Case 11

                'sub arc

                do_subarcdefault()

            Case 12
                'other

                do_migdefault1()


        End Select

    End Sub

    ''' <summary>
    ''' Applies the preset for processes 1 to 3 and 12. The log_chan values are written as the
    ''' opposite of the wanted state, because each do_chN call flips its flag and repaints its
    ''' button. Channels 1 to 3, set to 0, end up on (-1); channels 4 to 8, set to -1, end up off;
    ''' num_chans ends at 3. The flips only happen while proc_editmode is -1, which holds when a
    ''' process button calls this; otherwise the flags would stay inverted.
    ''' </summary>
    Public Sub do_migdefault1()

        'SPRAY MIG
        log_chan1 = 0
        log_chan2 = 0
        log_chan3 = 0
        log_chan4 = -1
        log_chan5 = -1
        log_chan6 = -1
        log_chan7 = -1
        log_chan8 = -1

        do_ch1()
        do_ch2()
        do_ch3()
        do_ch4()
        do_ch5()
        do_ch6()
        do_ch7()
        do_ch8()


        ' Block, interval, sample-rate and trigger settings are chosen through the advanced form's
        ' own routines, so its buttons and variables stay in step. This preset uses sample-rate
        ' choice 5.
        form_advancedconfig.do_saveopt1()
        form_advancedconfig.do_blksize3()
        form_advancedconfig.do_blkintvl0()
        form_advancedconfig.do_srate5()
        form_advancedconfig.do_trig1()
        form_advancedconfig.do_trig1()

        ' The trigger levels and delay are written directly and then passed to the advanced form's
        ' step routines. The starting numbers and the up or down calls are paired, so changing one
        ' without the other shifts the result.
        tlev1 = 4
        tlev2 = 1

        form_advancedconfig.do_trigch1up()
        form_advancedconfig.do_trigch2up()
        trig_del = 1
        form_advancedconfig.do_trigdeldn()

        ' All eight alarms are switched on before the per-channel set calls on the alarm form.
        For i = 1 To 8
            alarms_on(i) = True
        Next i

        form_setalarms.do_ch1alarmset()
        form_setalarms.do_ch2alarmset()
        form_setalarms.do_ch3alarmset()
        form_setalarms.do_ch4alarmset()
        form_setalarms.do_ch5alarmset()
        form_setalarms.do_ch6alarmset()
        form_setalarms.do_ch7alarmset()
        form_setalarms.do_ch8alarmset()

    End Sub
    ''' <summary>
    ''' Preset for processes 4 and 5. It follows the same sequence as do_migdefault1, with channels
    ''' 1 to 3 on, but uses sample-rate choice 4 instead of 5.
    ''' </summary>
    Public Sub do_migdefault2()

        'PULSE MIG
        log_chan1 = 0
        log_chan2 = 0
        log_chan3 = 0
        log_chan4 = -1
        log_chan5 = -1
        log_chan6 = -1
        log_chan7 = -1
        log_chan8 = -1

        do_ch1()
        do_ch2()
        do_ch3()
        do_ch4()
        do_ch5()
        do_ch6()
        do_ch7()
        do_ch8()


        form_advancedconfig.do_saveopt1()
        form_advancedconfig.do_blksize3()
        form_advancedconfig.do_blkintvl0()
        form_advancedconfig.do_srate4()
        form_advancedconfig.do_trig1()
        form_advancedconfig.do_trig1()

        tlev1 = 4
        tlev2 = 1

        form_advancedconfig.do_trigch1up()
        form_advancedconfig.do_trigch2up()
        trig_del = 1
        form_advancedconfig.do_trigdeldn()

        For i = 1 To 8
            alarms_on(i) = True
        Next i

        form_setalarms.do_ch1alarmset()
        form_setalarms.do_ch2alarmset()
        form_setalarms.do_ch3alarmset()
        form_setalarms.do_ch4alarmset()
        form_setalarms.do_ch5alarmset()
        form_setalarms.do_ch6alarmset()
        form_setalarms.do_ch7alarmset()
        form_setalarms.do_ch8alarmset()

    End Sub

    ''' <summary>
    ''' Preset for process 10. Only log_chan1 and log_chan2 start at 0, so after the toggles
    ''' channels 1 and 2 are on and num_chans is 2. Uses sample-rate choice 6.
    ''' </summary>
    Public Sub do_mmadefault()

        'MMA
        log_chan1 = 0
        log_chan2 = 0
        log_chan3 = -1
        log_chan4 = -1
        log_chan5 = -1
        log_chan6 = -1
        log_chan7 = -1
        log_chan8 = -1

        do_ch1()
        do_ch2()
        do_ch3()
        do_ch4()
        do_ch5()
        do_ch6()
        do_ch7()
        do_ch8()


        form_advancedconfig.do_saveopt1()
        form_advancedconfig.do_blksize3()
        form_advancedconfig.do_blkintvl0()
        form_advancedconfig.do_srate6()
        form_advancedconfig.do_trig1()
        form_advancedconfig.do_trig1()

        tlev1 = 4
        tlev2 = 1

        form_advancedconfig.do_trigch1up()
        form_advancedconfig.do_trigch2up()
        trig_del = 1
        form_advancedconfig.do_trigdeldn()

        For i = 1 To 8
            alarms_on(i) = True
        Next i

        form_setalarms.do_ch1alarmset()
        form_setalarms.do_ch2alarmset()
        form_setalarms.do_ch3alarmset()
        form_setalarms.do_ch4alarmset()
        form_setalarms.do_ch5alarmset()
        form_setalarms.do_ch6alarmset()
        form_setalarms.do_ch7alarmset()
        form_setalarms.do_ch8alarmset()

    End Sub
    ''' <summary>
    ''' Preset for process 6. After the toggles channels 1 and 2 are on, with sample-rate choice 4;
    ''' the other settings match the rest of the presets.
    ''' </summary>
    Public Sub do_tigdefault1()

        ' DC TIG
        log_chan1 = 0
        log_chan2 = 0
        log_chan3 = -1
        log_chan4 = -1
        log_chan5 = -1
        log_chan6 = -1
        log_chan7 = -1
        log_chan8 = -1

        do_ch1()
        do_ch2()
        do_ch3()
        do_ch4()
        do_ch5()
        do_ch6()
        do_ch7()
        do_ch8()


        form_advancedconfig.do_saveopt1()
        form_advancedconfig.do_blksize3()
        form_advancedconfig.do_blkintvl0()
        form_advancedconfig.do_srate4()
        form_advancedconfig.do_trig1()
        form_advancedconfig.do_trig1()

        tlev1 = 4
        tlev2 = 1

        form_advancedconfig.do_trigch1up()
        form_advancedconfig.do_trigch2up()
        trig_del = 1
        form_advancedconfig.do_trigdeldn()

        For i = 1 To 8
            alarms_on(i) = True
        Next i

        form_setalarms.do_ch1alarmset()
        form_setalarms.do_ch2alarmset()
        form_setalarms.do_ch3alarmset()
        form_setalarms.do_ch4alarmset()
        form_setalarms.do_ch5alarmset()
        form_setalarms.do_ch6alarmset()
        form_setalarms.do_ch7alarmset()
        form_setalarms.do_ch8alarmset()

    End Sub


    ''' <summary>
    ''' Preset for processes 7 to 9, with channels 1 to 3 on and sample-rate choice 3.
    ''' </summary>
    Public Sub do_tigdefault2()

        'PULSE TIG
        log_chan1 = 0
        log_chan2 = 0
        log_chan3 = 0
        log_chan4 = -1
        log_chan5 = -1
        log_chan6 = -1
        log_chan7 = -1
        log_chan8 = -1

        do_ch1()
        do_ch2()
        do_ch3()
        do_ch4()
        do_ch5()
        do_ch6()
        do_ch7()
        do_ch8()


        form_advancedconfig.do_saveopt1()
        form_advancedconfig.do_blksize3()
        form_advancedconfig.do_blkintvl0()
        form_advancedconfig.do_srate3()
        form_advancedconfig.do_trig1()
        form_advancedconfig.do_trig1()

        tlev1 = 4
        tlev2 = 1

        form_advancedconfig.do_trigch1up()
        form_advancedconfig.do_trigch2up()
        trig_del = 1
        form_advancedconfig.do_trigdeldn()

        For i = 1 To 8
            alarms_on(i) = True
        Next i

        form_setalarms.do_ch1alarmset()
        form_setalarms.do_ch2alarmset()
        form_setalarms.do_ch3alarmset()
        form_setalarms.do_ch4alarmset()
        form_setalarms.do_ch5alarmset()
        form_setalarms.do_ch6alarmset()
        form_setalarms.do_ch7alarmset()
        form_setalarms.do_ch8alarmset()

    End Sub

    ''' <summary>
    ''' Preset for process 11, with channels 1 to 3 on and sample-rate choice 5, the same choices as
    ''' do_migdefault1.
    ''' </summary>
    Public Sub do_subarcdefault()

        'SUB ARC
        log_chan1 = 0
        log_chan2 = 0
        log_chan3 = 0
        log_chan4 = -1
        log_chan5 = -1
        log_chan6 = -1
        log_chan7 = -1
        log_chan8 = -1

        do_ch1()
        do_ch2()
        do_ch3()
        do_ch4()
        do_ch5()
        do_ch6()
        do_ch7()
        do_ch8()


        form_advancedconfig.do_saveopt1()
        form_advancedconfig.do_blksize3()
        form_advancedconfig.do_blkintvl0()
        form_advancedconfig.do_srate5()
        form_advancedconfig.do_trig1()
        form_advancedconfig.do_trig1()

        tlev1 = 4
        tlev2 = 1

        form_advancedconfig.do_trigch1up()
        form_advancedconfig.do_trigch2up()
        trig_del = 1
        form_advancedconfig.do_trigdeldn()

        For i = 1 To 8
            alarms_on(i) = True
        Next i

        form_setalarms.do_ch1alarmset()
        form_setalarms.do_ch2alarmset()
        form_setalarms.do_ch3alarmset()
        form_setalarms.do_ch4alarmset()
        form_setalarms.do_ch5alarmset()
        form_setalarms.do_ch6alarmset()
        form_setalarms.do_ch7alarmset()
        form_setalarms.do_ch8alarmset()

    End Sub

    Private Sub cmd_weldproc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc1.Click

        Call do_weldproc1()

    End Sub

    ''' <summary>
    ''' Selects process 1. All twelve do_weldprocN routines share this shape. They do nothing unless
    ''' proc_editmode is -1. Otherwise they store the process number, its pulsed and AC flags and
    ''' hi_factor, repaint all twelve buttons to the idle colours before highlighting their own, and
    ''' load the matching preset unless default_load is non-zero.
    ''' </summary>
    Public Sub do_weldproc1()

        If proc_editmode = -1 Then


            welding_proc = 1
            process_pulsed = 0
            process_ac = 0
            ' hi_factor is 0.8 for processes 1 to 5, 0.6 for 6 to 9, and 1 for 10 to 12.
            hi_factor = 0.8

            do_change_wproccolors()

            cmd_weldproc1.BackColor = Color.RoyalBlue
            cmd_weldproc1.ForeColor = Color.Azure

            ' do_updateconfig sets default_load to -1 while it replays a saved process, so the
            ' saved channels and settings are not replaced by the preset.
            If default_load = 0 Then do_setdefaultproc()

        End If


    End Sub

    ''' <summary>
    ''' Returns every process button to the idle colours, so exactly one is highlighted after a
    ''' selection.
    ''' </summary>
    Public Sub do_change_wproccolors()

        cmd_weldproc1.BackColor = Color.AliceBlue
        cmd_weldproc1.ForeColor = Color.DarkBlue

        cmd_weldproc2.BackColor = Color.AliceBlue
        cmd_weldproc2.ForeColor = Color.DarkBlue


        cmd_weldproc3.BackColor = Color.AliceBlue
        cmd_weldproc3.ForeColor = Color.DarkBlue


        cmd_weldproc4.BackColor = Color.AliceBlue
        cmd_weldproc4.ForeColor = Color.DarkBlue


        cmd_weldproc5.BackColor = Color.AliceBlue
        cmd_weldproc5.ForeColor = Color.DarkBlue


        cmd_weldproc6.BackColor = Color.AliceBlue
        cmd_weldproc6.ForeColor = Color.DarkBlue


        cmd_weldproc7.BackColor = Color.AliceBlue
        cmd_weldproc7.ForeColor = Color.DarkBlue


        cmd_weldproc8.BackColor = Color.AliceBlue
        cmd_weldproc8.ForeColor = Color.DarkBlue


        cmd_weldproc9.BackColor = Color.AliceBlue
        cmd_weldproc9.ForeColor = Color.DarkBlue

        cmd_weldproc10.BackColor = Color.AliceBlue
        cmd_weldproc10.ForeColor = Color.DarkBlue

        cmd_weldproc11.BackColor = Color.AliceBlue
        cmd_weldproc11.ForeColor = Color.DarkBlue

        cmd_weldproc12.BackColor = Color.AliceBlue
        cmd_weldproc12.ForeColor = Color.DarkBlue

    End Sub

    Private Sub cmd_weldproc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc2.Click

        Call do_weldproc2()

    End Sub

    Public Sub do_weldproc2()

        If proc_editmode = -1 Then


            welding_proc = 2
            process_pulsed = 0
            process_ac = 0
            hi_factor = 0.8

            do_change_wproccolors()

            cmd_weldproc2.BackColor = Color.RoyalBlue
            cmd_weldproc2.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If

    End Sub

    Private Sub cmd_weldproc3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc3.Click

        Call do_weldproc3()
    End Sub

    Public Sub do_weldproc3()

        If proc_editmode = -1 Then


            welding_proc = 3
            process_pulsed = 0
            process_ac = 0
            hi_factor = 0.8

            do_change_wproccolors()

            cmd_weldproc3.BackColor = Color.RoyalBlue
            cmd_weldproc3.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If

    End Sub
    Private Sub cmd_weldproc4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc4.Click

        Call do_weldproc4()

    End Sub

    Public Sub do_weldproc4()

        If proc_editmode = -1 Then

            welding_proc = 4
            ' Processes 4 and 7 are the only ones with process_pulsed -1. Processes 5 and 8 are
            ' the only ones with process_ac -1.
            process_pulsed = -1
            process_ac = 0
            hi_factor = 0.8


            do_change_wproccolors()

            cmd_weldproc4.BackColor = Color.RoyalBlue
            cmd_weldproc4.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If


    End Sub
    Private Sub cmd_weldproc5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc5.Click

        Call do_weldproc5()

    End Sub

    Public Sub do_weldproc5()

        If proc_editmode = -1 Then


            welding_proc = 5
            process_pulsed = 0
            process_ac = -1
            hi_factor = 0.8

            do_change_wproccolors()

            cmd_weldproc5.BackColor = Color.RoyalBlue
            cmd_weldproc5.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If

    End Sub

    Private Sub cmd_weldproc6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc6.Click

        Call do_weldproc6()

    End Sub

    Public Sub do_weldproc6()

        If proc_editmode = -1 Then


            welding_proc = 6
            process_pulsed = 0
            process_ac = 0
            hi_factor = 0.6

            do_change_wproccolors()

            cmd_weldproc6.BackColor = Color.RoyalBlue
            cmd_weldproc6.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If

    End Sub

    Private Sub cmd_weldproc7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc7.Click

        Call do_weldproc7()

    End Sub

    Public Sub do_weldproc7()

        If proc_editmode = -1 Then


            welding_proc = 7
            process_pulsed = -1
            process_ac = 0
            hi_factor = 0.6

            do_change_wproccolors()

            cmd_weldproc7.BackColor = Color.RoyalBlue
            cmd_weldproc7.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If

    End Sub
    Private Sub cmd_weldproc8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc8.Click

        Call do_weldproc8()

    End Sub

    Public Sub do_weldproc8()

        If proc_editmode = -1 Then

            welding_proc = 8
            process_pulsed = 0
            process_ac = -1
            hi_factor = 0.6

            do_change_wproccolors()

            cmd_weldproc8.BackColor = Color.RoyalBlue
            cmd_weldproc8.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If


    End Sub

    Private Sub cmd_weldproc9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc9.Click

        Call do_weldproc9()
    End Sub

    Public Sub do_weldproc9()

        If proc_editmode = -1 Then


            welding_proc = 9
            process_pulsed = 0
            process_ac = 0
            hi_factor = 0.6

            do_change_wproccolors()

            cmd_weldproc9.BackColor = Color.RoyalBlue
            cmd_weldproc9.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If

    End Sub

    Private Sub cmd_weldproc10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc10.Click

        Call do_weldproc10()

    End Sub

    Public Sub do_weldproc10()

        If proc_editmode = -1 Then


            welding_proc = 10
            process_pulsed = 0
            hi_factor = 1
            process_ac = 0
            do_change_wproccolors()

            cmd_weldproc10.BackColor = Color.RoyalBlue
            cmd_weldproc10.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If

    End Sub
    Private Sub cmd_weldproc11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc11.Click

        Call do_weldproc11()

    End Sub

    Public Sub do_weldproc11()

        If proc_editmode = -1 Then


            welding_proc = 11
            process_pulsed = 0
            process_ac = 0
            hi_factor = 1

            do_change_wproccolors()

            cmd_weldproc11.BackColor = Color.RoyalBlue
            cmd_weldproc11.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If


    End Sub

    Private Sub cmd_weldproc12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_weldproc12.Click


        Call do_weldproc12()

    End Sub

    Public Sub do_weldproc12()

        If proc_editmode = -1 Then

            welding_proc = 12
            process_pulsed = 0
            process_ac = 0
            hi_factor = 1

            do_change_wproccolors()

            cmd_weldproc12.BackColor = Color.RoyalBlue
            cmd_weldproc12.ForeColor = Color.Azure

            If default_load = 0 Then do_setdefaultproc()

        End If

    End Sub

    Private Sub cmd_newprocadvanced_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_newprocadvanced.Click

        'cmd_configure2 - display advanced stds

        proc_editmode = -1 ' edit mode - allow vars to be changed - needed for calls to default

        form_advancedconfig.Visible = True
        Me.Visible = False


    End Sub

    ''' <summary>
    ''' Makes the 24 boxes on the channel form editable: 8 names, 8 gains and 8 offsets. do_newproc
    ''' calls it when a new procedure starts.
    ''' </summary>
    Public Sub unlock_gains()

        'UNLOCK ALL VARIABLE GAIN FIELDS FOR EDITIND FROM DEFAULTS - IF FROM NEW PROC MENU !

        form_configchans.txt_chan1.ReadOnly = False
        form_configchans.txt_chan2.ReadOnly = False
        form_configchans.txt_chan3.ReadOnly = False
        form_configchans.txt_chan4.ReadOnly = False
        form_configchans.txt_chan5.ReadOnly = False
        form_configchans.txt_chan6.ReadOnly = False
        form_configchans.txt_chan7.ReadOnly = False
        form_configchans.txt_chan8.ReadOnly = False

        form_configchans.txt_gain1.ReadOnly = False
        form_configchans.txt_gain2.ReadOnly = False
        form_configchans.txt_gain3.ReadOnly = False
        form_configchans.txt_gain4.ReadOnly = False
        form_configchans.txt_gain5.ReadOnly = False
        form_configchans.txt_gain6.ReadOnly = False
        form_configchans.txt_gain7.ReadOnly = False
        form_configchans.txt_gain8.ReadOnly = False

        form_configchans.txt_offset1.ReadOnly = False
        form_configchans.txt_offset2.ReadOnly = False
        form_configchans.txt_offset3.ReadOnly = False
        form_configchans.txt_offset4.ReadOnly = False
        form_configchans.txt_offset5.ReadOnly = False
        form_configchans.txt_offset6.ReadOnly = False
        form_configchans.txt_offset7.ReadOnly = False
        form_configchans.txt_offset8.ReadOnly = False


    End Sub
    Public Sub unlock_alarms()

    End Sub
    ''' <summary>
    ''' Reverses unlock_gains box for box. Keep the two lists identical when adding a channel field.
    ''' </summary>
    Public Sub lock_gains()

        'LOCK ALL VARIABLE GAIN FIELDS FOR EDITIND FROM DEFAULTS - IF FROM NEW PROC MENU !

        form_configchans.txt_chan1.ReadOnly = True
        form_configchans.txt_chan2.ReadOnly = True
        form_configchans.txt_chan3.ReadOnly = True
        form_configchans.txt_chan4.ReadOnly = True
        form_configchans.txt_chan5.ReadOnly = True
        form_configchans.txt_chan6.ReadOnly = True
        form_configchans.txt_chan7.ReadOnly = True
        form_configchans.txt_chan8.ReadOnly = True

        form_configchans.txt_gain1.ReadOnly = True
        form_configchans.txt_gain2.ReadOnly = True
        form_configchans.txt_gain3.ReadOnly = True
        form_configchans.txt_gain4.ReadOnly = True
        form_configchans.txt_gain5.ReadOnly = True
        form_configchans.txt_gain6.ReadOnly = True
        form_configchans.txt_gain7.ReadOnly = True
        form_configchans.txt_gain8.ReadOnly = True

        form_configchans.txt_offset1.ReadOnly = True
        form_configchans.txt_offset2.ReadOnly = True
        form_configchans.txt_offset3.ReadOnly = True
        form_configchans.txt_offset4.ReadOnly = True
        form_configchans.txt_offset5.ReadOnly = True
        form_configchans.txt_offset6.ReadOnly = True
        form_configchans.txt_offset7.ReadOnly = True
        form_configchans.txt_offset8.ReadOnly = True

    End Sub
    Public Sub lock_alarms()

    End Sub
    ''' <summary>
    ''' Closing the window returns to the main form. e.Cancel is left unset, so the close goes
    ''' ahead.
    ''' </summary>
    Private Sub frm_configure1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Me.Visible = False
        form_main.Visible = True

    End Sub

    ''' <summary>
    ''' Recounts the enabled channels from scratch, treating any non-zero log_chan as on. For
    ''' example, flags -1, -1, -1, 0, 0, 0, 0, 0 give num_chans = 3. Each channel toggle calls it,
    ''' so the count follows the buttons.
    ''' </summary>
    Private Sub do_countchans()

        num_chans = 0

        If log_chan1 Then num_chans = num_chans + 1
        If log_chan2 Then num_chans = num_chans + 1
        If log_chan3 Then num_chans = num_chans + 1
        If log_chan4 Then num_chans = num_chans + 1
        If log_chan5 Then num_chans = num_chans + 1
        If log_chan6 Then num_chans = num_chans + 1
        If log_chan7 Then num_chans = num_chans + 1
        If log_chan8 Then num_chans = num_chans + 1

    End Sub

    Private Sub cmd_ch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ch1.Click

        Call do_ch1()

    End Sub

    ''' <summary>
    ''' Flips channel 1 between off (0) and on (-1), repaints its button to match, and recounts the
    ''' channels. Like its seven siblings, it does nothing outside edit mode. Because it toggles
    ''' rather than sets, callers that want a particular state write the opposite value first, as
    ''' the presets and do_updateconfig do.
    ''' </summary>
    Public Sub do_ch1()


        If proc_editmode = -1 Then

            If log_chan1 = 0 Then

                log_chan1 = -1
                cmd_ch1.BackColor = Color.RoyalBlue
                cmd_ch1.ForeColor = Color.Azure
            Else
                log_chan1 = 0
                cmd_ch1.BackColor = Color.AliceBlue
                cmd_ch1.ForeColor = Color.DarkBlue
            End If

            Call do_countchans()

        End If

    End Sub

    Private Sub cmd_ch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ch2.Click

        Call do_ch2()

    End Sub

    Public Sub do_ch2()

        If proc_editmode = -1 Then

            If log_chan2 = 0 Then

                log_chan2 = -1
                cmd_ch2.BackColor = Color.RoyalBlue
                cmd_ch2.ForeColor = Color.Azure
            Else
                log_chan2 = 0
                cmd_ch2.BackColor = Color.AliceBlue
                cmd_ch2.ForeColor = Color.DarkBlue
            End If

            Call do_countchans()

        End If

    End Sub

    Private Sub cmd_ch3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ch3.Click

        Call do_ch3()

    End Sub

    Public Sub do_ch3()

        If proc_editmode = -1 Then

            If log_chan3 = 0 Then

                log_chan3 = -1
                cmd_ch3.BackColor = Color.RoyalBlue
                cmd_ch3.ForeColor = Color.Azure
            Else
                log_chan3 = 0
                cmd_ch3.BackColor = Color.AliceBlue
                cmd_ch3.ForeColor = Color.DarkBlue
            End If

            Call do_countchans()

        End If

    End Sub

    Private Sub cmd_ch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ch4.Click

        Call do_ch4()

    End Sub


    Public Sub do_ch4()

        If proc_editmode = -1 Then

            If log_chan4 = 0 Then

                log_chan4 = -1
                cmd_ch4.BackColor = Color.RoyalBlue
                cmd_ch4.ForeColor = Color.Azure
            Else
                log_chan4 = 0
                cmd_ch4.BackColor = Color.AliceBlue
                cmd_ch4.ForeColor = Color.DarkBlue
            End If

            Call do_countchans()


        End If

    End Sub
    Private Sub cmd_ch5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ch5.Click

        Call do_ch5()

    End Sub

    Public Sub do_ch5()

        If proc_editmode = -1 Then


            If log_chan5 = 0 Then

                log_chan5 = -1
                cmd_ch5.BackColor = Color.RoyalBlue
                cmd_ch5.ForeColor = Color.Azure
            Else
                log_chan5 = 0
                cmd_ch5.BackColor = Color.AliceBlue
                cmd_ch5.ForeColor = Color.DarkBlue
            End If

            Call do_countchans()

        End If

    End Sub
    Private Sub cmd_ch6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ch6.Click

        Call do_ch6()

    End Sub

    Public Sub do_ch6()

        If proc_editmode = -1 Then

            If log_chan6 = 0 Then

                log_chan6 = -1
                cmd_ch6.BackColor = Color.RoyalBlue
                cmd_ch6.ForeColor = Color.Azure
            Else
                log_chan6 = 0
                cmd_ch6.BackColor = Color.AliceBlue
                cmd_ch6.ForeColor = Color.DarkBlue
            End If

            Call do_countchans()

        End If

    End Sub

    Private Sub cmd_ch7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ch7.Click

        Call do_ch7()

    End Sub

    Public Sub do_ch7()

        If proc_editmode = -1 Then

            If log_chan7 = 0 Then

                log_chan7 = -1
                cmd_ch7.BackColor = Color.RoyalBlue
                cmd_ch7.ForeColor = Color.Azure
            Else
                log_chan7 = 0
                cmd_ch7.BackColor = Color.AliceBlue
                cmd_ch7.ForeColor = Color.DarkBlue
            End If

            Call do_countchans()

        End If

    End Sub
    Private Sub cmd_ch8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ch8.Click

        Call do_ch8()

    End Sub

    Public Sub do_ch8()

        If proc_editmode = -1 Then

            If log_chan8 = 0 Then

                log_chan8 = -1
                cmd_ch8.BackColor = Color.RoyalBlue
                cmd_ch8.ForeColor = Color.Azure
            Else
                log_chan8 = 0
                cmd_ch8.BackColor = Color.AliceBlue
                cmd_ch8.ForeColor = Color.DarkBlue
            End If

            Call do_countchans()

        End If

    End Sub


    ''' <summary>
    ''' Style 3 offers Yes, No and Cancel. Only Yes (6) writes the current settings, through the
    ''' main form's header writer called with argument 4.
    ''' </summary>
    Private Sub cmd_savesetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_savesetup.Click

        Dim s As Short

        s = MsgBox("Would you like to save these settings as the default values ?", 3, "PELREVEX 4000 V1.1 CONFIGURATION")

        If s = 6 Then

            'YES - SAVE IT

            form_main.do_datasaveheader(4)
        End If

    End Sub

    ''' <summary>
    ''' Only Yes (6) reloads. The reload replaces the current names, process, channels, triggers,
    ''' alarms and gains with the saved ones.
    ''' </summary>
    Private Sub cmd_restoredefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_restoredefaults.Click

        Dim s As Short

        s = MsgBox("Would you like to restore your settings to the default values ?", 3, "PELREVEX 4000 V1.1 CONFIGURATION")

        If s = 6 Then

            'YES - RESTORE DEF

            do_loaddefaultconfig()

        End If

    End Sub
    ''' <summary>
    ''' Reads the saved default configuration with a BinaryReader, then applies it to every form
    ''' through do_updateconfig. Fields are read strictly in sequence with no markers, so the order
    ''' and types must match the file exactly. Strings are length-prefixed, a Boolean takes one
    ''' byte, Int16, Int32 and Int64 take 2, 4 and 8 bytes, and a Single takes 4. A short or
    ''' mismatched file raises an exception from the reader; Finally still closes the file, but
    ''' do_updateconfig is not reached.
    ''' </summary>
    Public Sub do_loaddefaultconfig()

        Dim a As FileStream
        Dim r As BinaryReader

        Dim x1 As String
        Dim xx As Integer
        Dim residual_str As String
        Dim temp5 As Int64

        Dim fname As String = "C:/VALSAFEN/VALSAFEN.CFG"

        ' With no defaults file nothing is read and none of the forms are refreshed; the process
        ' buttons apply their own defaults from then on.
        If Not File.Exists(fname) Then
            default_load = 0
            Exit Sub

        End If

        ' The stream is opened before the Try, so a failure to open leaves nothing to close.
        a = New FileStream(fname, FileMode.Open)
        r = New BinaryReader(a)

        Try

        ' x1, temp5 and the residual_str reads only step past fields that are not used
        ' here. Removing any of them shifts every later field.
        x1 = r.ReadString()

        temp5 = r.ReadInt64()

        ' Trailing spaces are trimmed from the stored text fields. The version is read as a
        ' Single.
        serial_num = RTrim(r.ReadString())
        purchase_date = RTrim(r.ReadString())
        sw_version = r.ReadSingle()
        lastcal_date = RTrim(r.ReadString())
        nextcal_date = RTrim(r.ReadString())
        residual_str = r.ReadString()
        residual_str = r.ReadString()
        residual_str = r.ReadString()
        residual_str = r.ReadString()
        ' The procedure, operator, reference and description read here replace whatever was being
        ' typed. do_updateconfig copies them back into the four boxes.
        procedure_name = RTrim(r.ReadString())
        operator_name = RTrim(r.ReadString())
        refno_str = RTrim(r.ReadString())
        description_str = RTrim(r.ReadString())
        residual_str = RTrim(r.ReadString())
        ' These three are read as Int32. do_updateconfig re-selects the process from welding_proc,
        ' and that selection sets process_pulsed, process_ac and hi_factor again from the process
        ' table.
        welding_proc = r.ReadInt32()
        process_pulsed = r.ReadInt32()
        process_ac = r.ReadInt32()

        ' The channel flags read here are inverted and toggled back in do_updateconfig, so the
        ' buttons end up matching them.
        log_chan1 = r.ReadBoolean()
        log_chan2 = r.ReadBoolean()
        log_chan3 = r.ReadBoolean()
        log_chan4 = r.ReadBoolean()
        log_chan5 = r.ReadBoolean()
        log_chan6 = r.ReadBoolean()
        log_chan7 = r.ReadBoolean()
        log_chan8 = r.ReadBoolean()

        ' save_option and block_size are Int32, blk_interval and srate are Int16, and srate_freq
        ' is Int64. The widths matter because each read advances the stream by that many bytes.
        save_option = r.ReadInt32()

        block_size = r.ReadInt32()

        blk_interval = r.ReadInt16()
        srate = r.ReadInt16()
        srate_freq = r.ReadInt64()
        trig_chan = r.ReadInt32()
        tlev1 = r.ReadInt32()
        trig_lev1 = r.ReadSingle()
        tlev2 = r.ReadInt32()
        trig_lev2 = r.ReadSingle()
        trig_del = r.ReadInt32()
        trig_delay = r.ReadSingle()

        ' Alarms are stored as one block per channel, 1 to 8. Each block holds the on/off flag,
        ' then alarm 1 min and max, then alarm 2 min and max: 17 bytes per channel.
        For xx = 1 To 8

            alarms_on(xx) = r.ReadBoolean()
            chan_alarm1min(xx) = r.ReadSingle()
            chan_alarm1max(xx) = r.ReadSingle()
            chan_alarm2min(xx) = r.ReadSingle()
            chan_alarm2max(xx) = r.ReadSingle()

        Next xx

        ' Channel name, gain and offset are interleaved per channel rather than grouped by kind.
        chan_name1 = RTrim(r.ReadString())
        gain_ch1 = r.ReadSingle()
        offset_ch1 = r.ReadSingle()
        chan_name2 = RTrim(r.ReadString())
        gain_ch2 = r.ReadSingle()
        offset_ch2 = r.ReadSingle()
        chan_name3 = RTrim(r.ReadString())
        gain_ch3 = r.ReadSingle()
        offset_ch3 = r.ReadSingle()
        chan_name4 = RTrim(r.ReadString())
        gain_ch4 = r.ReadSingle()
        offset_ch4 = r.ReadSingle()
        chan_name5 = RTrim(r.ReadString())
        gain_ch5 = r.ReadSingle()
        offset_ch5 = r.ReadSingle()
        chan_name6 = RTrim(r.ReadString())
        gain_ch6 = r.ReadSingle()
        offset_ch6 = r.ReadSingle()
        chan_name7 = RTrim(r.ReadString())
        gain_ch7 = r.ReadSingle()
        offset_ch7 = r.ReadSingle()
        chan_name8 = RTrim(r.ReadString())
        gain_ch8 = r.ReadSingle()
        offset_ch8 = r.ReadSingle()
        ' num_chans is read last. do_updateconfig recomputes it through the channel toggles,
        ' replacing the stored count with one derived from the flags.
        num_chans = r.ReadInt32()

        Finally
            ' Reader and stream are closed even when a read fails part-way.
            r.Close()
            a.Close()
        End Try

        Call do_updateconfig()

    End Sub

    ''' <summary>
    ''' Pushes the current variables into every settings screen by replaying the routines a user's
    ''' clicks would run. Edit mode is switched on so those routines act, and off again at the end
    ''' so the loaded settings are not changed by later clicks. Several routines toggle rather than
    ''' set, so values are inverted first and toggled back. The variable ends unchanged, but its
    ''' button is painted to match.
    ''' </summary>
    Public Sub do_updateconfig()

        txt_procname.Text = procedure_name
        txt_operatorname.Text = operator_name
        txt_data3.Text = refno_str
        txt_data4.Text = description_str


        ' default_load -1 stops the process routine from loading its preset over the values just
        ' read. It goes back to 0 right after, so later process clicks load presets again.
        proc_editmode = -1
        default_load = -1

        Select Case welding_proc

            Case 1
                do_weldproc1()
            Case 2
                do_weldproc2()
            Case 3
                do_weldproc3()
            Case 4
                do_weldproc4()
            Case 5
                do_weldproc5()
            Case 6
                do_weldproc6()
            Case 7
                do_weldproc7()
            Case 8
                do_weldproc8()
            Case 9
                do_weldproc9()
            Case 10
                do_weldproc10()
            Case 11
                do_weldproc11()
            Case 12
                do_weldproc12()
            ' An unknown process number falls back to process 1, which also rewrites welding_proc
            ' to 1.
            Case Else
                do_weldproc1()
        End Select

        default_load = 0

        ' invert selected chans before selecting them again

        If log_chan1 Then
            log_chan1 = 0
        Else
            log_chan1 = -1
        End If

        If log_chan2 Then
            log_chan2 = 0
        Else
            log_chan2 = -1
        End If

        If log_chan3 Then
            log_chan3 = 0
        Else
            log_chan3 = -1
        End If

        If log_chan4 Then
            log_chan4 = 0
        Else
            log_chan4 = -1
        End If

        If log_chan5 Then
            log_chan5 = 0
        Else
            log_chan5 = -1
        End If

        If log_chan6 Then
            log_chan6 = 0
        Else
            log_chan6 = -1
        End If

        If log_chan7 Then
            log_chan7 = 0
        Else
            log_chan7 = -1
        End If

        If log_chan8 Then
            log_chan8 = 0
        Else
            log_chan8 = -1
        End If

        ' Example: a saved log_chan1 of True is set to 0 above, and do_ch1 then flips it back to
        ' -1 and paints the button blue. A saved False ends at 0 with the idle colours. num_chans
        ' is recounted on each call.
        do_ch1()
        do_ch2()
        do_ch3()
        do_ch4()
        do_ch5()
        do_ch6()
        do_ch7()
        do_ch8()

        ' save_option values other than 1 to 3 fall back to choice 1.
        Select Case save_option

            Case 1
                form_advancedconfig.do_saveopt1()
            Case 2
                form_advancedconfig.do_saveopt2()
            Case 3
                form_advancedconfig.do_saveopt3()
            Case Else
                form_advancedconfig.do_saveopt1()
        End Select


        ' block_size is expected to be 256, 512, 1024, 2048 or 4096. Anything else goes to the
        ' same routine as 1024.
        Select Case block_size

            Case 256
                form_advancedconfig.do_blksize1()
            Case 512
                form_advancedconfig.do_blksize2()
            Case 1024
                form_advancedconfig.do_blksize3()
            Case 2048
                form_advancedconfig.do_blksize4()
            Case 4096
                form_advancedconfig.do_blksize5()
            Case Else
                form_advancedconfig.do_blksize3()

        End Select


        ' An srate outside 1 to 16 matches no case, so no sample-rate routine runs.
        Select Case srate

            Case 1
                form_advancedconfig.do_srate1()
            Case 2
                form_advancedconfig.do_srate2()
            Case 3
                form_advancedconfig.do_srate3()
            Case 4
                form_advancedconfig.do_srate4()
            Case 5
                form_advancedconfig.do_srate5()
            Case 6
                form_advancedconfig.do_srate6()
            Case 7
                form_advancedconfig.do_srate7()
            Case 8
                form_advancedconfig.do_srate8()
            Case 9
                form_advancedconfig.do_srate9()
            Case 10
                form_advancedconfig.do_srate10()
            Case 11
                form_advancedconfig.do_srate11()
            Case 12
                form_advancedconfig.do_srate12()
            Case 13
                form_advancedconfig.do_srate13()
            Case 14
                form_advancedconfig.do_srate14()
            Case 15
                form_advancedconfig.do_srate15()
            Case 16
                form_advancedconfig.do_srate16()

        End Select

        ' The stored trigger number is shifted by one when mapped to the routines. 0 calls
        ' do_trig0, 1 to 8 call do_trig2 to do_trig9, and 10 calls do_trig1; for example,
        ' trig_chan 3 calls do_trig4. A value of 9, or anything above 10, calls none.
        Select Case trig_chan

            Case 0
                form_advancedconfig.do_trig0()
            Case 1
                form_advancedconfig.do_trig2()
            Case 2
                form_advancedconfig.do_trig3()
            Case 3
                form_advancedconfig.do_trig4()
            Case 4
                form_advancedconfig.do_trig5()

            Case 5
                form_advancedconfig.do_trig6()

            Case 6
                form_advancedconfig.do_trig7()

            Case 7
                form_advancedconfig.do_trig8()

            Case 8
                form_advancedconfig.do_trig9()
            Case 10
                form_advancedconfig.do_trig1()
        End Select

        ' The loaded levels and delay are raised by one and then passed to the advanced form's
        ' down-step routines. The increment and the down-step are paired, so changing either one
        ' alone shifts the level that ends up selected.
        tlev1 = tlev1 + 1
        tlev2 = tlev2 + 1

        form_advancedconfig.do_trigch1dn()
        form_advancedconfig.do_trigch2dn()

        trig_del = trig_del + 1

        form_advancedconfig.do_trigdeldn()


        ' blk_interval values 0 to 14 each select their own routine; other values select none.
        Select Case blk_interval

            Case 0
                form_advancedconfig.do_blkintvl0()
            Case 1
                form_advancedconfig.do_blkintvl1()
            Case 2
                form_advancedconfig.do_blkintvl2()
            Case 3
                form_advancedconfig.do_blkintvl3()
            Case 4
                form_advancedconfig.do_blkintvl4()
            Case 5
                form_advancedconfig.do_blkintvl5()
            Case 6
                form_advancedconfig.do_blkintvl6()
            Case 7
                form_advancedconfig.do_blkintvl7()
            Case 8
                form_advancedconfig.do_blkintvl8()
            Case 9
                form_advancedconfig.do_blkintvl9()
            Case 10
                form_advancedconfig.do_blkintvl10()
            Case 11
                form_advancedconfig.do_blkintvl11()
            Case 12
                form_advancedconfig.do_blkintvl12()
            Case 13
                form_advancedconfig.do_blkintvl13()
            Case 14
                form_advancedconfig.do_blkintvl14()
        End Select

        ' The alarm flags get the same invert-first treatment as the channel flags, before the
        ' eight per-channel alarm calls that follow.
        For i = 1 To 8

            If alarms_on(i) Then
                alarms_on(i) = 0
            Else
                alarms_on(i) = -1
            End If
        Next i


        Call form_setalarms.do_ch1alarmset()
        Call form_setalarms.do_ch2alarmset()
        Call form_setalarms.do_ch3alarmset()
        Call form_setalarms.do_ch4alarmset()
        Call form_setalarms.do_ch5alarmset()
        Call form_setalarms.do_ch6alarmset()
        Call form_setalarms.do_ch7alarmset()
        Call form_setalarms.do_ch8alarmset()


        ' Thresholds go into the alarm form's boxes through CStr, so they appear in the current
        ' culture's number format.
        form_setalarms.txt_alarm1minch1.Text = CStr(chan_alarm1min(1))
        form_setalarms.txt_alarm1minch2.Text = CStr(chan_alarm1min(2))
        form_setalarms.txt_alarm1minch3.Text = CStr(chan_alarm1min(3))
        form_setalarms.txt_alarm1minch4.Text = CStr(chan_alarm1min(4))
        form_setalarms.txt_alarm1minch5.Text = CStr(chan_alarm1min(5))
        form_setalarms.txt_alarm1minch6.Text = CStr(chan_alarm1min(6))
        form_setalarms.txt_alarm1minch7.Text = CStr(chan_alarm1min(7))
        form_setalarms.txt_alarm1minch8.Text = CStr(chan_alarm1min(8))

        form_setalarms.txt_alarm1maxch1.Text = CStr(chan_alarm1max(1))
        form_setalarms.txt_alarm1maxch2.Text = CStr(chan_alarm1max(2))
        form_setalarms.txt_alarm1maxch3.Text = CStr(chan_alarm1max(3))
        form_setalarms.txt_alarm1maxch4.Text = CStr(chan_alarm1max(4))
        form_setalarms.txt_alarm1maxch5.Text = CStr(chan_alarm1max(5))
        form_setalarms.txt_alarm1maxch6.Text = CStr(chan_alarm1max(6))
        form_setalarms.txt_alarm1maxch7.Text = CStr(chan_alarm1max(7))
        form_setalarms.txt_alarm1maxch8.Text = CStr(chan_alarm1max(8))


        form_setalarms.txt_alarm2minch1.Text = CStr(chan_alarm2min(1))
        form_setalarms.txt_alarm2minch2.Text = CStr(chan_alarm2min(2))
        form_setalarms.txt_alarm2minch3.Text = CStr(chan_alarm2min(3))
        form_setalarms.txt_alarm2minch4.Text = CStr(chan_alarm2min(4))
        form_setalarms.txt_alarm2minch5.Text = CStr(chan_alarm2min(5))
        form_setalarms.txt_alarm2minch6.Text = CStr(chan_alarm2min(6))
        form_setalarms.txt_alarm2minch7.Text = CStr(chan_alarm2min(7))
        form_setalarms.txt_alarm2minch8.Text = CStr(chan_alarm2min(8))

        form_setalarms.txt_alarm2maxch1.Text = CStr(chan_alarm2max(1))
        form_setalarms.txt_alarm2maxch2.Text = CStr(chan_alarm2max(2))
        form_setalarms.txt_alarm2maxch3.Text = CStr(chan_alarm2max(3))
        form_setalarms.txt_alarm2maxch4.Text = CStr(chan_alarm2max(4))
        form_setalarms.txt_alarm2maxch5.Text = CStr(chan_alarm2max(5))
        form_setalarms.txt_alarm2maxch6.Text = CStr(chan_alarm2max(6))
        form_setalarms.txt_alarm2maxch7.Text = CStr(chan_alarm2max(7))
        form_setalarms.txt_alarm2maxch8.Text = CStr(chan_alarm2max(8))

        form_configchans.txt_chan1.Text = chan_name1
        form_configchans.txt_chan2.Text = chan_name2
        form_configchans.txt_chan3.Text = chan_name3
        form_configchans.txt_chan4.Text = chan_name4
        form_configchans.txt_chan5.Text = chan_name5
        form_configchans.txt_chan6.Text = chan_name6
        form_configchans.txt_chan7.Text = chan_name7
        form_configchans.txt_chan8.Text = chan_name8

        ' Refreshes the main form's channel headings with the loaded names.
        do_showchannames()

        form_configchans.txt_gain1.Text = CStr(gain_ch1)
        form_configchans.txt_gain2.Text = CStr(gain_ch2)
        form_configchans.txt_gain3.Text = CStr(gain_ch3)
        form_configchans.txt_gain4.Text = CStr(gain_ch4)
        form_configchans.txt_gain5.Text = CStr(gain_ch5)
        form_configchans.txt_gain6.Text = CStr(gain_ch6)
        form_configchans.txt_gain7.Text = CStr(gain_ch7)
        form_configchans.txt_gain8.Text = CStr(gain_ch8)

        form_configchans.txt_offset1.Text = CStr(offset_ch1)
        form_configchans.txt_offset2.Text = CStr(offset_ch2)
        form_configchans.txt_offset3.Text = CStr(offset_ch3)
        form_configchans.txt_offset4.Text = CStr(offset_ch4)
        form_configchans.txt_offset5.Text = CStr(offset_ch5)
        form_configchans.txt_offset6.Text = CStr(offset_ch6)
        form_configchans.txt_offset7.Text = CStr(offset_ch7)
        form_configchans.txt_offset8.Text = CStr(offset_ch8)

        ' Leaving edit mode makes the process and channel buttons ignore clicks again, as after
        ' Load.
        proc_editmode = 0

    End Sub

    Private Sub cmd_newprocdone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_newprocdone.Click

        do_newprocdone()

    End Sub

    Private Sub cmd_keybd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_keybd.Click

        Call do_editprocdata()

    End Sub
    ''' <summary>
    ''' Toggles the on-screen keyboard for the detail box chosen by edit_type. Showing it disables
    ''' the channel group and the process buttons, points a1 at the matching box on form_configure,
    ''' loads that box's text into inpstr and places the cursor position at the end. Hiding it
    ''' re-enables the buttons. Because this is a toggle, clicking a second box while the keyboard
    ''' is up hides it rather than moving it.
    ''' </summary>
    Public Sub do_editprocdata()

        If form_keybd.Visible Then

            form_keybd.Hide()
            cmd_keybd.Text = "DISPLAY KEYBOARD"
            group_channels.Enabled = True
            do_wprocenable(True)

            Application.DoEvents()

        Else

            cmd_keybd.Text = "HIDE KEYBOARD"

            group_channels.Enabled = False
            do_wprocenable(False)


            form_keybd.enable_keys(True)

            ' The keyboard gets a fixed 608 by 172 size and sits at left 16. Its top steps by 32
            ' for each field (80, 112, 144, 176), so it moves down with the field order.
            form_keybd.Width = 608
            form_keybd.Height = 172

            form_keybd.Show()

            ' An edit_type outside 0 to 3 selects nothing, leaving inpstr and a1 as they were from
            ' the last edit.
            Select Case edit_type

                Case 0
                    inpstr = txt_procname.Text
                    a1 = form_configure.txt_procname
                    form_keybd.Left = 16
                    form_keybd.Top = 80
                    txt_procname.Focus()
                Case 1
                    inpstr = txt_operatorname.Text
                    a1 = form_configure.txt_operatorname
                    form_keybd.Left = 16
                    form_keybd.Top = 112
                    txt_operatorname.Focus()
                Case 2
                    inpstr = txt_data3.Text
                    a1 = form_configure.txt_data3
                    form_keybd.Left = 16
                    form_keybd.Top = 144
                    txt_data3.Focus()
                Case 3
                    inpstr = txt_data4.Text
                    a1 = form_configure.txt_data4
                    form_keybd.Left = 16
                    form_keybd.Top = 176
                    txt_data4.Focus()

            End Select

            ' Example: a name of PROCEDURE1 gives txtbox_curspos = 10, the position after the last
            ' character.
            txtbox_curspos = Len(inpstr)
        End If

    End Sub
    ''' <summary>
    ''' Enables or disables all twelve process buttons together. It is used to block process changes
    ''' while the keyboard is showing.
    ''' </summary>
    Public Sub do_wprocenable(ByVal b As Boolean)

        cmd_weldproc1.Enabled = b
        cmd_weldproc2.Enabled = b
        cmd_weldproc3.Enabled = b
        cmd_weldproc4.Enabled = b
        cmd_weldproc5.Enabled = b
        cmd_weldproc6.Enabled = b
        cmd_weldproc7.Enabled = b
        cmd_weldproc8.Enabled = b
        cmd_weldproc9.Enabled = b
        cmd_weldproc10.Enabled = b
        cmd_weldproc11.Enabled = b
        cmd_weldproc12.Enabled = b

    End Sub

    ''' <summary>
    ''' Clicking any of the four detail boxes toggles the keyboard. The box's GotFocus handler has
    ''' already set edit_type by the time the click arrives.
    ''' </summary>
    Private Sub txt_procname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_procname.Click

        Call do_editprocdata()

    End Sub

    Private Sub txt_operatorname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_operatorname.Click
        Call do_editprocdata()
    End Sub

    Private Sub txt_data3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_data3.Click
        Call do_editprocdata()
    End Sub

    Private Sub txt_data4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_data4.Click

        Call do_editprocdata()

    End Sub

#End Region

End Class
