' Loads recorded transient samples from binary run files into shared buffers and resets the
' channel readouts on form_analysis1. Both loaders take the run name from txt_procname and pick
' drive D: when view_backup is -1, otherwise C:. They open the file read-only, check the header
' string and skip a fixed sequence of header fields. Then they check a 110-character marker string
' and read Single samples in section, channel, point order, but only for channels flagged in
' file_chlog. Both loaders depend on file_chlog, file_blocksize and the header layout matching
' what the writer produced; do_turnoffchans uses the same file_chlog flags for the labels.
Option Strict Off
Option Explicit On
Partial Public Class frm_filemangement
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Derives file_chans5to8logd from file_chlog and sets the eight channel labels on
    ''' form_analysis1; file_chlog must have valid indices 0 to 7.
    ''' </summary>
    Public Sub do_turnoffchans()
        Dim ch_loop As Short
        Dim chans4to8_confgd As Short
        ' Cleared first so a flag left over from a previously loaded file cannot survive when no
        ' channel from 4 to 7 is logged now.
        file_chans5to8logd = 0
        chans4to8_confgd = 0
        ' Counts logged channels at indices 4 through 7 only; for example, only index 6 logged
        ' gives a count of 1 and the flag becomes -1.
        ch_loop = 4
        Do
            If file_chlog(ch_loop) = True Then
                chans4to8_confgd = chans4to8_confgd + 1
            End If
            ch_loop = ch_loop + 1
        Loop Until ch_loop > 7
        If chans4to8_confgd > 0 Then
            ' -1 is the numeric True value, the same convention this form uses for view_backup.
            file_chans5to8logd = -1
        End If
        ' Channel index n drives label lbl_ch(n+1); a logged channel starts at "0.0" and an
        ' unlogged one shows "OFF".
        If file_chlog(0) = True Then
            form_analysis1.lbl_ch1.Text = "0.0"
        Else
            form_analysis1.lbl_ch1.Text = "OFF"
        End If
        If file_chlog(1) = True Then
            form_analysis1.lbl_ch2.Text = "0.0"
        Else
            form_analysis1.lbl_ch2.Text = "OFF"
        End If
        If file_chlog(2) = True Then
            form_analysis1.lbl_ch3.Text = "0.0"
        Else
            form_analysis1.lbl_ch3.Text = "OFF"
        End If
        If file_chlog(3) = True Then
            form_analysis1.lbl_ch4.Text = "0.0"
        Else
            form_analysis1.lbl_ch4.Text = "OFF"
        End If
        If file_chlog(4) = True Then
            form_analysis1.lbl_ch5.Text = "0.0"
        Else
            form_analysis1.lbl_ch5.Text = "OFF"
        End If
        If file_chlog(5) = True Then
            form_analysis1.lbl_ch6.Text = "0.0"
        Else
            form_analysis1.lbl_ch6.Text = "OFF"
        End If
        If file_chlog(6) = True Then
            form_analysis1.lbl_ch7.Text = "0.0"
        Else
            form_analysis1.lbl_ch7.Text = "OFF"
        End If
        If file_chlog(7) = True Then
            form_analysis1.lbl_ch8.Text = "0.0"
        Else
            form_analysis1.lbl_ch8.Text = "OFF"
        End If
    End Sub
    ''' <summary>
    ''' Fills the summary form before hiding this one, so the summary already shows results when it
    ''' appears.
    ''' </summary>
    Public Sub do_showprocsummary()
        form_fileprocsummary.do_dispprocresults()
        Me.Hide()

        ' The backup view is opened only in backup mode, and it opens before the summary form is
        ' shown.
        If view_backup = -1 Then
            do_viewbackup()
        End If
        form_fileprocsummary.Show()
    End Sub

    ''' <summary>
    ''' Loads the main transient file into file_transdatabuffers after checking the header, the
    ''' marker string and the exact file length; any failed check shows a message and leaves through
    ''' the cleanup path.
    ''' </summary>
    Public Sub do_gettransdata()
        say_message("LOADING MAIN TRANSIENT DATA, PLEASE WAIT.. !", 20, 0)
        Dim head_str As String
        Dim ch_loop As Short
        Dim block_loop As Short
        Dim tempchan_str As String
        Dim section_loop As Short
        Dim temp_bool As Boolean
        Dim temp_date As Date
        Dim temp_int32 As Integer
        Dim temp_int64 As Long
        Dim temp_int16 As Short
        Dim temp_single As Single
        Dim trans_str As String
        Dim tempfile_info As System.IO.FileInfo
        Dim filename_str As String
        Dim tempfile_open As System.IO.FileStream
        Dim file_readb As System.IO.BinaryReader
        Dim filed_length As Long
        Dim buffer_length As Long
        Dim temp_str As String
        Dim section_num As Short
        Dim section_loop2 As Short
        Dim remp_str As String
        Dim temp_str9 As String
        Dim string_len As Integer
        filename_str = txt_procname.Text
        If view_backup = -1 Then
            tempchan_str = "D:"
        Else
            tempchan_str = "C:"
        End If
        ' With run name RUN1 and view_backup not -1, the path becomes
        ' C:/VALSAFEN/DATA/RUN1.amvtrans; Windows file APIs accept the forward slashes.
        trans_str = tempchan_str + "/VALSAFEN/DATA/" + filename_str + ".amvtrans"
        If System.IO.File.Exists(trans_str) = False Then
            say_message("TRANSIENT DATA NOT AVAILABLE !", 30, 0)
            ' Returns before any stream is opened, so there is nothing to close on this path.
            Exit Sub
        End If
        ' FileShare.ReadWrite allows the open to succeed while another handle has the file open
        ' for writing.
        tempfile_open = New System.IO.FileStream(trans_str, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
        file_readb = New System.IO.BinaryReader(tempfile_open)
        ' There is no Catch, so a read past the end of the file raises an exception to the caller
        ' after Finally has closed the reader and stream.
        Try
        head_str = RTrim(file_readb.ReadString)
        If StrComp(head_str, "VALSAFEN RUN FILE") <> 0 Then
            say_message("FILE READ ERROR 06 - CANNOT LOAD FILE !", 30, 0)
            GoTo print_transgot
        End If
        ' The header values are read only to advance the position and are then thrown away;
        ' BinaryReader has no field markers, so the types and order must match the writer exactly.
        temp_int64 = file_readb.ReadInt64
        temp_str = file_readb.ReadString
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_int32 = file_readb.ReadInt32
        temp_int32 = file_readb.ReadInt32
        temp_int32 = file_readb.ReadInt32
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_int32 = file_readb.ReadInt32
        temp_int32 = file_readb.ReadInt32
        temp_int16 = file_readb.ReadInt16
        temp_int16 = file_readb.ReadInt16
        temp_int64 = file_readb.ReadInt64
        temp_int32 = file_readb.ReadInt32
        temp_int32 = file_readb.ReadInt32
        temp_single = file_readb.ReadSingle
        temp_int32 = file_readb.ReadInt32
        temp_single = file_readb.ReadSingle
        temp_int32 = file_readb.ReadInt32
        temp_single = file_readb.ReadSingle
        section_loop = 1
        ' Eight fixed records, each one Boolean followed by four Singles.
        Do
            temp_bool = file_readb.ReadBoolean
            temp_bool = (file_readb.ReadSingle <> 0)
            temp_bool = (file_readb.ReadSingle <> 0)
            temp_bool = (file_readb.ReadSingle <> 0)
            temp_bool = (file_readb.ReadSingle <> 0)
            section_loop = section_loop + 1
        Loop Until section_loop > 8
        ' Eight groups, each one string followed by two Singles.
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_int32 = file_readb.ReadInt32
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        ' If the marker string is not exactly 110 characters, an earlier field was read at the
        ' wrong offset, so the load stops before touching the sample buffers.
        remp_str = file_readb.ReadString
        string_len = Len(remp_str)
        If string_len <> 110 Then
            say_message("FILE READ ERROR 02 - CANNOT LOAD FILE !", 20, 0)
            GoTo print_transgot
        End If
        ' Caps the section count at 250 so the length check and the read loop never go past what
        ' is stored.
        If file_seccount > 250 Then
            section_num = 250
        Else
            section_num = CShort(file_seccount)
        End If
        ' Expected size is 781 header bytes plus 4 bytes per Single for every section, channel and
        ' point; for example, 250 sections, 4 channels and 100 points give 781 + 400000 = 400781.
        ' This only matches the read loop if file_numchans equals the number of True entries in
        ' file_chlog.
        buffer_length = 781 + section_num * 4 * file_numchans * file_blocksize
        tempfile_info = New System.IO.FileInfo(trans_str)
        filed_length = tempfile_info.Length
        ' Any size mismatch aborts the load, and the message shows the expected length for
        ' comparison.
        If filed_length <> buffer_length Then
            temp_str9 = "ERROR 19 - TRANSIENT FILE DAMAGED ! (" + CStr(buffer_length) + ")"
            say_message(temp_str9, 30, 0)
            GoTo print_transgot
        End If
        ' Sizes the buffer to 256 sections, 8 channels and file_blocksize+1 points, since VB upper
        ' bounds are inclusive.
        ReDim file_transdatabuffers(255, 7, file_blocksize)
        ' Zeroes every logged channel's entries in all 256 sections, including the extra point at
        ' index file_blocksize, so sections beyond section_num read as zero.
        section_loop = 0
        Do
            ch_loop = 0
            Do
                If file_chlog(ch_loop) = True Then
                    For block_loop = 0 To file_blocksize
                        file_transdatabuffers(section_loop, ch_loop, block_loop) = 0
                    Next
                End If
                ch_loop = ch_loop + 1
            Loop Until ch_loop > 7
            section_loop = section_loop + 1
        Loop Until section_loop > 255
        ' Reads sections in order, and within each section the logged channels in index order;
        ' unlogged channels use no bytes in the file, so their slots keep their zeroed or default
        ' values.
        For section_loop = 0 To section_num - 1
            ch_loop = 0
            Do
                If file_chlog(ch_loop) = True Then
                    For block_loop = 0 To file_blocksize - 1
                        file_transdatabuffers(section_loop, ch_loop, block_loop) = file_readb.ReadSingle
                    Next
                End If
                ch_loop = ch_loop + 1
            Loop Until ch_loop > 7
        Next
        ' Reached only after every sample has been read; each early exit jumps past this message.
        say_message("MAIN TRANSIENT FILE READ OK !", 10, -1)
' Target for every validation failure; control falls straight into Finally.
print_transgot:
        Finally
            ' Closing the reader also closes its stream, and closing an already closed FileStream
            ' a second time has no effect.
            file_readb.Close()
            tempfile_open.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the ten-section transient file using the same header layout as the main file. The file
    ''' length is not checked here. Exactly 10 sections of file_blocksize points are read for each
    ''' logged channel into file_transbuffers, which must already be large enough.
    ''' </summary>
    Public Sub get_10blockdata()
        say_message("LOADING 10 BLOCK TRANSIENT DATA, PLEASE WAIT. !", 2, 0)
        Dim head_str As String
        Dim ch_loop As Short
        Dim block_loop As Short
        Dim tempchan_str As String
        Dim section_loop As Short
        Dim temp_bool As Boolean
        Dim temp_date As Date
        Dim temp_int32 As Integer
        Dim temp_int64 As Long
        Dim temp_int16 As Short
        Dim temp_single As Single
        Dim trans_str As String
        Dim filename_str As String
        Dim tempfile_open As System.IO.FileStream
        Dim file_readb As System.IO.BinaryReader
        Dim temp_str As String
        Dim section_loop2 As Short
        Dim remp_str As String
        Dim string_len As Integer
        filename_str = txt_procname.Text
        If view_backup = -1 Then
            tempchan_str = "D:"
        Else
            tempchan_str = "C:"
        End If
        ' Uses the same drive choice as the main loader, but with the .amvtr10 extension.
        trans_str = tempchan_str + "/VALSAFEN/DATA/" + filename_str + ".amvtr10"
        If System.IO.File.Exists(trans_str) = False Then
            say_message("TRANSIENT DATA NOT AVAILABLE !", 30, 0)
            Exit Sub
        End If
        tempfile_open = New System.IO.FileStream(trans_str, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
        file_readb = New System.IO.BinaryReader(tempfile_open)
        Try
        ' Same header check as the main loader, but it reports error 01 instead of 06.
        head_str = RTrim(file_readb.ReadString)
        If StrComp(head_str, "VALSAFEN RUN FILE") <> 0 Then
            say_message("FILE READ ERROR 01 - CANNOT LOAD FILE !", 30, 0)
            GoTo print_tentrans
        End If
        ' Skips the same fixed header fields as do_gettransdata, so any change to the writer's
        ' layout must be made in both methods.
        temp_int64 = file_readb.ReadInt64
        temp_str = file_readb.ReadString
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_str = RTrim(file_readb.ReadString)
        temp_int32 = file_readb.ReadInt32
        temp_int32 = file_readb.ReadInt32
        temp_int32 = file_readb.ReadInt32
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_bool = file_readb.ReadBoolean
        temp_int32 = file_readb.ReadInt32
        temp_int32 = file_readb.ReadInt32
        temp_int16 = file_readb.ReadInt16
        temp_int16 = file_readb.ReadInt16
        temp_int64 = file_readb.ReadInt64
        temp_int32 = file_readb.ReadInt32
        temp_int32 = file_readb.ReadInt32
        temp_single = file_readb.ReadSingle
        temp_int32 = file_readb.ReadInt32
        temp_single = file_readb.ReadSingle
        temp_int32 = file_readb.ReadInt32
        temp_single = file_readb.ReadSingle
        section_loop = 1
        Do
            temp_bool = file_readb.ReadBoolean
            temp_bool = (file_readb.ReadSingle <> 0)
            temp_bool = (file_readb.ReadSingle <> 0)
            temp_bool = (file_readb.ReadSingle <> 0)
            temp_bool = (file_readb.ReadSingle <> 0)
            section_loop = section_loop + 1
        Loop Until section_loop > 8
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_str = RTrim(file_readb.ReadString)
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_int32 = file_readb.ReadInt32
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        temp_single = file_readb.ReadSingle
        ' Same 110-character marker check; a failure here exits before any samples are written.
        remp_str = file_readb.ReadString
        string_len = Len(remp_str)
        If string_len <> 110 Then
            say_message("FILE READ ERROR 02 - CANNOT LOAD FILE !", 20, 0)
            GoTo print_tentrans
        End If
        ' Sections 0 through 9 are read in the same section, channel, point order, with no length
        ' check, so a short file ends in an exception.
        section_loop = 0
        Do
            ch_loop = 0
            Do
                If file_chlog(ch_loop) = True Then
                    For block_loop = 0 To file_blocksize - 1
                        file_transbuffers(section_loop, ch_loop, block_loop) = file_readb.ReadSingle
                    Next
                End If
                ch_loop = ch_loop + 1
            Loop Until ch_loop > 7
            section_loop = section_loop + 1
        Loop Until section_loop > 9
        ' The block display is refreshed only after all ten sections load; every early exit skips
        ' it.
        form_analysis1.do_displayblockall(1)
        remp_str = "TRANSIENT FILE READ OK !"
        say_message(remp_str, 5, -1)

' Early exits land here, and Finally then closes the reader and stream.
print_tentrans:
        Finally
            file_readb.Close()
            tempfile_open.Close()
        End Try
    End Sub
End Class
