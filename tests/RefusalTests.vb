''' <summary>
''' Checks that each screen refuses an action when its required fields are left empty, expecting
''' exactly one message naming the missing input. A shared helper opens the screen from its menu,
''' clicks one named button and closes the form, so the same screen can appear more than once in the
''' list.
''' </summary>
Public Class RefusalTests
    ' Opens the screen from its menu, clicks the button with nothing entered, and returns what the
    ' message boxes said.
    Private Shared Function Empty(item As ToolStripMenuItem, f As Form, button As String) As List(Of String)
        Menu(item)
        ' Find searches nested containers because of True, and indexing with (0) throws when no
        ' control has that name.
        Dim said = Click(f.Controls.Find(button, True)(0))
        f.Close()
        Return said
    End Function

    <Fact>
    Sub EmptyRequiredFieldsAreRefused()
        Run(Sub()
                Dim m = Forms.frm_main
                Assert.Equal({"Enter the Ledger Group Name!"}, Empty(m.LedgerGroupToolStripMenuItem, Forms.master_ledger, "Button1"))
                Assert.Equal({"Enter the Ledger!"}, Empty(m.LedgerGroupToolStripMenuItem, Forms.master_ledger, "Button2"))
                Assert.Equal({"Enter the Product!"}, Empty(m.ProductsToolStripMenuItem, Forms.master_products, "Button2"))
                Assert.Equal({"Enter the Employee Name!"}, Empty(m.EmployeeToolStripMenuItem, Forms.master_employee, "Save"))
                Assert.Equal({"Select the Employee!"}, Empty(m.SalaryAndAdvancesToolStripMenuItem, Forms.trans_employee, "Button3"))
                Assert.Equal({"Enter the Amount!"}, Empty(m.PaymentsToolStripMenuItem, Forms.acc_payment, "save"))
                Assert.Equal({"Enter the Amount!"}, Empty(m.JournalVoucherToolStripMenuItem, Forms.acc_journal, "save"))
                Assert.Equal({"Select the Products!"}, Empty(m.CashSalesToolStripMenuItem, Forms.trans_Sales_Cash, "Button4"))
                Assert.Equal({"Select the Party!"}, Empty(m.CashSalesToolStripMenuItem, Forms.trans_Sales_Cash, "Button1"))
                Assert.Equal({"Enter the Bill Number!"}, Empty(m.EWayBillToolStripMenuItem, Forms.rpt_ewaybill, "Button1"))
                Assert.Equal({"Select Sales or Purchase!"}, Empty(m.EditSalesToolStripMenuItem, Forms.edt_sales, "Button1"))
                ' The two file-based screens come next; their messages expect no usable file, so
                ' FileAnswer is cleared first.
                FileAnswer = Nothing
                Assert.Equal({"Select valid JSON file for GSTR2A!"}, Empty(m.ImportVarifyToolStripMenuItem, Forms.frm_gstr2a, "Button1"))
                Assert.Equal({"Select valid pdf file for GSTR3B!"}, Empty(m.FileCopyToolStripMenuItem, Forms.frm_GSTR3B, "Button1"))
                ' Declining the zero opening stock prompt shows no report.
                Assert.Equal({"Opening stock is not entred; do you want to continue with zero opening stock value?"}, Click(Forms.rpt_PAL.Button1, DialogResult.No))
                ' The profit and loss screen was clicked without going through its menu, so it is
                ' closed directly.
                Forms.rpt_PAL.Close()
            End Sub)
    End Sub
End Class
