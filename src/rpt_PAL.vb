' Builds and shows a profit and loss report as of the date picked in tto. The button handler
' checks both stock entries and points the "cr" and "dr" subreports at the database file in the
' user's application data folder. It filters each subreport up to the end of that day and gets
' each side's total by SQL through md. It then works out profit or loss, passes the values to
' report formula fields and binds the report to the viewer. Load sets the date to now, and closing
' the form calls frm_main.ctrlpanl.
Imports CrystalDecisions.CrystalReports.Engine
Public Class rpt_PAL

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Val returns 0 for blank or non-numeric text, so an empty stock box triggers the prompt.
        ' Answering No puts focus back on the box and abandons the report.
        If Val(ostck.Text) = 0 Then
            If MsgBox("Opening stock is not entred; do you want to continue with zero opening stock value?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                ostck.Focus() : Exit Sub
            End If
        End If
        If Val(cstck.Text) = 0 Then
            If MsgBox("Closing stock is not entred; do you want to continue with zero closing stock value?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                cstck.Focus() : Exit Sub
            End If
        End If
        Dim rpt As New PAL
        ' Both subreports read the same database file, so the connection and logon are set on each
        ' of them separately.
        rpt.Subreports("cr").DataSourceConnections.Item(0).SetConnection("", Application.UserAppDataPath & "\Lannetro.mdb", True)
        rpt.Subreports("cr").DataSourceConnections.Item(0).SetLogon(dbuser, dbpassword)
        rpt.Subreports("dr").DataSourceConnections.Item(0).SetConnection("", Application.UserAppDataPath & "\Lannetro.mdb", True)
        rpt.Subreports("dr").DataSourceConnections.Item(0).SetLogon(dbuser, dbpassword)
        ' The upper bound of 23:59:59 keeps transactions dated on the chosen day itself. The dr
        ' side takes group types 3 and 5, and cr takes 2 and 4.
        rpt.Subreports("dr").RecordSelectionFormula = "{trans.dt}<= CDateTime (" & tto.Value.Year & ", " & tto.Value.Month & ", " & tto.Value.Day & ", 23, 59, 59) and ({Grp.typ}=3 or {Grp.typ}=5)"
        rpt.Subreports("cr").RecordSelectionFormula = "{trans.dt}<= CDateTime (" & tto.Value.Year & ", " & tto.Value.Month & ", " & tto.Value.Day & ", 23, 59, 59) and ({Grp.typ}=2 or {Grp.typ}=4)"
        rpt.DataDefinition.FormulaFields("sobal").Text = Val(ostck.Text)
        Dim drtotal As Double
        Dim crtotal As Double
        md.sql = "Select sum(trans.dr)-sum(trans.cr) from (((trans left join ledger on ((trans.ledger=ledger.id))) left join grp on ((ledger.grp=grp.id)))) where (grp.typ=3 or grp.typ=5) and trans.dt<=#" & Format(tto.Value, "yyyy-MM-dd") & " 23:59:59#"
        ' Appending "DSG" makes Val read the leading number and stop there, and gives 0 when md.ec
        ' is Nothing. For example, "1500.5DSG" gives 1500.5, and adding an opening stock of 200
        ' makes 1700.5.
        drtotal = Val(md.ec & "DSG") + Val(ostck.Text)
        rpt.DataDefinition.FormulaFields("drtotal").Text = drtotal
        md.sql = "Select sum(trans.cr)-sum(trans.dr) from (((trans left join ledger on ((trans.ledger=ledger.id))) left join grp on ((ledger.grp=grp.id)))) where (grp.typ=2 or grp.typ=4) and trans.dt<=#" & Format(tto.Value, "yyyy-MM-dd") & " 23:59:59#"
        ' The credit side is credits minus debits for types 2 and 4, plus closing stock.
        crtotal = Val(md.ec & "DSG") + Val(cstck.Text)
        rpt.DataDefinition.FormulaFields("crtotal").Text = crtotal
        rpt.Subreports("cr").DataDefinition.FormulaFields("scbal").Text = Val(cstck.Text)
        ' With crtotal 5000 and drtotal 4200, profit is 800, loss is "00.00" and total is 5000.
        ' Equal totals fall to the Else branch and show a zero loss.
        If crtotal > drtotal Then
            rpt.DataDefinition.FormulaFields("profit").Text = crtotal - drtotal
            rpt.DataDefinition.FormulaFields("loss").Text = "00.00"
            rpt.DataDefinition.FormulaFields("total").Text = crtotal
        Else
            rpt.DataDefinition.FormulaFields("profit").Text = "00.00"
            rpt.DataDefinition.FormulaFields("loss").Text = drtotal - crtotal
            rpt.DataDefinition.FormulaFields("total").Text = drtotal
        End If
        If frm_main.chk(1) Then
            ' A text formula field needs a quoted literal, so the value is wrapped in single
            ' quotes and any embedded quotes are doubled.
            rpt.DataDefinition.FormulaFields("location").Text = Chr(39) & Replace(frm_main.lh_f, "'", "''") & Chr(39)
        Else
            rpt.DataDefinition.FormulaFields("location").Text = Chr(39) & "" & Chr(39)
        End If
        rpt.DataDefinition.FormulaFields("heading").Text = Chr(39) & "Profit and Loss Account Report As on " & Format(tto.Value, "dd.MMM.yyyy") & Chr(39)
        crv.ReportSource = rpt
        ' The viewer is stretched to fill the form below its top edge.
        crv.Left = 5
        crv.Height = Me.Height - crv.Top
        crv.Width = Me.Width - 10
    End Sub

    Private Sub rpt_PAL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tto.Value = Now
    End Sub

    Private Sub rpt_PAL_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
