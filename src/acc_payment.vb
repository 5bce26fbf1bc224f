''' <summary>
''' Records payment vouchers: it loads ledgers into two search lists, lets the user pick a paying-by
''' and a payable-to ledger, and saves one voucher row plus two trans rows that share a transaction
''' id. Ledgers are chosen through filtered list boxes whose entries read "id - name", and Val on
''' that text yields the ledger id that validation and SQL rely on. Changing the date fills the grid
''' with that day's vouchers, and double-clicking a row loads it back so the next save updates it
''' instead of inserting. All database work goes through the shared sql string, the reader rs and
''' the r, EXEC and ec helpers. The details box offers word completion from gtwrds in the af label,
''' which the Ctrl key accepts.
''' </summary>
Public Class acc_payment
    ''' <summary>
    ''' Entries for the payable-to list, filled from ledgers whose grp is 5 or more.
    ''' </summary>
    Dim srch As New List(Of String)
    ''' <summary>
    ''' Entries for the paying-by list, filled from ledgers whose grp is below 5.
    ''' </summary>
    Dim srch1 As New List(Of String)
    ''' <summary>
    ''' Trans id of the voucher being edited: set from the grid on double-click and recomputed for
    ''' each new voucher, so the update path reuses the id the grid supplied.
    ''' </summary>
    Dim transid As Integer


    Private Sub acc_payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gthlp()
        grd.RowsDefaultCellStyle.BackColor = Color.Bisque
        grd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
        ' A change of date raises dt_ValueChanged, which reloads the grid for the chosen day.
        dt.Value = Now()
        srch.Clear()
        srch1.Clear()

        sql = "Select id,ledger,grp from ledger"
        r()
        Do While rs.Read
            ' The grp value alone decides which list a ledger joins; each entry is stored as "id -
            ' name" so Val can later recover the id.
            If rs(2) < 5 Then
                srch1.Add(rs(0) & " - " & rs(1))
            Else
                srch.Add(rs(0) & " - " & rs(1))
            End If
        Loop

    End Sub


    Private Sub bledger_TextChanged(sender As Object, e As EventArgs) Handles bledger.TextChanged
        blst.Visible = True
        blst.Items.Clear()
        For Each str As String In srch1
            If str.ToLower.Contains(bledger.Text.ToLower) Then
                blst.Items.Add(str)
            End If
        Next
        ' Selecting index 0 in an empty list raises an error, so it is ignored and the list is
        ' left with no selection.
        On Error Resume Next
        blst.SelectedIndex = 0
    End Sub


    Private Sub bledger_KeyUp(sender As Object, e As KeyEventArgs) Handles bledger.KeyUp
        If e.KeyCode = Keys.Up Then
            ' Up from the first item, or from no selection, wraps to the last; with an empty list
            ' this sets -1, which the ListBox allows.
            If blst.SelectedIndex < 1 Then
                blst.SelectedIndex = blst.Items.Count - 1
            Else
                blst.SelectedIndex = blst.SelectedIndex - 1
            End If
        End If
        ' The count check keeps Down from setting index 0 on an empty list.
        If e.KeyCode = Keys.Down And blst.Items.Count > 0 Then
            If blst.SelectedIndex = blst.Items.Count - 1 Then
                blst.SelectedIndex = 0
            Else
                blst.SelectedIndex = blst.SelectedIndex + 1
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter with nothing selected leaves the typed text unchanged.
            If blst.SelectedIndex < 0 Then
                Exit Sub
            End If
            bledger.Text = blst.SelectedItem.ToString
            blst.Visible = 0
        End If
    End Sub

    Private Sub bledger_LostFocus(sender As Object, e As EventArgs) Handles bledger.Leave
        On Error Resume Next
        ' The list stays open when focus moved into it, so a click or double-click on an item
        ' still works; the error guard covers a null ActiveControl.
        If (ActiveControl.Name <> blst.Name) Then
            blst.Visible = False
        End If
    End Sub

    Private Sub blst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles blst.SelectedIndexChanged

    End Sub

    Private Sub blst_DoubleClick(sender As Object, e As EventArgs) Handles blst.DoubleClick
        If blst.SelectedIndex < 0 Then
            Exit Sub
        End If
        bledger.Text = blst.SelectedItem.ToString
        blst.Visible = 0
    End Sub

    Private Sub blst_KeyUp(sender As Object, e As KeyEventArgs) Handles blst.KeyUp

    End Sub

    Private Sub blst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles blst.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If blst.SelectedIndex < 0 Then
                Exit Sub
            End If
            bledger.Text = blst.SelectedItem.ToString
            blst.Visible = 0
        End If

    End Sub
    ''' <summary>
    ''' Leaving the list always hides it, whether or not an item was picked.
    ''' </summary>
    Private Sub blst_LostFocus(sender As Object, e As EventArgs) Handles blst.Leave
        On Error Resume Next
        blst.Visible = 0
    End Sub

    Private Sub tledger_TextChanged(sender As Object, e As EventArgs) Handles tledger.TextChanged
        tlst.Visible = True
        tlst.Items.Clear()
        For Each str As String In srch
            If str.ToLower.Contains(tledger.Text.ToLower) Then
                tlst.Items.Add(str)
            End If
        Next
        On Error Resume Next
        tlst.SelectedIndex = 0
    End Sub


    Private Sub tledger_KeyUp(sender As Object, e As KeyEventArgs) Handles tledger.KeyUp
        If e.KeyCode = Keys.Up Then
            If tlst.SelectedIndex < 1 Then
                tlst.SelectedIndex = tlst.Items.Count - 1
            Else
                tlst.SelectedIndex = tlst.SelectedIndex - 1
            End If
        End If
        If e.KeyCode = Keys.Down And tlst.Items.Count > 0 Then
            If tlst.SelectedIndex = tlst.Items.Count - 1 Then
                tlst.SelectedIndex = 0
            Else
                tlst.SelectedIndex = tlst.SelectedIndex + 1
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If tlst.SelectedIndex < 0 Then
                Exit Sub
            End If
            tledger.Text = tlst.SelectedItem.ToString
            tlst.Visible = 0
        End If
    End Sub

    Private Sub tledger_LostFocus(sender As Object, e As EventArgs) Handles tledger.Leave
        On Error Resume Next
        If (ActiveControl.Name <> tlst.Name) Then
            tlst.Visible = False
        End If
    End Sub

    Private Sub tlst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tlst.SelectedIndexChanged

    End Sub

    Private Sub tlst_DoubleClick(sender As Object, e As EventArgs) Handles tlst.DoubleClick
        If tlst.SelectedIndex < 0 Then
            Exit Sub
        End If
        tledger.Text = tlst.SelectedItem.ToString
        tlst.Visible = 0
    End Sub

    Private Sub tlst_KeyUp(sender As Object, e As KeyEventArgs) Handles tlst.KeyUp

    End Sub

    Private Sub tlst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tlst.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If tlst.SelectedIndex < 0 Then
                Exit Sub
            End If
            tledger.Text = tlst.SelectedItem.ToString
            tlst.Visible = 0
        End If

    End Sub

    Private Sub tlst_LostFocus(sender As Object, e As EventArgs) Handles tlst.Leave
        On Error Resume Next
        tlst.Visible = 0
    End Sub

    Private Sub save_Click(sender As Object, e As EventArgs) Handles save.Click

        ' Val returns 0 for empty or non-numeric text, so "abc" is rejected the same way as a
        ' missing amount.
        If Val(amt.Text) = 0 Then
            MsgBox("Enter the Amount!")
            amt.Focus()
            Exit Sub
        End If
        ' Picked text such as "12 - Cash" gives 12; text typed without a leading id gives 0 and is
        ' refused.
        If Val(bledger.Text) = 0 Then
            MsgBox("Select the Paying by Ledger!")
            bledger.Focus()
            Exit Sub
        End If
        If Val(tledger.Text) = 0 Then
            MsgBox("Select the Payable to Ledger!")
            tledger.Focus()
            Exit Sub
        End If
        If details.Text = "" Then
            MsgBox("Enter the Payment Voucher Details!")
            details.Focus()
            Exit Sub
        End If
        ' An empty id means a new voucher; a grid double-click fills id, which sends the save down
        ' the update path.
        If Val(id.Text) = 0 Then
            sql = "Select max(id) from voucher"
            ' Val reads digits until the first other character, so a max of 12 gives "12DSG", then
            ' 12, then 13; a result with no digits gives 0 and so id 1.
            id.Text = Val(ec() & "DSG") + 1
            sql = "Select max(id) from trans"
            transid = Val(ec() & "DSG") + 1

            ' The voucher row holds only the two ledger ids and the amount; date and details live
            ' in the trans rows, which the grid query joins in through transid.
            sql = "Insert into voucher(id,transid,typ,bledger,tledger,amt) values(" & Val(id.Text) & "," & Val(transid) & ",1," & Val(bledger.Text) & "," & Val(tledger.Text) & "," & Val(amt.Text) & ")"
            EXEC()
            'remark in the trans is detail
            sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & transid & "," & Val(bledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',1," & uid & ")"
            ' The by ledger gets the amount as a credit, and the next insert gives the to ledger
            ' the same amount as a debit under the same id; doubling quotes keeps "Ram's" a single
            ' SQL literal as "Ram''s".
            EXEC()

            sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & transid & "," & Val(tledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',1," & uid & ")"
            EXEC()

        Else

            ' An update keeps the same transid, so deleting by that id removes both old trans rows
            ' before the two rows are written again with the new values.
            sql = "update voucher set transid=" & transid & ",typ=1,bledger=" & Val(bledger.Text) & ",tledger=" & Val(tledger.Text) & ",amt=" & Val(amt.Text) & "  where id=" & Val(id.Text)
            EXEC()

            sql = "delete from trans where id=" & (transid)
            EXEC()

            sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & transid & "," & Val(bledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',1," & uid & ")"
            EXEC()

            sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & transid & "," & Val(tledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',1," & uid & ")"
            EXEC()

        End If
        strwrds(details.Text, 1)

        ' Rebuilding the controls empties every field, including id, so the next save creates a
        ' new voucher; the WithEvents fields are reassigned, so the Handles clauses attach to the
        ' new controls.
        ' The old controls are disposed, not only removed, so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Me.Controls.Clear()
        InitializeComponent()
        ' Load does not fire again for rebuilt controls, so it is called directly to refill the
        ' ledger lists and the help text.
        acc_payment_Load(e, e)
        Me.BringToFront()
    End Sub

    Private Sub grd_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub grd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellDoubleClick
        ' Rows without an id, such as the empty new row, load nothing.
        If Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value) = 0 Then
            Exit Sub
        End If

        id.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value)
        amt.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("amt").Value)

        ' The "id - name" form is rebuilt so Val on save reads the ledger id exactly as for a
        ' picked list entry.
        bledger.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("blid").Value) & " - " & grd.Rows(grd.CurrentRow.Index).Cells("bled").Value
        tledger.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("tlid").Value) & " - " & grd.Rows(grd.CurrentRow.Index).Cells("ledger").Value
        details.Text = grd.Rows(grd.CurrentRow.Index).Cells("details").Value
        tlst.Visible = False
        blst.Visible = False
        ' Keeping the row's transid lets the update path delete and rewrite that voucher's trans
        ' rows.
        transid = Val(grd.Rows(grd.CurrentRow.Index).Cells("transid").Value)
        dt.Value = CDate(grd.Rows(grd.CurrentRow.Index).Cells("dt").Value)


    End Sub

    ''' <summary>
    ''' Clears every field and transid so the next save inserts a new voucher.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        id.Text = ""
        dt.Value = Now()
        amt.Text = ""
        bledger.Text = ""
        tledger.Text = ""
        details.Text = ""
        tlst.Visible = 0
        blst.Visible = 0

        transid = 0

    End Sub

    Private Sub acc_payment_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        hlp.Width = Me.Width - hlp.Left - 30
    End Sub

    Private Sub dt_ValueChanged(sender As Object, e As EventArgs) Handles dt.ValueChanged
        ' Each voucher's transid matches two trans rows with the same date and details, one per
        ' ledger, so DISTINCT folds them into one grid row; the ledger table is joined twice under
        ' two aliases for the two names.
        sql = "SELECT DISTINCT   voucher.id AS id, voucher.transid AS transid, " & _
                    "voucher.bledger AS blid, bledger.ledger AS bled, voucher.tledger AS tlid, " & _
                    "tledger.ledger AS ledger, voucher.amt AS amt, " & _
                    "trans.dt AS dt, trans.details AS details     " & _
                    "FROM         (((voucher         " & _
                    "LEFT JOIN ledger bledger ON ((voucher.bledger = bledger.id)))         " & _
                    "LEFT JOIN ledger tledger ON ((voucher.tledger = tledger.id)))         " & _
                    "LEFT JOIN trans ON ((voucher.transid = trans.id)))     " & _
                    "WHERE         (voucher.typ = 1) and      (trans.dt=#" & Format(dt.Value, "yyyy-MM-dd") & "#) " & _
                    "ORDER BY voucher.id "
        r()
        Dim dt1 As New DataTable
        dt1.Load(rs)
        grd.DataSource = dt1
        ' Columns are handled by position, so the select order matters: transid, blid and tlid are
        ' hidden but still read by name on double-click.
        grd.Columns(1).Visible = False
        grd.Columns(2).Visible = False
        grd.Columns(4).Visible = False
        grd.Columns(0).HeaderText = "ID"
        grd.Columns(3).HeaderText = "By Ledger"
        grd.Columns(5).HeaderText = "To Ledger"
        grd.Columns(6).HeaderText = "Amount"
        grd.Columns(7).HeaderText = "Date"
        grd.Columns(8).HeaderText = "Details         "
    End Sub

    Private Sub acc_payment_Load_1(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Reloads both ledger lists the same way Load does, so ledgers that have changed appear
    ''' without reopening the form.
    ''' </summary>
    Private Sub rbtn_Click(sender As Object, e As EventArgs) Handles rbtn.Click
        srch.Clear()
        srch1.Clear()

        sql = "Select id,ledger,grp from ledger"
        r()
        Do While rs.Read
            If rs(2) < 5 Then
                srch1.Add(rs(0) & " - " & rs(1))
            Else
                srch.Add(rs(0) & " - " & rs(1))
            End If
        Loop
    End Sub

    Private Sub bledger_Enter(sender As Object, e As EventArgs) Handles bledger.Enter, bledger.Click
        ' Selecting the whole text lets typing replace it, and the direct TextChanged call opens
        ' the list filtered by the current text.
        SendKeys.Send("{home}+{end}")
        bledger_TextChanged(e, e)
    End Sub

    Private Sub tledger_Enter(sender As Object, e As EventArgs) Handles tledger.Enter, tledger.Click
        SendKeys.Send("{home}+{end}")
        tledger_TextChanged(e, e)
    End Sub

    Private Sub gthlp()
        ' Help text shown in hlp, which F1 shows or hides through the form's KeyUp handler.
        hlp.Rtf = "{\rtf1\fbidis\ansi\ansicpg1252\deff0\deflang16393{\fonttbl{\f0\froman\fprq2\fcharset0 Bookman Old Style;}{\f1\fnil\fcharset0 Verdana;}}" & vbCrLf & _
            "\viewkind4\uc1\pard\ltrpar\sa200\sl276\slmult1\qj\f0\fs24 Payment Voucher \par" & vbCrLf & _
            "\fs22 As the name suggests, payment vouchers are meant to register the payments or payouts made against purchase, service received, interest or penalty paid, salary paid, etc. Irrespective of the mode of payment(Cash, Cheque, DD, RTGS, Etc) when you pay your debts, payment voucher should be raised.\par" & vbCrLf & _
            "\pard\ltrpar\sa200\sl276\slmult1\qj Examples: \par" & vbCrLf & _
            "\pard\ltrpar\fi-360\li720\sa200\sl276\slmult1\qj 1.\tab Paying your electricity bill.\par" & vbCrLf & _
            "2.\tab Paying your rent.\par" & vbCrLf & _
            "3.\tab Paying against your credit purchase.\par" & vbCrLf & _
            "4.\tab Paying interest for your loan.\par" & vbCrLf & _
            "5.\tab Paying taxes or GST.\par" & vbCrLf & _
            "6.\tab Paying your loans or debts.\par" & vbCrLf & _
           "\pard\ltrpar\sa200\sl276\slmult1\qj Let's consider you pay a \b Rs.800.00\b0  from your \b cash in hand\b0  for electricity bill.\par" & vbCrLf & _
           "How this transaction is registered\par" & vbCrLf & _
           "First select the date of transaction, then enter the amount  as \b 800.00\b0 , here amount is paid from(by) cash so, select \b Cash\b0  or \b Cash in Hand\b0  or \b Cash Ledger \b0 in By Ledger and amount is paid to a \b Electricity Bill\b0 , select \b Electricity Bill\b0 (If you have not created Electricity Bill\b  \b0 Ledger you can select \b Miscellaneous\b0  Ledger)  " & _
           "in To Ledger, now enter the details or particulars of transaction like why this amount is paid and who collected, etc. Once all fields are entered click Save button or ALT+S to save your transaction.\f1\fs20\par" & vbCrLf & _
            "}" & vbCrLf & _
            ""
    End Sub

    Private Sub hlp_TextChanged(sender As Object, e As EventArgs) Handles hlp.TextChanged

    End Sub

    Private Sub hlp_SelectionChanged(sender As Object, e As EventArgs) Handles hlp.SelectionChanged
        ' Resetting the selection length stops text in the help box from being selected.
        hlp.SelectionLength = 0
    End Sub

    Private Sub acc_payment_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F1 Then
            If hlp.Visible = True Then
                hlp.Visible = False
            Else
                hlp.Visible = True
            End If
        End If
    End Sub

    Private Sub acc_payment_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        frm_main.ctrlpanl()
    End Sub


    Private Sub details_LostFocus(sender As Object, e As EventArgs) Handles details.LostFocus

    End Sub

    Private Sub af_Click(sender As Object, e As EventArgs) Handles af.Click

    End Sub

    Private Sub details_CursorChanged(sender As Object, e As EventArgs) Handles details.CursorChanged
        af.Visible = True
        af.Top = details.Top + details.GetLineFromCharIndex(details.SelectionStart) * 14 + 20
        af.Left = details.Left + (details.SelectionStart - details.GetFirstCharIndexOfCurrentLine()) * 6
        If af.Top > 196 Then
            af.Top = 196
        End If
    End Sub

    Private Sub details_KeyUp(sender As Object, e As KeyEventArgs) Handles details.KeyUp
        ' Ctrl accepts the suggestion: the word being typed is replaced by af.Text plus a space,
        ' and the caret moves after it.
        If e.KeyCode = Keys.ControlKey Then
            If af.Text = "" Then
                Exit Sub
            End If

            Dim pos As Integer = 0
            Dim ss As String
            sql = details.Text.Substring(0, details.SelectionStart)
            ' For "paid to ele" with the caret at the end, this keeps "paid to " and ss becomes
            ' "paid to electricity " when af holds "electricity".
            sql = sql.Substring(0, sql.LastIndexOf(" ") + 1)
            ss = sql & af.Text & " "
            sql = ""
            sql = details.Text.Substring(details.SelectionStart)
            ' With no space after the caret the rest of the text is dropped; otherwise text from
            ' the next space onward is kept, so "ele|ctric bill" keeps " bill".
            If (sql.IndexOf(" ") < 0) Then
                sql = ""
            Else
                sql = sql.Substring(sql.IndexOf(" "))
            End If


            ' The caret is put right after the inserted word and its trailing space.
            pos = ss.Length
            details.Text = ss & sql
            details.SelectionStart = pos
        End If

        ' The label is moved and a new suggestion fetched after every key, including right after
        ' an accepted completion.
        af.Visible = True
        af.Top = details.Top + details.GetLineFromCharIndex(details.SelectionStart) * 14 + 20
        af.Left = details.Left + (details.SelectionStart - details.GetFirstCharIndexOfCurrentLine()) * 6
        If af.Top > 196 Then
            af.Top = 196
        End If

        Dim w1 As String
        Dim w2 As String
        Dim cwrd As String
        'Find first word last word whether this word has any sub words
        w1 = ""
        ' cwrd becomes the word around the caret and w1 the word before it; for "paid to ele" the
        ' lookup is gtwrds("ele", "to", 1).
        sql = details.Text.Substring(0, details.SelectionStart)
        ' With no space before the caret the whole prefix is the current word and there is no
        ' previous word; if the caret is also at the end, the text after it is empty, so the
        ' lookup follows at once.
        If sql.LastIndexOf(" ") < 0 Then
            cwrd = Trim(sql)
            w1 = ""
            If sql = details.Text Then
                GoTo lbl1
            End If
        Else
            ' The slice starts at the space itself, which Trim removes.
            sql = sql.Substring(sql.LastIndexOf(" "))
            cwrd = Trim(sql)
        End If

        sql = details.Text.Substring(details.SelectionStart)
        sql = StrReverse(sql)
        ' With no space after the caret, everything after it belongs to the current word.
        If sql.LastIndexOf(" ") < 0 Then
            cwrd = Trim(cwrd & StrReverse(sql))
            w2 = ""
        Else
            ' Reversing makes the last space the first one after the caret, so this keeps the rest
            ' of the current word; its trailing space is trimmed in the lookup below.
            sql = sql.Substring(sql.LastIndexOf(" "))
            sql = StrReverse(sql)
            cwrd = cwrd & sql
        End If
        sql = details.Text.Substring(0, details.SelectionStart)
        If sql.LastIndexOf(" ") = -1 Then

        Else
            ' Dropping the current word and trimming leaves text ending in the previous word; a
            ' single remaining word becomes w1 whole.
            sql = Trim(sql.Substring(0, sql.LastIndexOf(" ")))
            If sql.LastIndexOf(" ") = -1 Then
                w1 = sql
            Else
                sql = Trim(sql.Substring(sql.LastIndexOf(" ")))
                w1 = sql
            End If
        End If
lbl1:
        ' The suggestion for the current and previous words replaces af.Text, ready for the next
        ' Ctrl press.
        af.Text = gtwrds(Trim(cwrd), Trim(w1), 1)
    End Sub

    Private Sub details_Click(sender As Object, e As EventArgs) Handles details.Click
        af.Visible = True
        ' A click moves the caret, so the suggestion label is placed under it with the same
        ' offsets and cap as in the key handler.
        af.Top = details.Top + details.GetLineFromCharIndex(details.SelectionStart) * 14 + 20
        af.Left = details.Left + (details.SelectionStart - details.GetFirstCharIndexOfCurrentLine()) * 6
        If af.Top > 196 Then
            af.Top = 196
        End If
    End Sub

    Private Sub details_TextChanged(sender As Object, e As EventArgs) Handles details.TextChanged

    End Sub
End Class
