Option Strict Off
Option Explicit On


Partial Public Class frm_dataexport
	Inherits System.Windows.Forms.Form

'=====================================================================================
'*** PURPOSE: PROCEDURE DATA EXPORTING FORM FOR VALSAFEN V1.0
'*** VERSION: 1.0
'*** DATE: JANUARY 2002
'=====================================================================================

	
'=====================================================================================
'*** FORM-LEVEL DECLARATIONS:
'=====================================================================================
	Dim stats2export As Object
	
'=====================================================================================
'*** PROCEDURE: INITIALISE FORM
'*** PURPOSE: INITIALISES THE FORM
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Public Sub New()
		MyBase.New()
		' The statistics selector starts at 0, which both do_statsname and do_exportstats treat as
		' peak amplitudes. The next and previous handlers keep it between 0 and 5. It is declared
		' as Object, so under Option Strict Off every comparison and addition on it is late-bound.
		stats2export = 0
		InitializeComponent()
	End Sub
	
	
'=====================================================================================
'*** PROCEDURE: DO_EXPORTTRANSIENT_TR10
'*** PURPOSE: EXPORTS LAST 10 TRANSIENT DATA BLOCKS TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	Public Sub do_exporttransient_tr10()
		Dim mymessage, mytitle As String
		mymessage = "EXPORT LAST 10 TRANSIENT DATA BLOCKS ? "
		mytitle = "VALSAFEN V1.1 - EXPORT TRANSIENT DATA FOR PROCEDURE: " & file_procedurename
		' Only Yes continues. No and Cancel both return without creating or touching the export
		' file.
		If MsgBox(mymessage, MsgBoxStyle.YesNoCancel, mytitle) = MsgBoxResult.Yes Then
			' DoEvents lets pending window messages run before the export, such as repainting the
			' area the dialog covered. The export then runs on the UI thread with no further
			' message pumping.
			System.Windows.Forms.Application.DoEvents()
			Call do_exporttransient_tr10file()
		End If
	End Sub
'=====================================================================================
'*** PROCEDURE: DO_EXPORTTRANSIENT_TR10FILE
'*** PURPOSE: EXPORTS LAST 10 TRANSIENT DATA BLOCKS TO FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Public Sub do_exporttransient_tr10file()
		Dim t_filename, linetext, t_linedata As String
		Dim b, c As Short
		' The file name is the upper-cased procedure name plus a fixed suffix in a fixed data
		' folder, so procedure "run7" gives RUN7_TRANS10.TXT. CreateText replaces an existing file
		' of that name without asking, unlike the summary and statistics exports, which check
		' first.
		t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_TRANS10.TXT"
		Dim MyFile As System.IO.StreamWriter = System.IO.File.CreateText(t_filename)
		' Header block: a title, a blank line, five procedure lines, then two blank lines. The
		' other exports here use the same layout without the sample-rate line.
		linetext = "PELREVEX 4000 V1.1 - LAST 10 TRANSIENT DATA BLOCKS RECORDED"
		MyFile.WriteLine(linetext)
		MyFile.WriteLine()
		linetext = "PROCEDURE NAME: " & file_procedurename
		MyFile.WriteLine(linetext)
		linetext = "OPERATOR NAME: " & file_operatorname
		MyFile.WriteLine(linetext)
		linetext = "REFERENCE NUMBER: " & file_refnostr
		MyFile.WriteLine(linetext)
		linetext = "DESCRIPTION: " & file_descriptionstr
		MyFile.WriteLine(linetext)
		linetext = "SAMPLE RATE: " & file_sratefreq & " FOR " & file_numchans & " CHANNELS"
		MyFile.WriteLine(linetext)
		MyFile.WriteLine()
		MyFile.WriteLine()
		' Exactly ten blocks, indices 0 to 9, are written whatever the recorded count. Each pass
		' first copies its block into file_onesecbuffer, so the row loop below reads one
		' two-dimensional buffer instead of the three-dimensional store.
		For b = 0 To 9
			Call do_transfertr10block(b)
			' The block number is shown 1-based, so index 0 prints as block 1 of 10.
			linetext = "PELREVEX 4000 V1.1 - TRANSIENT DATA BLOCK: " & (b + 1) & " OF " & 10
			MyFile.WriteLine(linetext)
			MyFile.WriteLine()
			' The column heading always names all eight channels, logged or not, so the
			' tab-separated cells of every data row line up under it.
			linetext = "Sample No." & vbTab & file_chname1 & vbTab & file_chname2 & vbTab & file_chname3 & vbTab & file_chname4 & vbTab & file_chname5 & vbTab & file_chname6 & vbTab & file_chname7 & vbTab & file_chname8
			MyFile.WriteLine(linetext)
			MyFile.WriteLine()
			MyFile.WriteLine()
			' file_blocksize sets the number of sample rows per block. If it is 0, the block
			' prints only its headings and blank lines.
			For i = 0 To file_blocksize - 1
				' The first cell is the 1-based sample number, turned into text by implicit
				' conversion under Option Strict Off.
				t_linedata = i + 1
				For c = 0 To 7
					' An unlogged channel still gets a tab, just with no value, so eight cells
					' always follow the sample number. With only channels 0 and 2 logged, sample 1
					' reads: 1, tab, value, two tabs, value, then five tabs.
					If file_chlog(c) = True Then
						' Transient samples are written as CStr renders them, without the
						' two-decimal rounding used by the statistics exports.
						t_linedata = t_linedata & vbTab & CStr(file_onesecbuffer(c, i))
					Else
						t_linedata = t_linedata & vbTab
					End If
				Next c
				MyFile.WriteLine(t_linedata)
			Next i
			MyFile.WriteLine()
			MyFile.WriteLine()
		Next b
		' Close flushes the buffered text to disk. The success text is set only after the close,
		' so it appears only if every write and the close finished without an exception.
		MyFile.Close()
		lbl_message.Text = (file_procedurename).ToUpper & "_TRANS10.TXT SAVED OK !"
	End Sub
	
	
'=====================================================================================
'*** PROCEDURE: CMD_RETURN2ANALYSIS_CLICK
'*** PURPOSE: RETURN TO ANALYSIS MENU
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	Private Sub cmd_return2analysis_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_return2analysis.Click
		' The button simply forwards to do_returntoanalysis, which holds the actual form switch.
		Call do_returntoanalysis()
	End Sub

