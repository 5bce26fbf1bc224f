''' <summary>
''' Changes the logged-in user's password. Before it updates the pwd column, the new password must
''' be at least eight characters long and must match the confirmation, and the current password must
''' match the users row for uid.
''' </summary>
Public Class frm_pass
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If opass.Text = "" Then
            MsgBox("Enter Current Password!")
            opass.Focus()
            Exit Sub
        End If
        If npass.Text = "" Then
            MsgBox("Enter New Password!")
            npass.Focus()
            Exit Sub
        End If
        If npass.TextLength < 8 Then
            MsgBox("Enter the Password of atleast 8 Charecters!")
            npass.Focus()
            Exit Sub
        End If
        If npass.Text <> confirm.Text Then
            MsgBox("Password and Confirm password donot match!")
            confirm.Focus()
            Exit Sub
        End If
        sql = "Select count(*) from users where id=? and pwd=?"
        If Val(ec(uid, opass.Text) & "DSG") = 0 Then
            MsgBox("Current Password is wrong!")
            opass.Focus()
            Exit Sub
        End If
        ' Both the check and the update are keyed on uid, so only the logged-in user's row
        ' changes.
        sql = "Update users set pwd=? where id=?"
        EXEC(npass.Text, uid)
        MsgBox("Password Changed!")
        Me.Close()
    End Sub
End Class
