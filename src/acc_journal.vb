' A form for entering journal vouchers that move an amount from a "by" ledger to a "to" ledger on
' a chosen date. Two filtered lists, blst and tlst, are built from ledger names kept in memory and
' let the user pick each ledger by typing. Saving writes one voucher row and two trans rows that
' share a transid, then rebuilds the form. Double-clicking a grid row loads that voucher back into
' the fields and sets transid, so the next save updates it instead of inserting. The details box
' places af near the caret and can replace the current word with af's text.
Imports System.Windows.Forms.SendKeys
Public Class acc_journal
    ''' <summary>
    ''' Both lists hold the same "id - name" entries; srch feeds tlst and srch1 feeds blst. Every
    ''' value picked from them begins with the ledger id, so Val reads the id back, for example
    ''' Val("12 - Cash") = 12.
    ''' </summary>
    Dim srch, srch1 As New List(Of String)
    ''' <summary>
    ''' Set by grd_CellDoubleClick or by an insert, and read by the update branch of save_Click.
    ''' Rebuilding the form does not reset it, but an insert always recomputes it.
    ''' </summary>
    Dim transid As Integer
    Private Sub acc_journal_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call gthlp()

        grd.RowsDefaultCellStyle.BackColor = Color.Bisque
        grd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige

        ' When the new value differs from the old one, dt_ValueChanged runs and fills grd with
        ' that day's vouchers.
        dt.Value = Now()
        srch.Clear()
        srch1.Clear()
        sql = "Select id,ledger,grp from ledger"
        ' Each row read below is formatted as "id - ledger"; the grp column is not used.
        r()
        While rs.Read
            srch.Add(rs(0) & " - " & rs(1))
            srch1.Add(rs(0) & " - " & rs(1))
        End While

    End Sub
#Region "bledger ledgers search list"
    ''' <summary>
    ''' Keeps only the entries whose text contains the typed text, ignoring case, so "cas" matches
    ''' "3 - Cash in Hand".
    ''' </summary>
    Private Sub bledger_TextChanged(sender As System.Object, e As System.EventArgs) Handles bledger.TextChanged
        blst.Visible = True
        blst.Items.Clear()
        For Each lst In srch1
            If lst.ToLower.Contains(bledger.Text.ToLower) Then
                blst.Items.Add(lst)
            End If
        Next
        ' If nothing matches, setting index 0 on the empty list raises an error, and this line
        ' makes it skip that step.
        On Error Resume Next
        blst.SelectedIndex = 0
    End Sub
    Private Sub bledger_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles bledger.KeyUp
        ' Up moves from the first item, or from no selection, to the last item. Down moves from
        ' the last item to the first. Only Down checks that the list has items.
        If e.KeyCode = Keys.Up Then
            If blst.SelectedIndex < 1 Then
                blst.SelectedIndex = blst.Items.Count - 1
            Else
                blst.SelectedIndex = blst.SelectedIndex - 1
            End If
        End If
        If e.KeyCode = Keys.Down And blst.Items.Count > 0 Then
            If blst.SelectedIndex = blst.Items.Count - 1 Then
                blst.SelectedIndex = 0
            Else
                blst.SelectedIndex = blst.SelectedIndex + 1
            End If
        End If
        ' Enter copies the highlighted "id - name" into the box, which is the form save_Click
        ' reads with Val.
        If e.KeyCode = Keys.Enter Then
            If blst.SelectedIndex < 0 Then Exit Sub
            bledger.Text = blst.SelectedItem.ToString
            blst.Visible = False

        End If
    End Sub
    Private Sub blst_DoubleClick(sender As System.Object, e As System.EventArgs) Handles blst.DoubleClick
        If blst.SelectedIndex < 0 Then Exit Sub
        bledger.Text = blst.SelectedItem.ToString
        blst.Visible = False

    End Sub

    Private Sub blst_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles blst.KeyUp

    End Sub
    Private Sub blst_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles blst.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If blst.SelectedIndex < 0 Then Exit Sub
            bledger.Text = blst.SelectedItem.ToString
            blst.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Hides the list when focus leaves it, so it does not cover other controls.
    ''' </summary>
    Private Sub blst_LostFocus(sender As System.Object, e As System.EventArgs) Handles blst.Leave
        On Error Resume Next
        blst.Visible = False
    End Sub