'=====================================================================================
'*** PROCEDURE: DO_RETURNTOANALYSIS
'*** PURPOSE: RETURN TO ANALYSIS MENU
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================

	Public Sub do_returntoanalysis()
		' The analysis form is shown before this one is hidden, so one of the two stays on screen.
		' Hide keeps this instance, with its stats2export selection, for the next time it is
		' shown.
		form_analysis1.Show()
		Me.Hide()
	End Sub

'=====================================================================================
'*** PROCEDURE: DO_TRANSFERTR10BLOCK
'*** PURPOSE: READS A BLOCK OF TRANSIENT DATA FROM MEMORY
'*** INPUTS: BLOCK NUMBER
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Public Sub do_transfertr10block(ByVal block As Integer)
		Dim c As Short
		Dim i As Integer
		' Only channels flagged in file_chlog are copied. Rows of file_onesecbuffer for unlogged
		' channels keep earlier contents, but the exports apply the same file_chlog test and never
		' read them.
		For c = 0 To 7
			If file_chlog(c) = True Then
				' block is the first index into file_transbuffers and must be within its bounds.
				' The last-ten export passes 0 to 9.
				For i = 0 To file_blocksize - 1
					file_onesecbuffer(c, i) = file_transbuffers(block, c, i)
				Next i
			End If
		Next c
	End Sub
	

'=====================================================================================
'*** PROCEDURE: DO_TRANSFERTRALLBLOCK
'*** PURPOSE: READS A BLOCK OF ALL TRANSIENT DATA FROM MEMORY
'*** INPUTS: BLOCK NUMBER
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================

	Public Sub do_transfertrallblock(ByVal block As Integer)
		Dim c As Short
		Dim i As Integer
		' This is the same per-channel copy as do_transfertr10block, but the source is
		' file_transdatabuffers, the store that do_exporttransient_allfile walks block by block.
		For c = 0 To 7
			If file_chlog(c) = True Then
				For i = 0 To file_blocksize - 1
					file_onesecbuffer(c, i) = file_transdatabuffers(block, c, i)
				Next i
			End If
		Next c
	End Sub
	
	
	
'=====================================================================================
'*** PROCEDURE: CMD_EXPORTTRANS10_CLICK
'*** PURPOSE: EXPORT LAST 10 TRANSIENT DATA BLOCKS
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	Private Sub cmd_exporttrans10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_exporttrans10.Click
		' Forwards to the confirmation step, which decides whether do_exporttransient_tr10file
		' runs.
		Call do_exporttransient_tr10()
	End Sub

'=====================================================================================
'*** PROCEDURE: CMD_EXPORTTRANSIENT_CLICK
'*** PURPOSE: EXPORTS ALL TRANSIENT DATA TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Private Sub cmd_exporttransient_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_exporttransient.Click
		' Forwards to the confirmation step for the full transient export.
		Call do_exporttransient_all()
	End Sub
	
'=====================================================================================
'*** PROCEDURE: DO_EXPORTTRANSIENT_ALL
'*** PURPOSE: EXPORTS ALL DATA TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Public Sub do_exporttransient_all()
		Dim mymessage, mytitle As String
		Dim max_blocks As Short
		' The count shown in the prompt is capped at 250, the most blocks
		' do_exporttransient_allfile writes. With 300 recorded the prompt offers 250; with 12 it
		' offers 12; with 0 it offers 0.
		If file_seccount > 250 Then
			max_blocks = 250
		Else
			max_blocks = file_seccount
		End If
		mymessage = "EXPORT ALL TRANSIENT DATA BLOCKS (" & CStr(max_blocks) & ") ?"
		mytitle = "VALSAFEN V1.1 - EXPORT TRANSIENT DATA FOR PROCEDURE: " & file_procedurename
		' As with the last-ten export, only Yes leads to the file being written.
		If MsgBox(mymessage, MsgBoxStyle.YesNoCancel, mytitle) = MsgBoxResult.Yes Then
			System.Windows.Forms.Application.DoEvents()
			Call do_exporttransient_allfile()
		End If
	End Sub

'=====================================================================================
'*** PROCEDURE: DO_EXPORTTRANSIENT_ALLFILE
'*** PURPOSE: EXPORTS ALL DATA TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Public Sub do_exporttransient_allfile()
		Dim t_filename, linetext, t_linedata As String
		Dim b, c As Short
		' Naming and silent replacement work as in the last-ten export, with the _TRANSALL suffix.
		t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_TRANSALL.TXT"
		Dim MyFile As System.IO.StreamWriter = System.IO.File.CreateText(t_filename)
		' The title reports file_seccount as recorded, even when the cap below exports fewer
		' blocks than that.
		linetext = "PELREVEX 4000 V1.1 - ALL TRANSIENT DATA BLOCKS RECORDED (" & file_seccount & ")"
		MyFile.WriteLine(linetext)
		MyFile.WriteLine()
		linetext = "PROCEDURE NAME: " & file_procedurename
		MyFile.WriteLine(linetext)
		linetext = "OPERATOR NAME: " & file_operatorname
		MyFile.WriteLine(linetext)
		linetext = "REFERENCE NUMBER: " & file_refnostr
		MyFile.WriteLine(linetext)
		linetext = "DESCRIPTION: " & file_descriptionstr
		MyFile.WriteLine(linetext)
		linetext = "SAMPLE RATE: " & file_sratefreq & " FOR " & file_numchans & " CHANNELS"
		MyFile.WriteLine(linetext)
		MyFile.WriteLine()
		MyFile.WriteLine()
		Dim max_blocks As Short
		' max_blocks here is the last block index, not a count, so the cap is 249 and the loop
		' writes at most 250 blocks. For example, file_seccount 300 gives indices 0 to 249 and 12
		' gives 0 to 11. A count of 0 gives -1, so the loop never runs and the file holds only the
		' header.
		If file_seccount > 249 Then
			max_blocks = 249
		Else
			max_blocks = file_seccount - 1
		End If
		For b = 0 To max_blocks
			Call do_transfertrallblock(b)
			' The total after OF is file_seccount, so with 300 recorded the last exported block
			' reads 250 OF 300.
			linetext = "PELREVEX 4000 V1.1 - TRANSIENT DATA BLOCK: " & (b + 1) & " OF " & file_seccount
			MyFile.WriteLine(linetext)
			MyFile.WriteLine()
			linetext = "Sample No." & vbTab & file_chname1 & vbTab & file_chname2 & vbTab & file_chname3 & vbTab & file_chname4 & vbTab & file_chname5 & vbTab & file_chname6 & vbTab & file_chname7 & vbTab & file_chname8
			MyFile.WriteLine(linetext)
			MyFile.WriteLine()
			MyFile.WriteLine()
			' Row layout matches the last-ten export: a 1-based sample number, then eight tab
			' cells, left empty for unlogged channels.
			For i = 0 To file_blocksize - 1
				t_linedata = i + 1
				For c = 0 To 7
					If file_chlog(c) = True Then
						t_linedata = t_linedata & vbTab & CStr(file_onesecbuffer(c, i))
					Else
						t_linedata = t_linedata & vbTab
					End If
				Next c
				MyFile.WriteLine(t_linedata)
			Next i
			MyFile.WriteLine()
			MyFile.WriteLine()
		Next b
		MyFile.Close()
		lbl_message.Text = (file_procedurename).ToUpper & "_TRANSALL.TXT SAVED OK !"
	End Sub
	
	
	''' <summary>
	''' Steps forward through the six statistics types and stops at 5. Repeated clicks at 5 leave
	''' the value there.
	''' </summary>
	Private Sub cmd_nextstats_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_nextstats.Click
		If stats2export < 5 Then
			stats2export = stats2export + 1
		End If
		' At 5 the next button is disabled. The previous button is enabled in both branches,
		' because after a forward step there is always a type to step back to.
		If stats2export = 5 Then
			cmd_nextstats.Enabled = False
			cmd_prevstats.Enabled = True
		Else
			cmd_nextstats.Enabled = True
			cmd_prevstats.Enabled = True
		End If
		' The label is refreshed from do_statsname so it names the type that do_exportstats will
		' export on the next click.
		lbl_statstype.Text = do_statsname()
	End Sub
	
	
