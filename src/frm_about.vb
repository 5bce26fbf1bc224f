''' <summary>
''' Shows the running assembly's version in the ver label, and Button1 closes the window.
''' </summary>
Public Class frm_about
    Private Sub frm_about_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ver.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
