''' <summary>
''' Posts sales, cash sales, purchases, salary and deletions through their screens, then checks the
''' bill row, its double-entry postings in trans and its stock_trans lines. A bill's trans id groups
''' its postings, and the assertions read ledger 1 as cash, 2 as sales, 3 as purchases, 4 and 5 as
''' the two halves of local tax, 6 as IGST and 7 as salary. Tests that move a party to an id above
''' 500 put the id back at the end so later tests find it as before.
''' </summary>
Public Class TransTests
    <Fact>
    Sub SalesBillPostsTransSalesAndStockAndOpensTheInvoice()
        Run(Sub()
                Dim p = NewParty("Bill Party", "32BILLP1234B1Z5")
                ' NewProduct's text has one character before the product id, which Val(Mid(g, 2))
                ' reads throughout.
                Dim g = NewProduct("Cement", 100, 18)
                Dim pin = NewProduct("Pin", 1, 5)
                sql = "Update products set unit='Bag' where id=?"
                EXEC(Val(Mid(g, 2)))
                ' Each line shows its own product's unit.
                Dim old As Control = Nothing
                ' The callback runs while both lines are in the grid, so the units are read per
                ' row and the grid is kept to check later.
                Dim b = Sell(p, {(g, 3.0), (NewProduct("Chair", 500, 18), 1.0)}, before:=Sub()
                                                                                        Dim u = Forms.trans_sales.grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("gunit").Value)
                                                                                        Assert.Equal({"Bag", "Nos"}, u)
                                                                                        old = Forms.trans_sales.grd
                                                                                    End Sub)
                ' The screen is rebuilt for the next bill; the old controls are freed.
                Assert.True(old.IsDisposed)
                Dim tr = Q("Select trans from sales where id=?", b)
                ' 3 × 100 + 1 × 500 = 800, plus 18 percent tax of 144, gives 944.
                Assert.Equal(944.0, Q("Select amt from sales where id=?", b))
                Assert.Equal(944.0, Q("Select sum(dr) from trans where id=?", tr))
                Assert.Equal(944.0, Q("Select sum(cr) from trans where id=?", tr))
                ' The 800 goes to sales and the 144 is split 72 and 72.
                Assert.Equal(800.0, Q("Select cr from trans where id=? and ledger=2", tr))
                Assert.Equal(72.0, Q("Select cr from trans where id=? and ledger=4", tr))
                Assert.Equal(72.0, Q("Select cr from trans where id=? and ledger=5", tr))
                ' The cement line is booked as 3 units outward.
                Assert.Equal(3.0, Q("Select outward from stock_trans where bno=? and prod=?", b, Val(Mid(g, 2))))
                Assert.Contains("{sales.id}=" & b, Viewer(Forms.rpt_invoice))
                Forms.rpt_invoice.Close()
                ' A tax of 0.05 splits 0.02 and 0.03, and the bill still balances.
                b = Sell(p, {(pin, 1.0)})
                tr = Q("Select trans from sales where id=?", b)
                ' The check needs only the two sums to match, whatever the split of the tax.
                Assert.Equal(Q("Select sum(dr) from trans where id=?", tr), Q("Select sum(cr) from trans where id=?", tr))
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
            End Sub)
    End Sub

    <Fact>
    Sub IgstBillPostsTheWholeTaxToIgst()
        Run(Sub()
                ' The party's GSTIN starts 29 where the others start 32, and the sale is made with
                ' igst:=True.
                Dim b = Sell(NewParty("Far Party", "29FARPA1234F1Z5"), {(NewProduct("Tiles", 50, 12), 10.0)}, igst:=True)
                Dim tr = Q("Select trans from sales where id=?", b)
                ' 10 × 50 = 500 at 12 percent is 60, all on ledger 6.
                Assert.Equal(60.0, Q("Select cr from trans where id=? and ledger=6", tr))
                Assert.Equal(0L, Q("Select count(*) from trans where id=? and ledger in (4,5)", tr))
                Assert.Equal(True, Q("Select igst from sales where id=?", b))
                ' stock_trans keeps the rate, 12, in its igst column.
                Assert.Equal(12.0, Q("Select igst from stock_trans where bno=?", b))
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
            End Sub)
    End Sub

    <Fact>
    Sub CashSaleFromTheMenuPostsToCash()
        Run(Sub()
                Dim g = NewProduct("Paint", 200, 18)
                ' The customer's name as typed.
                Dim b = Sell("Walk-in Customer", {(g, 2.0)}, cash:=True)
                Dim tr = Q("Select trans from sales where id=?", b)
                ' A typed name is not a party, so the bill's party is stored as 0.
                Assert.Equal(0L, Q("Select party from sales where id=?", b))
                ' 2 × 200 = 400 plus 18 percent is 472, debited to cash.
                Assert.Equal(472.0, Q("Select dr from trans where id=? and ledger=1", tr))
                ' The customer's name is kept at the end of the sales posting's details.
                Assert.EndsWith("Party : Walk-in Customer", Q("Select details from trans where id=? and ledger=2", tr))
                Assert.Equal(Val(Mid(g, 2)), Q("Select prod from stock_trans where bno=?", b))
                ' A name that starts with a number above 500, and a product with no match.
                Dim n = Sell("777 Lake Road Stores", {(g, 1.0)}, cash:=True)
                ' Despite the leading 777, the name is kept whole and not read as a party id.
                Assert.EndsWith("Party : 777 Lake Road Stores", Q("Select details from trans where id=(Select trans from sales where id=?) and ledger=2", n))
                Forms.trans_Sales_Cash.product.Text = "no such product"
                ' Down with no matching product must not throw.
                Key(Forms.trans_Sales_Cash.product, Keys.Down)
                Forms.trans_Sales_Cash.Close()
            End Sub)
    End Sub

    <Fact>
    Sub BillLineRefusals()
        Run(Sub()
                Dim p = NewParty("Cheap Party", "32CHEAP1234C1Z5")
                Dim g = NewProduct("Glass", 100, 18)
                Menu(Forms.frm_main.SalesToolStripMenuItem)
                Dim f = Forms.trans_sales
                Assert.Equal({"Select the Party!"}, Click(f.Button1))
                ' Both the line button and the save button refuse without a party.
                Assert.Equal({"Select the Party!"}, Click(f.Button4))
                f.party.Text = p
                f.product.Text = g
                Key(f.product, Keys.Enter)
                f.qty.Text = "1"
                f.price.Text = "40"
                ' Below the actual cost of 50.
                Assert.Equal({"Check the price!"}, Click(f.Button1))
                ' The refused line was not added, so saving finds no products.
                Assert.Equal({"Select the Products!"}, Click(f.Button4))
                ' Down with nothing matching, in both lists.
                For Each box As TextBox In {f.party, f.product}
                    box.Text = "no such entry"
                    Key(box, Keys.Down)
                Next
                ' After a line, a product whose price stays zero is refused.
                f.party.Text = p
                f.product.Text = g
                Key(f.product, Keys.Enter)
                f.qty.Text = "1"
                ' With the price left as Enter filled it, the line is accepted.
                Assert.Empty(Click(f.Button1))
                sql = "Update products set price=0, acost=0 where id=?"
                EXEC(Val(Mid(g, 2)))
                f.product.Text = g
                Key(f.product, Keys.Enter)
                f.qty.Text = "1"
                ' Price and cost are now both zero, so the line has no valid price.
                Assert.Equal({"Enter the Valid Price!"}, Click(f.Button1))
                f.Close()
                ' A party whose id is above 500 is billed to its own ledger.
                sql = "Update party set id=600 where id=?"
                EXEC(Val(p))
                Dim b = Sell("600 - Cheap Party", {(NewProduct("Mug", 80, 18), 1.0)})
                ' 80 plus 18 percent is 94.4, debited to the party's own ledger.
                Assert.Equal(94.4, Q("Select dr from trans where id=(Select trans from sales where id=?) and ledger=(Select ledger from party where id=600)", b))
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
                sql = "Update party set id=? where id=600"
                ' Back to the original id so other tests find the party.
                EXEC(Val(p))
            End Sub)
    End Sub

    <Fact>
    Sub PurchasePostsTheBillAndItsTax()
        Run(Sub()
                Menu(Forms.frm_main.PurchaseToolStripMenuItem)
                Dim f = Forms.trans_purchase
                Assert.Equal({"Select the Party!"}, Click(f.Button4))
                f.Close()
                ' A supplier whose id is above 500; Down with no match in the list.
                Dim s = NewParty("Supplier", "32SUPPL1234S1Z5")
                sql = "Update party set id=700 where id=?"
                EXEC(Val(s))
                Menu(Forms.frm_main.PurchaseToolStripMenuItem)
                f = Forms.trans_purchase
                f.party.Text = "no such supplier"
                ' Must not throw when no supplier matches.
                Key(f.party, Keys.Down)
                f.party.Text = "700 - Supplier"
                f.tamt.Text = "1000"
                f.cgst.Text = "90"
                f.sgst.Text = "90"
                f.details.Text = "Bill 77"
                Assert.Empty(Click(f.Button4))
                Dim pid = Q("Select max(id) from purchase")
                Dim tr = Q("Select trans from purchase where id=?", pid)
                ' 1000 + 90 + 90 = 1180, all credited to the supplier.
                Assert.Equal(1180.0, Q("Select sum(cr) from trans where id=?", tr))
                ' The goods go to ledger 3 and the CGST of 90 to ledger 4.
                Assert.Equal(1000.0, Q("Select dr from trans where id=? and ledger=3", tr))
                Assert.Equal(90.0, Q("Select dr from trans where id=? and ledger=4", tr))
                Assert.Equal(1180.0, Q("Select cr from trans where id=? and ledger=(Select ledger from party where id=700)", tr))
                Forms.trans_purchase.Close()
                sql = "Update party set id=? where id=700"
                EXEC(Val(s))
            End Sub)
    End Sub

    <Fact>
    Sub SalaryPaidAndDeleted()
        Run(Sub()
                ' Appending "" makes a null max read as 0, so the new id is one past the highest
                ' ledger.
                Dim l = Val(Q("Select max(id) from ledger") & "") + 1
                ' A ledger named Bank is added so it can be picked as the paying ledger below.
                sql = "Insert into ledger(id,ledger,grp) values(?,'Bank',2)"
                EXEC(l)
                Menu(Forms.frm_main.EmployeeToolStripMenuItem)
                With Forms.master_employee
                    .nme.Text = "Suma"
                    .adhar.Text = "2222 3333 4444"
                    .address.Text = "Kochi"
                    .salary.Text = "30000"
                    .paymode.SelectedIndex = 0
                    .grp.SelectedIndex = .grp.Items.IndexOf("Current Liabilities")
                    Click(.Save)
                    .Close()
                End With
                Dim emp = Q("Select id from employee where nme='Suma'")
                Menu(Forms.frm_main.SalaryAndAdvancesToolStripMenuItem)
                Dim f = Forms.trans_employee
                f.nme.Text = "no such employee"
                Key(f.nme, Keys.Down)
                ' Picked twice, the employee's postings show one Balance column.
                For n = 1 To 2
                    f.nme.Text = "Suma"
                    Key(f.nme, Keys.Enter)
                Next
                Assert.Equal(1, f.grd.Columns.Cast(Of DataGridViewColumn).Count(Function(x) x.HeaderText = "Balance"))
                f.wdays.Text = "30"
                f.adays.Text = "3"
                ' 30000 × (30 − 3) / 30 = 27000.
                Assert.Equal("27000", f.nsalary.Text)
                ' Picks whichever entry ends in - Bank, the ledger added above.
                f.pledger.SelectedIndex = f.pledger.Items.Cast(Of String).ToList.FindIndex(Function(x) x.EndsWith(" - Bank"))
                Assert.Empty(Click(f.Button3))
                Dim tr = Q("Select transid from salary where employee=?", emp)
                ' Salary is debited to ledger 7 and the same 27000 credited to Bank.
                Assert.Equal(27000.0, Q("Select dr from trans where id=? and ledger=7", tr))
                Assert.Equal(27000.0, Q("Select cr from trans where id=? and ledger in (Select id from ledger where ledger='Bank')", tr))
                ' Delete: double-click the salary row and answer Yes.
                Forms.trans_employee.nme.Text = "Suma"
                Key(Forms.trans_employee.nme, Keys.Enter)
                DoubleClick(Forms.trans_employee.grd1, 0, 0)
                ' The salary row and its postings are both removed.
                Assert.Equal(0L, Q("Select count(*) from salary where employee=?", emp))
                Assert.Equal(0L, Q("Select count(*) from trans where id=?", tr))
                Forms.trans_employee.Close()
            End Sub)
    End Sub

    <Fact>
    Sub DeleteSaleAndPurchaseWithWhatTheyPosted()
        Run(Sub()
                Menu(Forms.frm_main.PurchaseToolStripMenuItem)
                Forms.trans_purchase.party.Text = NewParty("Gone Supplier", "32GONES1234G1Z5")
                Forms.trans_purchase.tamt.Text = "500"
                Click(Forms.trans_purchase.Button4)
                Forms.trans_purchase.Close()
                Dim pid = Q("Select max(id) from purchase")
                Dim b = Sell(NewParty("Gone Party", "32GONEP1234G1Z5"), {(NewProduct("Sand", 10, 5), 4.0)})
                Dim tr = Q("Select trans from sales where id=?", b)
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
                Menu(Forms.frm_main.EditSalesToolStripMenuItem)
                Dim f = Forms.edt_sales
                f.typ.SelectedIndex = 0
                ' An unknown bill number is refused, and the message repeats the number.
                f.bno.Text = "99999"
                Assert.Equal({"No Sales entry with Number 99999!"}, Click(f.Button1))
                f.bno.Text = b
                Click(f.Button1)
                ' Loading the bill shows its party in the details box.
                Assert.Contains("Gone Party", f.det.Text)
                ' The queued Yes and OK answer the dialogs the delete shows, in that order.
                Click(f.Button2, DialogResult.Yes, DialogResult.OK)
                Assert.Equal(0L, Q("Select count(*) from sales where id=?", b))
                Assert.Equal(0L, Q("Select count(*) from trans where id=?", tr))
                ' The sale's postings and its stock lines go with it.
                Assert.Equal(0L, Q("Select count(*) from stock_trans where bno=?", b))
                ' Read before deleting, since the purchase row holds the trans id.
                Dim pt = Q("Select trans from purchase where id=?", pid)
                ' Index 1 switches the screen to purchases.
                f.typ.SelectedIndex = 1
                f.bno.Text = pid
                Click(f.Button1)
                Click(f.Button2, DialogResult.Yes, DialogResult.OK)
                Assert.Equal(0L, Q("Select count(*) from purchase where id=?", pid))
                Assert.Equal(0L, Q("Select count(*) from trans where id=?", pt))
                f.Close()
            End Sub)
    End Sub
End Class
