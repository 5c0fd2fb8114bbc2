Partial Public Class frm_proccomplete
	Inherits System.Windows.Forms.Form
	
	Sub do_editprocdata()
		
		' BUTTON TOGGLES: IF THE KEYBOARD IS ALREADY SHOWN, HIDE IT AND SKIP REBINDING THE FIELD
		If form_keybd.Visible = True Then
			cmd_keybd.Text = "DISPLAY KEYBOARD" 'CHANGE BUTTON CAPTION
			form_keybd.Hide() 'HIDE THE KEYBOARD
			Exit Sub
		End If
		
		cmd_keybd.Text = "HIDE KEYBOARD" 'CHANGE THE BUTTON CAPTION
		form_keybd.Left = 16 'SET POS X KEYBOARD
		form_keybd.Width = 608
		form_keybd.Height = 172
		form_keybd.Show()
		
		' ANY EDIT_TYPE OTHER THAN 4 OR 5 LEAVES THE KEYBOARD SHOWN WITHOUT SETTING KEYS, Y
		' POSITION OR TARGET FIELD
		Select Case edit_type
			Case 4
				form_keybd.enable_keys(False) 'DISABLE ALPHA KEYS
				inpstr = txt_weldlength.Text 'SET WORKSTRING TO CURRENT TEXTBOX ENTRY
				a1 = form_procdone.txt_weldlength
				form_keybd.Top = 188 'SET POS Y KEYBOARD (LOWER THIRD OF SCREEN)
				txt_weldlength.Focus() 'GIVE TEXTBOX FOCUS (JUST IN CASE)
            Case 5
				form_keybd.enable_keys(True) 'ENABLE ALPHA KEYS
				inpstr = txt_comment.Text 'SET WORKSTRING TO CURRENT TEXTBOX ENTRY
				a1 = form_procdone.txt_comment
				form_keybd.Top = 148 'SET POS Y KEYBOARD
				txt_comment.Focus() 'GIVE TEXTBOX FOCUS (JUST IN CASE)
        End Select
		
		txtbox_curspos = Len(inpstr) 'STORE CURSOR POS = LENGTH TXTBOX
		
	End Sub
	
	Private Sub txt_weldlength_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_weldlength.GotFocus
		' CODE 4 MAKES DO_EDITPROCDATA SHOW THE KEYBOARD WITH ALPHA KEYS OFF FOR WELD LENGTH
		edit_type = 4 'SET EDIT CODE
	End Sub
End Class
