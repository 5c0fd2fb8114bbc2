Option Strict Off
Option Explicit On
Imports System.IO
Partial Public Class frm_filemangement
	Inherits System.Windows.Forms.Form
	' \\\\\\\\\\\\\\\\\\\\
	'             FILE MANAGEMENT
	'This form is used to load, save, delete and backup files.
	' File are displayed as groups of 15.
	' waiting_flag is set when the pelrevex is waiting for a pc response.
	'1. Load files is called from MCP.
	'2. The file names are displayed to the user
	'3. the users highlights the file name it wishes to load.
	'4. If it is a program, then necessary data is extracted from it and displayed in screen.
	' Local variables
	Dim file_str() As String 'Contains the file names stored in folder
	''' <summary>
	''' res_str(21) has 22 slots, indices 0 to 21, because a VB bound gives the highest index, not
	''' the count.
	''' </summary>
	Dim res_str(21) As String 'contains the contents of the file
	''' <summary>
	''' Starts at 1 rather than 0, the first index of a VB array.
	''' </summary>
	Dim pos As Short = 1 ' Indexes through items in array,
	Dim file_count As Integer = 0 'No of files found
	Dim num_pages As Short = 0 'No. of pages in the file display
	''' <summary>
	''' Pages are counted from 1, while num_pages stays 0 until files have been counted.
	''' </summary>
	Dim page_num As Short = 1
	Dim last_page_count As Short = 0
	''' <summary>
	''' Long is 64-bit, so free space on drives larger than 2 GB fits without the overflow an
	''' Integer would give.
	''' </summary>
	Dim space_available As Long = 0 ' no of bytes free on backup drives.
	Dim space_required As Long = 0 'required space when backing up
	'Flag that notifies the file manager if  programs are be copied to the backup drive
	Dim view_backup As Short = 0
	Dim waiting_flag As Short = 0
	Dim cur_drive As Integer = 0 ' used to store actual drive requested by the user
	Friend WithEvents txt_procname As System.Windows.Forms.TextBox
	Friend WithEvents txt_operatorname As System.Windows.Forms.TextBox
	Friend WithEvents txt_file14 As System.Windows.Forms.TextBox
	Friend WithEvents txt_file15 As System.Windows.Forms.TextBox
	Friend WithEvents txt_file8 As System.Windows.Forms.TextBox
	Friend WithEvents txt_file7 As System.Windows.Forms.TextBox
	Friend WithEvents panel_Filelists As System.Windows.Forms.Panel
	Friend WithEvents lbl_fileheading As System.Windows.Forms.Label
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents lbl_procnamehdr As System.Windows.Forms.Label
	Friend WithEvents cmd_backup As System.Windows.Forms.Button
	Friend WithEvents cmd_deleteproc As System.Windows.Forms.Button
	Friend WithEvents cmd_loadproc As System.Windows.Forms.Button
	Friend WithEvents lbl_filesfound As System.Windows.Forms.Label
	Friend WithEvents lbl_operatorhdr As System.Windows.Forms.Label
	Friend WithEvents lbl_renohdr As System.Windows.Forms.Label
	Friend WithEvents txt_file6 As System.Windows.Forms.TextBox
	Friend WithEvents txt_refno As System.Windows.Forms.TextBox
	Friend WithEvents lbl_deschdr As System.Windows.Forms.Label
	Friend WithEvents txt_description As System.Windows.Forms.TextBox
	Friend WithEvents lbl_commentshdr As System.Windows.Forms.Label
	Friend WithEvents txt_comments As System.Windows.Forms.TextBox
	Friend WithEvents lbl_savemodehdr As System.Windows.Forms.Label
	Friend WithEvents txt_savemode As System.Windows.Forms.TextBox
	Friend WithEvents lbl_weldprochdr As System.Windows.Forms.Label
	Friend WithEvents txt_weldproc As System.Windows.Forms.TextBox
	Friend WithEvents lbl_datecompdhr As System.Windows.Forms.Label
	Friend WithEvents txt_datecomp As System.Windows.Forms.TextBox
	Friend WithEvents lbl_details As System.Windows.Forms.Label
	Friend WithEvents txt_file1 As System.Windows.Forms.TextBox
	Friend WithEvents txt_file2 As System.Windows.Forms.TextBox
	Friend WithEvents txt_file3 As System.Windows.Forms.TextBox
	Friend WithEvents txt_file5 As System.Windows.Forms.TextBox
	Friend WithEvents txt_file4 As System.Windows.Forms.TextBox
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Public Sub New()
		' InitializeComponent must run before any control is used, since the WithEvents fields are
		' Nothing until it creates them.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' The component list is disposed only on an explicit Dispose; on the finalizer path other
		' managed objects may already be gone.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Called on both paths so the form's own window handle and resources are always released.
		MyBase.Dispose(Disposing)
	End Sub
End Class
