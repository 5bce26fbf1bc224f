''' <summary>
''' Runs each report screen against data posted through vouchers, bills or direct SQL, clicks its
''' button and checks the text Viewer returns for the form, which carries the report's formula
''' values, selection formula and heading. JanuaryBooks and the books flag give the profit and loss
''' and balance sheet tests one shared set of postings, entered by whichever test runs first. Timed
''' adds a posting late on the period's last day, runs the report, removes the row and only then
''' reads the viewer.
''' </summary>
Public Class ReportTests
    Private Shared books As Boolean

    ' January 2018: sales of 1000 received in cash and salary of 300 paid in cash, entered once
    ' for the profit and loss account and the balance sheet.
    Private Shared Sub JanuaryBooks()
        If books Then Exit Sub
        ' Set before posting, so the vouchers are entered at most once even if one of them fails.
        books = True
        Voucher(Forms.frm_main.RecieptsToolStripMenuItem, Forms.acc_receipt, New Date(2018, 1, 10), "2 - Sales", "1 - Cash", 1000, "January sales")
        Forms.acc_receipt.Close()
        Voucher(Forms.frm_main.PaymentsToolStripMenuItem, Forms.acc_payment, New Date(2018, 1, 20), "1 - Cash", "7 - Salary", 300, "January salary")
        Forms.acc_payment.Close()
    End Sub

    ' Runs a report with a sale of 100 posted at 10:00 on 31 January 2018, and returns what it shows.
    Private Shared Function Timed(report As Action, f As Form) As String
        ' The fixed id 99999 is what the delete below targets; the 100 is credited to ledger 2,
        ' and since it sits after midnight of the end date, the tests expect crtotal to rise from
        ' 1050 to 1150 only if the report takes in the whole last day.
        sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(99999,2,'2018-01-31 10:00:00',100,0,'Timed sale',2,1)"
        EXEC()
        report()
        sql = "Delete from trans where id=99999"
        EXEC()
        ' The viewer is read after the delete, yet it still shows the report produced while the
        ' row was present.
        Return Viewer(f)
    End Function

    <Fact>
    Sub LedgerReportWithOpeningBalance()
        Run(Sub()
                Dim p = NewParty("Ledger Party", "32LEDGE1234L1Z5")
                ' Val reads the leading number of the party text, which is the party's id.
                Dim l = Q("Select ledger from party where id=?", Val(p))
                ' The receipt is dated before the report's from date, so it can only appear in the
                ' opening balance, credited to the party as -700.00.
                Voucher(Forms.frm_main.RecieptsToolStripMenuItem, Forms.acc_receipt, New Date(2018, 1, 5), l & " - Ledger Party", "1 - Cash", 700, "Advance received")
                Forms.acc_receipt.Close()
                Menu(Forms.frm_main.LedgerReportToolStripMenuItem)
                Dim f = Forms.rpt_ledger
                Assert.Equal({"Select the Ledger!"}, Click(f.Button1))
                ' Down with no matching ledger in the list.
                f.ledger.Text = "no such ledger"
                Key(f.ledger, Keys.Down)
                f.ledger.Text = l & " - Ledger Party"
                f.frm.Value = New Date(2018, 2, 1)
                f.tto.Value = New Date(2018, 2, 28)
                Click(f.Button1)
                Dim v = Viewer(f)
                Assert.Contains("oo = '-700.00'", v)
                Assert.Contains("heading = 'Ledger Report From 01.Feb.2018    To 28.Feb.2018'", v)
                ' The selection formula begins its filter with the party's ledger id.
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
                ' With only the to box filled, the selection is an equality on that one bill.
                f.tto.Text = "7"
                Click(f.Button1)
                Assert.Contains("Selection: {sales.id}=7", Viewer(f))
                ' Filling the from box too turns it into an inclusive range, 3 to 7.
                f.frm.Text = "3"
                Click(f.Button1)
                Assert.Contains("Selection: {sales.id}>=3 and {sales.id}<=7", Viewer(f))
                ' A letter head path with a quote stays one report string.
                Forms.frm_main.chk(1) = True
                Forms.frm_main.lh_f = "/home/o'neil/head.jpg"
                Click(f.Button1)
                ' Reset before the assertion so a failing check does not leave the letter head on
                ' for later tests.
                Forms.frm_main.chk(1) = False
                ' The single quote is doubled, so the path stays one quoted string inside the
                ' report formula.
                Assert.Contains("location = '/home/o''neil/head.jpg'", Viewer(f))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub EwayBillDetailsOfABill()
        Run(Sub()
                ' 100 units at a price of 8 give the 800 amount; the 12 percent tax shows in the
                ' grid as a CGST of 6, half the rate.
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
                ' A party stored without GSTIN and address.
                sql = "Update party set gsttin=null, addr=null where party='Way Party'"
                EXEC()
                Click(f.Button1)
                ' A null GSTIN reads back as an empty box rather than failing.
                Assert.Equal("", f.gsttin.Text)
                Assert.Equal("Way Party", f.party.Text)
                ' Puts a GSTIN and an address back so later reads of this party see non-null
                ' fields.
                sql = "Update party set gsttin='32WAYPA1234W1Z5', addr='-' where party='Way Party'"
                EXEC()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub ClosingBalanceBeforeAndAfterDeletingABill()
        Run(Sub()
                Dim p = NewParty("Closing Party", "32CLOSE1234C1Z5")
                Dim l = Q("Select ledger from party where id=?", Val(p))
                ' 5 units at 40 give 200, plus 18 percent tax of 36, which is the 236 balance
                ' expected below.
                Dim b = Sell(p, {(NewProduct("Pipes", 40, 18), 5.0)})
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
                Dim balance = Function()
                                  Menu(Forms.frm_main.ClosingBalanceToolStripMenuItem)
                                  Click(Forms.rpt_closingbalance.Button1)
                                  ' The row is found by the ledger id in the first cell; First
                                  ' throws if the party's ledger is not listed at all.
                                  Return Forms.rpt_closingbalance.grd.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(0).Value = l).Cells(3).Value
                              End Function
                Assert.Equal(236.0, balance())
                ' The grid ends 20 px above the window's bottom edge, the total row with it.
                Assert.Equal(Forms.rpt_closingbalance.Height - 20, Forms.rpt_closingbalance.grd.Bottom)
                Forms.rpt_closingbalance.Close()
                ' A ledger whose group is gone is listed too.
                Dim g = Val(Q("Select max(id) from ledger") & "") + 1
                ' Group 999 has no row in grp, which is the case the closing balance listing must
                ' still show.
                sql = "Insert into ledger(id,ledger,grp) values(?,'No Group',999)"
                EXEC(g)
                sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values((Select max(id)+1 from trans),?,'2012-12-12',0,50,'By Opening Balance',0,1)"
                EXEC(g)
                Menu(Forms.frm_main.ClosingBalanceToolStripMenuItem)
                Click(Forms.rpt_closingbalance.Button1)
                Assert.Contains(Forms.rpt_closingbalance.grd.Rows.Cast(Of DataGridViewRow), Function(x) x.Cells(2).Value = "No Group" AndAlso x.Cells(3).Value = 50.0)
                Forms.rpt_closingbalance.Close()
                Menu(Forms.frm_main.EditSalesToolStripMenuItem)
                Forms.edt_sales.typ.SelectedIndex = 0
                Forms.edt_sales.bno.Text = b
                Click(Forms.edt_sales.Button1)
                ' The two queued answers are used by the dialogs the delete shows, Yes first.
                Click(Forms.edt_sales.Button2, DialogResult.Yes, DialogResult.OK)
                Forms.edt_sales.Close()
                ' With its only bill deleted, the party's row is still found but its balance cell
                ' is empty.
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
                ' Debits are the 300 salary plus the opening stock of 100, 400 in all.
                Assert.Contains("drtotal = 400" & vbCrLf, v)
                ' Credits are the 1000 of sales plus the closing stock of 50, 1050.
                Assert.Contains("crtotal = 1050" & vbCrLf, v)
                ' 1050 − 400 = 650, so loss shows as 00.00 and the total equals the credit side.
                Assert.Contains("profit = 650" & vbCrLf, v)
                Assert.Contains("loss = 00.00" & vbCrLf, v)
                Assert.Contains("total = 1050" & vbCrLf, v)
                ' The profit and loss report draws on groups of typ 2 and 4.
                Assert.Contains("{Grp.typ}=2 or {Grp.typ}=4", v)
                ' A posting timed later on the last day counts in the totals too.
                Assert.Contains("crtotal = 1150" & vbCrLf, Timed(Sub() Click(f.Button1), f))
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
                ' The capital of 5000 is posted against cash, dated ahead of the sales and salary
                ' postings.
                Voucher(Forms.frm_main.JournalVoucherToolStripMenuItem, Forms.acc_journal, New Date(2018, 1, 2), c & " - Capital", "1 - Cash", 5000, "Capital brought in")
                Forms.acc_journal.Close()
                Menu(Forms.frm_main.BalanceSheetToolStripMenuItem)
                Dim f = Forms.rpt_balancesheet
                f.tto.Value = New Date(2018, 1, 31)
                f.ostck.Text = "2000"
                f.cstck.Text = "50"
                Click(f.Button1)
                Dim v = Viewer(f)
                ' Debits are the opening stock of 2000 plus the 300 salary, 2300; credits stay
                ' 1050, so the loss is 2300 − 1050 = 1250.
                Assert.Contains("drtotal = 2300" & vbCrLf, v)
                Assert.Contains("crtotal = 1050" & vbCrLf, v)
                Assert.Contains("profit = 00.00" & vbCrLf, v)
                Assert.Contains("loss = 1250" & vbCrLf, v)
                Assert.Contains("total = 7000" & vbCrLf, v)
                Assert.Contains("{Grp.typ}=1", v)
                Assert.Contains("crtotal = 1150" & vbCrLf, Timed(Sub() Click(f.Button1), f))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub Gstr1ReportForTheMonth()
        Run(Sub()
                Menu(Forms.frm_main.ReportToolStripMenuItem)
                Dim f = Forms.rpt_GSTR1
                ' Only the year and month of the picked date reach the selection and the heading.
                f.dt.Value = New Date(2026, 11, 3)
                Click(f.Button1)
                Dim v = Viewer(f)
                Assert.Contains("Selection: year({sales.dt})= 2026 and month({sales.dt})= 11", v)
                Assert.Contains("heading = 'GSTR1 Repor for the Month of Nov - 2026'", v)
                f.Close()
            End Sub)
    End Sub
End Class
