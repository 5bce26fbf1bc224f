' Collects the data for an e-way bill from a sale's bill number. The button fetches the buyer's
' GSTIN, name and address, then fills the grid with line values totalled per HSN code and tax
' rates. Each query is placed in the shared sql string before r() is called, and its rows are then
' read from rs. An embedded browser loads a fixed page when the form loads and again on each
' resize.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Public Class rpt_ewaybill
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Val gives 0 for blank or non-numeric text, so such input stops here before any query
        ' runs.
        If (Val(bno.Text) = 0) Then
            MsgBox("Enter the Bill Number!") : bno.Focus() : Exit Sub
        End If
        sql = "Select party.gsttin,party.party,party.addr from party inner join sales on party.id=sales.party where sales.id=" & Val(bno.Text)
        r()
        ' A bill with no sale leaves the party fields empty.
        gsttin.Text = "" : party.Text = "" : address.Text = ""
        ' If several rows come back, the last row's values remain, and appending "" turns a
        ' database null into an empty string.
        While rs.Read
            gsttin.Text = rs(0) & ""
            party.Text = rs(1) & ""
            address.Text = rs(2) & ""
        End While
        ' Grouping by HSN and all three rates gives separate rows for one HSN sold at different
        ' rates, with Amount summing outward quantity times price.
        sql = "Select products.hsn as HSN,sum(stock_trans.outward*stock_trans.price) as Amount,stock_trans.cgst as CGST,stock_trans.sgst as SGST,stock_trans.igst as IGST from stock_trans inner join products on stock_trans.prod=products.id where stock_trans.bno=" & Val(bno.Text) & " and stock_trans.typ=2  group by products.hsn,stock_trans.cgst,stock_trans.sgst,stock_trans.igst"
        r()
        Dim dt As New DataTable
        dt.Load(rs)
        grd.DataSource = dt

    End Sub

    Private Sub rpt_ewaybill_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        wb.Navigate("https://www.google.com/")
    End Sub

    Private Sub rpt_ewaybill_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        wb.Width = Me.Width - wb.Left - 10
        wb.Height = Me.Height - wb.Top - 10
        wb.Navigate("https://www.google.com/")
    End Sub

    Private Sub bno_TextChanged(sender As Object, e As EventArgs) Handles bno.TextChanged

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

    Private Sub gsttin_TextChanged(sender As Object, e As EventArgs) Handles gsttin.TextChanged

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub grd_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub party_TextChanged(sender As Object, e As EventArgs) Handles party.TextChanged

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub address_TextChanged(sender As Object, e As EventArgs) Handles address.TextChanged

    End Sub

    Private Sub rpt_ewaybill_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
