' Shows a Crystal report of one month's sales. Loading the form presets the date picker to now.
' The button binds the report to Lannetro.mdb under the user's app-data path, filters sales by the
' picked year and month, sets the heading and sizes the viewer to the form.
Imports CrystalDecisions.CrystalReports.Engine

Public Class rpt_GSTR1
    Private Sub rpt_GSTR1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dt.Value = Now()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim rp As New GSTR1
        rp.DataSourceConnections.Item(0).SetConnection("", Application.UserAppDataPath & "\Lannetro.mdb", True)
        rp.DataSourceConnections.Item(0).SetLogon(dbuser, dbpassword)
        ' Only the picked year and month matter, so any day within a month gives the same filter.
        rp.RecordSelectionFormula = "year({sales.dt})= " & dt.Value.Year & " and month({sales.dt})= " & dt.Value.Month
        rp.Refresh()
        rp.DataDefinition.FormulaFields("heading").Text = "'GSTR1 Repor for the Month of " & Format(dt.Value, "MMM - yyyy") & "'"
        crv.ReportSource = (rp)
        crv.Left = 5
        crv.Height = Me.Height - crv.Top
        crv.Width = Me.Width - 10
    End Sub

    Private Sub rpt_GSTR1_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
