' Loads a procedure's binary run file into the form's shared file_* fields, and copies a
' procedure's data files between the local C: drive and the backup D: drive. The shared flag
' view_backup sets the direction everywhere. When it is -1 the backup drive is being viewed, so
' reads come from D: and copies go from D: to C:. Otherwise reads come from C: and copies go from
' C: to D:. do_viewbackup flips that flag and reloads the list, and do_backup checks drives, free
' space (through check_spaceOK and GetDiskSpace) and folders before copying. Every step reports
' through say_message, which uses waiting_flag and timer_delay_Tick to pause while the form keeps
' handling events.
Imports System.IO
Imports System.Math

Partial Public Class frm_filemangement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads values strictly in the order they were stored. BinaryReader has no field tags, so
    ''' adding, removing or retyping any read shifts every later value. The procedure name comes
    ''' from txt_procname. Three checks stop the load with a numbered message: the header text, the
    ''' length of a marker string, and the range of the arc and second counts. Results are left in
    ''' shared file_* fields rather than returned.
    ''' </summary>
    Sub do_getprocdata()

        'Read binary data file 

        Dim i As Integer
        Dim dummy_str As String
        Dim k As Integer

        Dim procname As String
        Dim filename As String
        Dim driverstr As String

        procname = txt_procname.Text


        ' When view_backup is -1 the list on screen is the backup drive, so the file is opened
        ' from D:. Any other value reads from C:.
        If (view_backup = -1) Then
            driverstr = "D:"
        Else
            driverstr = "C:"
        End If

        ' For a procedure named WELD1 on the local drive this gives C:/VALSAFEN/DATA/WELD1.amvstd.
        ' The Windows file APIs accept the forward slashes.
        filename = driverstr & "/VALSAFEN/DATA/" & procname & ".amvstd"



        ' The stream is opened before the Try, so a missing file throws out of this method rather
        ' than showing a message. FileShare.ReadWrite lets the file open even while another handle
        ' has it open for writing.
        Dim fs As New FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim br As New BinaryReader(fs)
        Try

        ' ReadString expects a length-prefixed string. RTrim drops trailing spaces so that a
        ' padded header still compares equal.
        dummy_str = RTrim(br.ReadString)

        ' StrComp returns 0 only on a match. Any other header shows error 01, and none of the
        ' shared fields are changed.
        If StrComp(dummy_str, "VALSAFEN RUN FILE") <> 0 Then

            Call say_message("FILE READ ERROR 01 - CANNOT LOAD FILE !", 30, 0)

        Else

            ' Header block of mixed Int64, string and Single values. file_serialnum is the only
            ' string here that is kept without RTrim.
            file_adsnum = br.ReadInt64
            file_serialnum = br.ReadString
            file_purchasedate = RTrim(br.ReadString)
            file_swvwersion = br.ReadSingle
            file_lastcaldate = RTrim(br.ReadString)
            file_nextcaldate = RTrim(br.ReadString)
            file_datestarted = RTrim(br.ReadString)
            file_timestarted = RTrim(br.ReadString)
            file_datecompleted = RTrim(br.ReadString)
            file_timecompleted = RTrim(br.ReadString)
            file_procedurename = RTrim(br.ReadString)
            file_operatorname = RTrim(br.ReadString)
            file_refnostr = RTrim(br.ReadString)
            file_descriptionstr = RTrim(br.ReadString)
            file_filecomment = RTrim(br.ReadString)
            file_weldingproc = br.ReadInt32
            file_processpulsed = br.ReadInt32
            file_processac = br.ReadInt32
            ' One logging flag per channel, copied into file_chlog so the data loops below can
            ' test channels 0 to 7 by index.
            file_logchan1 = br.ReadBoolean
            file_logchan2 = br.ReadBoolean
            file_logchan3 = br.ReadBoolean
            file_logchan4 = br.ReadBoolean
            file_logchan5 = br.ReadBoolean
            file_logchan6 = br.ReadBoolean
            file_logchan7 = br.ReadBoolean
            file_logchan8 = br.ReadBoolean
            file_chlog(0) = file_logchan1
            file_chlog(1) = file_logchan2
            file_chlog(2) = file_logchan3
            file_chlog(3) = file_logchan4
            file_chlog(4) = file_logchan5
            file_chlog(5) = file_logchan6
            file_chlog(6) = file_logchan7
            file_chlog(7) = file_logchan8
            ' Field widths differ and must match the stored layout exactly: file_blkinterval and
            ' file_srate take 2 bytes each, while file_sratefreq takes 8.
            file_saveoption = br.ReadInt32
            file_blocksize = br.ReadInt32
            file_blkinterval = br.ReadInt16
            file_srate = br.ReadInt16
            file_sratefreq = br.ReadInt64
            file_trigchan = br.ReadInt32
            file_tlev1 = br.ReadInt32
            file_triglev1 = br.ReadSingle
            file_tlev2 = br.ReadInt32
            file_triglev2 = br.ReadSingle
            file_trigdel = br.ReadInt32
            file_trigdelay = br.ReadSingle

            Dim j As Integer
            ' Alarm settings are stored channel by channel: one Boolean and four Singles per
            ' channel. That is 1 + 16 = 17 bytes per channel, so the loop consumes 8 × 17 = 136
            ' bytes.
            For j = 0 To 7
                file_alarmson(j) = br.ReadBoolean
                file_alarm1min(j) = br.ReadSingle
                file_alarm1max(j) = br.ReadSingle
                file_alarm2min(j) = br.ReadSingle
                file_alarm2max(j) = br.ReadSingle
            Next

            'Channel 1
            file_chname1 = RTrim(br.ReadString)
            ' Each of the eight channel blocks is a name, a gain and an offset. All eight are read
            ' whether or not the channel was logged, unlike the data sections further down.
            file_gainch1 = br.ReadSingle
            file_offsetch1 = br.ReadSingle

            'Channel 2
            file_chname2 = RTrim(br.ReadString)
            file_gainch2 = br.ReadSingle
            file_offsetch2 = br.ReadSingle

            'Channel 3
            file_chname3 = RTrim(br.ReadString)
            file_gainch3 = br.ReadSingle
            file_offsetch3 = br.ReadSingle

            'Channel 4
            file_chname4 = RTrim(br.ReadString)
            file_gainch4 = br.ReadSingle
            file_offsetch4 = br.ReadSingle

            'Channel 5
            file_chname5 = RTrim(br.ReadString)
            file_gainch5 = br.ReadSingle
            file_offsetch5 = br.ReadSingle

            'Channel 6
            file_chname6 = RTrim(br.ReadString)
            file_gainch6 = br.ReadSingle
            file_offsetch6 = br.ReadSingle

            'Channel 7
            file_chname7 = RTrim(br.ReadString)
            file_gainch7 = br.ReadSingle
            file_offsetch7 = br.ReadSingle

            'Channel 8
            file_chname8 = RTrim(br.ReadString)
            file_gainch8 = br.ReadSingle
            file_offsetch8 = br.ReadSingle
            ' file_numchans is read after the channel blocks. Below it is used only to scale the
            ' peak and background times.
            file_numchans = br.ReadInt32

            file_weldlength = br.ReadSingle
            file_heatinput = br.ReadSingle

            ' After the arc energy comes a marker string whose length, not its content, is
            ' checked. Only a 110-character string lets the data sections load; any other length
            ' shows error 02, and the data arrays keep their earlier contents.
            file_arcenergy = br.ReadSingle
            dummy_str = br.ReadString
            i = Len(dummy_str)

            If i <> 110 Then

                Call say_message("FILE READ ERROR 02 - CANNOT LOAD FILE !", 30, 0)

            Else

                ' These counts size the data sections: file_arccount arc records and file_seccount
                ' per-second records for each logged channel. The two overall failure totals are
                ' read here but size nothing.
                file_arccount = br.ReadInt32
                file_seccount = br.ReadInt64

                file_allfailuresred = br.ReadInt32
                file_allfailuresorange = br.ReadInt32

                ' Guards the ReDim calls against corrupt counts. A negative count cannot be valid,
                ' and neither can one larger than the bytes left, because every record takes at
                ' least one byte. For example, with 2000 bytes remaining, an arc count of 5000 is
                ' rejected before any array is allocated.
                If file_arccount < 0 OrElse file_seccount < 0 OrElse _
                   file_arccount > fs.Length - fs.Position OrElse _
                   file_seccount > fs.Length - fs.Position Then
                    Call say_message("FILE READ ERROR 03 - CANNOT LOAD FILE !", 30, 0)
                    br.Close()
                    fs.Close()
                    Exit Sub
                End If
                'redimension arrays to read in data

                ReDim file_arcduration(file_arccount + 1)
                ' Each array gets upper bound count + 1, so it has count + 2 slots. Only indices 0
                ' to count - 1 are filled from the file; ReDim without Preserve zeroes everything,
                ' and the loops set the same zeros again.
                ReDim file_arcdurationreal(file_arccount + 1)

                For j = 0 To file_arccount + 1
                    file_arcduration(j) = 0
                    file_arcdurationreal(j) = 0
                Next

                ' The row index runs 0 to 8, giving nine rows, but only channels 0 to 7 are ever
                ' read, so row 8 stays zero.
                ReDim file_meandata(8, file_seccount + 1)

                For k = 0 To 8
                    For j = 0 To file_seccount + 1
                        file_meandata(k, j) = 0
                    Next
                Next

                ' Per-channel, per-arc means and failure counts, sized the same way as the per-arc
                ' arrays above.
                ReDim file_meanarc(8, file_arccount + 1)
                ReDim file_failuresred(8, file_arccount + 1)
                ReDim file_failuresorange(8, file_arccount + 1)

                For k = 0 To 8
                    For j = 0 To file_arccount + 1
                        file_meanarc(k, j) = 0
                        file_failuresred(k, j) = 0
                        file_failuresorange(k, j) = 0
                    Next
                Next

                ReDim file_failuresredarc(file_arccount + 1)
                ReDim file_failuresorangearc(file_arccount + 1)

                For j = 0 To file_arccount + 1
                    file_failuresredarc(j) = 0
                    file_failuresorangearc(j) = 0
                Next

                'ac files
                If file_processac = -1 Then
                    ' The AC arrays are resized only when the stored AC flag is -1. For any other
                    ' value they are left untouched, keeping whatever size and values an earlier
                    ' load gave them.
                    ReDim file_rmsarc(8, file_arccount + 1)
                    ReDim file_rmsdata(8, file_seccount + 1)
                    For k = 0 To 8
                        For j = 0 To file_arccount + 1
                            file_rmsarc(k, j) = 0
                        Next
                    Next
                    For k = 0 To 8
                        For j = 0 To file_seccount + 1
                            file_rmsdata(k, j) = 0
                        Next
                    Next
                End If

                'pulsed data files
                If file_processpulsed = -1 Then
                    ' The pulsed arrays follow the same rule as the AC arrays, keyed on the pulsed
                    ' flag being -1.
                    ReDim file_meanarcpklev(8, file_arccount + 1)
                    ReDim file_meanarcbklev(8, file_arccount + 1)
                    ReDim file_meanarcpktime(8, file_arccount + 1)
                    ReDim file_meanarcbktime(8, file_arccount + 1)
                    For k = 0 To 8
                        For j = 0 To file_arccount + 1
                            file_meanarcpklev(k, j) = 0
                            file_meanarcbklev(k, j) = 0
                            file_meanarcpktime(k, j) = 0
                            file_meanarcbktime(k, j) = 0
                        Next
                    Next

                    ReDim file_meanpklev(8, file_seccount + 1)
                    ReDim file_meanbklev(8, file_seccount + 1)
                    ReDim file_meanpktime(8, file_seccount + 1)
                    ReDim file_meanbktime(8, file_seccount + 1)
                    For k = 0 To 8
                        For j = 0 To file_seccount + 1
                            file_meanpklev(k, j) = 0
                            file_meanbklev(k, j) = 0
                            file_meanpktime(k, j) = 0
                            file_meanbktime(k, j) = 0
                        Next
                    Next
                End If

                ' Arc section, in channel order, for logged channels only. Each channel has a mean
                ' (plus an RMS value for AC, plus four pulse values for pulsed), then one record
                ' per arc, then two failure totals. Unlogged channels have no bytes in the file,
                ' so skipping them keeps the reader aligned.
                For k = 0 To 7
                    If file_chlog(k) = True Then
                        file_meanproc(k) = br.ReadSingle
                        If file_processac = -1 Then file_rmsproc(k) = br.ReadSingle
                        If file_processpulsed = -1 Then
                            file_pklevproc(k) = br.ReadSingle
                            file_bklevproc(k) = br.ReadSingle
                            file_pktimeproc(k) = br.ReadSingle
                            file_bktimeproc(k) = br.ReadSingle
                        End If
                        ' Each arc record is an Int64 duration, a Single real duration, a Single
                        ' mean, an optional RMS, four optional pulse Singles and four Int32
                        ' failure counts. For a plain run that is 8 + 4 + 4 + 16 = 32 bytes per
                        ' arc; AC adds 4 bytes and pulsed adds 16.
                        For j = 0 To file_arccount - 1
                            ' The arc durations and per-arc failure totals are not indexed by
                            ' channel. Each logged channel's block overwrites them, so the values
                            ' from the last logged channel remain.
                            file_arcduration(j) = br.ReadInt64
                            file_arcdurationreal(j) = br.ReadSingle
                            file_meanarc(k, j) = br.ReadSingle
                            If file_processac = -1 Then file_rmsarc(k, j) = br.ReadSingle
                            If file_processpulsed = -1 Then
                                file_meanarcpklev(k, j) = br.ReadSingle
                                file_meanarcbklev(k, j) = br.ReadSingle
                                file_meanarcpktime(k, j) = br.ReadSingle
                                file_meanarcbktime(k, j) = br.ReadSingle
                            End If
                            file_failuresred(k, j) = br.ReadInt32
                            file_failuresorange(k, j) = br.ReadInt32
                            file_failuresredarc(j) = br.ReadInt32
                            file_failuresorangearc(j) = br.ReadInt32

                        Next
                        ' Whole-run red and orange failure totals for this channel close the
                        ' channel's arc block.
                        file_totalfailuresred(k) = br.ReadInt32
                        file_totalfailuresorange(k) = br.ReadInt32
                    End If
                Next

                ' The per-second section follows all the arc sections, again only for logged
                ' channels. Each second holds one Single mean plus the optional RMS and pulse
                ' values, so a plain run uses 4 bytes per second per channel.
                For k = 0 To 7
                    If file_chlog(k) = True Then

                        ' Reuses i, which held the marker length; that check has already run.
                        For i = 0 To file_seccount - 1

                            file_meandata(k, i) = br.ReadSingle
                            If file_processac = -1 Then file_rmsdata(k, i) = br.ReadSingle
                            If file_processpulsed = -1 Then
                                file_meanpklev(k, i) = br.ReadSingle
                                file_meanbklev(k, i) = br.ReadSingle
                                file_meanpktime(k, i) = br.ReadSingle
                                ' The stored peak time is multiplied by 1000 × file_numchans /
                                ' file_sratefreq, worked out in floating point. For example, 4
                                ' channels at a frequency of 20000 give 4000 / 20000 = 0.2, so a
                                ' stored 50 becomes 10. A frequency of 0 yields an infinite or
                                ' undefined value, not an exception.
                                file_meanpktime(k, i) = file_meanpktime(k, i) * ((1000 * file_numchans) / file_sratefreq)
                                file_meanbktime(k, i) = br.ReadSingle
                                ' The background time uses the same factor as the peak time.
                                file_meanbktime(k, i) = file_meanbktime(k, i) * ((1000 * file_numchans) / file_sratefreq)
                            End If
                        Next
                    End If
                Next

            End If
        End If


        Finally
        ' Finally runs on every exit from the Try, including the error 01 and 02 paths. The error
        ' 03 path has already closed both objects itself before leaving.
        br.Close()
        fs.Close()
        End Try

        
    End Sub

    Private Sub cmd_backup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_backup.Click

        Call do_backup()

    End Sub

    ''' <summary>
    ''' Copies one procedure's files to the other drive after a confirmation, a drive count check, a
    ''' free-space check and folder creation. Because the direction follows view_backup, the same
    ''' routine backs up from C: to D: or restores from D: to C:. The .amvstd file is always copied;
    ''' the other binary files are copied only when present. The eight text report files are handled
    ''' only when the source is C:.
    ''' </summary>
    Sub do_backup()

        Dim procname As String
        Dim filepath As String
        Dim filepath000 As String
        Dim filepathinf As String
        Dim filepathtr10 As String
        Dim filepathtrans As String
        Dim dir_array() As String
        Dim array_len As Integer
        Dim file_avg As String
        Dim file_summary As String
        Dim file_trall As String
        Dim file_peaks As String
        Dim file_bkgnds As String
        Dim file_otimes As String
        Dim file_pktimes As String
        Dim file_bktimes As String
        Dim kk As Integer
        Dim destination_dir As String
        Dim root_dir As String
        Dim msgstr As String
        Dim ans As Integer

        Dim hold_dir As String

        Dim target_dir As String

        root_dir = "/VALSAFEN"
        target_dir = "/VALSAFEN/DATA"
        hold_dir = "/VALSAFEN/DATA/"

        procname = txt_procname.Text

        ' Only Yes continues. No, Cancel or closing the box resets the prompt label and leaves.
        ans = MsgBox("BACK UP " & procname & " DATA ? ", MsgBoxStyle.YesNoCancel, "PELREVEX 4000 V1.1 DATA MANAGEMENT MENU")

        If ans <> MsgBoxResult.Yes Then
            kk = 0
            lbl_select.Text = "PLEASE SELECT A PROCEDURE NAME FOR MORE DETAILS"
            Exit Sub
        Else
            kk = -1
        End If


        Dim source_drive As String
        Dim destination_drive As String

        If (view_backup = -1) Then
            'we are uploading so sourcce drive is backup drive (d)
            source_drive = "D:"
            destination_drive = "C:"
        Else
            'we are backing up so source drive is local drive (C) 
            source_drive = "C:"
            destination_drive = "D:"
        End If

        ' Source paths for the four binary files. Only .amvstd is required; the rest are copied
        ' when they exist.
        filepath = source_drive & hold_dir & procname & ".amvstd"
        filepathinf = source_drive & hold_dir & procname & ".amvinf"
        filepathtr10 = source_drive & hold_dir & procname & ".amvtr10"
        filepathtrans = source_drive & hold_dir & procname & ".amvtrans"

        ' The text report paths use the upper-cased procedure name and are built only when the
        ' source is C:. Every later use sits inside the same source_drive = "C:" test, so these
        ' variables are never read on upload.
        If source_drive = "C:" Then

            file_avg = source_drive & hold_dir & procname.ToUpper & "_AVERAGES.TXT"
            file_summary = source_drive & hold_dir & procname.ToUpper & "_SUMMARY.TXT"
            file_trall = source_drive & hold_dir & procname.ToUpper & "_TRANSALL.TXT"
            file_peaks = source_drive & hold_dir & procname.ToUpper & "_PEAKS.TXT"
            file_bkgnds = source_drive & hold_dir & procname.ToUpper & "_BKGNDS.TXT"
            file_otimes = source_drive & hold_dir & procname.ToUpper & "_OTIMES.TXT"
            file_pktimes = source_drive & hold_dir & procname.ToUpper & "_PKTIMES.TXT"
            file_bktimes = source_drive & hold_dir & procname.ToUpper & "_BKTIMES.TXT"


        End If


        'check for backup drive is there
        dir_array = System.IO.Directory.GetLogicalDrives
        ' More than one logical drive is taken as a sign that the backup drive is connected; the
        ' D: letter itself is not checked here.
        array_len = dir_array.GetLength(0)

        If array_len > 1 Then

            'check for sufficient space on target drive
            Call say_message("CHECKING DISK SPACE, PLEASE WAIT..", 2, 0)
            Application.DoEvents()

            ' check_spaceOK is given the source drive and measures free space on the other drive.
            ' On failure it has already shown its own message, so this only leaves.
            If check_spaceOK(source_drive) = 0 Then
                Exit Sub
            End If

            'OK lets check folders on destination drive
            Call say_message("CHECKING FOLDERS, PLEASE WAIT..", 2, 0)
            Application.DoEvents()


            ' Creates the root folder and then the DATA folder inside it, each only if it is
            ' missing. Both steps show the same message.
            destination_dir = destination_drive & root_dir
            If Not System.IO.Directory.Exists(destination_dir) Then

                Call say_message("CREATING " & "DATA" & " FOLDER ON DATA DRIVE, PLEASE WAIT..", 2, 0)
                MkDir(destination_dir)

            End If

            destination_dir = destination_drive & target_dir
            If Not System.IO.Directory.Exists(destination_dir) Then
                Call say_message("CREATING " & "DATA" & " FOLDER ON DATA DRIVE, PLEASE WAIT..", 2, 0)
                MkDir(destination_dir)

            End If

            'check for existing procedure data on destination/backup drive
            destination_dir = destination_drive & hold_dir & procname & ".amvstd"

            ' File.Copy below is called without overwrite, so a destination file that already
            ' exists would make it throw. Answering Yes deletes the .amvstd and every other
            ' destination file this routine might copy; No or Cancel stops without copying
            ' anything.
            If System.IO.File.Exists(destination_dir) Then
                ans = MsgBox("THERE IS ALREADY PROCEDURE DATA ON THE BACK UP DRIVE WITH THIS PROCEDURE NAME," & vbCr & _
                                "DO YOU WANT TO OVERWRITE IT", MsgBoxStyle.YesNoCancel, "PELREVEX 4000 V1.1 DATA MANAGEMENT MENU")
                If ans = MsgBoxResult.Yes Then
                    Kill(destination_dir)
                    destination_dir = destination_drive & hold_dir & procname & ".amvinf"
                    If System.IO.File.Exists(destination_dir) Then

                        Kill(destination_dir)

                    End If

                    destination_dir = destination_drive & hold_dir & procname & ".amvtr10"
                    If System.IO.File.Exists(destination_dir) Then

                        Kill(destination_dir)

                    End If

                    destination_dir = destination_drive & hold_dir & procname & ".amvtrans"
                    If System.IO.File.Exists(destination_dir) Then

                        Kill(destination_dir)

                    End If


                    ' Old text reports on the destination are deleted only in the backup
                    ' direction, matching the set of files copied below.
                    If source_drive = "C:" Then

                        destination_dir = destination_drive & hold_dir & procname & "_AVERAGES.TXT"
                        If System.IO.File.Exists(destination_dir) Then
                            Kill(destination_dir)
                        End If

                        destination_dir = destination_drive & hold_dir & procname & "_SUMMARY.TXT"
                        If System.IO.File.Exists(destination_dir) Then
                            Kill(destination_dir)
                        End If

                        destination_dir = destination_drive & hold_dir & procname & "_TRANSALL.TXT"
                        If System.IO.File.Exists(destination_dir) Then
                            Kill(destination_dir)
                        End If

                        destination_dir = destination_drive & hold_dir & procname & "_PEAKS.TXT"
                        If System.IO.File.Exists(destination_dir) Then
                            Kill(destination_dir)
                        End If

                        destination_dir = destination_drive & hold_dir & procname & "_BKGNDS.TXT"
                        If System.IO.File.Exists(destination_dir) Then
                            Kill(destination_dir)
                        End If

                        destination_dir = destination_drive & hold_dir & procname & "_OTIMES.TXT"
                        If System.IO.File.Exists(destination_dir) Then
                            Kill(destination_dir)
                        End If

                        destination_dir = destination_drive & hold_dir & procname & "_PKTIMES.TXT"
                        If System.IO.File.Exists(destination_dir) Then
                            Kill(destination_dir)
                        End If

                        destination_dir = destination_drive & hold_dir & procname & "_BKTIMES.TXT"
                        If System.IO.File.Exists(destination_dir) Then
                            Kill(destination_dir)
                        End If

                    End If

                Else

                    lbl_select.Text = "PLEASE SELECT A PROCEDURE NAME FOR MORE DETAILS"
                    Exit Sub

                End If

            End If


            'ok, we are okay to copy the files across



            destination_dir = destination_drive & hold_dir

            msgstr = "COPYING: "
            Call say_message(msgstr & procname & ".amvstd" & "," & "PLEASE WAIT..", 5, 0)

            destination_dir = destination_drive & hold_dir & procname & ".amvstd"
            ' The main file is copied without an existence check; check_spaceOK has already read
            ' its length.
            System.IO.File.Copy(filepath, destination_dir)


            ' DoEvents between copies lets the form repaint while the whole operation runs on the
            ' UI thread.
            Application.DoEvents()


            ' Each optional binary file is copied only if it exists on the source.
            If System.IO.File.Exists(filepathinf) Then

                Call say_message(msgstr & procname & ".amvinf" & "," & "PLEASE WAIT..", 5, 0)

                destination_dir = destination_drive & hold_dir & procname & ".amvinf"
                System.IO.File.Copy(filepathinf, destination_dir)

            End If


            Application.DoEvents()

            If System.IO.File.Exists(filepathtr10) Then

                Call say_message(msgstr & procname & ".amvtr10" & "," & "PLEASE WAIT..", 5, 0)

                destination_dir = destination_drive & hold_dir & procname & ".amvtr10"
                System.IO.File.Copy(filepathtr10, destination_dir)

            End If

            Application.DoEvents()

            If System.IO.File.Exists(filepathtrans) Then

                Call say_message(msgstr & procname & ".amvtrans" & "," & "PLEASE WAIT..", 5, 0)

                destination_dir = destination_drive & hold_dir & procname & ".amvtrans"
                System.IO.File.Copy(filepathtrans, destination_dir)

            End If

            Application.DoEvents()

            ' Text reports are copied only in the backup direction, from C: to D:.
            If source_drive = "C:" Then

                If System.IO.File.Exists(file_avg) Then

                    Call say_message(msgstr & procname & "_AVERAGES.TXT" & "," & "PLEASE WAIT..", 5, 0)

                    destination_dir = destination_drive & hold_dir & procname & "_AVERAGES.TXT"
                    System.IO.File.Copy(file_avg, destination_dir)

                End If

                Application.DoEvents()

                If System.IO.File.Exists(file_summary) Then

                    Call say_message(msgstr & procname & "_SUMMARY.TXT" & "," & "PLEASE WAIT..", 5, 0)

                    destination_dir = destination_drive & hold_dir & procname & "_SUMMARY.TXT"
                    System.IO.File.Copy(file_summary, destination_dir)

                End If

                Application.DoEvents()

                If System.IO.File.Exists(file_trall) Then

                    Call say_message(msgstr & procname & "_TRANSALL.TXT" & "," & "PLEASE WAIT..", 5, 0)

                    destination_dir = destination_drive & hold_dir & procname & "_TRANSALL.TXT"
                    System.IO.File.Copy(file_trall, destination_dir)

                End If

                Application.DoEvents()

                If System.IO.File.Exists(file_peaks) Then

                    Call say_message(msgstr & procname & "_PEAKS.TXT" & "," & "PLEASE WAIT..", 5, 0)

                    destination_dir = destination_drive & hold_dir & procname & "_PEAKS.TXT"
                    System.IO.File.Copy(file_peaks, destination_dir)

                End If

                Application.DoEvents()


                If System.IO.File.Exists(file_bkgnds) Then

                    Call say_message(msgstr & procname & "_BKGNDS.TXT" & "," & "PLEASE WAIT..", 5, 0)

                    destination_dir = destination_drive & hold_dir & procname & "_BKGNDS.TXT"
                    System.IO.File.Copy(file_bkgnds, destination_dir)

                End If

                Application.DoEvents()

                If System.IO.File.Exists(file_otimes) Then

                    Call say_message(msgstr & procname & "_OTIMES.TXT" & "," & "PLEASE WAIT..", 5, 0)

                    destination_dir = destination_drive & hold_dir & procname & "_OTIMES.TXT"
                    System.IO.File.Copy(file_otimes, destination_dir)

                End If


                Application.DoEvents()

                If System.IO.File.Exists(file_pktimes) Then

                    Call say_message(msgstr & procname & "_PKTIMES.TXT" & "," & "PLEASE WAIT..", 5, 0)

                    destination_dir = destination_drive & hold_dir & procname & "_PKTIMES.TXT"
                    System.IO.File.Copy(file_pktimes, destination_dir)

                End If


                Application.DoEvents()

                If System.IO.File.Exists(file_bktimes) Then

                    Call say_message(msgstr & procname & "_BKTIMES.TXT" & "," & "PLEASE WAIT..", 5, 0)

                    destination_dir = destination_drive & hold_dir & procname & "_BKTIMES.TXT"
                    System.IO.File.Copy(file_bktimes, destination_dir)

                End If


                Application.DoEvents()


            End If

        Else

            ' Reached when only one logical drive is present.
            Call say_message("BACK UP DRIVE NOT FOUND - PLEASE CONNECT & TRY AGAIN !", 30, 0)

        End If
        

        ' Reached after a finished copy or after the missing-drive message. The early exits handle
        ' the label themselves: the cancel paths set it directly, and a failed space check resets
        ' it through say_message with flag -1.
        lbl_select.Text = "PLEASE SELECT A PROCEDURE NAME FOR MORE DETAILS"

    End Sub


    ''' <summary>
    ''' Returns -1 when the free space on the drive opposite drv can hold the procedure's binary
    ''' files from drv. Otherwise it shows the free byte count in a message and returns 0. Only
    ''' .amvstd, .amvinf, .amvtr10 and .amvtrans are counted, not the text reports that do_backup
    ''' may also copy. Both totals are stored in the shared fields space_available and
    ''' space_required.
    ''' </summary>
    Function check_spaceOK(ByVal drv As String) As Integer

        Dim procname As String
        Dim filepath As String
        Dim filepathinf As String
        Dim filepathtr10 As String
        Dim filepathtrans As String

        Dim target_dir As String

        target_dir = "/VALSAFEN/DATA/"

        Dim destination_drive As String

        procname = txt_procname.Text
        destination_drive = drv & "/VALSAFEN/DATA/"

        filepath = drv & target_dir & procname & ".amvstd"
        filepathinf = drv & target_dir & procname & ".amvinf"
        filepathtr10 = drv & target_dir & procname & ".amvtr10"
        filepathtrans = drv & target_dir & procname & ".amvtrans"

        ' A source of C: means the target is D:; any other value measures C:.
        If drv = "C:" Then
            space_available = GetDiskSpace("D:")

        Else
            space_available = GetDiskSpace("C:")

        End If

        space_required = 0

        ' A FileInfo can be created for a file that does not exist; only Length needs the file to
        ' be there. The optional files are therefore guarded with File.Exists, while .amvstd is
        ' read without a check and must exist.
        Dim myFileInfo1 As New System.IO.FileInfo(filepath)
        Dim myFileInfo2 As New System.IO.FileInfo(filepathinf)
        Dim myFileInfo3 As New System.IO.FileInfo(filepathtr10)
        Dim myFileInfo4 As New System.IO.FileInfo(filepathtrans)

        space_required = space_required + myFileInfo1.Length
        If System.IO.File.Exists(filepathinf) Then
            space_required = space_required + myFileInfo2.Length
        End If

        If System.IO.File.Exists(filepathtr10) Then
            space_required = space_required + myFileInfo3.Length
        End If

        If System.IO.File.Exists(filepathtrans) Then
            space_required = space_required + myFileInfo4.Length
        End If


        ' For example, 500000 bytes free against 600000 required fails, while equal values pass.
        ' Flag -1 restores the prompt after the message.
        If space_available < space_required Then
            Call say_message("THERE IS INSUFFICIENT SPACE ON THE TARGET DRIVE ! -" & space_available, 20, -1)
            Return 0
        End If

        Return -1

    End Function

    ''' <summary>
    ''' Asks WMI for every Win32_LogicalDisk instance and returns the FreeSpace of the disk whose
    ''' Name equals drv, such as "D:". If no disk matches, the return value stays at its default of
    ''' 0. check_spaceOK then reports insufficient space unless the files need 0 bytes.
    ''' </summary>
    Function GetDiskSpace(ByVal drv As String) As ULong

        Dim queryCollection As System.Management.ManagementObjectCollection
        Dim searcher As System.Management.ManagementClass = New System.Management.ManagementClass("Win32_LogicalDisk")
        queryCollection = searcher.GetInstances()
        Dim m As System.Management.ManagementObject

        For Each m In queryCollection
            ' The comparison is exact, so drv must be the letter and colon with no trailing slash.
            If CStr(m("Name")) = drv Then
                ' Assigning to the function name sets the result. The loop keeps going, so a later
                ' match would replace an earlier one.
                GetDiskSpace = m("FreeSpace")
            End If

        Next
        Return GetDiskSpace

    End Function

    Private Sub cmd_viewbackupdrv_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_viewbackupdrv.Click

        Call do_viewbackup()

    End Sub

    ''' <summary>
    ''' Toggles the list between the local drive and the backup drive. Leaving backup view always
    ''' succeeds. Entering it needs more than one logical drive and an existing D: data folder;
    ''' otherwise a message is shown and view_backup stays 0. The button caption and colour show
    ''' which way cmd_backup will copy.
    ''' </summary>
    Sub do_viewbackup()

        
        ' Setting view_backup to 0 makes do_getprocdata read from C: and do_backup copy from C: to
        ' D: again.
        If (view_backup = -1) Then
            view_backup = 0
            lbl_filesfound.Text = "THE FOLLOWING PROCEDURE DATA FILES WERE FOUND ON THE LOCAL DRIVD:"
            cmd_backup.Text = "BACK UP THIS PROCEDURE DATA"
            cmd_viewbackupdrv.Text = "VIEW BACK UP DRIVE"
            cmd_viewbackupdrv.BackColor = System.Drawing.Color.SeaGreen
            Call get_filelist()
            Exit Sub
        End If

        Dim backup_dir As String
        Dim dir_array() As String
        Dim array_len As Integer

        'check for backup drive is there
        dir_array = System.IO.Directory.GetLogicalDrives
        array_len = dir_array.GetLength(0)

        If array_len = 1 Then
            Call say_message("BACK UP DRIVE NOT FOUND !", 20, -1)
            Exit Sub
        End If

        backup_dir = "D:/VALSAFEN/DATA"

        If Not System.IO.Directory.Exists(backup_dir) Then
            Call say_message("DATA FOLDER NOT FOUND ON BACK UP DRIVE !", 40, -1)
            Exit Sub

        End If

        ' From here on, do_getprocdata reads from D: and do_backup copies from D: to C:.
        view_backup = -1
        'show list of files found on backup drive
        cmd_backup.Text = "UPLOAD THIS PROCEDURE DATA"
        cmd_viewbackupdrv.Text = "VIEW LOCAL DRIVE"
        cmd_viewbackupdrv.BackColor = System.Drawing.Color.Tomato
        lbl_filesfound.Text = "THE FOLLOWING PROCEDURE DATA FILES WERE FOUND ON THE BACK UP DRIVD:"

        Call get_filelist()


    End Sub

    ''' <summary>
    ''' Shows msg in lbl_select and blocks for tm tenths of a second: the interval is tm × 100 ms,
    ''' so tm 30 waits about 3 seconds and tm 2 about 0.2 seconds. The loop pumps events with
    ''' DoEvents so the label repaints and the timer can fire. Clicks are also handled during the
    ''' wait, so other handlers can run inside it. Flag -1 restores the default prompt afterwards; 0
    ''' leaves the message on screen.
    ''' </summary>
    Sub say_message(ByVal msg As String, ByVal tm As Integer, ByVal flg As Integer)

        lbl_select.Text = msg
        ' waiting_flag is shared with timer_delay_Tick: it is -1 while waiting and becomes 0 when
        ' the tick arrives, which ends the loop below.
        waiting_flag = -1

        timer_delay.Interval = tm * 100

        timer_delay.Enabled = True

        While waiting_flag = -1
            Application.DoEvents()
        End While

        If flg = -1 Then lbl_select.Text = "PLEASE SELECT A PROCEDURE NAME FOR MORE DETAILS"

    End Sub

    Private Sub timer_delay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer_delay.Tick

        ' Disabling the timer first makes it fire once, so the next say_message starts a fresh
        ' interval.
        timer_delay.Enabled = False

        waiting_flag = 0

    End Sub

End Class
