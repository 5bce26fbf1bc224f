''' <summary>
''' Records a purchase bill as linked ledger entries and lets the user pick the supplier from a
''' filtered list. Loading fills srch1 with "id - party" strings and ll with each party's ledger id.
''' The party box and plst list work together to show matches and write the chosen entry back into
''' the party box. The save button builds every transaction row under one shared trans id, then one
''' purchase row that points to it, and finally rebuilds the form.
''' </summary>
Public Class trans_purchase
    ''' <summary>
    ''' Indexed by party id, giving that party's ledger id; it starts at 0..500 and grows when a
    ''' larger id is read.
    ''' </summary>
    Dim ll(500) As Integer
    Dim srch As New List(Of String)
    Dim unt As New List(Of String)
    ''' <summary>
    ''' Each entry is "id - party", so text filtered from it always starts with the numeric party
    ''' id.
    ''' </summary>
    Dim srch1 As New List(Of String)
    Dim acost As Double
    Dim hsn As String
    Dim ledger As Integer
    Private Sub trans_purchase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dt.Value = Now
        srch1.Clear()
        sql = "Select id,party,ledger from party"
        r()

        Do While rs.Read
            srch1.Add(rs(0) & " - " & rs(1))
            ' For example, reading party id 750 enlarges the array to 0..750, and the existing
            ' entries are kept.
            If rs(0) > UBound(ll) Then ReDim Preserve ll(rs(0))
            ll(rs(0)) = rs(2)
        Loop
    End Sub

    Private Sub tamt_TextChanged(sender As Object, e As EventArgs) Handles tamt.TextChanged
        ' The net amount is the taxable amount plus the three taxes, and Val turns a blank box
        ' into 0; for example, 1000, 90, 90 and blank give 1180. The next three handlers repeat
        ' this so the total follows whichever box changes.
        namt.Text = Val(tamt.Text) + Val(cgst.Text) + Val(sgst.Text) + Val(igst.Text)
    End Sub

    Private Sub cgst_TextChanged(sender As Object, e As EventArgs) Handles cgst.TextChanged
        namt.Text = Val(tamt.Text) + Val(cgst.Text) + Val(sgst.Text) + Val(igst.Text)
    End Sub

    Private Sub sgst_TextChanged(sender As Object, e As EventArgs) Handles sgst.TextChanged
        namt.Text = Val(tamt.Text) + Val(cgst.Text) + Val(sgst.Text) + Val(igst.Text)
    End Sub

    Private Sub igst_TextChanged(sender As Object, e As EventArgs) Handles igst.TextChanged
        namt.Text = Val(tamt.Text) + Val(cgst.Text) + Val(sgst.Text) + Val(igst.Text)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Val reads the leading number of "12 - Name" as 12, so free text with no leading id
        ' counts as no party.
        If Val(party.Text) = 0 Then
            MsgBox("Select the Party!")
            party.Focus()
            Exit Sub
        End If

        If Val(tamt.Text) = 0 Then
            MsgBox("Enter the Amount!")
            tamt.Focus()
            Exit Sub
        End If
        ledger = ll(Val(party.Text))

        Dim ida As Integer

        sql = "Select max(id) from purchase"
        ' Each new id is one more than the numeric value of the max-id query result returned by
        ' ec().
        ida = Val(ec() & "DSG") + 1

        Dim id As Integer
        sql = "Select max(id) from trans"
        id = Val(ec() & "dsg") + 1


        ' The party's ledger is credited with the full net amount, and every row of this bill
        ' shares the same id with typ 6.
        sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid,yy) values(" & id & "," & ledger & ",#" & Format(dt.Value, "yyyy-MM-dd") & "#," & Val(namt.Text) & ",0,'By Purchase  : " & Replace(details.Text, "'", "''") & "',6," & uid & ",0)"
        EXEC()

        ' The purchase account is debited with the taxable amount only; stripping the "12 - "
        ' prefix leaves just the party name in the details.
        sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid,yy) values(" & id & "," & a_purchase & ",#" & Format(dt.Value, "yyyy-MM-dd") & "#," & Val(tamt.Text) & ",0,'To Purchase : " & Replace(details.Text, "'", "''") & " Party : " & Replace(Replace(party.Text, Val(party.Text) & " - ", ""), "'", "''") & "',6," & uid & ",0)"
        EXEC()

        ' Each tax gets a debit row only when it is positive, so the debits add up to the credited
        ' net amount; for example, 1000 + 90 + 90 = 1180.
        If Val(cgst.Text) > 0 Then
            sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid,yy) values(" & id & "," & a_cgst & ",#" & Format(dt.Value, "yyyy-MM-dd") & "#," & Val(cgst.Text) & ",0,'By GST of Purchase " & Replace(details.Text, "'", "''") & "',6," & uid & ",0)"
            EXEC()
        End If

        If Val(sgst.Text) > 0 Then
            sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid,yy) values(" & id & "," & a_sgst & ",#" & Format(dt.Value, "yyyy-MM-dd") & "#," & Val(sgst.Text) & ",0,'By GST of Purchase " & Replace(details.Text, "'", "''") & "',6," & uid & ",0)"
            EXEC()
        End If

        If Val(igst.Text) > 0 Then
            sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid,yy) values(" & id & "," & a_igst & ",#" & Format(dt.Value, "yyyy-MM-dd") & "#," & Val(igst.Text) & ",0,'By GST of Purchase " & Replace(details.Text, "'", "''") & "',6," & uid & ",0)"
            EXEC()
        End If


        ' The purchase row stores its own id plus the trans id, which links it to the ledger rows
        ' above; udt records the save time.
        sql = "Insert into purchase(id,dt,amt,cgst,sgst,igst,trans,party,uid,udt) values(" & ida & ",#" & Format(dt.Value, "yyyy-MM-dd") & "#," & Val(tamt.Text) & "," & Val(cgst.Text) & "," & Val(sgst.Text) & "," & Val(igst.Text) & "," & id & "," & Val(party.Text) & "," & uid & ",#" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "#)"
        EXEC()
        strwrds(details.Text, 3)
        ' Rebuilding the controls clears every field; the load step then refills the party list
        ' and resets the date. The old controls are disposed so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Controls.Clear()
        InitializeComponent()
        trans_purchase_Load(e, e)
        BringToFront()
    End Sub

    ''' <summary>
    ''' Matching ignores case, and any text shows the list again; an empty filter lists every party.
    ''' </summary>
    Private Sub party_TextChanged(sender As Object, e As EventArgs) Handles party.TextChanged
        plst.Visible = True
        plst.Items.Clear()

        For Each a As String In srch1
            If a.ToLower.Contains(party.Text.ToLower) Then
                plst.Items.Add(a)
            End If
        Next
        ' Selecting index 0 on an empty list raises an error, which is skipped here so that
        ' nothing stays selected.
        On Error Resume Next
        plst.SelectedIndex = 0
    End Sub

    Private Sub party_KeyUp(sender As Object, e As KeyEventArgs) Handles party.KeyUp
        If (e.KeyCode = Keys.Up) Then
            ' Up from the first item, or with nothing selected, wraps to the last item.
            If plst.SelectedIndex < 1 Then
                plst.SelectedIndex = plst.Items.Count - 1
            Else
                plst.SelectedIndex -= 1
            End If
        End If
        ' Down from the last item wraps to the first, and only runs when the list has items.
        If (e.KeyCode = Keys.Down) And plst.Items.Count > 0 Then
            If plst.SelectedIndex = plst.Items.Count - 1 Then
                plst.SelectedIndex = 0
            Else
                plst.SelectedIndex += 1
            End If
        End If
        If (e.KeyCode = Keys.Enter) Then
            If plst.SelectedIndex < 0 Then
                Exit Sub
            End If
            party.Text = plst.SelectedItem.ToString()
            plst.Visible = False
        End If
    End Sub

    Private Sub party_LostFocus(sender As Object, e As EventArgs) Handles party.Leave
        On Error Resume Next
        ' The list stays open when focus has moved into it, so the mouse can still pick an item; a
        ' missing ActiveControl raises an error that is skipped.
        If (Me.ActiveControl.Name <> plst.Name) Then
            plst.Visible = False
        End If
    End Sub

    Private Sub plst_DoubleClick(sender As Object, e As EventArgs) Handles plst.DoubleClick
        If plst.SelectedIndex < 0 Then
            Exit Sub
        End If
        party.Text = plst.SelectedItem.ToString
        plst.Visible = False
    End Sub

    Private Sub plst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles plst.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If plst.SelectedIndex < 0 Then
                Exit Sub
            End If
            party.Text = plst.SelectedItem.ToString

            plst.Visible = False
        End If
    End Sub

    Private Sub plst_LostFocus(sender As Object, e As EventArgs) Handles plst.Leave
        On Error Resume Next
        plst.Visible = False
    End Sub

    Private Sub plst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles plst.SelectedIndexChanged
    End Sub


    Private Sub party_Enter(sender As Object, e As EventArgs) Handles party.Enter, party.Click
        ' Selects the whole party text so typing replaces it, then refilters so the list
        ' reappears.
        SendKeys.Send("{home}+{end}")
        party_TextChanged(e, e)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Only roles below 3 may open the party master, and it opens inside the main form.
        If role < 3 Then
            master_party.MdiParent = frm_main
            master_party.Show()
            master_party.BringToFront()
        Else
            MsgBox("You dont have Privillages to access!")
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Reloads the party list and ledger map just as on load, so parties added meanwhile become
        ' selectable.
        srch1.Clear()
        sql = "Select id,party,ledger from party"
        r()

        Do While rs.Read
            srch1.Add(rs(0) & " - " & rs(1))
            If rs(0) > UBound(ll) Then ReDim Preserve ll(rs(0))
            ll(rs(0)) = rs(2)
        Loop
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub trans_purchase_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Closing the form calls back into the main form's ctrlpanl.
        frm_main.ctrlpanl()
    End Sub

    Private Sub details_TextChanged(sender As Object, e As EventArgs) Handles details.TextChanged

    End Sub

    Private Sub details_LostFocus(sender As Object, e As EventArgs) Handles details.LostFocus

    End Sub
End Class
