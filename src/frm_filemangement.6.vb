' Toggles visibility of the zcomments group from clicks on two comment boxes, and cycles the
' backup-drive button through the logical drives, storing the chosen index in cur_drive.
Partial Public Class frm_filemangement
    Inherits System.Windows.Forms.Form

    Private Sub txt_zcomments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_zcomments.Click
        ' Clicking the zcomments box hides its group; clicking txt_comments shows it again.
        group_zcomments.Visible = False
    End Sub

    Private Sub txt_comments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_comments.Click
        group_zcomments.Visible = True
    End Sub

    Private Sub cmd_setbackupdrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_setbackupdrive.Click
        do_setbackupdrive()
    End Sub

    Public Sub do_setbackupdrive()
        Dim allDrives() As String = System.Environment.GetLogicalDrives()
        Dim array_size As Integer = allDrives.GetUpperBound(0) + 1
        ' With only one drive, cur_drive is not advanced.
        If array_size > 1 Then
            cur_drive = cur_drive + 1
            ' Wraps to the first index after the last. With three drives, successive clicks
            ' give 1, 2, 0.
            If cur_drive > (array_size - 1) Then cur_drive = 0
        End If
        ' The button caption shows the currently chosen drive.
        cmd_setbackupdrive.Text = "SELECT BACK UP DRIVD: " & allDrives(cur_drive)

    End Sub
End Class