#End Region
#Region "tledger ledgers search list"
    ''' <summary>
    ''' The same filter as bledger_TextChanged, applied to srch for the receiving ledger.
    ''' </summary>
    Private Sub tledger_TextChanged(sender As System.Object, e As System.EventArgs) Handles tledger.TextChanged
        tlst.Visible = True
        tlst.Items.Clear()
        For Each lst In srch
            If lst.ToLower.Contains(tledger.Text.ToLower) Then
                tlst.Items.Add(lst)
            End If
        Next
        On Error Resume Next
        tlst.SelectedIndex = 0

    End Sub
    Private Sub tledger_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tledger.KeyUp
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
            If tlst.SelectedIndex < 0 Then Exit Sub
            tledger.Text = tlst.SelectedItem.ToString
            tlst.Visible = False
        End If

    End Sub
    Private Sub tlst_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tlst.SelectedIndexChanged

    End Sub
    Private Sub tlst_DoubleClick(sender As System.Object, e As System.EventArgs) Handles tlst.DoubleClick
        If tlst.SelectedIndex < 0 Then Exit Sub
        tledger.Text = tlst.SelectedItem.ToString
        tlst.Visible = False
    End Sub

    Private Sub tlst_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tlst.KeyUp

    End Sub

    Private Sub tlst_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tlst.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If tlst.SelectedIndex < 0 Then Exit Sub
            tledger.Text = tlst.SelectedItem.ToString
            tlst.Visible = False
        End If

    End Sub
    Private Sub tlst_LostFocus(sender As System.Object, e As System.EventArgs) Handles tlst.Leave
        On Error Resume Next
        tlst.Visible = False
    End Sub
#End Region

    ''' <summary>
    ''' Each check stops at the first empty field and puts focus on it. A ledger box whose text does
    ''' not start with a nonzero number counts as empty.
    ''' </summary>
    Private Sub save_Click(sender As System.Object, e As System.EventArgs) Handles save.Click
        If Val(amt.Text) = 0 Then
            MsgBox("Enter the Amount!")
            amt.Focus()
            Exit Sub
        End If
        If Val(bledger.Text) = 0 Then
            MsgBox("Select the Paying by Ledger!")
            bledger.Focus()
            Exit Sub
        End If
        If Val(tledger.Text) = 0 Then
            MsgBox("Select the Recieving to Ledger!")
            tledger.Focus()
            Exit Sub
        End If
        If details.Text = "" Then
            MsgBox("Enter the Journal Voucher Details!")
            details.Focus()
            Exit Sub
        End If
        ' An empty id inserts a new voucher; an id loaded from the grid updates that voucher.
        If Val(id.Text) = 0 Then
            ' insert
            sql = "Select max(id) from voucher"
            ' Both new ids are one more than the current maximum found by a max(id) query on their
            ' own table.
            id.Text = Val(ec() & "GARVEVEX") + 1
            sql = "Select max(id) from trans"
            transid = Val(ec() & "GARVEVEX") + 1
            sql = "Insert into voucher(id,transid,typ,bledger,tledger,amt) values(" & Val(id.Text) & "," & Val(transid) & ",3," & Val(bledger.Text) & "," & Val(tledger.Text) & "," & Val(amt.Text) & ")"
            EXEC()
            ' The by-ledger row gets the amount as cr and 0 as dr. The next statement lists dr
            ' before cr, so the to-ledger row gets the amount as dr. For 4000 from ledger 1 to
            ' ledger 7, the rows are (ledger 1, cr 4000, dr 0) and (ledger 7, dr 4000, cr 0), both
            ' under the same transid.
            sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & transid & "," & Val(bledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',3," & uid & ")"
            EXEC()
            sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & transid & "," & Val(tledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',3," & uid & ")"
            EXEC()


        Else
            ' update
            sql = "update voucher set transid=" & transid & ",typ=3,bledger=" & Val(bledger.Text) & ",tledger=" & Val(tledger.Text) & ",amt=" & Val(amt.Text) & "  where id=" & Val(id.Text)
            EXEC()
            ' The trans rows are deleted and written again, not edited in place, so the ledgers,
            ' amount, date and details all follow the edit. The transid set by grd_CellDoubleClick
            ' picks which rows are replaced.
            sql = "delete from trans where id=" & transid
            EXEC()
            sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & transid & "," & Val(bledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',3," & uid & ")"
            EXEC()
            sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & transid & "," & Val(tledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',3," & uid & ")"
            EXEC()


        End If
        ' Runs after both the insert and the update, using the details text that was saved.
        Call strwrds(details.Text, 0)

        ' Rebuilding the controls and rerunning Load clears every field, so id is empty and the
        ' next save inserts. It also reloads the ledger lists and the day's grid. The WithEvents
        ' fields are reassigned, so the Handles clauses attach to the new controls.
        ' The old controls are disposed, not only removed, so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Me.Controls.Clear()
        Call InitializeComponent()
        Call acc_journal_Load(e, e)
        Me.BringToFront()
    End Sub

    Private Sub grd_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub grd_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellDoubleClick
        ' Rows with no id, such as the grid's empty new row, are ignored.
        If grd.CurrentRow Is Nothing Then Exit Sub
        If Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value) = 0 Then Exit Sub
        id.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value)
        amt.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("amt").Value)
        ' Rebuilds the "id - name" form so that Val in save_Click reads the ledger id again.
        bledger.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("blid").Value) & " - " & grd.Rows(grd.CurrentRow.Index).Cells("bled").Value
        tledger.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("tlid").Value) & " - " & grd.Rows(grd.CurrentRow.Index).Cells("ledger").Value
        details.Text = grd.Rows(grd.CurrentRow.Index).Cells("details").Value
        tlst.Visible = False
        blst.Visible = False
        transid = Val(grd.Rows(grd.CurrentRow.Index).Cells("transid").Value)
        ' This is set last. If the date changes, dt_ValueChanged reloads grd, and the other fields
        ' are already filled.
        dt.Value = (grd.Rows(grd.CurrentRow.Index).Cells("dt").Value)

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs)
        id.Text = ""
        dt.Value = Now()
        amt.Text = ""
        bledger.Text = ""
        tledger.Text = ""
        details.Text = ""
        tlst.Visible = False
        blst.Visible = False
        transid = 0

    End Sub

    Private Sub acc_journal_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        hlp.Width = Me.Width - hlp.Left - 30
    End Sub

    Private Sub dt_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dt.ValueChanged

        ' Only vouchers with typ 3 are listed. The date is wrapped in # marks as a date literal.
        ' DISTINCT is used because the join to trans matches both rows that share a transid, which
        ' would otherwise show each voucher twice.
        sql = "SELECT DISTINCT   voucher.id AS id, voucher.transid AS transid, voucher.bledger AS blid, bledger.ledger AS bled, voucher.tledger AS tlid, tledger.ledger AS ledger, voucher.amt AS amt, trans.dt AS dt, trans.details AS details     FROM         (((voucher         LEFT JOIN ledger bledger ON ((voucher.bledger = bledger.id)))         LEFT JOIN ledger tledger ON ((voucher.tledger = tledger.id)))         LEFT JOIN trans ON ((voucher.transid = trans.id)))     WHERE         (voucher.typ = 3) and      (trans.dt=#" & Format(dt.Value, "yyyy-MM-dd") & "#) ORDER BY voucher.id "
        r()
        Dim dtbl As New DataTable
        dtbl.Load(rs)
        grd.DataSource = dtbl

        ' The column indexes follow the select list: 0 id, 1 transid, 2 blid, 3 bled, 4 tlid, 5
        ' ledger, 6 amt, 7 dt, 8 details. The id columns of transid and both ledgers are hidden,
        ' but grd_CellDoubleClick still reads them by name.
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

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Label8_Click(sender As System.Object, e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub amt_TextChanged(sender As System.Object, e As System.EventArgs) Handles amt.TextChanged

    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Reloads both ledger lists in the same way as the form load, without clearing the fields.
    ''' </summary>
    Private Sub rbtn_Click(sender As System.Object, e As System.EventArgs) Handles rbtn.Click

        srch.Clear()
        srch1.Clear()
        sql = "Select id,ledger,grp from ledger"
        r()
        While rs.Read
            srch.Add(rs(0) & " - " & rs(1))
            srch1.Add(rs(0) & " - " & rs(1))
        End While

    End Sub

    Private Sub acc_journal_GotFocus(sender As Object, e As System.EventArgs) Handles MyBase.GotFocus


    End Sub


    ''' <summary>
    ''' Keeps the list visible when focus moves into the list itself, so it can still be clicked.
    ''' The error skip covers a moment when ActiveControl is Nothing.
    ''' </summary>
    Private Sub bledger_Leave(sender As Object, e As System.EventArgs) Handles bledger.Leave
        On Error Resume Next
        If Not Me.ActiveControl.Name = blst.Name Then
            blst.Visible = False
        End If

    End Sub

    Private Sub tledger_Leave(sender As Object, e As System.EventArgs) Handles tledger.Leave
        On Error Resume Next

        If Not Me.ActiveControl.Name = tlst.Name Then
            tlst.Visible = False
        End If
    End Sub

    Private Sub bledger_GotFocus(sender As Object, e As System.EventArgs) Handles bledger.GotFocus

    End Sub

    Private Sub bledger_Enter(sender As Object, e As System.EventArgs) Handles bledger.Enter, bledger.Click
        ' Selects all the box's text so typing replaces it, then re-runs the filter so the list
        ' opens with the current matches.
        Send("{home}+{end}")
        bledger_TextChanged(e, e)
    End Sub

    Private Sub tledger_Enter(sender As Object, e As System.EventArgs) Handles tledger.Enter, tledger.Click
        Send("{home}+{end}")
        tledger_TextChanged(e, e)

    End Sub

    Private Sub gthlp()
        hlp.Rtf = "{\rtf1\fbidis\ansi\ansicpg1252\deff0\deflang16393{\fonttbl{\f0\froman\fprq2\fcharset0 Bookman Old Style;}{\f1\fnil\fcharset0 Verdana;}}
