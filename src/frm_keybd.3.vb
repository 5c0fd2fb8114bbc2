' Implements an on-screen keyboard that builds text in the shared string inpstr and mirrors it
' into the text box a1. Each key handler appends one character to inpstr and then copies the whole
' string into a1.Text, so inpstr, not the box, holds the text. The shared flag caps_on picks
' between upper- and lower-case letters: -1 means upper case, and any other value means lower
' case. The caps button flips that flag and relabels the letter keys to match. The Enter key hides
' the form and, based on edit_type, points a1 at a field on another form, loads that field's text
' into inpstr, moves the keyboard and shows it again.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class frm_keybd
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Hides the keyboard and brings form_start back without touching inpstr or a1, so any typed
	''' text stays where it is.
	''' </summary>
	Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
		form_start.Show()
	End Sub

	''' <summary>
	''' Toggles caps_on between -1 and 0, relabels the letter keys and recolours the caps button,
	''' with aqua on red marking upper case. A value other than -1 counts as off, so the next click
	''' turns caps on.
	''' </summary>
	Private Sub cms_caps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cms_caps.Click
		'switch uppercase and lowercase
		
		If (caps_on = - 1) Then
			' Relabelling and the flag change together, because letter handlers read caps_on
			' rather than their own button text; changing only one would let a key show "A" but
			' type "a".
			do_capsoffnames()


			cms_caps.BackColor = System.Drawing.Color.WhiteSmoke
			cms_caps.ForeColor = System.Drawing.Color.Black
			caps_on = 0
		Else
			do_capsonnames()


			cms_caps.BackColor = System.Drawing.Color.Aqua
			cms_caps.ForeColor = System.Drawing.Color.Red
			caps_on = - 1
		End If

	End Sub

	''' <summary>
	''' Sets the letter keys to upper-case captions. The caps button caption names the next action,
	''' so it reads "CAPS OFF" while caps are on.
	''' </summary>
	Public Sub do_capsonnames()

		cms_caps.Text = "CAPS OFF"
		cmd_A.Text = "A"
		cmd_B.Text = "B"
		cmd_C.Text = "C"
		cmd_D.Text = "D"
		cmd_E.Text = "E"
		cmd_F.Text = "F"
		cmd_G.Text = "G"
		cmd_H.Text = "H"
		cmd_I.Text = "I"
		cmd_J.Text = "J"
		cmd_K.Text = "K"
		cmd_L.Text = "L"
		cmd_M.Text = "M"
		cmd_N.Text = "N"
		cmd_O.Text = "O"
		cmd_P.Text = "P"
		cmd_q2.Text = "Q"
		cmd_R.Text = "R"
		cmd_S.Text = "S"
		cmd_T.Text = "T"
		cmd_U.Text = "U"
		cmd_V.Text = "V"
		cmd_W.Text = "W"
		cmd_X.Text = "X"
		cmd_Y.Text = "Y"
		cmd_Z.Text = "Z"

	End Sub

	''' <summary>
	''' Mirror of do_capsonnames for lower case; the caps button then offers "CAPS ON".
	''' </summary>
	Public Sub do_capsoffnames()

		cms_caps.Text = "CAPS ON"
		cmd_A.Text = "a"
		cmd_B.Text = "b"
		cmd_C.Text = "c"
		cmd_D.Text = "d"
		cmd_E.Text = "e"
		cmd_F.Text = "f"
		cmd_G.Text = "g"
		cmd_H.Text = "h"
		cmd_I.Text = "i"
		cmd_J.Text = "j"
		cmd_K.Text = "k"
		cmd_L.Text = "l"
		cmd_M.Text = "m"
		cmd_N.Text = "n"
		cmd_O.Text = "o"
		cmd_P.Text = "p"
		cmd_q2.Text = "q"
		cmd_R.Text = "r"
		cmd_S.Text = "s"
		cmd_T.Text = "t"
		cmd_U.Text = "u"
		cmd_V.Text = "v"
		cmd_W.Text = "w"
		cmd_X.Text = "x"
		cmd_Y.Text = "y"
		cmd_Z.Text = "z"

	End Sub

	''' <summary>
	''' Each digit key appends its digit whatever caps_on holds, then copies the full buffer into
	''' a1. For example, "ab" becomes "ab1".
	''' </summary>
	Private Sub cmd_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_1.Click
		inpstr = inpstr & ("1")
		a1.Text = inpstr
	End Sub

	Private Sub cmd_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_2.Click
		inpstr = inpstr & ("2")
		a1.Text = inpstr
	End Sub

	Private Sub cmd_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_3.Click
		inpstr = inpstr & ("3")
		a1.Text = inpstr
	End Sub

	Private Sub cmd_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_4.Click
		inpstr = inpstr & ("4")
		a1.Text = inpstr
	End Sub

	Private Sub cmd_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_5.Click
		inpstr = inpstr & ("5")
		a1.Text = inpstr
	End Sub

	Private Sub cmd_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_6.Click
		inpstr = inpstr & ("6")
		a1.Text = inpstr
	End Sub

	Private Sub cmd_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_7.Click
		inpstr = inpstr & ("7")
		a1.Text = inpstr
	End Sub

	Private Sub cmd_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_8.Click
		inpstr = inpstr & ("8")
		a1.Text = inpstr
	End Sub

	Private Sub cmd_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_9.Click
		inpstr = inpstr & ("9")
		a1.Text = inpstr
	End Sub

	Private Sub cmd_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_0.Click
		inpstr = inpstr & ("0")
		a1.Text = inpstr
	End Sub

	''' <summary>
	''' Letter handlers all follow this shape: caps_on = -1 appends the capital, any other value
	''' appends the small letter, then a1 is rewritten from inpstr.
	''' </summary>
	Private Sub cmd_E_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_E.Click
        If caps_on = -1 Then

			inpstr = inpstr & ("E")
		Else

            inpstr = inpstr & ("e")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_R.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("R")
        Else

            inpstr = inpstr & ("r")
        End If
		a1.Text = inpstr
	End Sub

	Private Sub cmd_T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_T.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("T")
        Else

            inpstr = inpstr & ("t")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_Y_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Y.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("Y")
        Else

            inpstr = inpstr & ("y")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_U_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_U.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("U")
        Else

            inpstr = inpstr & ("u")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_I_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_I.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("I")
        Else

            inpstr = inpstr & ("i")
        End If
		a1.Text = inpstr


	End Sub

	Private Sub cmd_O_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_O.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("O")
        Else

            inpstr = inpstr & ("o")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_P_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_P.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("P")
        Else

            inpstr = inpstr & ("p")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_A.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("A")
        Else

            inpstr = inpstr & ("a")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_S.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("S")
        Else

            inpstr = inpstr & ("s")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_D.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("D")
        Else

            inpstr = inpstr & ("d")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_F_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_F.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("F")
        Else

            inpstr = inpstr & ("f")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_G_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_G.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("G")
        Else

            inpstr = inpstr & ("g")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_H.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("H")
        Else

            inpstr = inpstr & ("h")
        End If
		' Besides the update, this key and the % and + keys return focus to a1 so its caret stays
		' visible.
		a1.Text = inpstr
		a1.text = inpstr
		a1.focus()

	End Sub

	Private Sub cmd_J_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_J.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("J")
        Else

            inpstr = inpstr & ("j")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_K_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_K.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("K")
        Else

            inpstr = inpstr & ("k")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_L.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("L")
        Else

            inpstr = inpstr & ("l")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_Z_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Z.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("Z")
        Else

            inpstr = inpstr & ("z")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_X_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_X.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("X")
        Else

            inpstr = inpstr & ("x")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_C.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("C")
        Else

            inpstr = inpstr & ("c")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_V_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_V.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("V")
        Else

            inpstr = inpstr & ("v")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_B.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("B")

        Else

            inpstr = inpstr & ("b")

        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_N_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_N.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("N")
        Else

            inpstr = inpstr & ("n")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_M.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("M")
        Else

            inpstr = inpstr & ("m")
        End If
		a1.Text = inpstr

	End Sub

	''' <summary>
	''' Appends "," in either case; the caps test has no effect on the result here, nor for dot,
	''' space, minus, "_", "%" or "+".
	''' </summary>
	Public Sub cmd_COMMA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_COMMA.Click
        If caps_on = -1 Then

            inpstr = inpstr & (",")
        Else

            inpstr = inpstr & (",")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_DOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_DOT.Click
        If caps_on = -1 Then

            inpstr = inpstr & (".")
        Else

            inpstr = inpstr & (".")
        End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_SPACE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_SPACE.Click
        If caps_on = -1 Then

            inpstr = inpstr & (" ")
        Else

            inpstr = inpstr & (" ")
        End If
		a1.Text = inpstr

	End Sub

	''' <summary>
	''' Deletes only the last character of inpstr, because keys only ever append. For example, "abc"
	''' gives s = 3 and Substring(0, 2) = "ab".
	''' </summary>
	Private Sub cmd_BACKDEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_BACKDEL.Click
		Dim s As Integer
		
		' Len returns 0 for an empty or Nothing string, so the s > 0 guard leaves the buffer
		' unchanged and Substring is never called with a length of -1.
		s = Len(inpstr)
		If s > 0 Then inpstr = inpstr.Substring(0, s - 1)
		a1.Text = inpstr
	End Sub

	Private Sub frm_keybd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
	End Sub

	''' <summary>
	''' Appends "%" regardless of caps, then refocuses a1.
	''' </summary>
	Private Sub cmd_bkwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_bkwd.Click
        If caps_on = -1 Then

            inpstr = inpstr & ("%")
        Else

            inpstr = inpstr & ("%")
        End If
		a1.Text = inpstr
		a1.Focus()

	End Sub

	''' <summary>
	''' Appends "+" regardless of caps, then refocuses a1.
	''' </summary>
	Private Sub cmd_fwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_fwd.Click

        If caps_on = -1 Then

            inpstr = inpstr & ("+")
        Else

            inpstr = inpstr & ("+")
        End If
		a1.Text = inpstr
		a1.Focus()

	End Sub

	''' <summary>
	''' Hides the keyboard first, then selects the next target from edit_type. It only reappears
	''' when the final edit_type test passes.
	''' </summary>
	Private Sub cmd_ENTER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ENTER.Click
		Me.Hide()

		Select Case edit_type
			Case 0
				' Rebinding a1 makes later key presses write straight into the chosen field.
				' Loading inpstr from that field's text means typing continues the existing value
				' rather than replacing it.
				a1 = form_configure.txt_operatorname
				inpstr = a1.text


				form_keybd.Left = 16
				form_keybd.Top = 112
			Case 1
				a1 = form_configure.txt_data3


				inpstr = a1.text
				form_keybd.Left = 16
				form_keybd.Top = 144
			Case 2


				a1 = form_configure.txt_data4
				inpstr = a1.text
				form_keybd.Left = 16
				form_keybd.Top = 176
			Case 3
				a1 = form_configure.txt_procname

				inpstr = a1.text
				form_keybd.Left = 16
				form_keybd.Top = 80
			Case 4
				a1 = form_procdone.txt_comment
				inpstr = a1.Text
				form_keybd.Left = 16
				form_keybd.Top = 148

				' The comment field gets the full keyboard back.
				enable_keys(True)

			Case 5


				a1 = form_procdone.txt_weldlength
				inpstr = a1.Text
				form_keybd.Left = 16
				form_keybd.Top = 188

				' The weld-length field turns off letters, space, "_", "%", "+", caps and comma.
				' Digits, dot, minus, back-delete and Enter remain usable.
				enable_keys(False)
			' For these edit_type values, the handler only re-enables the return button on
			' form_configchans and leaves the keyboard hidden.
			Case 38 To 61

				form_configchans.cmd_return.Enabled = True

			Case Else

		End Select

        	' Values 0 to 5, and any value below 0 that fell into Case Else, show the keyboard
        	' again with focus on a1. For example, edit_type = 40 stays hidden, while edit_type =
        	' 2 reappears at Left 16, Top 176.
        	If edit_type < 6 Then
            Me.Show()
            a1.focus()

        End If

    End Sub

	''' <summary>
	''' The Q key is named cmd_q2 but follows the same case rule as the other letters.
	''' </summary>
	Private Sub cmd_q2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_q2.Click

		If caps_on = - 1 Then

			inpstr = inpstr & "Q"
		Else

			inpstr = inpstr & "q"
		End If
		a1.Text = inpstr

	End Sub

	Private Sub cmd_MINUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_MINUS.Click

		If caps_on = - 1 Then

			inpstr = inpstr & "-"
		Else

			inpstr = inpstr & "-"
		End If
		a1.Text = inpstr

	End Sub

	''' <summary>
	''' Appends "_" regardless of caps; unlike the back-delete key, it removes nothing.
	''' </summary>
	Private Sub cmd_FWDDEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_FWDDEL.Click

		If caps_on = - 1 Then

			inpstr = inpstr & "_"
		Else

			inpstr = inpstr & "_"
		End If
		a1.Text = inpstr

	End Sub

	''' <summary>
	''' Sets Enabled on the letter keys, space, "_", "+", "%", caps and comma as one group. Digits,
	''' dot, minus, back-delete and Enter are outside it and stay as they were.
	''' </summary>
	Public Sub enable_keys(ByVal en As Boolean)

		cmd_A.Enabled = en
		cmd_B.Enabled = en
		cmd_C.Enabled = en
		cmd_D.Enabled = en
		cmd_E.Enabled = en
		cmd_F.Enabled = en
		cmd_G.Enabled = en
		cmd_H.Enabled = en
		cmd_I.Enabled = en
		cmd_J.Enabled = en
		cmd_K.Enabled = en
		cmd_L.Enabled = en
		cmd_M.Enabled = en
		cmd_N.Enabled = en
		cmd_O.Enabled = en
		cmd_P.Enabled = en
		cmd_q2.Enabled = en
		cmd_R.Enabled = en
		cmd_S.Enabled = en
		cmd_T.Enabled = en
		cmd_U.Enabled = en
		cmd_V.Enabled = en
		cmd_W.Enabled = en
		cmd_X.Enabled = en
		cmd_Y.Enabled = en
		cmd_Z.Enabled = en
		cmd_SPACE.Enabled = en

		cmd_FWDDEL.Enabled = en
		cmd_fwd.Enabled = en
		cmd_bkwd.Enabled = en
		cms_caps.Enabled = en
		cmd_COMMA.Enabled = en

	End Sub

End Class
