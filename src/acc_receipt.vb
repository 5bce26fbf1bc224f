''' <summary>
''' A form for entering and editing receipt vouchers, which are stored with type 2. The load handler
''' and rbtn_Click fill two lists of "id - name" ledger strings, and the bledger and tledger boxes
''' filter those lists as the user types. save_Click writes a voucher row and two trans rows that
''' share one transid, then rebuilds the form. Changing dt fills grd with that day's type 2
''' vouchers, and double-clicking a row loads it back into the inputs so the next save updates it.
''' The details box shows a word from md.gtwrds in af, and pressing Ctrl puts that word in place of
''' the word at the caret.
''' </summary>
Public Class acc_receipt
    ''' <summary>
    ''' Ledgers whose grp value is below 5, stored as "id - name", offered in the To Ledger list
    ''' (tlst).
    ''' </summary>
    Dim srch As New List(Of String)
    ''' <summary>
    ''' Ledgers whose grp value is not below 5, offered in the By Ledger list (blst).
    ''' </summary>
    Dim srch1 As New List(Of String)
    ''' <summary>
    ''' Links a voucher to its pair of trans rows. grd_CellDoubleClick sets it, and save_Click uses
    ''' it to find and replace those rows when updating; the new-voucher path gives it a fresh
    ''' value.
    ''' </summary>
    Dim transid As Integer
    Private Sub acc_receipt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gthlp()
        grd.RowsDefaultCellStyle.BackColor = Color.Bisque
        grd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
        dt.Value = Now
        ' Both lists are cleared before refilling because this handler runs again after every
        ' save, and duplicates would build up otherwise.
        srch.Clear()
        srch1.Clear()
        md.sql = "Select id,ledger,grp from ledger"
        md.r()
        While (md.rs.Read())
            ' Splits ledgers on the third column (grp), so each ledger shows up in only one of the
            ' two pickers.
            If (md.rs(2) < 5) Then
                srch.Add(md.rs(0) & " - " & md.rs(1))
            Else


                srch1.Add(md.rs(0) & " - " & md.rs(1))
            End If

        End While
    End Sub
    Private Sub bledger_TextChanged(sender As Object, e As EventArgs) Handles bledger.TextChanged
       
       
        ' Rebuilds the list on every keystroke with a case-insensitive substring match, so typing
        ' "ban" matches "3 - Bank Account".
        blst.Visible = True
        blst.Items.Clear()
        For Each s As String In srch1
            If s.ToLower.Contains(bledger.Text.ToLower) Then blst.Items.Add(s)
        Next
        ' This covers only the line after it; selecting index 0 in an empty list would otherwise
        ' raise an error.
        On Error Resume Next
        blst.SelectedIndex = 0
    End Sub
    Private Sub bledger_KeyUp(sender As Object, e As KeyEventArgs) Handles bledger.KeyUp
        If e.KeyCode = Keys.Up Then
            ' Wraps around: with three items, Up from index 0 (or from no selection) goes to index
            ' 2. Down below wraps from the last item back to 0 and needs at least one item.
            If blst.SelectedIndex < 1 Then blst.SelectedIndex = blst.Items.Count - 1 Else blst.SelectedIndex -= 1
        End If
        If e.KeyCode = Keys.Down And blst.Items.Count > 0 Then
            If blst.SelectedIndex = blst.Items.Count - 1 Then blst.SelectedIndex = 0 Else blst.SelectedIndex += 1
        End If
        If e.KeyCode = Keys.Enter Then
            ' Copies the highlighted "id - name" text into the box; save_Click later reads the id
            ' from its leading digits.
            If blst.SelectedIndex < 0 Then Exit Sub Else bledger.Text = blst.SelectedItem.ToString : blst.Visible = False
        End If
    End Sub
    Private Sub bledger_LostFocus(sender As Object, e As EventArgs) Handles bledger.Leave

        On Error Resume Next
        ' The list stays open when focus moved into it, so a click or Enter there can still pick
        ' an item. Resume Next covers a form with no active control.
        If Me.ActiveControl.Name = blst.Name Then

        Else
            blst.Visible = False

        End If

    End Sub
    Private Sub blst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles blst.SelectedIndexChanged

    End Sub
    Private Sub blst_DoubleClick(sender As Object, e As EventArgs) Handles blst.DoubleClick
        If blst.SelectedIndex < 0 Then Exit Sub Else bledger.Text = blst.SelectedItem.ToString : blst.Visible = False
    End Sub
    Private Sub blst_KeyUp(sender As Object, e As KeyEventArgs) Handles blst.KeyUp

    End Sub
    Private Sub blst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles blst.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If blst.SelectedIndex < 0 Then Exit Sub Else bledger.Text = blst.SelectedItem.ToString : blst.Visible = False
        End If

        
    End Sub

    Private Sub blst_LostFocus(sender As Object, e As EventArgs) Handles blst.Leave
        On Error Resume Next
        blst.Visible = False
    End Sub
    ''' <summary>
    ''' Same filtering as bledger_TextChanged, but over srch for the To Ledger side.
    ''' </summary>
    Private Sub tledger_TextChanged(sender As Object, e As EventArgs) Handles tledger.TextChanged
        tlst.Visible = True
        tlst.Items.Clear()
        For Each s As String In srch
            If s.ToLower.Contains(tledger.Text.ToLower) Then tlst.Items.Add(s)
        Next
        On Error Resume Next
        tlst.SelectedIndex = 0
    End Sub
    Private Sub tledger_KeyUp(sender As Object, e As KeyEventArgs) Handles tledger.KeyUp
        If e.KeyCode = Keys.Up Then
            If tlst.SelectedIndex < 1 Then tlst.SelectedIndex = tlst.Items.Count - 1 Else tlst.SelectedIndex -= 1
        End If
        If e.KeyCode = Keys.Down And tlst.Items.Count > 0 Then
            If tlst.SelectedIndex = tlst.Items.Count - 1 Then tlst.SelectedIndex = 0 Else tlst.SelectedIndex += 1
        End If
        If e.KeyCode = Keys.Enter Then
            If tlst.SelectedIndex < 0 Then Exit Sub Else tledger.Text = tlst.SelectedItem.ToString : tlst.Visible = False
        End If
    End Sub
    Private Sub tledger_LostFocus(sender As Object, e As EventArgs) Handles tledger.Leave

        On Error Resume Next
        If Me.ActiveControl.Name = tlst.Name Then

        Else
            tlst.Visible = False

        End If

    End Sub
    Private Sub tlst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tlst.SelectedIndexChanged

    End Sub
    Private Sub tlst_DoubleClick(sender As Object, e As EventArgs) Handles tlst.DoubleClick
        If tlst.SelectedIndex < 0 Then Exit Sub Else tledger.Text = tlst.SelectedItem.ToString : tlst.Visible = False
    End Sub
    Private Sub tlst_KeyUp(sender As Object, e As KeyEventArgs) Handles tlst.KeyUp

    End Sub
    Private Sub tlst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tlst.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If tlst.SelectedIndex < 0 Then Exit Sub Else tledger.Text = tlst.SelectedItem.ToString : tlst.Visible = False
        End If

    End Sub

    Private Sub tlst_LostFocus(sender As Object, e As EventArgs) Handles tlst.Leave
        On Error Resume Next
        tlst.Visible = False
    End Sub

    Private Sub save_Click(sender As Object, e As EventArgs) Handles save.Click
        ' Val reads only leading digits, so "12 - Cash" gives 12, while text with no leading
        ' number gives 0 and is rejected here.
        If Val(amt.Text) = 0 Then MsgBox("Enter the Amount!") : amt.Focus() : Exit Sub
        If Val(bledger.Text) = 0 Then MsgBox("Select the Recieved by Ledger!") : bledger.Focus() : Exit Sub
        If Val(tledger.Text) = 0 Then MsgBox("Select the Recievable to Ledger!") : tledger.Focus() : Exit Sub
        If details.Text = "" Then MsgBox("Enter the Payment Voucher Details!") : details.Focus() : Exit Sub
        ' An id of 0 means no grid row was loaded, so a new voucher is inserted; otherwise the
        ' loaded one is overwritten.
        If Val(id.Text) = 0 Then
            md.sql = "Select max(id) from voucher"
            ' Val stops at the first non-digit, so the appended letters are dropped: a result of 7
            ' becomes 8, and a result with no leading digits gives 0 and so 1.
            id.Text = Val(md.ec & "DSG") + 1


            md.sql = "Select max(id) from trans"
            transid = Val(md.ec & "DSG") + 1

            md.sql = "Insert into voucher(id,transid,typ,bledger,tledger,amt) values(" & Val(id.Text) & "," & Val(transid) & ",2," & _
                Val(bledger.Text) & "," & Val(tledger.Text) & "," & Val(amt.Text) & ")"
            md.EXEC()
            ' By Ledger row: its column list puts the amount in cr, so an amount of 8000 gives cr
            ' 8000 and dr 0.
            md.sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & transid & "," & Val(bledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',2," & md.uid & ")"
            md.EXEC()
            ' To Ledger row: the column list is dr,cr here, so the same values give dr 8000 and cr
            ' 0. Both rows share transid and so balance each other.
            md.sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & transid & "," & Val(tledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',2," & md.uid & ")"
            md.EXEC()

        Else
            md.sql = "update voucher set transid=" & transid & ",typ=2,bledger=" & Val(bledger.Text) & ",tledger=" & Val(tledger.Text) & ",amt=" & Val(amt.Text) & "  where id=" & Val(id.Text)
            md.EXEC()

            ' Both old trans rows are removed by their shared transid and inserted again, rather
            ' than updated in place, so the ledgers and the amount can change freely.
            md.sql = "delete from trans where id=" & transid
            md.EXEC()
            md.sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & transid & "," & Val(bledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',2," & md.uid & ")"
            md.EXEC()
            md.sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & transid & "," & Val(tledger.Text) & ",'" & Format(dt.Value, "yyyy-MM-dd") & "'," & Val(amt.Text) & ",0,'" & details.Text.Replace("'", "''") & "',2," & md.uid & ")"
            md.EXEC()
        End If
        ' Passes the saved details text to md.strwrds with the same 2 that details_KeyUp passes to
        ' md.gtwrds.
        md.strwrds(details.Text, 2)
        ' The form is reset by rebuilding its controls, which clears id so the next save takes the
        ' new-voucher path. Assigning the WithEvents fields again re-attaches the Handles clauses.
        ' The old controls are disposed, not only removed, so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Me.Controls.Clear()
        Me.InitializeComponent()
        ' Runs the load steps again on the fresh controls: it reloads help text, colours and
        ' ledger lists and sets dt.Value to now.
        acc_receipt_Load(e, e)
        Me.BringToFront()
    End Sub

    Private Sub grd_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub grd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellDoubleClick
        ' Skips rows whose id cell is empty or zero, such as a blank row.
        If Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value) = 0 Then Exit Sub
        id.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value)
        amt.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("amt").Value)
        ' Rebuilds the "id - name" form used by the lists, so Val in save_Click still finds the
        ' ledger id.
        bledger.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("blid").Value) & " - " & grd.Rows(grd.CurrentRow.Index).Cells("bled").Value
        tledger.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("tlid").Value) & " - " & grd.Rows(grd.CurrentRow.Index).Cells("ledger").Value
        details.Text = grd.Rows(grd.CurrentRow.Index).Cells("details").Value
        tlst.Visible = False
        blst.Visible = False
        ' Keeping the row's transid lets the update path in save_Click delete exactly this
        ' voucher's trans rows.
        transid = Val(grd.Rows(grd.CurrentRow.Index).Cells("transid").Value)
        dt.Value = CDate(grd.Rows(grd.CurrentRow.Index).Cells("dt").Value)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        ' Clears every input and transid, so a later save goes down the insert path.
        id.Text = ""
        dt.Value = Now
        amt.Text = ""
        bledger.Text = ""
        tledger.Text = ""
        details.Text = ""
        tlst.Visible = False
        blst.Visible = False
        transid = 0
    End Sub

    Private Sub acc_receipt_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    Private Sub dt_ValueChanged(sender As Object, e As EventArgs) Handles dt.ValueChanged
        ' Each voucher has two trans rows with the same transid, date and details. The trans
        ' columns picked here are equal for both, so DISTINCT leaves one grid row per voucher. The
        ' date literal uses # delimiters with yyyy-MM-dd.
        md.sql = "SELECT DISTINCT   voucher.id AS id, voucher.transid AS transid, voucher.bledger AS blid, bledger.ledger AS bled, " & _
                    "voucher.tledger AS tlid, tledger.ledger AS ledger, voucher.amt AS amt, trans.dt AS dt, trans.details AS details " & _
                    "    FROM         (((voucher " & _
                    "        LEFT JOIN ledger bledger ON ((voucher.bledger = bledger.id))) " & _
                    "        LEFT JOIN ledger tledger ON ((voucher.tledger = tledger.id))) " & _
                    "        LEFT JOIN trans ON ((voucher.transid = trans.id))) " & _
                    "    WHERE         (voucher.typ = 2) and " & _
                    "     (trans.dt=#" & Format(dt.Value, "yyyy-MM-dd") & "#) ORDER BY voucher.id "
        md.r()
        Dim dr As New DataTable
        dr.Load(md.rs)
        grd.DataSource = dr
        ' Hiding by position depends on the select order: 0 id, 1 transid, 2 blid, 3 bled, 4 tlid,
        ' 5 ledger, 6 amt, 7 dt, 8 details.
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

    ''' <summary>
    ''' Reloads both ledger lists with the same split as the load handler, so ledgers added
    ''' elsewhere can be picked without reopening the form.
    ''' </summary>
    Private Sub rbtn_Click(sender As Object, e As EventArgs) Handles rbtn.Click
        srch.Clear()
        srch1.Clear()
        md.sql = "Select id,ledger,grp from ledger"
        md.r()
        While (md.rs.Read())
            If (md.rs(2) < 5) Then
                srch.Add(md.rs(0) & " - " & md.rs(1))
            Else


                srch1.Add(md.rs(0) & " - " & md.rs(1))
            End If

        End While
    End Sub
    Private Sub bledger_Enter(sender As Object, e As EventArgs) Handles bledger.Enter, bledger.Click
        ' Home followed by Shift+End selects the whole text, so typing replaces it. Calling the
        ' filter then shows the full list right away.
        SendKeys.Send("{home}+{end}")
        bledger_TextChanged(e, e)
    End Sub
    Private Sub tledger_Enter(sender As Object, e As EventArgs) Handles tledger.Enter, tledger.Click
        SendKeys.Send("{home}+{end}")
        tledger_TextChanged(e, e)
    End Sub

    Private Sub hlp_TextChanged(sender As Object, e As EventArgs) Handles hlp.TextChanged

    End Sub
    Private Sub hlp_SelectionChanged(sender As Object, e As EventArgs) Handles hlp.SelectionChanged
        ' Collapses any selection to zero length each time it changes, so the help text cannot be
        ' left highlighted.
        hlp.SelectionLength = 0
    End Sub
    Private Sub gthlp()
        ' Sets the help panel's content as a fixed RTF string; the F1 handler only shows and hides
        ' it.
        hlp.Rtf = "{\rtf1\fbidis\ansi\ansicpg1252\deff0\deflang16393{\fonttbl{\f0\froman\fprq2\fcharset0 Bookman Old Style;}{\f1\fnil\fcharset0 Verdana;}}" & vbCrLf & _
            "\viewkind4\uc1\pard\ltrpar\sa200\sl276\slmult1\qj\f0\fs24 Receipt Voucher \par" & vbCrLf & _
            "\fs22 As the name suggests, receipt vouchers are meant to register the amount received by sales, service given, interest received, etc. Irrespective of the mode of receipt (Cash, Cheque, DD, RTGS, Etc) when you receive your credits, receipt voucher should be raised.\par" & vbCrLf & _
            "Examples: \par" & vbCrLf & _
            "\pard\ltrpar\fi-360\li720\sa200\sl276\slmult1\qj 1.\tab Received cash or cheque against your credit sales or service provided.\par" & vbCrLf & _
            "2.\tab Received interest for your deposits.\par" & vbCrLf & _
            "3.\tab Received your credits or loan given.\par" & vbCrLf & _
            "\pard\ltrpar\sa200\sl276\slmult1\qj Let's consider you receive a \b Rs.8000.00\b0  by cheque from your customer or party \b XYZ\b0  for credit sales done earlier.\par" & vbCrLf & _
            "How this transaction is registered?\par" & vbCrLf & _
            "\pard\ltrpar First select the date of transaction, then enter the amount  as \b 8000.00\b0 , here amount is received from(by) your customer XYZ so, select \b XYZ\b0  \b  Ledger \b0 in By Ledger and amount is received to your \b Bank Account\b0 (as you received payment by cheque which you deposit to your bank account), select \b Bank Account Ledger\b0   in To Ledger, now enter the details or particulars of transaction like why this amount is received and who paid, etc. Once all fields are entered click Save button or ALT+S to save your transaction. \f1\fs20\par" & vbCrLf & _
            "}"
    End Sub

    Private Sub acc_receipt_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' F1 toggles the help panel.
        If e.KeyCode = Keys.F1 Then
            If hlp.Visible = True Then
                hlp.Visible = False
            Else
                hlp.Visible = True
            End If
        End If
    End Sub

    Private Sub acc_receipt_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        frm_main.ctrlpanl()
    End Sub

    Private Sub details_LostFocus(sender As Object, e As EventArgs) Handles details.LostFocus

    End Sub

    Private Sub af_Click(sender As Object, e As EventArgs) Handles af.Click

    End Sub

    Private Sub details_CursorChanged(sender As Object, e As EventArgs) Handles details.CursorChanged
        af.Visible = True
        af.Top = details.Top + (details.GetLineFromCharIndex(details.SelectionStart) * 14) + 20
        af.Left = details.Left + ((details.SelectionStart - details.GetFirstCharIndexOfCurrentLine) * 6)
        If af.Top > 196 Then af.Top = 196

    End Sub

    ''' <summary>
    ''' md.sql is used here only as a scratch string holding pieces of details. Ctrl accepts the
    ''' word in af. Every key then moves af and asks md.gtwrds for a new word based on the word at
    ''' the caret (c) and the word before it (b).
    ''' </summary>
    Private Sub details_KeyUp(sender As Object, e As KeyEventArgs) Handles details.KeyUp
        Dim c As String
        Dim a, b As String
        If e.KeyCode = Keys.ControlKey Then
            If af.Text = "" Then Exit Sub
            Dim s2 As String
            Dim po As Integer = 0


            md.sql = details.Text.Substring(0, details.SelectionStart)
            ' Keeps the text up to and including the last space before the caret, dropping the
            ' partial word being typed.
            md.sql = md.sql.Substring(0, md.sql.LastIndexOf(" ") + 1)
            s2 = md.sql & af.Text & " "
            md.sql = ""
            md.sql = details.Text.Substring(details.SelectionStart)
            ' The rest of the current word after the caret is dropped, keeping the text from its
            ' first space on, or nothing when it is the last word.
            If md.sql.IndexOf(" ") < 0 Then md.sql = "" Else md.sql = md.sql.Substring(md.sql.IndexOf(" "))
            ' Puts the caret just after the inserted word and its space. For "paid by ch" with af
            ' "cheque", the text becomes "paid by cheque " and the caret goes to 15.
            po = s2.Length
            details.Text = s2 & md.sql
            details.SelectionStart = po

        End If
        af.Visible = True
        af.Top = details.Top + (details.GetLineFromCharIndex(details.SelectionStart) * 14) + 20
        af.Left = details.Left + ((details.SelectionStart - details.GetFirstCharIndexOfCurrentLine) * 6)
        If af.Top > 196 Then af.Top = 196

        b = ""
        md.sql = details.Text.Substring(0, details.SelectionStart)
        ' When there is no space before the caret, the whole prefix is the current word and there
        ' is no previous word. If the caret is at the end, the after-caret scan is skipped as
        ' well.
        If md.sql.LastIndexOf(" ") < 0 Then c = Trim(md.sql) : b = "" : If md.sql = details.Text Then GoTo jn Else GoTo jk

        ' Takes the part from the last space on, which is the start of the word under the caret.
        md.sql = md.sql.Substring(md.sql.LastIndexOf(" "))
        c = Trim(md.sql)
jk:
        md.sql = details.Text.Substring(details.SelectionStart)
        ' Reversing lets LastIndexOf find the first space after the caret. What is left, reversed
        ' back, is the rest of the current word, which is appended to c.
        md.sql = StrReverse(md.sql)
        If md.sql.LastIndexOf(" ") < 0 Then c = Trim(c & StrReverse(md.sql)) : a = "" : GoTo jd
        md.sql = md.sql.Substring(md.sql.LastIndexOf(" "))
        md.sql = StrReverse(md.sql)
        c = c & md.sql

jd:
        ' Finds the word before the current one. For "paid by ch" with the caret at 10, trimming
        ' to "paid by" leaves b = "by", while c = "ch".
        md.sql = details.Text.Substring(0, details.SelectionStart)
        If md.sql.LastIndexOf(" ") = -1 Then
        Else
            md.sql = Trim(md.sql.Substring(0, md.sql.LastIndexOf(" ")))
            If md.sql.LastIndexOf(" ") = -1 Then
                b = md.sql
            Else
                md.sql = Trim(md.sql.Substring(md.sql.LastIndexOf(" ")))
                b = md.sql
            End If
        End If
jn:

        ' With the example above, this calls md.gtwrds("ch", "by", 2), and its result becomes af's
        ' text for the next Ctrl press.
        af.Text = md.gtwrds(Trim(c), Trim(b), 2)

    End Sub

    Private Sub details_Click(sender As Object, e As EventArgs) Handles details.Click
        af.Visible = True
        ' Same positioning as details_CursorChanged, so af follows the caret after a click.
        af.Top = details.Top + (details.GetLineFromCharIndex(details.SelectionStart) * 14) + 20
        af.Left = details.Left + ((details.SelectionStart - details.GetFirstCharIndexOfCurrentLine) * 6)
        If af.Top > 196 Then af.Top = 196
    End Sub

    Private Sub details_TextChanged(sender As Object, e As EventArgs) Handles details.TextChanged

    End Sub
End Class
