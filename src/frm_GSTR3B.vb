' Stores copies of GSTR3B PDFs in the application's per-user data folder, named by the month and
' year picked in dt. The form lists the PDFs found there when it loads, and opens a listed file in
' the desktop's viewer when it is selected.
Imports System.IO

Public Class frm_GSTR3B
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Using openfiledlg As New OpenFileDialog
            openfiledlg.CheckFileExists = True
            openfiledlg.CheckPathExists = True
            openfiledlg.Filter = "GSTR3B PDF (*.pdf)|*.pdf"
            openfiledlg.RestoreDirectory = True
            ' The dialog's result is not checked; a cancelled dialog leaves FileName empty, which
            ' the test below catches.
            openfiledlg.ShowDialog()

            If openfiledlg.FileName <> "" Then
                fle.Text = openfiledlg.FileName

            Else
                MsgBox("Select valid pdf file for GSTR3B!")
                Exit Sub
            End If

        End Using

        ' For a date in March 2024 the copy is named GSTR3B-3-2024.pdf, since the month is not
        ' zero-padded.
        FileCopy(fle.Text, Application.UserAppDataPath + "\GSTR3B-" + CStr(dt.Value.Month) + "-" + CStr(dt.Value.Year) + ".pdf")
    End Sub

    Private Sub frm_GSTR3B_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dt.Value = Now
        Dim dir As String()
        dir = Directory.GetFiles(Application.UserAppDataPath)
        For Each f As String In dir
            ' InStr returns a position, and any nonzero position counts as true. The match is
            ' case-sensitive and can occur anywhere in the path.
            If InStr(f, ".pdf") Then
                ListBox1.Items.Add(Path.GetFileName(f))
            End If

        Next

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim f As String = Path.Combine(Application.UserAppDataPath, ListBox1.SelectedItem.ToString)
        ' Mono's shell execute does not hand a document to the desktop's opener, so on Linux
        ' xdg-open is started with the file's path.
        If Environment.OSVersion.Platform = PlatformID.Unix Then System.Diagnostics.Process.Start("xdg-open", Chr(34) & f & Chr(34)) Else System.Diagnostics.Process.Start(f)
    End Sub
End Class