\viewkind4\uc1\pard\ltrpar\sa200\sl276\slmult1\qj\f0\fs24 Journal Voucher (Contra Entry)\par
\fs22 This form is for registering the contra entry transactions, unlike payment and receipt vouchers journal voucher is raised to register a internal transaction. Internal transactions are neither payments nor receipts but still amount or value flows from one ledger to other. \par
Example: \par
Whenever you deposit the amount in your own current account(Bank account) from your cash in hand(Cash Ledger). In this case amount flows from Cash ledger to Current Account Ledger, this transaction is neither payment nor receipt, it just the transfer of amount from one asset ledger to another asset ledger within the same organisation. \par
Let's consider you deposit a \b Rs.4000.00\b0  from your \b cash in hand\b0  to your \b current account\b0  in bank.\par
How this transaction is registered\par
\pard\ltrpar First select the date of transaction, then enter the amount  as \b 4000.00\b0 , here amount is transferred from(by) cash so, select \b Cash\b0  or \b Cash in Hand\b0  or \b Cash Ledger \b0 in By Ledger and amount is transferred to a \b Current Account\b0 , select \b Current Account\b0  in To Ledger, now enter the details or particulars of transaction like why this amount is deposited and who deposited, etc. Once all fields are entered click Save button or ALT+S to save your transaction.\f1\fs20\par
}
"
    End Sub

    Private Sub hlp_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles hlp.SelectionChanged
        ' Collapsing every selection to zero length keeps the help text from being selected.
        hlp.SelectionLength = 0
    End Sub


    Private Sub acc_journal_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' F1 toggles the help box each time the key is released.
        If e.KeyCode = Keys.F1 Then
            If hlp.Visible Then
                hlp.Visible = False
            Else
                hlp.Visible = True
            End If
        End If

    End Sub

    Private Sub acc_journal_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        frm_main.ctrlpanl()

    End Sub

    Private Sub save_CausesValidationChanged(sender As Object, e As System.EventArgs) Handles save.CausesValidationChanged

    End Sub

    Private Sub details_LostFocus(sender As Object, e As System.EventArgs) Handles details.LostFocus

    End Sub

    Private Sub af_Click(sender As Object, e As System.EventArgs) Handles af.Click

    End Sub


    Private Sub details_CursorChanged(sender As Object, e As System.EventArgs) Handles details.CursorChanged

        af.Visible = True
        ' Places af under the caret, taking each line as 14 pixels high and each character as 6
        ' pixels wide, and caps its top at 196. For the caret on line index 2, column 10, this
        ' gives top = details.Top + 48 and left = details.Left + 60.
        af.Top = details.Top + (details.GetLineFromCharIndex(details.SelectionStart) * 14) + 20
        af.Left = details.Left + ((details.SelectionStart - details.GetFirstCharIndexOfCurrentLine) * 6)
        If af.Top > 196 Then af.Top = 196
    End Sub

    Private Sub details_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles details.KeyUp

        ' Releasing Ctrl, while af has text, replaces the word at the caret with af's text
        ' followed by a space. For "pay cas" with the caret at the end and af showing "cash", the
        ' result is "pay cash " with the caret at 9. Here sql is only used as scratch text.
        If e.KeyCode = Keys.ControlKey Then
            If af.Text = "" Then Exit Sub
            Dim ntxt As String
            Dim st As Integer
            st = 0
            sql = details.Text.Substring(0, details.SelectionStart)
            sql = sql.Substring(0, sql.LastIndexOf(" ") + 1)
            ntxt = sql & af.Text & " "
            sql = ""
            ' The text from the first space after the caret onward is kept. If there is no space
            ' after the caret, the rest of the word is dropped.
            sql = details.Text.Substring(details.SelectionStart)
            If sql.IndexOf(" ") < 0 Then
                sql = ""
            Else
                sql = sql.Substring(sql.IndexOf(" "))
            End If
            st = ntxt.Length
            details.Text = ntxt & sql
            details.SelectionStart = st
        End If

        af.Visible = True
        af.Top = details.Top + (details.GetLineFromCharIndex(details.SelectionStart) * 14) + 20
        af.Left = details.Left + ((details.SelectionStart - details.GetFirstCharIndexOfCurrentLine) * 6)
        If af.Top > 196 Then af.Top = 196

        Dim pwrd, nwrd, cwrd As String

        pwrd = "" : nwrd = "" : cwrd = ""
        ' The steps below rebuild the word around the caret and the word before it. For "pay by
        ' ca|sh here", the current word is "cash" and the previous word is "by". Both are passed
        ' to gtwrds, and the result is put in af.Text.
        sql = details.Text.Substring(0, details.SelectionStart)

        'current
        If sql.LastIndexOf(" ") < 0 Then
            cwrd = Trim(sql)
            pwrd = ""
            ' With no space before the caret and the caret at the end of the text, the whole text
            ' is the current word and there is no previous word.
            If sql = details.Text Then
                af.Text = gtwrds(Trim(cwrd), Trim(pwrd), 0)
                Exit Sub
            End If

        Else
            sql = sql.Substring(sql.LastIndexOf(" "))
            cwrd = Trim(sql)
        End If

        ' next word
        sql = details.Text.Substring(details.SelectionStart)
        ' After reversing, LastIndexOf finds the first space after the caret. Reversing the tail
        ' back gives the rest of the word plus that space, for example "sh " from "sh here". Trim
        ' removes the space later.
        sql = StrReverse(sql)
        If sql.LastIndexOf(" ") < 0 Then
            cwrd = Trim(cwrd & StrReverse(sql))
            nwrd = ""
        Else
            sql = sql.Substring(sql.LastIndexOf(" "))
            sql = StrReverse(sql)
            cwrd &= sql
        End If

        ' previous word
        sql = details.Text.Substring(0, details.SelectionStart)
        If sql.LastIndexOf(" ") = -1 Then
        Else
            ' Drops the partial current word, then takes the last word left as the previous word.
            ' If no space remains, the whole remaining text is used.
            sql = Trim(sql.Substring(0, sql.LastIndexOf(" ")))
            If sql.LastIndexOf(" ") = -1 Then
                pwrd = sql
            Else
                sql = Trim(sql.Substring(sql.LastIndexOf(" ")))
                pwrd = sql
            End If
        End If
        af.Text = gtwrds(Trim(cwrd), Trim(pwrd), 0)

    End Sub



    Private Sub details_Click(sender As System.Object, e As System.EventArgs) Handles details.Click
        af.Visible = True
        af.Top = details.Top + (details.GetLineFromCharIndex(details.SelectionStart) * 14) + 20
        af.Left = details.Left + ((details.SelectionStart - details.GetFirstCharIndexOfCurrentLine) * 6)
        If af.Top > 196 Then af.Top = 196
    End Sub

    Private Sub details_TextChanged(sender As System.Object, e As System.EventArgs) Handles details.TextChanged

    End Sub
End Class
