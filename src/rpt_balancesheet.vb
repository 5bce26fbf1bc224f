''' <summary>
''' Builds and shows a balance sheet report as of the date picked in tto, after first checking for a
''' zero opening or closing stock. The button handler points both subreports at Lannetro.mdb in the
''' user's application data folder and filters them by group type and date. It then works out debit
''' and credit totals from summary queries plus the stock amounts. These totals, the profit or loss
''' and a grand total go into report formula fields before the report is handed to the viewer crv.
''' </summary>
Public Class rpt_balancesheet
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Val returns 0 for blank or non-numeric text, so an empty box also triggers this prompt.
        If Val(ostck.Text) = 0 Then
            If MsgBox("Opening stock is not entred; do you want to continue with zero opening stock value?", vbYesNo) = vbNo Then
                ostck.Focus()
                Exit Sub
            End If
        End If
        If Val(cstck.Text) = 0 Then
            If MsgBox("Closing stock is not entred; do you want to continue with zero closing stock value?", vbYesNo) = vbNo Then
                cstck.Focus()
                Exit Sub
            End If
        End If
        Dim rpt As New balancesheet
        ' Each subreport needs its own connection and logon set here; the main report's connection
        ' is left unchanged.
        rpt.Subreports("cr").DataSourceConnections.Item(0).SetConnection("", Application.UserAppDataPath & "\Lannetro.mdb", True)
        rpt.Subreports("cr").DataSourceConnections.Item(0).SetLogon(dbuser, dbpassword)
        rpt.Subreports("dr").DataSourceConnections.Item(0).SetConnection("", Application.UserAppDataPath & "\Lannetro.mdb", True)
        rpt.Subreports("dr").DataSourceConnections.Item(0).SetLogon(dbuser, dbpassword)
        ' Ending the range at 23:59:59 takes in every transaction on the chosen day; the dr
        ' subreport takes group type 0 and the cr subreport type 1.
        rpt.Subreports("dr").RecordSelectionFormula = "{trans.dt}<= CDateTime (" & Me.tto.Value.Year & ", " & Me.tto.Value.Month & ", " & Me.tto.Value.Day & ", 23, 59, 59) and {Grp.typ}=0"
        rpt.Subreports("cr").RecordSelectionFormula = "{trans.dt}<= CDateTime (" & Me.tto.Value.Year & ", " & Me.tto.Value.Month & ", " & Me.tto.Value.Day & ", 23, 59, 59) and {Grp.typ}=1"

        md.sql = "Select sum(trans.dr)-sum(trans.cr) from (((trans left join ledger on ((trans.ledger=ledger.id))) left join grp on ((ledger.grp=grp.id)))) where (grp.typ=3 or grp.typ=5) and trans.dt<=#" & Format(Me.tto.Value, "yyyy-MM-dd") & " 23:59:59#"
        Dim dt, ct As Double
        ' Val reads only the leading numeric part of the joined text and gives 0 if there is none,
        ' so the appended suffix never changes the amount.
        dt = Val(md.ec & "DSG") + Val(ostck.Text)
        rpt.DataDefinition.FormulaFields.Item("drtotal").Text = dt
        md.sql = "Select sum(trans.cr)-sum(trans.dr) from (((trans left join ledger on ((trans.ledger=ledger.id))) left join grp on ((ledger.grp=grp.id)))) where (grp.typ=2 or grp.typ=4) and trans.dt<=#" & Format(Me.tto.Value, "yyyy-MM-dd") & " 23:59:59#"
        ct = Val(md.ec & "DSG") + Val(cstck.Text)
        rpt.DataDefinition.FormulaFields.Item("crtotal").Text = ct
        rpt.Subreports("cr").DataDefinition.FormulaFields.Item("scbal").Text = Val(cstck.Text)

        Dim odr, cdr As Double
        md.sql = "Select sum(trans.cr)-sum(trans.dr) from (((trans left join ledger on ((trans.ledger=ledger.id))) left join grp on ((ledger.grp=grp.id)))) where grp.typ=0 and trans.dt<=#" & Format(Me.tto.Value, "yyyy-MM-dd") & " 23:59:59#"
        odr = Val(md.ec & "DSG")
        md.sql = "Select sum(trans.dr)-sum(trans.cr) from (((trans left join ledger on ((trans.ledger=ledger.id))) left join grp on ((ledger.grp=grp.id)))) where grp.typ=1 and trans.dt<=#" & Format(Me.tto.Value, "yyyy-MM-dd") & " 23:59:59#"
        cdr = Val(md.ec & "DSG") + Val(cstck.Text)
        ' For example, dt 1000 and ct 1500 give profit 500, loss "00.00" and total odr plus 500.
        ' When ct equals dt, the else branch runs and shows zero profit, loss 0 and total cdr.
        If ct > dt Then
            rpt.DataDefinition.FormulaFields.Item("profit").Text = (ct - dt)
            rpt.DataDefinition.FormulaFields.Item("loss").Text = "00.00"
            rpt.DataDefinition.FormulaFields.Item("total").Text = (odr + ct - dt)
        Else
            rpt.DataDefinition.FormulaFields.Item("profit").Text = "00.00"
            rpt.DataDefinition.FormulaFields.Item("loss").Text = (dt - ct)
            rpt.DataDefinition.FormulaFields.Item("total").Text = (cdr + dt - ct)

        End If

        If frm_main.chk(1) Then
            ' Single quotes are doubled so the name stays inside the quoted formula string.
            rpt.DataDefinition.FormulaFields.Item("location").Text = "'" & Replace(frm_main.lh_f, "'", "''") & "'"
        Else
            rpt.DataDefinition.FormulaFields.Item("location").Text = "''"
        End If

        ' The single quotes make the formula field hold a string literal.
        rpt.DataDefinition.FormulaFields.Item("heading").Text = "'Balance Sheet As on " & Format(Me.tto.Value, "dd.MMM.yyyy") & "'"
        crv.ReportSource = rpt
        ' Stretches the viewer to fill the form below its top edge.
        crv.Left = 5
        crv.Height = Me.Height - crv.Top
        crv.Width = Me.Width - 10
    End Sub

    Private Sub rpt_balancesheet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets the report date to today by default.
        tto.Value = Now
    End Sub

    Private Sub rpt_balancesheet_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