'=====================================================================================
'*** PROCEDURE: DO_STATSNAME
'*** PURPOSE: RETURNS STATS NAME
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: STATS NAME
'=====================================================================================

	Public Function do_statsname() As String
		' Maps selector values 0 to 5 to display names, in the same order do_exportstats
		' dispatches. Any other value matches no case and leaves the result Nothing. Both Select
		' blocks must change together to keep label and export matched.
		Select Case stats2export
			Case 0
				do_statsname = "PEAK AMPLITUDES"
			Case 1
				do_statsname = "BACKGROUND AMPLITUDES"
			Case 2
				do_statsname = "OVERALL TIMES"
			Case 3
				do_statsname = "PEAK TIMES"
			Case 4
				do_statsname = "BACKGROUND TIMES"
			Case 5
				do_statsname = "STANDARD DEVIATIONS"
		End Select
	End Function
	
	
'=====================================================================================
'*** PROCEDURE: CMD_PREVSTATS_CLICK
'*** PURPOSE: DISPLAY PREVIOUS STATISTICS TYPE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Private Sub cmd_prevstats_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_prevstats.Click
		' Mirror of the next handler: the value is decremented only while above 0, so it never
		' goes below the first type.
		If stats2export > 0 Then
			stats2export = stats2export - 1
		End If
		' At 0 the previous button is disabled and next is enabled. Anywhere else both stay
		' usable.
		If stats2export = 0 Then
			cmd_prevstats.Enabled = False
			cmd_nextstats.Enabled = True
		Else
			cmd_nextstats.Enabled = True
			cmd_prevstats.Enabled = True
		End If
		' do_statsname is called without parentheses, which VB accepts for a parameterless
		' function.
		lbl_statstype.Text = do_statsname
	End Sub
	
'=====================================================================================
'*** PROCEDURE: CMD_EXPORTAVERAGES_CLICK
'*** PURPOSE: EXPORT ARC AVERAGE DATA TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Private Sub cmd_exportaverages_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_exportaverages.Click
		Call do_exportaverages()
	End Sub

'=====================================================================================
'*** PROCEDURE: DO_EXPORTAVERAGES
'*** PURPOSE: EXPORT ARC AVERAGE DATA TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================

	Public Sub do_exportaverages()
		' Writes one section per arc. Each section has a row per block of per-channel mean values,
		' then an ARC AVG row. Block rows are read through a running index that carries on across
		' arcs.
		Dim t_arc, t_block, i As Integer
		Dim t_filename, lineheader, linetext, t_data, t_linedata As String
		Dim c As Short
		Dim MyFile As System.IO.StreamWriter

		lineheader = "EXPORT AVERAGES FOR ALL ARCS ? "
		linetext = "VALSAFEN V1.1 - AVERAGE DATA FOR PROCEDURE: " & file_procedurename
		' Any answer but Yes returns before the writer is created, so the Close at the end runs
		' only on the path that opened the file. There is no overwrite prompt here, unlike the
		' summary and statistics exports.
		If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
			System.Windows.Forms.Application.DoEvents()
			Exit Sub
		Else
			t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_AVERAGES.TXT"
			MyFile = System.IO.File.CreateText(t_filename)
			t_data = "PELREVEX 4000 V1.1 - ALL AVERAGE DATA RECORDED"
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			t_data = "PROCEDURE NAME: " & file_procedurename
			MyFile.WriteLine(t_data)
			t_data = "OPERATOR NAME: " & file_operatorname
			MyFile.WriteLine(t_data)
			t_data = "REFERENCE NUMBER: " & file_refnostr
			MyFile.WriteLine(t_data)
			t_data = "DESCRIPTION: " & file_descriptionstr
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			MyFile.WriteLine()
			' t_block counts blocks across the whole procedure, while i restarts at 0 for each
			' arc, so arcs are read back to back from file_meandata. With arc durations 3 and 2,
			' arc 1 rows 1 to 3 read blocks 0 to 2, and arc 2 rows 1 to 2 read blocks 3 and 4.
			t_block = 0
			For t_arc = 0 To file_arccount - 1
				' file_arcduration sets how many block rows this arc gets. file_arcdurationreal is
				' printed separately as seconds, written as CStr renders it.
				t_data = "PELREVEX 4000 V1.1 - AVERAGE DATA FOR ARC: " & (t_arc + 1) & " OF " & file_arccount & " (" & file_arcduration(t_arc) & " BLOCKS)"
				MyFile.WriteLine(t_data)
				t_data = "ARC DURATION: " & CStr(file_arcdurationreal(t_arc)) & " s"
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				t_data = "Block No." & vbTab & file_chname1 & vbTab & file_chname2 & vbTab & file_chname3 & vbTab & file_chname4 & vbTab & file_chname5 & vbTab & file_chname6 & vbTab & file_chname7 & vbTab & file_chname8
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				For i = 0 To file_arcduration(t_arc) - 1
					' Guard on the running block index. Once it reaches file_seccount, the message
					' shows the block, arc and row, the partly written file is closed, and the
					' export stops without a success message.
					If t_block >= file_seccount Then lbl_message.Text = "ERROR 109: BLK=" & t_block & " a=" & t_arc & " b=" & i : MyFile.Close() : Exit Sub
					t_linedata = i + 1
					For c = 0 To 7
						If file_chlog(c) = True Then
							' CLng(x * 100) / 100 rounds to two decimals: 12.3456 becomes 1234.56,
							' CLng gives 1235, and dividing gives 12.35. CLng rounds halves to
							' even, and raises OverflowException if the scaled value exceeds the
							' Long range.
							t_linedata = t_linedata & vbTab & CLng(file_meandata(c, t_block) * 100) / 100
						Else
							t_linedata = t_linedata & vbTab
						End If
					Next c
					MyFile.WriteLine(t_linedata)
					t_block = t_block + 1
				Next i
				MyFile.WriteLine()
				t_linedata = "ARC AVG:"
				For c = 0 To 7
					If file_chlog(c) = True Then
						' The ARC AVG row is indexed by arc rather than block, uses the same
						' rounding, and leaves empty cells for unlogged channels.
						t_linedata = t_linedata & vbTab & CLng(file_meanarc(c, t_arc) * 100) / 100
					Else
						t_linedata = t_linedata & vbTab
					End If
				Next c
				MyFile.WriteLine(t_linedata)
				MyFile.WriteLine()
				MyFile.WriteLine()
			Next t_arc
			' Reached only when every arc finishes. The guard's early exit skips this, so its
			' error text stays in the label.
			lbl_message.Text = (file_procedurename).ToUpper & "_AVERAGES.TXT SAVED OK !"
		End If
		MyFile.Close()
	End Sub
	
