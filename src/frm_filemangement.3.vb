' Lists stored result files from a data folder on drive C:, or on D: when view_backup is -1, and
' pages them 21 at a time across the fixed text boxes txt_file1 to txt_file21. It also shows the
' header fields of the chosen file. get_filelist scans the folder and works out the page count,
' do_displayfiles fills the boxes for page_num, and do_dispdetails reads one file's header into
' the detail fields. The arrow buttons move page_num and call do_displayfiles again. The steps
' share state: file_str holds every full path, res_str holds only the current page's bare names,
' and txt_procname holds the name that do_deleteproc and do_loaddata act on. Deleting rescans the
' folder, and loading resets shared view settings before the form is left through do_return.
Option Strict Off
Option Explicit On
Imports System.IO
Partial Public Class frm_filemangement
	Inherits System.Windows.Forms.Form
	
	Private Sub cmd_return_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_return.Click
		Call do_return()
	End Sub
	
	''' <summary>
	''' Hides this form and then shows the analysis form; when view_backup is -1, do_viewbackup runs
	''' between those two steps.
	''' </summary>
	Public Sub do_return()
		Me.Hide()
        
        If view_backup = -1 Then do_viewbackup()

        valsafen_1.form_analysis1.Show()
	End Sub
	
	''' <summary>
	''' Rescans the folder, recomputes num_pages and last_page_count, and resets to page 1, so it is
	''' the entry point after any change to the set of files (do_deleteproc calls it after
	''' deleting).
	''' </summary>
	Public Sub get_filelist()
		
		Dim root As String
        Dim dirs As String
		Dim search As String
        
		Dim k As Short
        Dim count_str As String
		
		k = 0
        
        ' -1 is the Visual Basic value of True, so a view_backup flag holding True selects drive
        ' D:.
        If view_backup = -1 Then
            root = "D:"
        Else
            root = "C:"
        End If

        dirs = "/VALSAFEN/DATA"
        ' GetFileSystemEntries returns full paths that begin with root & dirs, which
        ' do_displayfiles later strips off. The order is whatever the file system returns and is
        ' not sorted here, and a missing folder raises an exception.
        file_str = Directory.GetFileSystemEntries((root & dirs), "*.amvstd")
        file_count = file_str.GetLength(0)
        ' Integer division gives the number of full pages, for example 45 \ 21 = 2.
        num_pages = CShort(file_count \ 21)
        ' A remainder adds a partial page. With 45 files, 45 > 42, so num_pages becomes 3 and
        ' last_page_count = 45 - 2 * 21 = 3. With 42 files there is no remainder, so there are 2
        ' pages and the last one is full at 21.
        If file_count > (num_pages * 21) Then
            num_pages = CShort(num_pages + 1)
            last_page_count = CShort(file_count - (num_pages - 1) * 21)
        Else
            last_page_count = 21
        End If
		
        ' With no files, num_pages would be 0, so it is forced to 1 and the page label reads "Page
        ' 1 of 1".
        If file_count = 0 Then num_pages = 1

        ' On a single page the last page holds every file. For 0 files this sets last_page_count
        ' to 0, which later hides all 21 boxes; for 15 files it stays 15.
        If num_pages = 1 Then last_page_count = file_count

        count_str = file_count & " Files Found"
        lbl_numfilesfound.Text = count_str

        ' The list always restarts on page 1, so there is no earlier page to go back to.
        cmd_moreleft.Visible = False

        If num_pages = 1 Then
            cmd_moreright.Visible = False
        Else
            cmd_moreright.Visible = True
		End If
		page_num  = 1
		Call do_displayfiles() 
        ' With at least one file, the first entry's details are shown, and focusing txt_file1
        ' fires its GotFocus handler, which paints it as the selected entry.
        If file_count > 0 Then
			Call do_dispdetails(0)
			txt_file1.Focus()
		End If
		
	End Sub
	
	''' <summary>
	''' Fills the 21 name boxes for the current page_num. It relies on file_str, file_count,
	''' num_pages and last_page_count having been set by get_filelist, and it rebuilds res_str,
	''' which the click handlers index by box position.
	''' </summary>
	Public Sub do_displayfiles()
		
		Dim root As String = ""
        Dim dirs As String = ""
        Dim j As Integer
		Dim icount As Short
		Dim fmax As Short
		Dim fstart As Short
        
        If view_backup = -1 Then
            root = "D:"
        Else
            root = "C:"
        End If
        dirs = "/VALSAFEN/DATA/"

        ' fmax is the number of entries on this page: 21 on every full page and last_page_count on
        ' the final one.
        fmax = 21

        If page_num = num_pages Then
            fmax = last_page_count
        Else
            If num_pages = 1 Then fmax = last_page_count
		End If
        lbl_pageno.Text = "Page " & page_num & " of " & num_pages
        ' fstart is the index in file_str of this page's first entry; for example, page 3 starts
        ' at (3 - 1) * 21 = 42.
        fstart = ((page_num - 1) * 21)
        ' Boxes are shown or hidden before any text is written. With no files, every box is hidden
        ' and the detail fields are cleared, and the method exits before the loop, which would
        ' otherwise read file_str.
        If file_count > 0 Then
            show_fileboxes(fmax)
        Else
            Call show_fileboxes(0)
            txt_datecomp.Text = "" : txt_procname.Text = "" : txt_operatorname.Text = "" : txt_refno.Text = "" : txt_description.Text = "" : txt_comments.Text = "" : txt_savemode.Text = "" : txt_weldproc.Text = "" : Exit Sub
        End If
		
		For j = 0 To fmax - 1
            ' res_str keeps bare names indexed by position on the current page, not by position in
            ' file_str. Example: "D:/VALSAFEN/DATA/WELD7.amvstd" becomes "WELD7". The trailing
            ' slash in dirs also strips the separator.
            res_str(j) = file_str(j + fstart).Replace(root & dirs, "")
            ' Removing the extension leaves the name that do_dispdetails and do_deleteproc add the
            ' various extensions back onto.
            res_str(j) = res_str(j).Replace(".amvstd", "")
            ' Removes any occurrence of the entry's on-page position number followed by a dot. For
            ' example, for j = 0 any "1." is taken out of the name, and for j = 2 any "3." is
            ' taken out.
            res_str(j) = res_str(j).Replace(j + 1 & ".", "")
		Next 
		
		' Only boxes below fmax get new text. Boxes past fmax keep text from an earlier page but
		' have already been hidden by show_fileboxes, so a box's text is current only when the box
		' is visible.
		icount = 0
		
        If icount < fmax Then txt_file1.Text = res_str(0)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file2.Text = res_str(1)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file3.Text = res_str(2)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file4.Text = res_str(3)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file5.Text = res_str(4)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file6.Text = res_str(5)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file7.Text = res_str(6)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file8.Text = res_str(7)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file9.Text = res_str(8)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file10.Text = res_str(9)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file11.Text = res_str(10)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file12.Text = res_str(11)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file13.Text = res_str(12)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file14.Text = res_str(13)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file15.Text = res_str(14)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file16.Text = res_str(15)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file17.Text = res_str(16)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file18.Text = res_str(17)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file19.Text = res_str(18)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file20.Text = res_str(19)

        icount = CShort(icount + 1)
        If icount < fmax Then txt_file21.Text = res_str(20)

	End Sub
	
	''' <summary>
	''' Shows the first fmax boxes and hides the rest; for example, fmax = 3 shows boxes 1 to 3 and
	''' hides 4 to 21, and 0 hides them all. Because fmax is an Object and Option Strict is Off,
	''' each k &lt; fmax test is resolved at run time.
	''' </summary>
	Public Sub show_fileboxes(ByVal fmax As Object)
        
        Dim k As Short

        k = 0
        If k < fmax Then txt_file1.Visible = True Else txt_file1.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file2.Visible = True Else txt_file2.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file3.Visible = True Else txt_file3.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file4.Visible = True Else txt_file4.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file5.Visible = True Else txt_file5.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file6.Visible = True Else txt_file6.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file7.Visible = True Else txt_file7.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file8.Visible = True Else txt_file8.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file9.Visible = True Else txt_file9.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file10.Visible = True Else txt_file10.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file11.Visible = True Else txt_file11.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file12.Visible = True Else txt_file12.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file13.Visible = True Else txt_file13.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file14.Visible = True Else txt_file14.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file15.Visible = True Else txt_file15.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file16.Visible = True Else txt_file16.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file17.Visible = True Else txt_file17.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file18.Visible = True Else txt_file18.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file19.Visible = True Else txt_file19.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file20.Visible = True Else txt_file20.Visible = False
        k = CShort(k + 1)
        If k < fmax Then txt_file21.Visible = True Else txt_file21.Visible = False

    End Sub
	
	''' <summary>
	''' Moves one page forward. The right arrow is hidden once page_num reaches num_pages, and the
	''' left arrow appears because a previous page now exists.
	''' </summary>
	Private Sub cmd_moreright_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_moreright.Click
		page_num = CShort(page_num + 1)
		If page_num < num_pages Then
			cmd_moreright.Visible = True
		Else
			cmd_moreright.Visible = False
		End If
		
        ' The left arrow is needed only when there is more than one page; after moving right,
        ' page_num is at least 2 in that case.
        If num_pages > 1 Then cmd_moreleft.Visible = True
		
		Call do_displayfiles()
	End Sub
	
	''' <summary>
	''' Moves one page back and hides the left arrow on page 1. The right arrow is shown again
	''' because the page just left lies to the right.
	''' </summary>
	Private Sub cmd_moreleft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_moreleft.Click
		page_num = CShort(page_num - 1)
        If page_num > 1 Then
            cmd_moreleft.Visible = True
        Else
            cmd_moreleft.Visible = False
        End If

        If num_pages > 1 Then cmd_moreright.Visible = True
		
		Call do_displayfiles() 
	End Sub
	
	''' <summary>
	''' Reads the header of the result file whose bare name is at position index in res_str and
	''' copies selected fields into the detail boxes. index is the box position on the current page
	''' (0 to 20), not a position in file_str.
	''' </summary>
	Public Sub do_dispdetails(ByVal index As Integer)
		Dim file_procname As String
		Dim file_description As String
		Dim file_datestring As String
		Dim file_comments As String
        Dim file_operatorname As String
        Dim file_refno As String
		Dim file_weldproc As Integer
        Dim file_time As Long
        Dim min_temp As Single
		
		Dim root As String = ""
        Dim dirs As String = ""
        Dim mstr As String
		Dim file_name As String
		Dim file_info_name As String
      
        Dim file_flag As Boolean
        Dim file_zcomments As String
        Dim date_variable As Date
		
        Dim block_display As Short
        Dim savemode_code As Integer
        
        If view_backup = -1 Then
            root = "D:"
        Else
            root = "C:"
        End If
        dirs = "/VALSAFEN/DATA/"

        ' The file is rebuilt from the bare name, so it is the file shown in the box at this
        ' position on the page currently displayed.
        mstr = res_str(index)
        file_info_name = root & dirs & mstr & ".amvinf"
        file_name = root & dirs & mstr & ".amvstd"

        'check if the required file exists or not

        If File.Exists(file_name) = False Then
            ' A missing .amvstd file leaves the detail fields holding the previous file's values.
            say_message("ERROR RESULTS FILE FOR THIS PROCEDURE IS MISSING !", 20, -1)
            Exit Sub
        End If
		
		'open the peak data file
        Dim aFS As New FileStream(file_name, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        ' The stream is opened read-only but with FileShare.ReadWrite, so the file can be read
        ' while other code still holds it open for writing.
        Dim binReader As New BinaryReader(aFS)
        ' Finally closes the reader and the stream even when a read fails, for example with an
        ' EndOfStreamException on a short file. The exception itself still propagates to the
        ' caller.
        Try

        ' Fields must be read in exactly the order and types they were written in, because
        ' BinaryReader has no field markers. Strings are length-prefixed, and every read, kept or
        ' not, advances the position for the next one.
        file_datestring = binReader.ReadString()
        file_time = binReader.ReadInt64()
        file_procname = binReader.ReadString()
        file_comments = RTrim(binReader.ReadString())
        min_temp = binReader.ReadSingle()
        file_comments = RTrim(binReader.ReadString())
        file_comments = RTrim(binReader.ReadString())
        file_comments = RTrim(binReader.ReadString())
        file_comments = RTrim(binReader.ReadString())
        ' This second date string replaces the one read first, and it is the one shown in
        ' txt_datecomp.
        file_datestring = RTrim(binReader.ReadString())
        file_comments = binReader.ReadString()
        file_zcomments = RTrim(binReader.ReadString())
        file_operatorname = RTrim(binReader.ReadString())
        file_refno = RTrim(binReader.ReadString())
        file_description = RTrim(binReader.ReadString())
        ' After several overwrites, file_comments ends up holding the string read here, which is
        ' what txt_comments shows.
        file_comments = RTrim(binReader.ReadString())
        file_weldproc = binReader.ReadInt32()
        ' file_processpulsed and file_processac are not declared in this method, so this read sets
        ' values visible outside it.
        file_processpulsed = binReader.ReadInt32()
        file_processac = binReader.ReadInt32()
        ' The eight Boolean fields are read only to move past them to savemode_code, and each one
        ' overwrites the last.
        file_flag = binReader.ReadBoolean()
        file_flag = binReader.ReadBoolean()
        file_flag = binReader.ReadBoolean()
        file_flag = binReader.ReadBoolean()
        file_flag = binReader.ReadBoolean()
        file_flag = binReader.ReadBoolean()
        file_flag = binReader.ReadBoolean()
        file_flag = binReader.ReadBoolean()
        savemode_code = binReader.ReadInt32()
     
        Finally
        ' The reader is closed before the stream it wraps.
        binReader.Close()
        aFS.Close()
        End Try

        group_zcomments.Visible = False

        txt_datecomp.Text = file_datestring

        ' The name shown here comes from the file name, not from the name stored inside the file.
        ' do_deleteproc and do_loaddata take their target from this box.
        txt_procname.Text = mstr

        txt_operatorname.Text = file_operatorname

        txt_refno.Text = file_refno

        txt_description.Text = file_description

        txt_comments.Text = file_comments

        txt_zcomments.Text = file_comments

        ' Codes 1 to 3 map to fixed labels, and any other value shows an error text.
        Select Case savemode_code

            Case 1 : txt_savemode.Text = "STANDARD"

            Case 2 : txt_savemode.Text = "STANDARD+TRANSIENT"

            Case 3 : txt_savemode.Text = "TRANSIENT FULL"

            Case Else : txt_savemode.Text = "ERROR IN FILE"

        End Select

        ' Codes 1 to 12 show the caption of the matching button on form_configure. For any other
        ' code, file_comments is left as read from the file, and that text is what txt_weldproc
        ' shows.
        Select Case file_weldproc

            Case 1 : file_comments = form_configure.cmd_weldproc1.Text

            Case 2 : file_comments = form_configure.cmd_weldproc2.Text

            Case 3 : file_comments = form_configure.cmd_weldproc3.Text

            Case 4 : file_comments = form_configure.cmd_weldproc4.Text

            Case 5 : file_comments = form_configure.cmd_weldproc5.Text

            Case 6 : file_comments = form_configure.cmd_weldproc6.Text

            Case 7 : file_comments = form_configure.cmd_weldproc7.Text

            Case 8 : file_comments = form_configure.cmd_weldproc8.Text

            Case 9 : file_comments = form_configure.cmd_weldproc9.Text

            Case 10 : file_comments = form_configure.cmd_weldproc10.Text

            Case 11 : file_comments = form_configure.cmd_weldproc11.Text

            Case 12 : file_comments = form_configure.cmd_weldproc12.Text

        End Select

        txt_weldproc.Text = file_comments

    End Sub
	
	''' <summary>
	''' Each name box passes its own position minus one (box 1 passes 0, box 21 passes 20), matching
	''' the res_str index for the current page.
	''' </summary>
	Private Sub txt_file1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file1.Click
		Call do_dispdetails(0)
	End Sub
	
	Private Sub txt_file2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file2.Click
		Call do_dispdetails(1)
	End Sub
	
	Private Sub txt_file3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file3.Click
		Call do_dispdetails(2)
	End Sub
	
	Private Sub txt_file4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file4.Click
		Call do_dispdetails(3)
	End Sub
	
	Private Sub txt_file5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file5.Click
		Call do_dispdetails(4)
	End Sub
	
	Private Sub txt_file6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file6.Click
		Call do_dispdetails(5)
	End Sub
	
	Private Sub txt_file7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file7.Click
		Call do_dispdetails(6)
	End Sub
	
	Private Sub txt_file8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file8.Click
		Call do_dispdetails(7)
	End Sub
	
	Private Sub txt_file9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file9.Click
		Call do_dispdetails(8)
	End Sub
	
	Private Sub txt_file10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file10.Click
		Call do_dispdetails(9)
	End Sub
	
	Private Sub txt_file11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file11.Click
		Call do_dispdetails(10)
	End Sub
	
	Private Sub txt_file12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file12.Click
		Call do_dispdetails(11)
	End Sub
	
	Private Sub txt_file13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file13.Click
		Call do_dispdetails(12)
	End Sub
	
	Private Sub txt_file14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file14.Click
		Call do_dispdetails(13)
	End Sub
	
	Private Sub txt_file15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file15.Click
		Call do_dispdetails(14)
	End Sub
	
	Private Sub txt_file16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file16.Click
		Call do_dispdetails(15)
	End Sub
	
	Private Sub txt_file17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file17.Click
		Call do_dispdetails(16)
	End Sub
	
	Private Sub txt_file18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file18.Click
		Call do_dispdetails(17)
	End Sub
	
	Private Sub txt_file19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file19.Click
		Call do_dispdetails(18)
	End Sub
	
	Private Sub txt_file20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file20.Click
		Call do_dispdetails(19)
	End Sub
	
	Private Sub txt_file21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file21.Click
		Call do_dispdetails(20)
	End Sub

    ''' <summary>
    ''' Each name box turns MediumBlue on losing focus and Maroon on gaining it, so only the focused
    ''' entry stands out.
    ''' </summary>
    Private Sub txt_file1_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file1.LostFocus
        txt_file1.BackColor = System.Drawing.Color.MediumBlue
    End Sub
	
	Private Sub txt_file2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file2.LostFocus
		txt_file2.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file3_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file3.LostFocus
		txt_file3.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file4_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file4.LostFocus
		txt_file4.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file5_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file5.LostFocus
		txt_file5.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file6_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file6.LostFocus
		txt_file6.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file7_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file7.LostFocus
		txt_file7.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file8_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file8.LostFocus
		txt_file8.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file9_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file9.LostFocus
		txt_file9.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file10_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file10.LostFocus
		txt_file10.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file11_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file11.LostFocus
		txt_file11.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file12_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file12.LostFocus
		txt_file12.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file13_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file13.LostFocus
		txt_file13.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file14_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file14.LostFocus
		txt_file14.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file15_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file15.LostFocus
		txt_file15.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file16_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file16.LostFocus
		txt_file16.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file17_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file17.LostFocus
		txt_file17.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file18_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file18.LostFocus
		txt_file18.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file19_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file19.LostFocus
		txt_file19.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file20_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file20.LostFocus
		txt_file20.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	Private Sub txt_file21_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file21.LostFocus
		txt_file21.BackColor = System.Drawing.Color.MediumBlue
	End Sub
	
	''' <summary>
	''' Maroon marks the focused entry; get_filelist focuses txt_file1, which gives the first entry
	''' this colour.
	''' </summary>
	Private Sub txt_file1_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file1.GotFocus
		txt_file1.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file2_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file2.GotFocus
		txt_file2.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file3_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file3.GotFocus
		txt_file3.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file4_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file4.GotFocus
		txt_file4.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file5_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file5.GotFocus
		txt_file5.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file6_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file6.GotFocus
		txt_file6.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file7_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file7.GotFocus
		txt_file7.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file8_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file8.GotFocus
		txt_file8.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file9_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file9.GotFocus
		txt_file9.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file10_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file10.GotFocus
		txt_file10.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file11_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file11.GotFocus
		txt_file11.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file12_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file12.GotFocus
		txt_file12.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file13_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file13.GotFocus
		txt_file13.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file14_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file14.GotFocus
		txt_file14.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file15_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file15.GotFocus
		txt_file15.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file16_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file16.GotFocus
		txt_file16.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file17_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file17.GotFocus
		txt_file17.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file18_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file18.GotFocus
		txt_file18.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file19_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file19.GotFocus
		txt_file19.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file20_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file20.GotFocus
		txt_file20.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub txt_file21_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt_file21.GotFocus
		txt_file21.BackColor = System.Drawing.Color.Maroon
	End Sub
	
	Private Sub cmd_deleteproc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_deleteproc.Click
		Call do_deleteproc()
	End Sub
	
	''' <summary>
	''' Deletes the files for the name in txt_procname, that is, the entry whose details were last
	''' shown. The .amvstd file must exist, and the user must confirm before anything is removed.
	''' </summary>
	Public Sub do_deleteproc()
        Dim proc_name As String
		Dim data_path As String
        Dim root As String
		Dim file_name As String
		Dim file_name2 As String
		Dim file_name3 As String
		Dim file_name4 As String
		
		'get the required procedure name
		
		proc_name = txt_procname.Text

        If view_backup = -1 Then
            root = "D:"
        Else
            root = "C:"
        End If

        data_path = "/VALSAFEN/DATA/"

        file_name = root & data_path & proc_name & ".amvstd"

        file_name2 = root & data_path & proc_name & ".amvinf"

        file_name3 = root & data_path & proc_name & ".amvtr10"

        file_name4 = root & data_path & proc_name & ".amvtrans"

        ' The .amvstd file decides whether anything is deleted; when it is absent, none of the
        ' companion files is touched.
        If File.Exists(file_name) Then

            ' Only a Yes answer deletes; No and Cancel leave everything in place without a
            ' message.
            If MsgBox("DO YOU REALLY WANT TO DELETE THIS PROCEDURE DATA ? - ALL DATA WILL BE LOST !", MsgBoxStyle.YesNoCancel, "PELREVEX 4000 V1.1 DATA MANAGEMENT MENU") = MsgBoxResult.Yes Then
                ' The main file is removed first. Each companion file (.amvinf, .amvtr10,
                ' .amvtrans) is removed only if it exists, so a missing one does not stop the
                ' others from being deleted.
                Kill(file_name)

                If File.Exists(file_name2) Then
                    Kill(file_name2)
                End If

                If File.Exists(file_name3) Then
                    Kill(file_name3)
                End If

                If File.Exists(file_name4) Then
                    Kill(file_name4)
                End If

                ' Rescanning rebuilds file_str and res_str, because their indices no longer match
                ' the folder, and returns to page 1 with the first entry shown.
                get_filelist()

            End If

        Else

            Call say_message("ERROR ! - COULD NOT DELETE SPECIFIED PROCEDURE !", 20, -1)
            Exit Sub

        End If

    End Sub
	
	Private Sub cmd_loadproc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_loadproc.Click
		Call do_loaddata()
	End Sub
	
	''' <summary>
	''' Loads the procedure named in txt_procname after a confirmation. It then resets shared
	''' display settings and labels on form_analysis1; the form stays open until do_return is
	''' called.
	''' </summary>
	Public Sub do_loaddata()
        Dim msg1 As String
        Dim proc_name As String
		
		proc_name = txt_procname.Text
		
		msg1 = "DO YOU WISH TO LOAD DATA FOR PROCEDURD: " & Chr(13)
		msg1 = msg1 & proc_name & " ?"
		
		' Any answer other than Yes leaves all loaded state unchanged.
		If MsgBox(msg1, MsgBoxStyle.YesNoCancel, "PELREVEX 4000 V1.1 DATA MANAGEMENT MENU") <> MsgBoxResult.Yes Then Exit Sub
		
		Call say_message("LOADING " & proc_name & "  ,PLEASE WAIT..", 5, 0)
		
		'and go get the relevent data
		
		Call do_getprocdata()
		
		Call get_10blockdata()
		
		' The transient-data read happens only when file_saveoption is 2, and that check runs
		' after do_getprocdata and get_10blockdata have already been called.
		If file_saveoption = 2 Then Call do_gettransdata()
		
		' file_loaded is set only after all the data reads above have returned, and before the
		' statistics are calculated.
		file_loaded = True
		
		'calculate standard deviations etc
		
		Call form_analysis1.do_calcsdevs()
		
		form_analysis1.lbl_mainheading.Text = "PELREVEX 4000 V1.1 ANALYSIS MENU: " & proc_name
		
		form_analysis1.lbl_msg.Text = ""
		
		' The view is reset to defaults for every load: mode 1, no zoom, arc number 1, block 0 and
		' channels 1 to 4. This keeps any view chosen for a previous procedure from carrying over.
		aview_mode = 1
		
		aview_mode_selected = 1
		
		zoom_reqd = 0
		
		zoom_reqd_selected = 0
		
		disp_arcno = 1
		
		disp_block = 0
		
		file_viewchans5to8 = False
		
		form_analysis1.lbl_messagegrf.Text = "BLOCK AVERAGES"
		
		form_analysis1.lbl_zoomreqd.Text = "DISPLAY CHANNELS 1-4"
		
		' The channel switch-off and the procedure summary run last, after every view variable and
		' label has been reset.
		Call do_turnoffchans()
		
		Call do_showprocsummary()
		
	End Sub
End Class
