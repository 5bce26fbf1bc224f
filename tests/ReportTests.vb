Public Class ReportTests
    Private Shared books As Boolean

    ' January 2018: sales of 1000 received in cash and salary of 300 paid in cash, entered once
    ' for the profit and loss account and the balance sheet.
    Private Shared Sub JanuaryBooks()
        If books Then Exit Sub
        books = True
        Voucher(Forms.frm_main.RecieptsToolStripMenuItem, Forms.acc_receipt, New Date(2018, 1, 10), "2 - Sales", "1 - Cash", 1000, "January sales")
        Forms.acc_receipt.Close()
        Voucher(Forms.frm_main.PaymentsToolStripMenuItem, Forms.acc_payment, New Date(2018, 1, 20), "1 - Cash", "7 - Salary", 300, "January salary")
        Forms.acc_payment.Close()
    End Sub

    <Fact>
    Sub LedgerReportWithOpeningBalance()
        Run(Sub()
                Dim p = NewParty("Ledger Party", "32LEDGE1234L1Z5")
                Dim l = Q("Select ledger from party where id=?", Val(p))
                Voucher(Forms.frm_main.RecieptsToolStripMenuItem, Forms.acc_receipt, New Date(2018, 1, 5), l & " - Ledger Party", "1 - Cash", 700, "Advance received")
                Forms.acc_receipt.Close()
                Menu(Forms.frm_main.LedgerReportToolStripMenuItem)
                Dim f = Forms.rpt_ledger
                Assert.Equal({"Select the Ledger!"}, Click(f.Button1))
                f.ledger.Text = l & " - Ledger Party"
                f.frm.Value = New Date(2018, 2, 1)
                f.tto.Value = New Date(2018, 2, 28)
                Click(f.Button1)
                Dim v = Viewer(f)
                Assert.Contains("oo = '-700.00'", v)
                Assert.Contains("heading = 'Ledger Report From 01.Feb.2018    To 28.Feb.2018'", v)
                Assert.Contains("{ledger1.id}=" & l & " and", v)
                Assert.Contains(Application.UserAppDataPath & "\Lannetro.mdb", v)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub InvoiceForOneBillAndForARange()
        Run(Sub()
                Menu(Forms.frm_main.InvoiceToolStripMenuItem)
                Dim f = Forms.rpt_invoice
                Assert.Equal({"Enter the Invoice Number to Print!"}, Click(f.Button1))
                f.tto.Text = "7"
                Click(f.Button1)
                Assert.Contains("Selection: {sales.id}=7", Viewer(f))
                f.frm.Text = "3"
                Click(f.Button1)
                Assert.Contains("Selection: {sales.id}>=3 and {sales.id}<=7", Viewer(f))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub EwayBillDetailsOfABill()
        Run(Sub()
                Dim b = Sell(NewParty("Way Party", "32WAYPA1234W1Z5"), {(NewProduct("Bricks", 8, 12), 100.0)})
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
                Menu(Forms.frm_main.EWayBillToolStripMenuItem)
                Dim f = Forms.rpt_ewaybill
                f.bno.Text = b
                Click(f.Button1)
                Assert.Equal("32WAYPA1234W1Z5", f.gsttin.Text)
                Assert.Equal("Way Party", f.party.Text)
                Assert.Equal(800.0, f.grd.Rows(0).Cells("Amount").Value)
                Assert.Equal(6.0, f.grd.Rows(0).Cells("CGST").Value)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub ClosingBalanceBeforeAndAfterDeletingABill()
        Run(Sub()
                Dim p = NewParty("Closing Party", "32CLOSE1234C1Z5")
                Dim l = Q("Select ledger from party where id=?", Val(p))
                Dim b = Sell(p, {(NewProduct("Pipes", 40, 18), 5.0)})
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
                Dim balance = Function()
                                  Menu(Forms.frm_main.ClosingBalanceToolStripMenuItem)
                                  Click(Forms.rpt_closingbalance.Button1)
                                  Return Forms.rpt_closingbalance.grd.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value = l).Cells(3).Value
                              End Function
                Assert.Equal(236.0, balance())
                Forms.rpt_closingbalance.Close()
                Menu(Forms.frm_main.EditSalesToolStripMenuItem)
                Forms.edt_sales.typ.SelectedIndex = 0
                Forms.edt_sales.bno.Text = b
                Click(Forms.edt_sales.Button1)
                Click(Forms.edt_sales.Button2, DialogResult.Yes, DialogResult.OK)
                Forms.edt_sales.Close()
                Assert.Null(balance())
                Forms.rpt_closingbalance.Close()
            End Sub)
    End Sub

    <Fact>
    Sub ProfitAndLossShowsTheProfit()
        Run(Sub()
                JanuaryBooks()
                Menu(Forms.frm_main.ProfitAndLossAccoountToolStripMenuItem)
                Dim f = Forms.rpt_PAL
                f.tto.Value = New Date(2018, 1, 31)
                f.ostck.Text = "100"
                f.cstck.Text = "50"
                Click(f.Button1)
                Dim v = Viewer(f)
                Assert.Contains("drtotal = 400" & vbCrLf, v)
                Assert.Contains("crtotal = 1050" & vbCrLf, v)
                Assert.Contains("profit = 650" & vbCrLf, v)
                Assert.Contains("loss = 00.00" & vbCrLf, v)
                Assert.Contains("total = 1050" & vbCrLf, v)
                Assert.Contains("{Grp.typ}=2 or {Grp.typ}=4", v)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub BalanceSheetShowsTheLoss()
        Run(Sub()
                JanuaryBooks()
                Dim c = Val(Q("Select max(id) from ledger") & "") + 1
                sql = "Insert into ledger(id,ledger,grp) values(?,'Capital',7)"
                EXEC(c)
                Voucher(Forms.frm_main.JournalVoucherToolStripMenuItem, Forms.acc_journal, New Date(2018, 1, 2), c & " - Capital", "1 - Cash", 5000, "Capital brought in")
                Forms.acc_journal.Close()
                Menu(Forms.frm_main.BalanceSheetToolStripMenuItem)
                Dim f = Forms.rpt_balancesheet
                f.tto.Value = New Date(2018, 1, 31)
                f.ostck.Text = "2000"
                f.cstck.Text = "50"
                Click(f.Button1)
                Dim v = Viewer(f)
                Assert.Contains("drtotal = 2300" & vbCrLf, v)
                Assert.Contains("crtotal = 1050" & vbCrLf, v)
                Assert.Contains("profit = 00.00" & vbCrLf, v)
                Assert.Contains("loss = 1250" & vbCrLf, v)
                Assert.Contains("total = 7000" & vbCrLf, v)
                Assert.Contains("{Grp.typ}=1", v)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub Gstr1ReportForTheMonth()
        Run(Sub()
                Menu(Forms.frm_main.ReportToolStripMenuItem)
                Dim f = Forms.rpt_GSTR1
                f.dt.Value = New Date(2026, 11, 3)
                Click(f.Button1)
                Dim v = Viewer(f)
                Assert.Contains("Selection: year({sales.dt})= 2026 and month({sales.dt})= 11", v)
                Assert.Contains("heading = 'GSTR1 Repor for the Month of Nov - 2026'", v)
                f.Close()
            End Sub)
    End Sub
End Class
