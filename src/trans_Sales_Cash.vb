''' <summary>
''' A cash-sale billing form: the user picks a party, then products from a filtered suggestion list,
''' and each line's price, GST and totals are worked out and added to a grid with running bill
''' totals. srch and unt are parallel lists loaded together, so index i in both refers to the same
''' product. gtdata must run for a product before Button1 adds it, because it fills price, gst, unit
''' and acost, and the add step checks the price against acost. Button4 saves the bill as ledger
''' entries in trans, a sales header and one stock_trans row per grid line, then rebuilds the form
''' for the next bill.
''' </summary>
Public Class trans_Sales_Cash
    ''' <summary>
    ''' Party ledger numbers indexed by party id; filled in Button5_Click, which grows the array
    ''' past 500 when an id needs it, and read in Button4_Click.
    ''' </summary>
    Dim ll(500) As Integer
    Dim srch As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Unit for each product, at the same index as its display string in srch.
    ''' </summary>
    Dim unt As List(Of String) = New List(Of String)
    Dim srch1 As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Floor price from the products table for the selected product; Button1 refuses a lower price.
    ''' </summary>
    Dim acost As Double
    Dim hsn As String
    Dim ledger As Integer
    Private Sub product_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles product.TextChanged
        lst.Visible = True
        lst.Items.Clear()
        ' Case-insensitive substring match against every loaded product string.
        For Each itm As String In srch
            If itm.ToLower.Contains(product.Text.ToLower) Then lst.Items.Add(itm)
        Next
        ' With no matches, setting index 0 raises an error, which is ignored so the list just
        ' stays empty.
        On Error Resume Next
        lst.SelectedIndex = 0
    End Sub

    Private Sub product_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles product.KeyUp
        ' Up wraps around: from the first item, or from no selection, it jumps to the last item.
        If e.KeyCode = Keys.Up Then
            If lst.SelectedIndex < 1 Then
                lst.SelectedIndex = lst.Items.Count - 1
            Else
                lst.SelectedIndex = lst.SelectedIndex - 1
            End If
        End If
        If e.KeyCode = Keys.Down And lst.Items.Count > 0 Then
            If lst.SelectedIndex = lst.Items.Count - 1 Then
                lst.SelectedIndex = 0
            Else
                lst.SelectedIndex = lst.SelectedIndex + 1
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If lst.SelectedIndex < 0 Then Exit Sub
            product.Text = lst.SelectedItem.ToString
            lst.Visible = False
            gtdata()
        End If
    End Sub

    Private Sub product_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles product.Leave
        On Error Resume Next
        If Me.ActiveControl.Name <> lst.Name Then
            lst.Visible = False
        End If
    End Sub

    Private Sub lst_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst.DoubleClick
        If lst.SelectedIndex < 0 Then Exit Sub
        product.Text = lst.SelectedItem.ToString
        lst.Visible = False
        gtdata()
    End Sub

    Private Sub lst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lst.KeyPress
        If e.KeyChar = vbCr Then
            If lst.SelectedIndex < 0 Then Exit Sub
            product.Text = lst.SelectedItem.ToString
            lst.Visible = False
            gtdata()
        End If
    End Sub

    Private Sub lst_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst.Leave
        On Error Resume Next
        lst.Visible = False
    End Sub
    ''' <summary>
    ''' Fills the unit, price, GST and cost fields for the chosen product, and clears the price
    ''' first so an old value never survives a new selection.
    ''' </summary>
    Private Sub gtdata()
        price.Text = ""
        If party.Text = "" Then
            product.Text = ""
            MsgBox("Select the Party!")
            party.Focus()
            Exit Sub
        End If
        ' Takes the unit from unt at the index of the exact match in srch.
        For i = 0 To srch.Count - 1
            If srch(i) = product.Text Then
                unit.Text = unt(i)
                GoTo nxt
            End If
        Next
nxt:
        ' Only entries starting with "P" are looked up. Replace strips just the first "P", so "P12
        ' - Soap" becomes "12 - Soap", and Val then reads 12.
        If Chr(Asc(product.Text)) = "P" Then
            ' The newest price at which this party bought this product is tried first, since rows
            ' are ordered by bill number descending.
            sql = "Select stock_trans.price from stock_trans inner join sales on stock_trans.bno=sales.id " _
                & " where sales.party=" & Val(party.Text) & " and stock_trans.prod=" & Val(Replace(product.Text, "P", "", 1, 1)) & " order by bno desc"
            price.Text = Val(ec() & "DSG")
            sql = "select price,gst,acost,hsn from products where id=" & Val(Replace(product.Text, "P", "", 1, 1))
            r()
            While rs.Read
                ' The product's default price applies only when no earlier sale price was found.
                If Val(price.Text) = 0 Then price.Text = rs(0)
                gst.Text = rs(1)
                acost = rs(2)
                hsn = rs(3)
            End While
        End If
    End Sub

    ''' <summary>
    ''' Needs a nonzero price and quantity. For example, qty 3, price 100 and GST 18 give amt 300,
    ''' agst 54 and tot 354.
    ''' </summary>
    Private Sub process()
        If Val(price.Text) = 0 Then Exit Sub
        If Val(qty.Text) = 0 Then Exit Sub
        amt.Text = Val(qty.Text) * Val(price.Text)
        agst.Text = Math.Round(Val(amt.Text) * Val(gst.Text) / 100, 2)
        tot.Text = Val(amt.Text) + Val(agst.Text)
    End Sub

    ''' <summary>
    ''' Builds display strings such as "P12 - Soap", and the units in the same order.
    ''' </summary>
    Private Sub trans_sales_cash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        srch.Clear()
        unt.Clear()
        sql = "Select id,product,unit from products"
        r()
        While rs.Read
            srch.Add("P" & rs(0) & " - " & rs(1))
            unt.Add(rs(2))
        End While
    End Sub

    ''' <summary>
    ''' Reloads the product list so products added elsewhere can be picked without reopening the
    ''' form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        srch.Clear()
        unt.Clear()
        sql = "Select id,product,unit from products"
        r()
        While rs.Read
            srch.Add("P" & rs(0) & " - " & rs(1))
            unt.Add(rs(2))
        End While
    End Sub

    Private Sub qty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qty.TextChanged
        process()
    End Sub

    Private Sub price_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles price.TextChanged
        process()
    End Sub

    Private Sub gst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gst.TextChanged
        process()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim a As Integer
        If party.Text = "" Then
            MsgBox("Select the Party!")
            party.Focus()
            Exit Sub
        End If
        ' Accepts ids prefixed "P" or "G", but gtdata loads prices only for "P".
        If Mid(product.Text, 1, 1) <> "P" And Mid(product.Text, 1, 1) <> "G" Then
            MsgBox("Select the Product!")
            product.Focus()
            Exit Sub
        End If
        If Val(Mid(product.Text, 2)) = 0 Then
            MsgBox("Select the Product!")
            product.Focus()
            Exit Sub
        End If
        If Val(qty.Text) <= 0 Then
            MsgBox("Enter the Quantity!")
            qty.Focus()
            Exit Sub
        End If
        If Val(amt.Text) = 0 Then
            MsgBox("Enter the Valid Price!")
            price.Focus()
            Exit Sub
        End If
        If Val(gst.Text) = 0 Then
            If MsgBox("Do you want to continue with 0 GST?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If
        ' acost belongs to the product last passed to gtdata.
        If Val(price.Text) < acost Then
            MsgBox("Check the price!")
            price.Text = ""
            Exit Sub
        End If
        For i = 0 To grd.Rows.Count - 1
            ' The key is the prefix plus the numeric id, e.g. "P12", so a product can appear only
            ' once per bill.
            If grd.Rows(i).Cells(0).Value = Chr(Asc(product.Text)) & Val(Replace(product.Text, Chr(Asc(product.Text)), "", 1, 1)) Then
                MsgBox("Product exists!")
                Exit Sub
            End If
        Next
        a = grd.Rows.Add
        grd.Rows(a).Cells(0).Value = Chr(Asc(product.Text)) & Val(Replace(product.Text, Chr(Asc(product.Text)), "", 1, 1))
        ' Removing "P12 - " leaves just the product name.
        grd.Rows(a).Cells(1).Value = Replace(product.Text, grd.Rows(a).Cells(0).Value & " - ", "", 1, -1)
        grd.Rows(a).Cells(2).Value = Val(qty.Text)
        grd.Rows(a).Cells(3).Value = unit.Text
        grd.Rows(a).Cells(4).Value = Val(price.Text)
        grd.Rows(a).Cells(5).Value = Val(amt.Text)
        grd.Rows(a).Cells(6).Value = Val(gst.Text)
        grd.Rows(a).Cells(7).Value = Val(agst.Text)
        grd.Rows(a).Cells(8).Value = Val(tot.Text)
        ' Running totals grow by the same cells that grd_CellDoubleClick subtracts, so they stay
        ' in step with the grid.
        namt.Text = Val(namt.Text) + Val(tot.Text)
        tamt.Text = Val(amt.Text) + Val(tamt.Text)
        tgamt.Text = Val(tgamt.Text) + Val(agst.Text)
        qty.Text = ""
        price.Text = ""
        gst.Text = ""
        tot.Text = ""
        amt.Text = ""
        agst.Text = ""
        product.Text = ""
        product.Focus()
    End Sub

    Private Sub grd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellDoubleClick

        ' Rows with no numeric id after removing "P" or "G" are ignored.
        If Val(Replace(grd.CurrentRow.Cells(0).Value, "P", "")) = 0 And Val(Replace(grd.CurrentRow.Cells(0).Value, "G", "")) = 0 Then Exit Sub
        If MsgBox("Do you want to delete the " & grd.CurrentRow.Cells(1).Value & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Reverses the totals added in Button1_Click, using columns 8, 5 and 7.
        namt.Text = Val(namt.Text) - Val(grd.CurrentRow.Cells(8).Value)
        tamt.Text = Val(tamt.Text) - Val(grd.CurrentRow.Cells(5).Value)
        tgamt.Text = Val(tgamt.Text) - Val(grd.CurrentRow.Cells(7).Value)
        grd.Rows.Remove(grd.CurrentRow)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim a, b As Integer
        If Val(namt.Text) = 0 Then
            MsgBox("Select the Products!")
            product.Focus()
            Exit Sub
        End If
        ' The bounds check prevents an index error for party ids beyond the array.
        If Val(party.Text) <= UBound(ll) Then ledger = ll(Val(party.Text))
        sql = "Select max(id) from sales"
        ' The new bill number and transaction id are each one above the current maximum.
        a = Val(ec() & "DSG") + 1
        sql = "Select max(id) from trans"
        b = Val(ec() & "dsg") + 1
        ' Both ledger rows share transaction id b. The full bill total is recorded as a debit to
        ' ledger 1, and the pre-GST amount as a credit to the sales ledger.
        sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid,yy) values(" & b & ",1,'" & Format(Now, "yyyy-MM-dd") & "'," & Val(namt.Text) & ",0,'To Sales of Bill No : " & a & "',5," & uid & ",0)"
        exec()
        ' Single quotes in the party name are doubled so the SQL string literal stays intact.
        sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid,yy) values(" & b & "," & a_sale & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Val(tamt.Text) & ",0,'By Sales of Bill No : " & a & " Party : " & Replace(Replace(party.Text, Val(party.Text) & " - ", ""), "'", "''") & "',5," & uid & ",0)"
        exec()
        If igst.Checked = False Then
            If Val(tgamt.Text) > 0 Then
                ' CGST is half the GST, rounded to 2 places.
                sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid,yy) values(" & b & "," & a_cgst & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Math.Round(Val(tgamt.Text) / 2, 2) & ",0,'By GST of Bill No : " & a & "',5," & uid & ",0)"
                exec()
                ' SGST is the remainder rather than a second rounded half, so the two always add
                ' up to tgamt.
                sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid,yy) values(" & b & "," & a_sgst & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Val(tgamt.Text) - Math.Round(Val(tgamt.Text) / 2, 2) & ",0,'By GST of Bill No : " & a & "',5," & uid & ",0)"
                exec()
            End If
        Else
            If Val(tgamt.Text) > 0 Then
                sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid,yy) values(" & b & "," & a_igst & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Val(tgamt.Text) & ",0,'By GST of Bill No : " & a & "',5," & uid & ",0)"
                exec()
            End If
        End If

        If dest.Text = "" Then dest.Text = "-"
        ' The sales header is written with party 0 and the transaction id b, and a blank
        ' destination is stored as "-".
        sql = "Insert into sales(id,party,amt,trans,dest,dt,uid,gst) values(" & a & ",0," & Val(namt.Text) & "," & b & ",'" & Replace(dest.Text, "'", "''") & "','" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "'," & uid & "," & Val(tgamt.Text) & ")"
        exec()
        sql = "Select max(id) from stock_trans"
        b = Val(ec() & "DSG") + 1
        For i = 0 To grd.Rows.Count - 1
            ' Every line uses the same id b and is told apart by its grid row index in ord. Each
            ' line's GST rate is split evenly into cgst and sgst.
            sql = "Insert into stock_trans(id,prod,outward,typ,dt,bno,price,gst,cgst,sgst,ord) values(" & b & "," & Val(Replace(grd.Rows(i).Cells("gid").Value, "P", "")) & "," _
                & Val(grd.Rows(i).Cells("gqty").Value) & ",2,'" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "'," & a & "," & Val(grd.Rows(i).Cells("gprice").Value) & "," _
                & Val(grd.Rows(i).Cells("ggst").Value) & "," & Math.Round(Val(grd.Rows(i).Cells("ggst").Value) / 2, 2) & "," & Math.Round(Val(grd.Rows(i).Cells("ggst").Value) / 2, 2) & "," & i & ")"
            exec()
        Next

        ' Rebuilds the form from the designer to reset all inputs and totals, then reloads the
        ' product list for the next bill. The old controls are disposed so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Me.Controls.Clear()
        InitializeComponent()
        trans_sales_cash_Load(e, e)
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Loads party display strings and fills ll with each party's ledger, indexed by party id.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        srch1.Clear()
        sql = "Select id,party,ledger from party"
        r()
        While rs.Read
            srch1.Add(rs(0) & " - " & rs(1))
            If rs(0) > UBound(ll) Then ReDim Preserve ll(rs(0))
            ll(rs(0)) = rs(2)
        End While

    End Sub

    Private Sub product_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles product.Enter, product.Click
        ' Selects the whole product text, then reruns the filter so the suggestion list reappears
        ' on entry.
        SendKeys.Send("{home}+{end}")
        product_TextChanged(e, e)
    End Sub

    Private Sub trans_Sales_Cash_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