'=====================================================================================
'*** PROCEDURE: CMD_EXPORTSUMMARY_CLICK
'*** PURPOSE: EXPORT PROCEDURE DATA TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Private Sub cmd_exportsummary_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_exportsummary.Click
		Call do_exportsummary()
	End Sub

'=====================================================================================
'*** PROCEDURE: DO_EXPORTSUMMARY
'*** PURPOSE: EXPORT PROCEDURE DATA TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================

	Public Sub do_exportsummary()
		' There are two confirmations: one to export, then one to overwrite if the file already
		' exists. Any answer but Yes at either returns before CreateText, so an existing file is
		' left as it was.
		Dim t_filename, linetext, t_data As String
		Dim c As Short
		
		linetext = "EXPORT PROCEDURE SUMMARY ? "
		t_data = "VALSAFEN V1.1 - PROCEDURE SUMMARY FOR PROCEDURE: " & file_procedurename
		If MsgBox(linetext, MsgBoxStyle.YesNoCancel, t_data) <> MsgBoxResult.Yes Then
			System.Windows.Forms.Application.DoEvents()
			Exit Sub
		End If
		
		t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_SUMMARY.TXT"
		
		If System.IO.File.Exists(t_filename) Then
			linetext = "FILE ALREADY EXISTS ! OVERWRITE ? "
			t_data = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
			If MsgBox(linetext, MsgBoxStyle.YesNoCancel, t_data) <> MsgBoxResult.Yes Then
				System.Windows.Forms.Application.DoEvents()
				Exit Sub
			End If
		End If
		Dim MyFile As System.IO.StreamWriter = System.IO.File.CreateText(t_filename)
		' Each header value is written exactly as its shared field converts to text, with no
		' rounding or formatting.
		t_data = "PELREVEX 4000 V1.1 - PROCEDURE SUMMARY"
		MyFile.WriteLine(t_data)
		MyFile.WriteLine()
		t_data = "PROCEDURE NAME: " & file_procedurename
		MyFile.WriteLine(t_data)
		t_data = "OPERATOR NAME: " & file_operatorname
		MyFile.WriteLine(t_data)
		t_data = "REFERENCE NUMBER: " & file_refnostr
		MyFile.WriteLine(t_data)
		t_data = "DESCRIPTION: " & file_descriptionstr
		MyFile.WriteLine(t_data)
		t_data = "DATE STARTED: " & file_datestarted
		MyFile.WriteLine(t_data)
		t_data = "DATE COMPLETED: " & file_datecompleted
		MyFile.WriteLine(t_data)
		t_data = "TIME STARTED: " & file_timestarted
		MyFile.WriteLine(t_data)
		t_data = "TIME COMPLETED: " & file_timecompleted
		MyFile.WriteLine(t_data)
		t_data = "ARC COUNT: " & file_arccount
		MyFile.WriteLine(t_data)
		t_data = "BLOCK COUNT: " & file_seccount
		MyFile.WriteLine(t_data)
		t_data = "TOTAL FAILURES RED: " & file_allfailuresred
		MyFile.WriteLine(t_data)
		t_data = "TOTAL FAILURES ORANGE: " & file_allfailuresorange
		MyFile.WriteLine(t_data)
		t_data = "BLOCK COUNT: " & file_seccount
		MyFile.WriteLine(t_data)
		t_data = "TOTAL ARC DURATION: " & file_seccount
		MyFile.WriteLine(t_data)
		t_data = "WELD LENGTH: " & file_weldlength
		MyFile.WriteLine(t_data)
		t_data = "ARC ENERGY: " & file_arcenergy
		MyFile.WriteLine(t_data)
		t_data = "HEAT INPUT: " & file_heatinput
		MyFile.WriteLine(t_data)
		t_data = "COMMENTS: " & file_filecomment
		MyFile.WriteLine(t_data)
		MyFile.WriteLine()
		MyFile.WriteLine()
		' The heading grows by five pulse columns only when file_processpulsed is set. Each row
		' below applies the same test, so heading and cells stay aligned.
		t_data = "CHANNEL" & vbTab & "ARC AVERAGE" & vbTab & "FAILURES_RED" & vbTab & "FAILURES_ORANGE"
		If file_processpulsed = True Then
			t_data = t_data & vbTab & "PEAK AMPLITUDE" & vbTab & "BKGND AMPLITUDE" & vbTab & "PEAK TIME" & vbTab & "BKGND TIME" & vbTab & "TOTAL PULSE TIME"
		End If
		MyFile.WriteLine(t_data)
		MyFile.WriteLine()
		For c = 0 To 7
			' The eight channel names are separate values rather than an array, so the loop index
			' picks one through Select Case.
			Select Case c
				Case 0
					t_data = file_chname1
				Case 1
					t_data = file_chname2
				Case 2
					t_data = file_chname3
				Case 3
					t_data = file_chname4
				Case 4
					t_data = file_chname5
				Case 5
					t_data = file_chname6
				Case 6
					t_data = file_chname7
				Case 7
					t_data = file_chname8
			End Select
			' An unlogged channel prints OFF in the average column. Its red and orange failure
			' counts are still written from file_totalfailuresred and file_totalfailuresorange.
			If file_chlog(c) = True Then
				t_data = t_data & vbTab & CLng(file_meanproc(c) * 100) / 100
			Else
				t_data = t_data & vbTab & "OFF"
			End If
			t_data = t_data & vbTab & file_totalfailuresred(c)
			t_data = t_data & vbTab & file_totalfailuresorange(c)
			' When the process is pulsed, the pulse columns are filled for every channel, logged
			' or not, each rounded to two decimals.
			If file_processpulsed = True Then
				t_data = t_data & vbTab & CLng(file_pklevproc(c) * 100) / 100
				t_data = t_data & vbTab & CLng(file_bklevproc(c) * 100) / 100
				t_data = t_data & vbTab & CLng(file_pktimeproc(c) * 100) / 100
				t_data = t_data & vbTab & CLng(file_bktimeproc(c) * 100) / 100
				' Total pulse time is peak plus background, summed before rounding. With peak 2.3
				' and background 1.25 the cell reads 3.55.
				t_data = t_data & vbTab & CLng((file_pktimeproc(c) + file_bktimeproc(c)) * 100) / 100
			End If
			MyFile.WriteLine(t_data)
		Next c
		lbl_message.Text = (file_procedurename).ToUpper & "_SUMMARY.TXT SAVED OK !"
		MyFile.Close()
	End Sub
	
	
