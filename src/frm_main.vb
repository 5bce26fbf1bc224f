' Acts as the MDI main window: menu handlers open the other forms as MDI children and hide the
' split panel sp, which holds two month-to-date charts and ten alert labels. Load fills the panel,
' and ctrlpanl refills it when only one child form is open. Both set the shared sql string, call
' r() and read the rows from rs. gtinfo fills the alert labels from lbl1 upward, each label click
' expands one label and collapses the rest, and adj restacks them. A timer counts idle ticks and
' returns to the login form, and two menu items back up or restore Lannetro.mdb.
Imports System.IO.File
Imports System.IO.Directory
Imports System.Windows.Forms.DataVisualization.Charting
Public Class frm_main
    ''' <summary>
    ''' Idle tick counter. Timer1_Tick adds one, a key press on the form sets it back to 0, and
    ''' going past 12 sends the user back to the login form.
    ''' </summary>
    Public a As Integer
    ''' <summary>
    ''' Option flags read from preference.ttf on load. Index 0 turns on the idle timer, 4 the backup
    ''' reminder and 3 the opening balance check. Load fills only indices 0 to 5.
    ''' </summary>
    Public chk(6) As Boolean
    ''' <summary>
    ''' Text of LHead.ttf, read at the end of load. If the read fails, the field keeps its previous
    ''' value.
    ''' </summary>
    Public lh_f As String
    Private Sub JournalVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JournalVoucherToolStripMenuItem.Click
        ' Each menu handler follows this pattern: make the form an MDI child, show it, raise it
        ' and hide sp so the child is not covered. Only ctrlpanl shows sp again.
        acc_journal.MdiParent = Me
        acc_journal.Show()
        acc_journal.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub PaymentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PaymentsToolStripMenuItem.Click
        acc_payment.MdiParent = Me
        acc_payment.Show()
        acc_payment.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub RecieptsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecieptsToolStripMenuItem.Click
        acc_receipt.MdiParent = Me
        acc_receipt.Show()
        acc_receipt.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub EmployeeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmployeeToolStripMenuItem.Click
        ' A role below 3 may open the master forms. Restore and Customize need role exactly 1.
        If role < 3 Then
            master_employee.MdiParent = Me
            master_employee.Show()
            master_employee.BringToFront()
            sp.Visible = False
        Else
            MsgBox("You dont have Privillages to access!")
        End If
    End Sub

    Private Sub ProductsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductsToolStripMenuItem.Click
        If role < 3 Then
            master_products.MdiParent = Me
            master_products.Show()
            master_products.BringToFront()
            sp.Visible = False
        Else
            MsgBox("You dont have Privillages to access!")
        End If
    End Sub

    Private Sub SalesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesToolStripMenuItem.Click
        trans_sales.MdiParent = Me
        trans_sales.Show()
        trans_sales.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub CashSalesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CashSalesToolStripMenuItem.Click
        trans_Sales_Cash.MdiParent = Me
        trans_Sales_Cash.Show()
        trans_Sales_Cash.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub PurchaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PurchaseToolStripMenuItem.Click
        trans_purchase.MdiParent = Me
        trans_purchase.Show()
        trans_purchase.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub SalaryAndAdvancesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalaryAndAdvancesToolStripMenuItem.Click
        trans_employee.MdiParent = Me
        trans_employee.Show()
        trans_employee.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub EditSalesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditSalesToolStripMenuItem.Click
        edt_sales.MdiParent = Me
        edt_sales.Show()
        edt_sales.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub LedgerReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LedgerReportToolStripMenuItem.Click
        rpt_ledger.MdiParent = Me
        rpt_ledger.Show()
        rpt_ledger.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub InvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InvoiceToolStripMenuItem.Click
        rpt_invoice.MdiParent = Me
        rpt_invoice.Show()
        rpt_invoice.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub EWayBillToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EWayBillToolStripMenuItem.Click
        rpt_ewaybill.MdiParent = Me
        rpt_ewaybill.Show()
        rpt_ewaybill.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub ClosingBalanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClosingBalanceToolStripMenuItem.Click
        rpt_closingbalance.MdiParent = Me
        rpt_closingbalance.Show()
        rpt_closingbalance.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub AccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountToolStripMenuItem.Click

    End Sub

    Private Sub BackupDataBaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupDataBaseToolStripMenuItem.Click
        Using s As New SaveFileDialog()
            s.CheckFileExists = False
            s.CheckPathExists = True
            ' The suggested name is today's date as year, month and day digits, so daily backups
            ' get distinct default names.
            s.FileName = Date.Now.ToString("yyyyMMdd") & ".mdb"
            s.Filter = "Microsoft Access Database (*.mdb)|*.mdb"
            s.RestoreDirectory = True
            If s.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' Copies the live Lannetro.mdb from the roaming app-data folder while the program still
            ' has it open.
            FileCopy(Application.UserAppDataPath & "\Lannetro.mdb", s.FileName)
        End Using
        ' Reached only when the dialog was accepted, since Cancel exits earlier. gtinfo parses
        ' this date to count the days since the last backup.
        WriteAllText(Application.LocalUserAppDataPath & "\backup.ttf", Format(Now, "dd-MMM-yyyy"))
    End Sub

    Private Sub RestoreDataBaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestoreDataBaseToolStripMenuItem.Click
        ' Only role 1 may restore, because restoring replaces every table at once.
        If (role <> 1) Then
            MsgBox("You dont have privillages!")
            Exit Sub
        End If
        If (MsgBox("To restore Database you need to restart the software, Do you want to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.No) Then Exit Sub
        Using s As New OpenFileDialog()
            s.CheckFileExists = True
            s.CheckPathExists = True
            s.Filter = "Microsoft Access Database (*.mdb)|*.mdb"
            s.RestoreDirectory = True
            If s.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' Closes the database before the file is overwritten, so Lannetro.mdb is not held open
            ' during the copy.
            CCLOSE()
            ' The chosen file takes the place of the live database in the roaming app-data folder.
            FileCopy(s.FileName, Application.UserAppDataPath & "\Lannetro.mdb")
            ' After this message the End statement stops the whole program. The connection was
            ' closed by CCLOSE, so the restored file is only used after the next start.
            MsgBox("Data restored restart the Lannetro!")
            End
        End Using

    End Sub

    Private Sub frm_main_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The database is closed and the helper forms are closed too. The login form is then
        ' shown, so closing the main window logs the user out instead of quitting.
        CCLOSE()
        frm_template.Close()
        frm_pass.Close()
        frm_login.Show()
        frm_login.BringToFront()
    End Sub

    Private Sub frm_main_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim p, i As Integer
        Dim reader As System.IO.StreamReader
        Dim l As Label
        ' sp is kept 10 pixels narrower than the form, and each label's wrap width follows
        ' sp.Panel2.
        sp.Width = Me.Width - 10
        For i = 1 To 10
            l = Controls.Find("lbl" & i, True).FirstOrDefault
            ' A maximum height of 0 means only the width is capped, so AutoSize in the label click
            ' handlers wraps the text to the panel width.
            l.MaximumSize = New Size(sp.Panel2.Width - 20, 0)
            ' 17 is the collapsed one-line height. The click handlers test for exactly this value
            ' to tell collapsed from expanded.
            l.Height = 17
            l.Visible = False
        Next
        ' Totals amt per day from the first of the current month. The date string is the grouping
        ' key, and the rows are ordered by Min([dt]) so the points come out in date order and not
        ' in text order.
        sql = "select Format([dt],'short date'),Sum(amt) from sales where dt>=#" & Format(Now, "01-MMM-yyyy") & "# group by Format([dt],'short date') order by Min([dt])"
        r()
        While rs.Read
            Chart1.Series("Sales").Points.AddXY(rs(0), rs(1))
        End While
        sql = "select Format([dt],'short date'),Sum(amt) from purchase where dt>=#" & Format(Now, "01-MMM-yyyy") & "# group by Format([dt],'short date') order by Min([dt])"
        r()
        While rs.Read
            Chart2.Series("Purchase").Points.AddXY(rs(0), rs(1))
        End While
        a = 0
        ' From here on errors are skipped. If preference.ttf is missing, every chk stays False,
        ' the timer stays off, and the later reminders are not shown.
        On Error Resume Next
        reader = My.Computer.FileSystem.OpenTextFileReader(Application.LocalUserAppDataPath & "\preference.ttf")
        For p = 0 To 5
            ' Val turns each line into a number, and any nonzero value becomes True, so a line
            ' reading 1 switches the option on.
            chk(p) = Val(reader.ReadLine)
        Next
        Timer1.Enabled = chk(0)
        reader.Close()
        ' Alerts are built after chk is loaded, because gtinfo reads chk(3) and chk(4).
        gtinfo()
        On Error Resume Next
        lh_f = ReadAllText(Application.LocalUserAppDataPath & "\LHead.ttf")

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The lock comes on the 13th tick with no key press on the form. The password box is
        ' cleared so the previous entry cannot be reused.
        a = a + 1
        If a > 12 Then
            Me.Hide()
            frm_login.Show()
            frm_login.BringToFront()
            frm_login.pass.Text = ""
            a = 0
        End If
    End Sub

    Private Sub frm_main_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        a = 0
    End Sub

    Private Sub CustomizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomizeToolStripMenuItem.Click
        If (role <> 1) Then
            MsgBox("You dont have Privillages to access!")
        Else
            frm_template.Show()
            frm_template.BringToFront()
        End If
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        frm_pass.Show()
        frm_pass.BringToFront()
    End Sub

    Private Sub LedgerGroupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LedgerGroupToolStripMenuItem.Click
        If role < 3 Then
            master_ledger.MdiParent = Me
            master_ledger.Show()
            master_ledger.BringToFront()
            sp.Visible = False
        Else
            MsgBox("You dont have Privillages to access!")
        End If
    End Sub

    Private Sub PartyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PartyToolStripMenuItem.Click
        If role < 3 Then
            master_party.MdiParent = Me
            master_party.Show()
            master_party.BringToFront()
            sp.Visible = False
        Else
            MsgBox("You dont have Privillages to access!")
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        frm_about.Show()
        frm_about.BringToFront()
    End Sub

    ''' <summary>
    ''' Rebuilds the dashboard only when exactly one MDI child remains. The alerts are recomputed
    ''' and both charts are re-queried.
    ''' </summary>
    Public Sub ctrlpanl()
        If (Me.MdiChildren.Count = 1) Then
            sp.Visible = True
            gtinfo()
            ' The old points must be cleared first, or each refresh would append a second copy of
            ' the month's data.
            Chart1.Series("Sales").Points.Clear()
            sql = "select Format([dt],'short date'),Sum(amt) from sales where dt>=#" & Format(Now, "01-MMM-yyyy") & "# group by Format([dt],'short date') order by Min([dt])"
            r()
            While rs.Read
                Chart1.Series("Sales").Points.AddXY(rs(0), rs(1))
            End While
            Chart2.Series("Purchase").Points.Clear()
            sql = "select Format([dt],'short date'),Sum(amt) from purchase where dt>=#" & Format(Now, "01-MMM-yyyy") & "# group by Format([dt],'short date') order by Min([dt])"
            r()
            While rs.Read
                Chart2.Series("Purchase").Points.AddXY(rs(0), rs(1))
            End While
        End If
    End Sub

    ''' <summary>
    ''' Fills the alert labels from lbl1 upward. i holds the number of labels used so far, so each
    ''' new alert goes into label i + 1 and no gap is left.
    ''' </summary>
    Private Sub gtinfo()
        Dim l As Label
        Dim i As Integer
        Dim p, q As Integer
        ' Alerts of an earlier call are hidden first, so only the current ones show.
        For i = 1 To 10
            Controls.Find("lbl" & i, True).FirstOrDefault.Visible = False
        Next
        i = 0
        sql = "Select count(*) from ledger"
        ' Val reads only the leading number, so the appended letters do not change a numeric
        ' count. A result with no leading number gives 0.
        p = Val(ec() & "DGS")
        sql = "Select count(*) from party"
        q = Val(ec() & "DGS")
        ' The setup alert shows while there are fewer than 10 ledgers or fewer than 2 parties, for
        ' example 12 ledgers and 1 party.
        If ((p < 10) Or (q < 2)) Then
            l = Controls.Find("lbl" & i + 1, True).FirstOrDefault
            l.Text = "Create Ledgers And Party  - Click to read more..." & vbNewLine & _
            "Total Ledgers : " & p & " " & vbNewLine & _
            "Total Party   : " & q & vbNewLine & _
            "Create all the ledgers required for your businees accounting from Ledger Master. And also create all the Vendors and Customers as the party in Party Master."
            l.Visible = True
            ' This grey-blue is used for advice. Pink marks an overdue backup or a balance
            ' mismatch.
            l.BackColor = Color.FromArgb(228, 236, 238)
            i = 1
        End If
        If chk(4) = True Then
            On Error Resume Next
            Dim last, curr As Date
            Dim diff As TimeSpan
            ' Errors are skipped here. If backup.ttf is missing or unreadable, last keeps the
            ' default Date value, the gap is far above 100 days, and the generic backup text is
            ' shown.
            last = My.Computer.FileSystem.ReadAllText(Application.LocalUserAppDataPath & "\backup.ttf")
            curr = Now
            diff = curr - last
            ' No alert appears within 7 days. From 8 to 99 days the day count is shown in pink,
            ' and from 100 days on the text omits the count.
            If diff.Days > 7 Then
                If diff.Days < 100 Then
                    l = Controls.Find("lbl" & i + 1, True).FirstOrDefault
                    l.Text = "Data Backup    - Click to read more..." & vbNewLine & _
                    "Its been " & diff.Days & " Days since you taken the Data backup, take a backup of your data base." & vbNewLine & _
                     "You can bakup your data base from Profile Menu and Backup Data Base. " & vbNewLine & _
                     "Backup your data base to external drive like USB HDD or Pendrive for best results."
                    l.Visible = True
                    l.BackColor = Color.FromArgb(255, 200, 200)
                    i = i + 1
                Else
                    l = Controls.Find("lbl" & i + 1, True).FirstOrDefault
                    l.Text = "Data Backup    - Click to read more..." & vbNewLine & _
                    "Take a backup of your data base." & vbNewLine & _
                     "You can bakup your data base from Profile Menu and Backup Data Base. " & vbNewLine & _
                     "Backup your data base to external drive like USB HDD or Pendrive for best results."
                    l.Visible = True
                    l.BackColor = Color.FromArgb(228, 236, 238)
                    i = i + 1
                End If
            End If
        End If
        If chk(3) = True Then
            ' Total credits minus total debits over all transactions. Any nonzero result, for
            ' example 500 - 450 = 50, shows the mismatch alert.
            sql = "Select sum(cr)-sum(dr) from trans"
            If (Val(ec() & "DSG") <> 0) Then
                l = Controls.Find("lbl" & i + 1, True).FirstOrDefault
                l.Text = "Opening Balnces Mismatch    - Click to read more..." & vbNewLine & _
                         "Your ledger opening balances are not matching, please correct same by setting the correct opening balances to all the ledgers. " & vbNewLine & _
                         "You can set the Opening Balances from ledger master. " & vbNewLine & _
                         "Inccorect opening balances would lead to improper trail balnce sheet, balance sheet and profit and loss account reports."
                l.Visible = True
                l.BackColor = Color.FromArgb(255, 200, 200)
                i = i + 1
            End If
        End If
        If chk(2) = True Then
        End If
    End Sub

    Private Sub Lbl1_Click(sender As Object, e As EventArgs) Handles Lbl1.Click
        ' Clicking toggles the label. An expanded label collapses to 17. A collapsed one briefly
        ' turns on AutoSize to measure its wrapped height, then fixes that height with AutoSize
        ' off.
        If Lbl1.Height <> 17 Then
            Lbl1.Height = 17
        Else
            Lbl1.AutoSize = True
            ' sql is used here to hold the measured height, so the query text stored there is
            ' replaced. Later callers set sql again before r() or ec().
            sql = Lbl1.Height
            Lbl1.AutoSize = False
            Lbl1.Height = Val(sql)
        End If
        adj(1)
    End Sub
    ''' <summary>
    ''' Restacks labels 2 to 10 below their predecessors with a 10-pixel gap. Every label from 1 to
    ''' 9 except number lbl is collapsed to 17 on the way, so at most one of them stays expanded.
    ''' </summary>
    Private Sub adj(lbl As Integer)
        Dim l, p As Label
        Dim i As Integer
        l = Nothing
        ' For example, with lbl = 1, lbl1 keeps its measured height of, say, 68. lbl2 then gets
        ' top = lbl1.Top + 68 + 10, and lbl3 = lbl2.Top + 17 + 10.
        For i = 2 To 10
            p = Controls.Find("lbl" & i, True).FirstOrDefault
            l = Controls.Find("lbl" & i - 1, True).FirstOrDefault
            If (i - 1 <> lbl) Then
                l.Height = 17
            End If
            ' Hidden labels are positioned too. gtinfo fills labels from the first one, so the
            ' hidden ones sit below the visible alerts and leave no visible gap.
            p.Top = l.Top + l.Height + 10
        Next
    End Sub


    Private Sub Lbl2_Click(sender As Object, e As EventArgs) Handles Lbl2.Click
        If Lbl2.Height <> 17 Then
            Lbl2.Height = 17
        Else
            Lbl2.AutoSize = True
            sql = Lbl2.Height
            Lbl2.AutoSize = False
            Lbl2.Height = Val(sql)
        End If
        adj(2)
    End Sub

    Private Sub Lbl3_Click(sender As Object, e As EventArgs) Handles Lbl3.Click
        If Lbl3.Height <> 17 Then
            Lbl3.Height = 17
        Else
            Lbl3.AutoSize = True
            sql = Lbl3.Height
            Lbl3.AutoSize = False
            Lbl3.Height = Val(sql)
        End If
        adj(3)
    End Sub

    Private Sub Lbl4_Click(sender As Object, e As EventArgs) Handles Lbl4.Click
        If Lbl4.Height <> 17 Then
            Lbl4.Height = 17
        Else
            Lbl4.AutoSize = True
            sql = Lbl4.Height
            Lbl4.AutoSize = False
            Lbl4.Height = Val(sql)
        End If
        adj(4)
    End Sub

    Private Sub Lbl5_Click(sender As Object, e As EventArgs) Handles Lbl5.Click
        If Lbl5.Height <> 17 Then
            Lbl5.Height = 17
        Else
            Lbl5.AutoSize = True
            sql = Lbl5.Height
            Lbl5.AutoSize = False
            Lbl5.Height = Val(sql)
        End If
        adj(5)
    End Sub

    Private Sub Lbl6_Click(sender As Object, e As EventArgs) Handles Lbl6.Click
        If Lbl6.Height <> 17 Then
            Lbl6.Height = 17
        Else
            Lbl6.AutoSize = True
            sql = Lbl6.Height
            Lbl6.AutoSize = False
            Lbl6.Height = Val(sql)
        End If
        adj(6)
    End Sub

    Private Sub Lbl7_Click(sender As Object, e As EventArgs) Handles Lbl7.Click
        If Lbl7.Height <> 17 Then
            Lbl7.Height = 17
        Else
            Lbl7.AutoSize = True
            sql = Lbl7.Height
            Lbl7.AutoSize = False
            Lbl7.Height = Val(sql)
        End If
        adj(7)
    End Sub

    Private Sub Lbl8_Click(sender As Object, e As EventArgs) Handles Lbl8.Click
        If Lbl8.Height <> 17 Then
            Lbl8.Height = 17
        Else
            Lbl8.AutoSize = True
            sql = Lbl8.Height
            Lbl8.AutoSize = False
            Lbl8.Height = Val(sql)
        End If
        adj(8)
    End Sub

    Private Sub Lbl9_Click(sender As Object, e As EventArgs) Handles Lbl9.Click
        If Lbl9.Height <> 17 Then
            Lbl9.Height = 17
        Else
            Lbl9.AutoSize = True
            sql = Lbl9.Height
            Lbl9.AutoSize = False
            Lbl9.Height = Val(sql)
        End If
        adj(9)
    End Sub

    Private Sub Lbl10_Click(sender As Object, e As EventArgs) Handles Lbl10.Click
        If Lbl10.Height <> 17 Then
            Lbl10.Height = 17
        Else
            Lbl10.AutoSize = True
            sql = Lbl10.Height
            Lbl10.AutoSize = False
            Lbl10.Height = Val(sql)
        End If
        adj(10)
    End Sub

    Private Sub frm_main_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Dim i As Integer
        sp.Width = Me.Width - 10
        For i = 1 To 10
            Dim l As Label
            l = Controls.Find("lbl" & i, True).FirstOrDefault
            l.MaximumSize = New Size(sp.Panel2.Width - 20, 0)
            ' Wrapped heights no longer match once the width changes, so every label is collapsed
            ' again, and adj stacks them anew.
            l.Height = 17
        Next
        ' No label has number 0, so every label from 1 to 9 is collapsed before the restack.
        adj(0)
    End Sub

    Private Sub GSTR2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GSTR2ToolStripMenuItem.Click

    End Sub

    Private Sub ReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportToolStripMenuItem.Click
        ' The GST and report handlers below follow the same child-form pattern with no role check.
        rpt_GSTR1.MdiParent = Me
        rpt_GSTR1.Show()
        rpt_GSTR1.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub ImportVarifyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportVarifyToolStripMenuItem.Click
        frm_gstr2a.MdiParent = Me
        frm_gstr2a.Show()
        frm_gstr2a.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub ExportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem1.Click
        frm_gstr1_export.MdiParent = Me
        frm_gstr1_export.Show()
        frm_gstr1_export.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub ReportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ReportToolStripMenuItem1.Click
        frm_GSTR2_Export.MdiParent = Me
        frm_GSTR2_Export.Show()
        frm_GSTR2_Export.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub FileCopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileCopyToolStripMenuItem.Click
        frm_GSTR3B.MdiParent = Me
        frm_GSTR3B.Show()
        frm_GSTR3B.BringToFront()
        sp.Visible = False
    End Sub

    Private Sub ProfitAndLossAccoountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProfitAndLossAccoountToolStripMenuItem.Click
        rpt_PAL.MdiParent = Me
        rpt_PAL.Show()
        rpt_PAL.BringToFront()
        sp.Visible = False
    End Sub

    ''' <summary>
    ''' Like the other report handlers, this leaves the dashboard hidden until ctrlpanl finds a
    ''' single child open.
    ''' </summary>
    Private Sub BalanceSheetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BalanceSheetToolStripMenuItem.Click
        rpt_balancesheet.MdiParent = Me
        rpt_balancesheet.Show()
        rpt_balancesheet.BringToFront()
        sp.Visible = False
    End Sub
End Class
