''' <summary>
''' Fills in each master-data screen opened from its menu, clicks its save button and then reads the
''' database to confirm what was stored. Every save is expected to return no message. The tests then
''' look up the new row's id and use it to find the linked rows: a ledger under its group, a party's
''' or employee's own ledger, and the opening-balance posting in trans, which the assertions find
''' under typ 0. Combo boxes are set by index, so the asserted values (typ 0, dr or cr) trace back
''' to those indexes.
''' </summary>
Public Class MasterTests
    <Fact>
    Sub LedgerGroupAndLedgerWithOpeningBalance()
        Run(Sub()
                Menu(Forms.frm_main.LedgerGroupToolStripMenuItem)
                Dim f = Forms.master_ledger
                f.grp.Text = "Loans"
                f.typ.SelectedIndex = 0
                Assert.Empty(Click(f.Button1))
                ' The group's id is read back here and reused below to confirm that the ledger
                ' lands under this group.
                Dim g = Q("Select id from grp where grp='Loans'")
                Assert.Equal(0L, Q("Select typ from grp where id=?", g))
                f.ledger.Text = "Bank Loan"
                ' The group list is searched by text, so the group just saved must already be in
                ' it; IndexOf gives -1 otherwise, which leaves nothing selected.
                f.lgrp.SelectedIndex = f.lgrp.Items.IndexOf("Loans")
                f.obal.Text = "5000"
                ' Index 0 puts the opening balance on the credit side, as the cr assertion below
                ' expects.
                f.cr.SelectedIndex = 0
                Assert.Empty(Click(f.Button2))
                Dim l = Q("Select id from ledger where ledger='Bank Loan' and grp=?", g)
                Assert.Equal(5000.0, Q("Select cr from trans where typ=0 and ledger=?", l))
                ' Edit: the grid row loads back by double-click and Dr moves the balance.
                Dim row = f.lgrd.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells(1).Value = "Bank Loan")
                DoubleClick(f.lgrd, row.Index, 0)
                ' Index 1 switches the same 5000 to debit; the two asserts after the save expect
                ' all of it on dr and 0 left on cr.
                f.cr.SelectedIndex = 1
                Click(f.Button2)
                Assert.Equal(5000.0, Q("Select dr from trans where typ=0 and ledger=?", l))
                Assert.Equal(0.0, Q("Select cr from trans where typ=0 and ledger=?", l))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub PartyWithLedgerAndSearch()
        Run(Sub()
                Menu(Forms.frm_main.PartyToolStripMenuItem)
                Dim f = Forms.master_party
                ' With no party name the save is refused with this single message.
                Assert.Equal({"Enter Party Name!"}, Click(f.Button2))
                f.party.Text = "Kumar Stores"
                f.gsttin.Text = "32KUMAR1234K1Z5"
                f.address.Text = "Market Road"
                f.typ.SelectedIndex = 0
                f.grp.SelectedIndex = f.grp.Items.IndexOf("Sundry Debtors")
                f.obal.Text = "1200"
                ' Index 1 gives a debit balance here, matching the ledger screen where index 0
                ' gave credit.
                f.cr.SelectedIndex = 1
                Assert.Empty(Click(f.Button2))
                Dim l = Q("Select ledger from party where party='Kumar Stores'")
                ' The party row points at a ledger of the same name in group 5, the group picked
                ' above by its text.
                Assert.Equal("Kumar Stores", Q("Select ledger from ledger where id=? and grp=5", l))
                Assert.Equal(1200.0, Q("Select dr from trans where typ=0 and ledger=?", l))
                ' Lower-case search text still selects the party, so the grid search is not
                ' case-sensitive as the test reads it.
                Forms.master_party.srch.Text = "kumar"
                Assert.Equal("Kumar Stores", Forms.master_party.grd.CurrentRow.Cells("party").Value)
                Forms.master_party.Close()
            End Sub)
    End Sub

    <Fact>
    Sub ProductAndSearch()
        Run(Sub()
                Menu(Forms.frm_main.ProductsToolStripMenuItem)
                Dim f = Forms.master_products
                f.product.Text = "Steel Rod"
                f.price.Text = "250"
                f.gst.Text = "18"
                f.acost.Text = "200"
                f.typ.SelectedIndex = 1
                f.hsn.Text = "7214"
                f.unit.Text = "Nos"
                Assert.Empty(Click(f.Button2))
                Assert.Equal(250.0, Q("Select price from products where product='Steel Rod' and gst=18 and hsn='7214'"))
                Forms.master_products.srch.Text = "steel"
                Assert.Equal("Steel Rod", Forms.master_products.grd.CurrentRow.Cells(1).Value)
                ' A Yes is queued ahead of Close for any question the products screen asks as it
                ' closes.
                Answers.Enqueue(DialogResult.Yes)
                Forms.master_products.Close()
            End Sub)
    End Sub

    <Fact>
    Sub EmployeeWithLedger()
        Run(Sub()
                Menu(Forms.frm_main.EmployeeToolStripMenuItem)
                Dim f = Forms.master_employee
                f.nme.Text = "Anil"
                f.adhar.Text = "1234 5678 9012"
                f.address.Text = "Kochi"
                f.salary.Text = "15000"
                f.paymode.SelectedIndex = 0
                f.grp.SelectedIndex = f.grp.Items.IndexOf("Current Liabilities")
                Assert.Empty(Click(f.Save))
                Dim l = Q("Select ledger from employee where nme='Anil' and salary=15000")
                ' Group 9 is the one picked above as Current Liabilities.
                Assert.Equal("Anil", Q("Select ledger from ledger where id=? and grp=9", l))
                ' No balance was entered, yet exactly one opening posting is expected for the new
                ' ledger.
                Assert.Equal(1L, Q("Select count(*) from trans where typ=0 and ledger=?", l))
                Forms.master_employee.Close()
            End Sub)
    End Sub
End Class
