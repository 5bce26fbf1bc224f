''' <summary>
''' Shows an invoice report in a viewer, filtered to one invoice id or an inclusive id range taken
''' from the frm and tto boxes. Clicking Button1 connects the report to the database file in the
''' user's app data folder, sets the record filter and a location formula, then hands the report to
''' the viewer. Resizing keeps the viewer filling the form, and closing calls back into frm_main.
''' </summary>
Public Class rpt_invoice
    Dim srch As New List(Of String)
    Private Sub rpt_invoice_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub rpt_invoice_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        crv.Left = 5
        crv.Height = Me.Height - crv.Top - 20
        crv.Width = Me.Width - 20
    End Sub

    Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Val returns 0 for blank or non-numeric text, so such entries count as empty.
        If Val(frm.Text) <= 0 And Val(tto.Text) <= 0 Then
            MsgBox("Enter the Invoice Number to Print!")
            frm.Focus()
            Exit Sub
        End If
        Dim inv As New Invoice
        inv.DataSourceConnections.Item(0).SetConnection("", Application.UserAppDataPath & "\Lannetro.mdb", True)
        inv.DataSourceConnections.Item(0).SetLogon(dbuser, dbpassword)
        ' One positive box prints that invoice, e.g. frm 5 and tto 0 gives {sales.id}=5, while
        ' both positive, 5 and 9, print ids 5 through 9.
        If Val(frm.Text) > 0 And Val(tto.Text) <= 0 Then
            inv.RecordSelectionFormula = "{sales.id}=" & Val(frm.Text)
        ElseIf Val(frm.Text) <= 0 And Val(tto.Text) > 0 Then
            inv.RecordSelectionFormula = "{sales.id}=" & Val(tto.Text)
        ElseIf Val(frm.Text) > 0 And Val(tto.Text) > 0 Then
            inv.RecordSelectionFormula = "{sales.id}>=" & Val(frm.Text) & " and {sales.id}<=" & Val(tto.Text)
        End If

        inv.Refresh()
        If frm_main.chk(1) = True Then
            ' Doubling single quotes keeps the text a valid quoted string literal in the report
            ' formula.
            inv.DataDefinition.FormulaFields("location").Text = "'" & Replace(frm_main.lh_f, "'", "''") & "'"
        Else
            inv.DataDefinition.FormulaFields("location").Text = "''"
        End If
        crv.ReportSource = inv
        crv.Left = 5
        crv.Height = Me.Height - crv.Top
        crv.Width = Me.Width - 10
    End Sub

    Private Sub WebKitBrowser1_Load(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub crv_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs)

    End Sub

    Private Sub rpt_invoice_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
