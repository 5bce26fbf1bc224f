Public Class frm_login
    Private Sub frm_login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Backup, restore and the reports find Lannetro.mdb in the roaming app-data folder. The
        ' first start creates it from the shipped schema, one statement at a time.
        AppDomain.CurrentDomain.SetData("DataDirectory", Application.UserAppDataPath)
        Dim fst As Boolean = Not IO.File.Exists(Application.UserAppDataPath & "\Lannetro.mdb")
        COPEN()
        If fst Then
            For Each s As String In Split(IO.File.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "\Lannetro.sql"), ";")
                sql = s
                If sql.Trim <> "" Then EXEC()
            Next
        End If
    End Sub

    Private Sub frm_login_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Until the first user exists, the setup wizard opens instead of the login.
        sql = "Select count(*) from users"
        If Val(ec() & "DSG") = 0 Then
            Me.Hide()
            frm_template.Show()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If nme.Text = "" Then
            MsgBox("Enter User Name!")
            nme.Focus()
            Exit Sub
        End If
        If pass.Text = "" Then
            MsgBox("Enter Password!")
            pass.Focus()
            Exit Sub
        End If
        ' The main window's Closed handler runs CCLOSE, so the database is opened again here.
        CCLOSE()
        COPEN()
        sql = "Select id,role from users where nme=? and pwd=? and active=1"
        r(LCase(nme.Text), pass.Text)
        If Not rs.Read Then
            MsgBox("Invalid User Name or Password!")
            pass.Text = ""
            pass.Focus()
            Exit Sub
        End If
        uid = rs(0)
        role = rs(1)
        sql = "Select company,gsttin from company"
        r()
        If rs.Read Then
            comp = rs(0) & ""
            ccgstin = rs(1) & ""
        End If
        pass.Text = ""
        Me.Hide()
        frm_main.Show()
        frm_main.BringToFront()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