'=====================================================================================
'*** PROCEDURE: CMD_EXPORTSTATS_CLICK
'*** PURPOSE: EXPORT SELECTED STATISTICS TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Private Sub cmd_exportstats_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_exportstats.Click
		Call do_exportstats()
	End Sub
	
		
	''' <summary>
	''' Dispatches on stats2export in the same order do_statsname uses for its label. A value
	''' outside 0 to 5 exports nothing.
	''' </summary>
	Public Sub do_exportstats()
		Select Case stats2export
			Case 0
				Call do_exportpeakamplitudes()
			Case 1
				Call do_exportbkgndamplitudes()
			Case 2
				Call do_exportoveralltimes()
			Case 3
				Call do_exportpeaktimes()
			Case 4
				Call do_exportbkgndtimes()
			Case 5
				Call do_exportstdevs()
		End Select
	End Sub
	
'=====================================================================================
'*** PROCEDURE: DO_EXPORTPEAKAMPLITUDES
'*** PURPOSE: EXPORT PEAK AMPLITUDES TO A TEXT FILE
'*** INPUTS: NONE
'*** EXPECTS: NONE
'*** RETURNS: NONE
'=====================================================================================
	
	Public Sub do_exportpeakamplitudes()
		' Same layout and running-block logic as do_exportaverages. It reads file_meanpklev per
		' block and file_meanarcpklev per arc, and asks before overwriting an existing _PEAKS
		' file.
		Dim t_arc, t_block, i As Integer
		Dim t_filename, lineheader, linetext, t_data, t_linedata As String
		Dim c As Short
		Dim MyFile As System.IO.StreamWriter
		
		lineheader = "EXPORT PEAK AMPLITUDES FOR ALL ARCS ? "
		linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
		If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
			System.Windows.Forms.Application.DoEvents()
			Exit Sub
		Else
			t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_PEAKS.TXT"
			
			' Only Yes replaces an existing file. Otherwise it returns before MyFile is assigned,
			' so the final Close is never reached without an open writer.
			If System.IO.File.Exists(t_filename) Then
				lineheader = "FILE ALREADY EXISTS ! OVERWRITE ? "
				linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
				If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
					System.Windows.Forms.Application.DoEvents()
					Exit Sub
				End If
			End If
			MyFile = System.IO.File.CreateText(t_filename)
			t_data = "PELREVEX 4000 V1.1 - ALL PEAK AMPLITUDE DATA RECORDED"
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			t_data = "PROCEDURE NAME: " & file_procedurename
			MyFile.WriteLine(t_data)
			t_data = "OPERATOR NAME: " & file_operatorname
			MyFile.WriteLine(t_data)
			t_data = "REFERENCE NUMBER: " & file_refnostr
			MyFile.WriteLine(t_data)
			t_data = "DESCRIPTION: " & file_descriptionstr
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			MyFile.WriteLine()
			' The running block index starts once for the whole file, not per arc, so the rows of
			' later arcs continue from where the previous arc stopped.
			t_block = 0
			For t_arc = 0 To file_arccount - 1
				t_data = "PELREVEX 4000 V1.1 - PEAK DATA FOR ARC: " & (t_arc + 1) & " OF " & file_arccount & " (" & file_arcduration(t_arc) & " BLOCKS)"
				MyFile.WriteLine(t_data)
				t_data = "ARC DURATION: " & CStr(file_arcdurationreal(t_arc)) & " s"
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				t_data = "Block No." & vbTab & file_chname1 & vbTab & file_chname2 & vbTab & file_chname3 & vbTab & file_chname4 & vbTab & file_chname5 & vbTab & file_chname6 & vbTab & file_chname7 & vbTab & file_chname8
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				For i = 0 To file_arcduration(t_arc) - 1
					If t_block >= file_seccount Then lbl_message.Text = "ERROR 109: BLK=" & t_block & " a=" & t_arc & " b=" & i : MyFile.Close() : Exit Sub
					t_linedata = i + 1
					For c = 0 To 7
						If file_chlog(c) = True Then
							t_linedata = t_linedata & vbTab & CLng(file_meanpklev(c, t_block) * 100) / 100
						Else
							t_linedata = t_linedata & vbTab
						End If
					Next c
					MyFile.WriteLine(t_linedata)
					t_block = t_block + 1
				Next i
				MyFile.WriteLine()
				t_linedata = "ARC AVG:"
				For c = 0 To 7
					If file_chlog(c) = True Then
						t_linedata = t_linedata & vbTab & CLng(file_meanarcpklev(c, t_arc) * 100) / 100
					Else
						t_linedata = t_linedata & vbTab
					End If
				Next c
				MyFile.WriteLine(t_linedata)
				MyFile.WriteLine()
				MyFile.WriteLine()
			Next t_arc
			lbl_message.Text = (file_procedurename).ToUpper & "_PEAKS.TXT SAVED OK !"
		End If
		MyFile.Close()
	End Sub
	
	''' <summary>
	''' The background counterpart of the peak export: it reads file_meanbklev per block and
	''' file_meanarcbklev per arc into a _BKGNDS file, with the same prompts and guard.
	''' </summary>
	Public Sub do_exportbkgndamplitudes()
		Dim t_arc, t_block, i As Integer
		Dim t_filename, lineheader, linetext, t_data, t_linedata As String
		Dim c As Short
		Dim MyFile As System.IO.StreamWriter
		
		lineheader = "EXPORT BACKGROUND AMPLITUDES FOR ALL ARCS ? "
		linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
		If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
			System.Windows.Forms.Application.DoEvents()
			Exit Sub
		Else
			t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_BKGNDS.TXT"
			
			If System.IO.File.Exists(t_filename) Then
				lineheader = "FILE ALREADY EXISTS ! OVERWRITE ? "
				linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
				If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
					System.Windows.Forms.Application.DoEvents()
					Exit Sub
				End If
			End If
			MyFile = System.IO.File.CreateText(t_filename)
			t_data = "PELREVEX 4000 V1.1 - ALL BKGND AMPLITUDE DATA RECORDED"
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			t_data = "PROCEDURE NAME: " & file_procedurename
			MyFile.WriteLine(t_data)
			t_data = "OPERATOR NAME: " & file_operatorname
			MyFile.WriteLine(t_data)
			t_data = "REFERENCE NUMBER: " & file_refnostr
			MyFile.WriteLine(t_data)
			t_data = "DESCRIPTION: " & file_descriptionstr
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			MyFile.WriteLine()
			t_block = 0
			For t_arc = 0 To file_arccount - 1
				t_data = "PELREVEX 4000 V1.1 - BKGND AMPLITUDE DATA FOR ARC: " & (t_arc + 1) & " OF " & file_arccount & " (" & file_arcduration(t_arc) & " BLOCKS)"
				MyFile.WriteLine(t_data)
				t_data = "ARC DURATION: " & CStr(file_arcdurationreal(t_arc)) & " s"
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				t_data = "Block No." & vbTab & file_chname1 & vbTab & file_chname2 & vbTab & file_chname3 & vbTab & file_chname4 & vbTab & file_chname5 & vbTab & file_chname6 & vbTab & file_chname7 & vbTab & file_chname8
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				For i = 0 To file_arcduration(t_arc) - 1
					If t_block >= file_seccount Then lbl_message.Text = "ERROR 109: BLK=" & t_block & " a=" & t_arc & " b=" & i : MyFile.Close() : Exit Sub
					t_linedata = i + 1
					For c = 0 To 7
						If file_chlog(c) = True Then
							t_linedata = t_linedata & vbTab & CLng(file_meanbklev(c, t_block) * 100) / 100
						Else
							t_linedata = t_linedata & vbTab
						End If
					Next c
					MyFile.WriteLine(t_linedata)
					t_block = t_block + 1
				Next i
				MyFile.WriteLine()
				t_linedata = "ARC AVG:"
				For c = 0 To 7
					If file_chlog(c) = True Then
						t_linedata = t_linedata & vbTab & CLng(file_meanarcbklev(c, t_arc) * 100) / 100
					Else
						t_linedata = t_linedata & vbTab
					End If
				Next c
				MyFile.WriteLine(t_linedata)
				MyFile.WriteLine()
				MyFile.WriteLine()
			Next t_arc
			lbl_message.Text = (file_procedurename).ToUpper & "_BKGNDS.TXT SAVED OK !"
		End If
		MyFile.Close()
	End Sub
	
	''' <summary>
	''' Writes overall time, the sum of the mean peak and mean background times, for each block and
	''' each arc, into an _OTIMES file.
	''' </summary>
	Public Sub do_exportoveralltimes()
		Dim t_arc, t_block, i As Integer
		Dim t_filename, lineheader, linetext, t_data, t_linedata As String
		Dim c As Short
		Dim pkspeed, bkspeed As Single
		Dim MyFile As System.IO.StreamWriter
		
		lineheader = "EXPORT OVERALL TIMES FOR ALL ARCS ? "
		linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
		If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
			System.Windows.Forms.Application.DoEvents()
			Exit Sub
		Else
			t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_OTIMES.TXT"
			
			If System.IO.File.Exists(t_filename) Then
				lineheader = "FILE ALREADY EXISTS ! OVERWRITE ? "
				linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
				If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
					System.Windows.Forms.Application.DoEvents()
					Exit Sub
				End If
			End If
			MyFile = System.IO.File.CreateText(t_filename)
			t_data = "PELREVEX 4000 V1.1 - ALL OVERALL TIME DATA RECORDED"
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			t_data = "PROCEDURE NAME: " & file_procedurename
			MyFile.WriteLine(t_data)
			t_data = "OPERATOR NAME: " & file_operatorname
			MyFile.WriteLine(t_data)
			t_data = "REFERENCE NUMBER: " & file_refnostr
			MyFile.WriteLine(t_data)
			t_data = "DESCRIPTION: " & file_descriptionstr
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			MyFile.WriteLine()
			t_block = 0
			For t_arc = 0 To file_arccount - 1
				t_data = "PELREVEX 4000 V1.1 - OVERALL TIME DATA FOR ARC: " & (t_arc + 1) & " OF " & file_arccount & " (" & file_arcduration(t_arc) & " BLOCKS)"
				MyFile.WriteLine(t_data)
				t_data = "ARC DURATION: " & CStr(file_arcdurationreal(t_arc)) & " s"
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				t_data = "Block No." & vbTab & file_chname1 & vbTab & file_chname2 & vbTab & file_chname3 & vbTab & file_chname4 & vbTab & file_chname5 & vbTab & file_chname6 & vbTab & file_chname7 & vbTab & file_chname8
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				For i = 0 To file_arcduration(t_arc) - 1
					If t_block >= file_seccount Then lbl_message.Text = "ERROR 109: BLK=" & t_block & " a=" & t_arc & " b=" & i : MyFile.Close() : Exit Sub
					t_linedata = i + 1
					For c = 0 To 7
						If file_chlog(c) = True Then
							' The block's mean peak and background times, already in ms since
							' do_getprocdata converted them on load.
							pkspeed = CDbl(file_meanpktime(c, t_block))
							bkspeed = CDbl(file_meanbktime(c, t_block))
							' The two times are summed before rounding: 1.234 plus 0.5 gives
							' 1.734, which scales to 173.4, CLng gives 173, and the cell reads
							' 1.73.
							t_linedata = t_linedata & vbTab & CLng((pkspeed + bkspeed) * 100) / 100
						Else
							t_linedata = t_linedata & vbTab
						End If
					Next c
					MyFile.WriteLine(t_linedata)
					t_block = t_block + 1
				Next i
				MyFile.WriteLine()
				t_linedata = "ARC AVG:"
				For c = 0 To 7
					If file_chlog(c) = True Then
						' The ARC AVG cell is the arc's mean peak time plus its mean background
						' time, rounded after the sum.
						t_linedata = t_linedata & vbTab & CLng((file_meanarcpktime(c, t_arc) + file_meanarcbktime(c, t_arc)) * 100) / 100
					Else
						t_linedata = t_linedata & vbTab
					End If
				Next c
				MyFile.WriteLine(t_linedata)
				MyFile.WriteLine()
				MyFile.WriteLine()
			Next t_arc
			lbl_message.Text = (file_procedurename).ToUpper & "_OTIMES.TXT SAVED OK !"
		End If
		MyFile.Close()
	End Sub
	
	''' <summary>
	''' Peak-time export into a _PKTIMES file. Its structure, prompts and block guard match the
	''' overall times export.
	''' </summary>
	Public Sub do_exportpeaktimes()
		Dim t_arc, t_block, i As Integer
		Dim t_filename, lineheader, linetext, t_data, t_linedata As String
		Dim c As Short
		Dim pkspeed As Single
		Dim MyFile As System.IO.StreamWriter
		
		lineheader = "EXPORT PEAK TIMES FOR ALL ARCS ? "
		linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
		If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
			System.Windows.Forms.Application.DoEvents()
			Exit Sub
		Else
			t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_PKTIMES.TXT"
			
			If System.IO.File.Exists(t_filename) Then
				lineheader = "FILE ALREADY EXISTS ! OVERWRITE ? "
				linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
				If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
					System.Windows.Forms.Application.DoEvents()
					Exit Sub
				End If
			End If
			MyFile = System.IO.File.CreateText(t_filename)
			t_data = "PELREVEX 4000 V1.1 - ALL PEAK TIME DATA RECORDED"
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			t_data = "PROCEDURE NAME: " & file_procedurename
			MyFile.WriteLine(t_data)
			t_data = "OPERATOR NAME: " & file_operatorname
			MyFile.WriteLine(t_data)
			t_data = "REFERENCE NUMBER: " & file_refnostr
			MyFile.WriteLine(t_data)
			t_data = "DESCRIPTION: " & file_descriptionstr
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			MyFile.WriteLine()
			t_block = 0
			For t_arc = 0 To file_arccount - 1
				t_data = "PELREVEX 4000 V1.1 - PEAK TIME DATA FOR ARC: " & (t_arc + 1) & " OF " & file_arccount & " (" & file_arcduration(t_arc) & " BLOCKS)"
				MyFile.WriteLine(t_data)
				t_data = "ARC DURATION: " & CStr(file_arcdurationreal(t_arc)) & " s"
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				t_data = "Block No." & vbTab & file_chname1 & vbTab & file_chname2 & vbTab & file_chname3 & vbTab & file_chname4 & vbTab & file_chname5 & vbTab & file_chname6 & vbTab & file_chname7 & vbTab & file_chname8
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				For i = 0 To file_arcduration(t_arc) - 1
					If t_block >= file_seccount Then lbl_message.Text = "ERROR 109: BLK=" & t_block & " a=" & t_arc & " b=" & i : MyFile.Close() : Exit Sub
					t_linedata = i + 1
					For c = 0 To 7
						If file_chlog(c) = True Then
							' Same as the overall times export, without the background term.
							pkspeed = CDbl(file_meanpktime(c, t_block))
							t_linedata = t_linedata & vbTab & CLng(pkspeed * 100) / 100
						Else
							t_linedata = t_linedata & vbTab
						End If
					Next c
					MyFile.WriteLine(t_linedata)
					t_block = t_block + 1
				Next i
				MyFile.WriteLine()
				t_linedata = "ARC AVG:"
				For c = 0 To 7
					If file_chlog(c) = True Then
						t_linedata = t_linedata & vbTab & CLng(file_meanarcpktime(c, t_arc) * 100) / 100
					Else
						t_linedata = t_linedata & vbTab
					End If
				Next c
				MyFile.WriteLine(t_linedata)
				MyFile.WriteLine()
				MyFile.WriteLine()
			Next t_arc
			lbl_message.Text = (file_procedurename).ToUpper & "_PKTIMES.TXT SAVED OK !"
		End If
		MyFile.Close()
	End Sub
	
	''' <summary>
	''' Background-time export into a _BKTIMES file. Its structure, prompts and block guard match
	''' the overall times export.
	''' </summary>
	Public Sub do_exportbkgndtimes()
		Dim t_arc, t_block, i As Integer
		Dim t_filename, lineheader, linetext, t_data, t_linedata As String
		Dim c As Short
		Dim bkspeed As Single
		Dim MyFile As System.IO.StreamWriter
		
		lineheader = "EXPORT BKGND TIMES FOR ALL ARCS ? "
		linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
		If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
			System.Windows.Forms.Application.DoEvents()
			Exit Sub
		Else
			t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_BKTIMES.TXT"
			
			If System.IO.File.Exists(t_filename) Then
				lineheader = "FILE ALREADY EXISTS ! OVERWRITE ? "
				linetext = "VALSAFEN V1.1 - PULSE DATA FOR PROCEDURE: " & file_procedurename
				If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
					System.Windows.Forms.Application.DoEvents()
					Exit Sub
				End If
			End If
			MyFile = System.IO.File.CreateText(t_filename)
			t_data = "PELREVEX 4000 V1.1 - ALL BKGND TIME DATA RECORDED"
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			t_data = "PROCEDURE NAME: " & file_procedurename
			MyFile.WriteLine(t_data)
			t_data = "OPERATOR NAME: " & file_operatorname
			MyFile.WriteLine(t_data)
			t_data = "REFERENCE NUMBER: " & file_refnostr
			MyFile.WriteLine(t_data)
			t_data = "DESCRIPTION: " & file_descriptionstr
			MyFile.WriteLine(t_data)
			MyFile.WriteLine()
			MyFile.WriteLine()
			t_block = 0
			For t_arc = 0 To file_arccount - 1
				t_data = "PELREVEX 4000 V1.1 - BKGND TIMES FOR ARC: " & (t_arc + 1) & " OF " & file_arccount & " (" & file_arcduration(t_arc) & " BLOCKS)"
				MyFile.WriteLine(t_data)
				t_data = "ARC DURATION: " & CStr(file_arcdurationreal(t_arc)) & " s"
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				t_data = "Block No." & vbTab & file_chname1 & vbTab & file_chname2 & vbTab & file_chname3 & vbTab & file_chname4 & vbTab & file_chname5 & vbTab & file_chname6 & vbTab & file_chname7 & vbTab & file_chname8
				MyFile.WriteLine(t_data)
				MyFile.WriteLine()
				For i = 0 To file_arcduration(t_arc) - 1
					If t_block >= file_seccount Then lbl_message.Text = "ERROR 109: BLK=" & t_block & " a=" & t_arc & " b=" & i : MyFile.Close() : Exit Sub
					t_linedata = i + 1
					For c = 0 To 7
						If file_chlog(c) = True Then
							' Same as the overall times export, the background figure only.
							bkspeed = CDbl(file_meanbktime(c, t_block))
							t_linedata = t_linedata & vbTab & CLng(bkspeed * 100) / 100
						Else
							t_linedata = t_linedata & vbTab
						End If
					Next c
					MyFile.WriteLine(t_linedata)
					t_block = t_block + 1
				Next i
				MyFile.WriteLine()
				t_linedata = "ARC AVG:"
				For c = 0 To 7
					If file_chlog(c) = True Then
						t_linedata = t_linedata & vbTab & CLng(file_meanarcbktime(c, t_arc) * 100) / 100
					Else
						t_linedata = t_linedata & vbTab
					End If
				Next c
				MyFile.WriteLine(t_linedata)
				MyFile.WriteLine()
				MyFile.WriteLine()
			Next t_arc
			lbl_message.Text = (file_procedurename).ToUpper & "_BKTIMES.TXT SAVED OK !"
		End If
		MyFile.Close()
	End Sub
	
	''' <summary>
	''' Unlike the other statistics exports, this writes a single table with one row per arc and no
	''' per-block rows. It therefore needs no running block index or block guard.
	''' </summary>
	Public Sub do_exportstdevs()
		Dim t_arc, t_block As Integer
		Dim t_filename, lineheader, linetext, t_data As String
		Dim c As Short
		Dim x As Single
		
		lineheader = "EXPORT STANDARD DEVIATIONS FOR ALL ARCS ? "
		linetext = "VALSAFEN V1.1 - STATISTICAL DATA FOR PROCEDURE: " & file_procedurename
		If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
			System.Windows.Forms.Application.DoEvents()
			Exit Sub
		End If
		
		t_filename = "C:/VALSAFEN/DATA/" & (file_procedurename).ToUpper & "_SDEVS.TXT"
		If System.IO.File.Exists(t_filename) Then
			lineheader = "FILE ALREADY EXISTS ! OVERWRITE ? "
			linetext = "VALSAFEN V1.1 - STD. DEVS FOR PROCEDURE: " & file_procedurename
			If MsgBox(lineheader, MsgBoxStyle.YesNoCancel, linetext) <> MsgBoxResult.Yes Then
				System.Windows.Forms.Application.DoEvents()
				Exit Sub
			End If
		End If
		Dim MyFile As System.IO.StreamWriter = System.IO.File.CreateText(t_filename)
		t_data = "PELREVEX 4000 V1.1 - ALL STD. DEVS DATA RECORDED"
		MyFile.WriteLine(t_data)
		MyFile.WriteLine()
		t_data = "PROCEDURE NAME: " & file_procedurename
		MyFile.WriteLine(t_data)
		t_data = "OPERATOR NAME: " & file_operatorname
		MyFile.WriteLine(t_data)
		t_data = "REFERENCE NUMBER: " & file_refnostr
		MyFile.WriteLine(t_data)
		t_data = "DESCRIPTION: " & file_descriptionstr
		MyFile.WriteLine(t_data)
		MyFile.WriteLine()
		MyFile.WriteLine()
		t_block = 0
		' One heading row of eight channel names, followed directly by the arc rows with no blank
		' line between them.
		t_data = "ARC No." & vbTab & file_chname1 & vbTab & file_chname2 & vbTab & file_chname3 & vbTab & file_chname4 & vbTab & file_chname5 & vbTab & file_chname6 & vbTab & file_chname7 & vbTab & file_chname8
		MyFile.WriteLine(t_data)
		For t_arc = 0 To file_arccount - 1
			t_data = CStr(t_arc + 1)
			For c = 0 To 7
				If file_chlog(c) = True Then
					' Each arc's value passes through the Single x and is written without
					' rounding, so it can carry more decimals than the rounded final row.
					x = file_sdarc(c, t_arc)
					t_data = t_data & vbTab & x
				Else
					t_data = t_data & vbTab
				End If
			Next c
			MyFile.WriteLine(t_data)
		Next t_arc
		MyFile.WriteLine()
		t_data = "AVG. STD DEV:"
		For c = 0 To 7
			If file_chlog(c) = True Then
				' The final row holds file_sdproc per channel, rounded to two decimals: 0.4567
				' scales to 45.67, CLng gives 46, and the cell reads 0.46.
				t_data = t_data & vbTab & CLng(file_sdproc(c) * 100) / 100
			Else
				t_data = t_data & vbTab
			End If
		Next c
		MyFile.WriteLine(t_data)
		
		' The success text is set before Close here, so it appears even if the close itself then
		' raises an exception.
		lbl_message.Text = (file_procedurename).ToUpper & "_SDEVS.TXT SAVED OK !"
		MyFile.Close()
	End Sub
End Class
