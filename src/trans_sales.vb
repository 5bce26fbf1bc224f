''' <summary>
''' Builds a sales bill on a form: the user picks a party and products from filtered suggestion
''' lists, prices and taxes each product line, adds it to a grid, and saves the grid as one bill.
''' Load fills srch with product entries and unt with their units in the same order, and fills srch1
''' with parties and ll with each party's ledger value. Picking a product runs gtdata to fetch
''' prices, GST rate, cost and HSN, and any edit to quantity, price or GST reruns process to
''' recompute amount, tax and total. Button1 validates a line, appends it and keeps the running
''' totals namt, tamt and tgamt. Button4 writes the ledger entries, the sales header and one stock
''' row per grid line, then rebuilds the form and shows the invoice.
''' </summary>
Public Class trans_sales
    ''' <summary>
    ''' Indexed directly by party id and holding that party's ledger column. It starts with slots 0
    ''' to 500 and grows with ReDim Preserve whenever a loaded id is above its upper bound.
    ''' </summary>
    Dim ll(500) As Integer
    ''' <summary>
    ''' Product suggestions in the form "P&lt;id&gt; - &lt;name&gt;". Position k matches position k
    ''' of unt.
    ''' </summary>
    Dim srch As New List(Of String)
    ''' <summary>
    ''' Unit of each product, kept in step with srch so gtdata can read the unit at the index where
    ''' the product text matched.
    ''' </summary>
    Dim unt As New List(Of String)
    ''' <summary>
    ''' Party suggestions in the form "&lt;id&gt; - &lt;name&gt;". Val of such text gives the id, so
    ''' "12 - Name" yields 12.
    ''' </summary>
    Dim srch1 As New List(Of String)
    ''' <summary>
    ''' Cost of the last product looked up by gtdata. Button1 refuses any price below it. If the
    ''' lookup finds no row, it keeps the previous product's value.
    ''' </summary>
    Dim acost As Double
    Dim hsn As String
    Dim ledger As Integer
    Private Sub product_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles product.TextChanged
        ' Case-insensitive substring filter. Empty text matches every entry, because Contains with
        ' an empty string is true.
        lst.Visible = True
        lst.Items.Clear()
        For Each b As String In srch
            If b.ToLower.Contains(product.Text.ToLower) Then
                lst.Items.Add(b)
            End If
        Next
        On Error Resume Next
        ' Preselects the first match so that Enter takes it. On an empty list the assignment
        ' raises an error, and On Error Resume Next skips it.
        lst.SelectedIndex = 0
    End Sub
    Private Sub product_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles product.KeyUp
        ' Up wraps around. From the first item, or with nothing selected, it moves to the last
        ' item. On an empty list that index is -1, which leaves nothing selected.
        If e.KeyCode = Keys.Up Then
            If lst.SelectedIndex < 1 Then
                lst.SelectedIndex = lst.Items.Count - 1
            Else
                lst.SelectedIndex = lst.SelectedIndex - 1
            End If
        End If
        ' Down acts only when there are items, and it wraps from the last item back to index 0.
        If e.KeyCode = Keys.Down And lst.Items.Count > 0 Then
            If lst.SelectedIndex = lst.Items.Count - 1 Then
                lst.SelectedIndex = 0
            Else
                lst.SelectedIndex = lst.SelectedIndex + 1
            End If
        End If
        ' Enter copies the highlighted suggestion into product and looks it up. With nothing
        ' selected it does nothing.
        If e.KeyCode = Keys.Enter Then
            If lst.SelectedIndex < 0 Then Exit Sub
            product.Text = lst.SelectedItem.ToString
            lst.Visible = False
            gtdata()
        End If
    End Sub
    Private Sub product_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles product.Leave
        On Error Resume Next
        ' Hides the list only when focus went somewhere other than the list, so a click on an item
        ' still reaches lst.
        If Me.ActiveControl.Name <> lst.Name Then
            lst.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Double-click takes the same path as Enter in product_KeyUp.
    ''' </summary>
    Private Sub lst_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst.DoubleClick
        If lst.SelectedIndex < 0 Then Exit Sub
        product.Text = lst.SelectedItem.ToString
        lst.Visible = False
        gtdata()
    End Sub
    Private Sub lst_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lst.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If lst.SelectedIndex < 0 Then Exit Sub
            product.Text = lst.SelectedItem.ToString
            lst.Visible = False
            gtdata()
        End If
    End Sub
    Private Sub lst_LostFocus(sender As Object, e As EventArgs) Handles lst.Leave
        On Error Resume Next
        lst.Visible = False
    End Sub
    ''' <summary>
    ''' Fills unit, price, gst, acost and hsn for the chosen product. The fields it sets fire their
    ''' TextChanged handlers, which in turn run process.
    ''' </summary>
    Private Sub gtdata()
        ' Price is blanked first so that the zero test further down can fall back to the product's
        ' list price when the party has no earlier sale.
        price.Text = ""
        ' A party is required first. Text with no leading digits gives 0, so the product is
        ' cleared and focus returns to party.
        If Val(party.Text) = 0 Then
            product.Text = ""
            MsgBox("Select the Party!")
            party.Focus()
            Exit Sub
        End If

        ' Needs an exact match with a suggestion. Typed text that matches nothing leaves unit
        ' unchanged.
        For o As Integer = 0 To srch.Count - 1
            If srch(o) = product.Text Then
                unit.Text = unt(o)
                Exit For
            End If
        Next
        ' Only entries starting with "P" are looked up. Replace with a count of 1 strips that
        ' first P, so "P12 - Name" gives Val 12.
        If Chr(Asc(product.Text)) = "P" Then
            ' Reads the price from this party's earlier sales of the product, with the newest bill
            ' number first in the ordering.
            md.sql = "Select stock_trans.price from stock_trans inner join sales on stock_trans.bno=sales.id  where sales.party=" & Val(party.Text) & " and stock_trans.prod=" & Val(Replace(product.Text, "P", "", 1, 1, CompareMethod.Binary)) & " order by bno desc"
            price.Text = Val(md.ec & "DSG")
            md.sql = "select price,gst,acost,hsn from products where id=" & Val(Replace(product.Text, "P", "", 1, 1, CompareMethod.Binary))
            md.r()
            ' For each products row it takes the GST rate, cost and HSN. It uses the list price
            ' only when the earlier-sale lookup gave 0.
            While md.rs.Read
                gst.Text = md.rs(1)
                acost = md.rs(2)
                hsn = md.rs(3)
                If Val(price.Text) = 0 Then price.Text = md.rs(0)
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same case-insensitive filter as product_TextChanged, applied to parties.
    ''' </summary>
    Private Sub party_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles party.TextChanged
        plst.Visible = True
        plst.Items.Clear()
        For Each b As String In srch1
            If b.ToLower.Contains(party.Text.ToLower) Then
                plst.Items.Add(b)
            End If
        Next
        On Error Resume Next
        plst.SelectedIndex = 0
    End Sub
    Private Sub party_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles party.KeyUp
        If e.KeyCode = Keys.Up Then
            If plst.SelectedIndex < 1 Then
                plst.SelectedIndex = plst.Items.Count - 1
            Else
                plst.SelectedIndex = plst.SelectedIndex - 1
            End If
        End If
        If e.KeyCode = Keys.Down And plst.Items.Count > 0 Then
            If plst.SelectedIndex = plst.Items.Count - 1 Then
                plst.SelectedIndex = 0
            Else
                plst.SelectedIndex = plst.SelectedIndex + 1
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If plst.SelectedIndex < 0 Then Exit Sub
            party.Text = plst.SelectedItem.ToString
            plst.Visible = False
            ' Choosing a party recomputes the line from the fields already filled in.
            process()
        End If
    End Sub
    Private Sub party_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles party.Leave
        On Error Resume Next
        ' Leaving party for any control other than plst also hides the list and recomputes.
        If Me.ActiveControl.Name <> plst.Name Then
            plst.Visible = False
            process()
        End If
    End Sub
    Private Sub plst_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plst.DoubleClick
        If plst.SelectedIndex < 0 Then Exit Sub
        party.Text = plst.SelectedItem.ToString
        plst.Visible = False
        process()
    End Sub
    Private Sub plst_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles plst.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If plst.SelectedIndex < 0 Then Exit Sub
            party.Text = plst.SelectedItem.ToString
            plst.Visible = False
            process()
        End If
    End Sub
    Private Sub plst_LostFocus(sender As Object, e As EventArgs) Handles plst.Leave
        On Error Resume Next
        plst.Visible = False
    End Sub
    ''' <summary>
    ''' Leaves amt, agst and tot as they were unless both price and qty are nonzero. For example,
    ''' qty 3, price 50 and GST 18 give amt 150, agst 27 and tot 177.
    ''' </summary>
    Private Sub process()
        If Val(price.Text) = 0 Then Exit Sub
        If Val(qty.Text) = 0 Then Exit Sub
        amt.Text = Val(qty.Text) * Val(price.Text)
        ' Tax is rounded to 2 decimals before it is added into the total.
        agst.Text = Math.Round((Val(amt.Text) * Val(gst.Text) / 100), 2)
        tot.Text = Val(amt.Text) + Val(agst.Text)
    End Sub
    ''' <summary>
    ''' The lists are cleared first so that running this again after a save, from Button4, does not
    ''' duplicate entries.
    ''' </summary>
    Private Sub trans_sales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        srch.Clear()
        unt.Clear()
        md.sql = "Select id,product,unit from products"
        md.r()
        While md.rs.Read()
            ' The "P" prefix marks product entries. gtdata and Button1 rely on it.
            srch.Add("P" & md.rs(0) & " - " & md.rs(1))
            unt.Add(md.rs(2))
        End While
        srch1.Clear()
        md.sql = "Select id,party,ledger from party"
        md.r()
        While md.rs.Read()
            srch1.Add(md.rs(0) & " - " & md.rs(1))
            ' Grows ll so that the party id can be used directly as its index.
            If md.rs(0) > UBound(ll) Then ReDim Preserve ll(md.rs(0))
            ll(md.rs(0)) = md.rs(2)
        End While

    End Sub
    ''' <summary>
    ''' Reloads only the product lists, for example after products are edited in master_products.
    ''' Parties are left untouched.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        srch.Clear()
        unt.Clear()
        md.sql = "Select id,product,unit from products"
        md.r()
        While md.rs.Read()
            srch.Add("P" & md.rs(0) & " - " & md.rs(1))
            unt.Add(md.rs(2))
        End While
    End Sub
    ''' <summary>
    ''' Each of these handlers keeps amount, tax and total in step with the field being edited.
    ''' </summary>
    Private Sub qty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qty.TextChanged
        process()
    End Sub
    Private Sub price_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles price.TextChanged
        process()
    End Sub
    Private Sub gst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gst.TextChanged
        process()
    End Sub

    ''' <summary>
    ''' Checks party, product code, quantity, amount, GST and cost in that order, then appends a
    ''' grid line. It stops at the first failure.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Val(party.Text) = 0 Then
            MsgBox("Select the Party!")
            party.Focus()
            Exit Sub
        End If
        ' The first character must be P or G, and the part after it must give a nonzero number, as
        ' "P12 - Name" gives 12.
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
        ' A zero amount means process never ran, which happens when price is missing or zero.
        If Val(amt.Text) = 0 Then
            MsgBox("Enter the Valid Price!")
            price.Focus()
            Exit Sub
        End If

        If Val(gst.Text) = 0 Then
            If MsgBox("Do you want to continue with 0 GST?", vbYesNo) = vbNo Then Exit Sub
        End If
        ' A price below cost is rejected and cleared. The clear reruns process, which exits on the
        ' zero price.
        If Val(price.Text) < acost Then
            MsgBox("Check the price!")
            price.Text = ""
            Exit Sub
        End If
        For index As Integer = 0 To grd.Rows.Count - 1
            ' The line key is the first letter plus the numeric id, so "P12 - Name" becomes "P12".
            ' A product already in the grid is refused.
            If grd.Rows.Item(index).Cells(0).Value = Chr(Asc(product.Text)) & Val(Replace(product.Text, Chr(Asc(product.Text)), "", 1, 1, CompareMethod.Binary)) Then
                MsgBox("Product exists!")
                Exit Sub
            End If
        Next
        Dim i As Integer = grd.Rows.Add()
        grd.Rows(i).Cells(0).Value = Chr(Asc(product.Text)) & Val(Replace(product.Text, Chr(Asc(product.Text)), "", 1, 1, CompareMethod.Binary))
        ' Removing "P12 - " from the text leaves just the name.
        grd.Rows(i).Cells(1).Value = Replace(product.Text, grd.Rows(i).Cells(0).Value & " - ", "", 1, -1, CompareMethod.Binary)
        grd.Rows(i).Cells(2).Value = Val(qty.Text)
        grd.Rows(i).Cells(3).Value = unit.Text
        grd.Rows(i).Cells(4).Value = Val(price.Text)
        grd.Rows(i).Cells(5).Value = Val(amt.Text)
        grd.Rows(i).Cells(6).Value = Val(gst.Text)
        grd.Rows(i).Cells(7).Value = Val(agst.Text)
        grd.Rows(i).Cells(8).Value = Val(tot.Text)
        ' namt sums line totals, tamt sums pre-tax amounts and tgamt sums tax. grd_CellDoubleClick
        ' subtracts the same cells.
        namt.Text = Val(namt.Text) + Val(tot.Text)
        tamt.Text = Val(amt.Text) + Val(tamt.Text)
        tgamt.Text = Val(tgamt.Text) + Val(agst.Text)
        ' Each clear of qty, price or gst fires process, which exits on zero.
        qty.Text = ""
        price.Text = ""
        gst.Text = ""
        tot.Text = ""
        amt.Text = ""
        agst.Text = ""
        product.Text = ""
        ' Clearing TextBox1 fires its handler. With gst blank, that handler leaves price showing
        ' 0.
        TextBox1.Text = ""
        product.Focus()

    End Sub

    Private Sub grd_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub grd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellDoubleClick

        ' A row whose id cell gives 0 after stripping P, and also after stripping G, is left
        ' alone.
        If Val(Replace(grd.CurrentRow.Cells(0).Value, "P", "", 1, -1, CompareMethod.Binary)) = 0 And Val(Replace(grd.CurrentRow.Cells(0).Value, "G", "", 1, -1, CompareMethod.Binary)) = 0 Then Exit Sub
        If MsgBox("Do you want to delete the " & grd.CurrentRow.Cells(1).Value & " ?", vbYesNo) = vbNo Then Exit Sub
        ' Reverses exactly what Button1 added to the three totals before removing the row.
        namt.Text = Val(namt.Text) - Val(grd.CurrentRow.Cells(8).Value)
        tamt.Text = Val(tamt.Text) - Val(grd.CurrentRow.Cells(5).Value)
        tgamt.Text = Val(tgamt.Text) - Val(grd.CurrentRow.Cells(7).Value)
        grd.Rows.Remove(grd.CurrentRow)
    End Sub

    ''' <summary>
    ''' Requires a party and a nonzero bill total before posting anything.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Val(party.Text) = 0 Then
            MsgBox("Select the Party!")
            party.Focus()
            Exit Sub
        End If
        If Val(namt.Text) = 0 Then
            MsgBox("Select the Products!")
            product.Focus()
            Exit Sub
        End If
        ' ll holds an index for each party id loaded.
        ledger = ll(Val(party.Text))
        ' The bill number and the ledger entry number are each one more than the current maximum.
        ' Every trans row of this bill shares trno.
        md.sql = "Select max(id) from sales"
        Dim maxbno As Integer = Val(md.ec & "DSG") + 1
        md.sql = "Select max(id) from trans"
        Dim trno As Integer = Val(md.ec & "dsg") + 1

        ' Debits the party's ledger with the tax-inclusive total namt.
        md.sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid,yy) values(" & trno & "," & ledger & ",'" & Format(Now(), "yyyy-MM-dd") & "'," & Val(namt.Text) & ",0" & ",'To Sales of Bill No : " & maxbno & "',5," & md.uid & ",0)"
        md.EXEC()
        ' Credits the sales account with the pre-tax total tamt. The "12 - " prefix is removed
        ' from the party text, and single quotes are doubled to fit inside the SQL literal.
        md.sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid,yy) values(" & trno & "," & md.a_sale & ",'" & Format(Now(), "yyyy-MM-dd") & "'," & Val(tamt.Text) & ",0" & ",'By Sales of Bill No : " & maxbno & " Party : " & Replace(Replace(party.Text, Val(party.Text) & " - ", "", 1, -1, CompareMethod.Binary), "'", "''") & "',5," & md.uid & ",0)"
        md.EXEC()
        If igst.Checked = False Then
            If Val(tgamt.Text) > 0 Then
                ' CGST and SGST each get half of the bill's GST. For example, 27 becomes 13.5 and
                ' 13.5. SGST takes what CGST's rounded half leaves, so 0.05 becomes 0.02 and 0.03.
                md.sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid,yy) values(" & trno & "," & md.a_cgst & ",'" & Format(Now(), "yyyy-MM-dd") & "'," & Math.Round(Val(tgamt.Text) / 2, 2) & ",0" & ",'By GST of Bill No : " & maxbno & "',5," & md.uid & ",0)"
                md.EXEC()
                md.sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid,yy) values(" & trno & "," & md.a_sgst & ",'" & Format(Now(), "yyyy-MM-dd") & "'," & Val(tgamt.Text) - Math.Round(Val(tgamt.Text) / 2, 2) & ",0" & ",'By GST of Bill No : " & maxbno & "',5," & md.uid & ",0)"
                md.EXEC()
            End If
        Else
            ' For IGST the whole tax goes to a single account. Either way, the credits add up to
            ' namt, for example 150 + 27 = 177.
            If Val(tgamt.Text) > 0 Then
                md.sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid,yy) values(" & trno & "," & md.a_igst & ",'" & Format(Now(), "yyyy-MM-dd") & "'," & Val(tgamt.Text) & ",0" & ",'By GST of Bill No : " & maxbno & "',5," & md.uid & ",0)"
                md.EXEC()
            End If
        End If
        ' An empty destination is stored as "-".
        If dest.Text = "" Then dest.Text = "-"
        ' igst.Checked is concatenated as True or False text.
        md.sql = "Insert into sales(id,party,amt,trans,dest,dt,uid,gst,igst) values(" & maxbno & "," & Val(party.Text) & "," & Val(namt.Text) & "," & trno & ",'" & Replace(dest.Text, "'", "''") & "','" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "'," & md.uid & "," & Val(tgamt.Text) & "," & igst.Checked & ")"
        md.EXEC()
        ' One stock_trans id is computed once and shared by every line of the bill. The lines are
        ' told apart by ord, the grid row index.
        md.sql = "Select max(id) from stock_trans"
        trno = Val(md.ec & "DSG") + 1
        For index As Integer = 0 To grd.Rows.Count - 1
            If igst.Checked = False Then
                ' Here the columns receive GST rates, not amounts. Rate 18 is split into 9 for
                ' cgst and 9 for sgst, with igst set to 0. The IGST branch below stores the full
                ' rate in igst and 0 in both halves.
                md.sql = "Insert into stock_trans(id,prod,outward,typ,dt,bno,price,gst,cgst,sgst,ord,igst) values(" & trno & "," & Val(Replace(grd.Rows(index).Cells("gid").Value, "P", "", 1, -1, CompareMethod.Binary)) & "," & Val(grd.Rows(index).Cells("gqty").Value) & ",2,'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "'," & maxbno & "," & Val(grd.Rows(index).Cells("gprice").Value) & "," & Val(grd.Rows(index).Cells("ggst").Value) & "," & Math.Round(Val(grd.Rows(index).Cells("ggst").Value) / 2, 2) & "," & Math.Round(Val(grd.Rows(index).Cells("ggst").Value) / 2, 2) & "," & index & ",0)"
            Else
                md.sql = "Insert into stock_trans(id,prod,outward,typ,dt,bno,price,gst,cgst,sgst,ord,igst) values(" & trno & "," & Val(Replace(grd.Rows(index).Cells("gid").Value, "P", "", 1, -1, CompareMethod.Binary)) & "," & Val(grd.Rows(index).Cells("gqty").Value) & ",2,'" & Format(Now(), "yyyy-MM-dd HH:mm:ss") & "'," & maxbno & "," & Val(grd.Rows(index).Cells("gprice").Value) & "," & Val(grd.Rows(index).Cells("ggst").Value) & ",0,0," & index & "," & Val(grd.Rows(index).Cells("ggst").Value) & ")"
            End If
            md.EXEC()
        Next
        ' Closing and then showing rpt_invoice again opens it fresh under frm_main before the bill
        ' number is placed in frm.Text.
        rpt_invoice.Close()
        rpt_invoice.MdiParent = frm_main
        rpt_invoice.Show()
        rpt_invoice.frm.Text = maxbno
        ' The form is rebuilt from scratch for the next bill, and Load refills the search lists.
        ' The bill number is handed to rpt_invoice through frm.Text before its Button1_Click is
        ' run. The old controls are disposed, not only removed, so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Controls.Clear()
        InitializeComponent()
        trans_sales_Load(e, e)
        BringToFront()

        rpt_invoice.BringToFront()
        rpt_invoice.Button1_Click(e, e)

    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        srch1.Clear()
        md.sql = "Select id,party,ledger from party"
        md.r()
        While md.rs.Read()
            srch1.Add(md.rs(0) & " - " & md.rs(1))
            If md.rs(0) > UBound(ll) Then ReDim Preserve ll(md.rs(0))
            ll(md.rs(0)) = md.rs(2)
        End While
    End Sub
    Private Sub product_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles product.Enter, product.Click
        ' Selects the whole text so that typing replaces it, then shows the suggestions filtered
        ' by that text.
        SendKeys.Send("{home}+{end}")
        product_TextChanged(e, e)
    End Sub
    Private Sub party_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles party.Enter, party.Click
        SendKeys.Send("{home}+{end}")
        party_TextChanged(e, e)
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Roles numbered below 3 may open the product master. Any other role gets a message
        ' instead.
        If md.role < 3 Then
            master_products.MdiParent = frm_main
            master_products.Show()
            master_products.BringToFront()
        Else
            MsgBox("You dont have Privillages to access!")
        End If
    End Sub
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        If md.role < 3 Then
            master_party.MdiParent = frm_main
            master_party.Show()
            master_party.BringToFront()
        Else
            MsgBox("You dont have Privillages to access!")
        End If
    End Sub

    ''' <summary>
    ''' On close, hands control back to frm_main through ctrlpanl.
    ''' </summary>
    Private Sub trans_sales_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        frm_main.ctrlpanl()
    End Sub

    ''' <summary>
    ''' Reads the sale dates of party pp into lsd. Ids below 2 return at once.
    ''' </summary>
    Private Sub gtsales(ByVal pp As Integer)
        Dim lsd(50) As Date
        If pp < 2 Then Exit Sub
        md.sql = "Select dt from sales where party=" & pp
        md.r()
        Dim i As Integer
        While md.rs.Read
            lsd(i) = md.rs(0)
        End While

    End Sub
    Private Sub price_Click(sender As Object, e As EventArgs) Handles price.Click

    End Sub

    Private Sub tot_TextChanged(sender As Object, e As EventArgs) Handles tot.TextChanged

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' TextBox1 takes a GST-inclusive price and works back to the base price. For example, 118
        ' at 18 percent gives 118 × 100 / 118 = 100. Setting price then reruns process.
        price.Text = Math.Round(((Val(TextBox1.Text) * 100) / (Val(gst.Text) + 100)), 2)
    End Sub
End Class
