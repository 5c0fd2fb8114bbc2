' Handles the W key, appending "W" or "w" to valsafen_1.inpstr by its caps_on flag, then shows the
' string.
Partial Public Class frm_keybd
	Inherits System.Windows.Forms.Form


    Private Sub cmd_W_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_W.Click
        If valsafen_1.caps_on = True Then
            valsafen_1.inpstr = valsafen_1.inpstr & "W"
        Else
            valsafen_1.inpstr = valsafen_1.inpstr & "w"
        End If
        ' The whole accumulated string is copied each time, so the shown text matches inpstr after
        ' every key.
        valsafen_1.a1.Text = valsafen_1.inpstr
    End Sub

End Class
