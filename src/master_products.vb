''' <summary>
''' Maintains the products table through one form. Load fills the grid from a query ordered by
''' product name and also fills the help box. Double-clicking a grid row copies that row into the
''' entry fields, and Button2 validates the fields, then inserts a new row or updates the row whose
''' id is shown. After saving, the form disposes and recreates all its controls and calls Load
''' again, so the fields are emptied and the list is reread. The double-click handler reads cells by
''' position, so the grid's column order must match the select in Load.
''' </summary>
Public Class master_products
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Checks run in order and stop at the first failure, focusing the box at fault; only GST
        ' may be left at zero, and only after a yes/no confirmation.
        If product.Text = "" Then
            MsgBox("Enter the Product!")
            product.Focus()
            Exit Sub
        End If
        ' Val reads only the leading number, so "abc" or "0" fails here while "12.5x" passes as
        ' 12.5.
        If Val(price.Text) = 0 Then
            MsgBox("Enter the Product Price!")
            price.Focus()
            Exit Sub
        End If
        If Val(gst.Text) = 0 Then
            If MsgBox("Do you want to continue without GST ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                gst.Focus()
                Exit Sub
            End If
        End If
        If Val(acost.Text) = 0 Then
            MsgBox("Enter the Actual Cost!")
            acost.Focus()
            Exit Sub
        End If
        If typ.SelectedIndex < 0 Then
            MsgBox("Select the Product Type!")
            typ.Focus()
            Exit Sub
        End If
        If hsn.Text = "" Then
            MsgBox("Enter the HSN Code!")
            hsn.Focus()
            Exit Sub
        End If

        If unit.Text = "" Then
            MsgBox("Enter the Unit!")
            unit.Focus()
            Exit Sub
        End If
        ' A zero id means a new entry, since the id box is filled only by a grid double-click and
        ' is emptied by the rebuild after each save.
        If Val(id.Text) = 0 Then
            sql = "Select max(id) from products"
            ' Val keeps only the leading number of the combined string, so a result of "41" gives
            ' 41 + 1 = 42 and an empty result gives 0 + 1 = 1 as the new id.
            id.Text = Val(ec() & "DSG") + 1
            ' Single quotes in text fields are doubled so the text stays inside its SQL literal;
            ' numeric fields pass through Val and are written unquoted. The type is stored as the
            ' list index, and the descr column takes the wt box.
            sql = "Insert into products(id,product,gst,price,acost,typ,hsn,unit,descr) values(" & Val(id.Text) & ",'" & Replace(product.Text, "'", "''") & "'," & Val(gst.Text) & "," & Val(price.Text) & "," & Val(acost.Text) & "," & typ.SelectedIndex & ",'" & Replace(hsn.Text, "'", "''") & "','" & Replace(unit.Text, "'", "''") & "','" & Replace(wt.Text, "'", "''") & "')"
            EXEC()
        Else
            sql = "Update products set product='" & Replace(product.Text, "'", "''") & "',gst=" & Val(gst.Text) & ",price=" & Val(price.Text) & ",acost=" & Val(acost.Text) & ",typ=" & typ.SelectedIndex & ",hsn='" & Replace(hsn.Text, "'", "''") & "',unit='" & Replace(unit.Text, "'", "''") & "',descr='" & Replace(wt.Text, "'", "''") & "' where id=" & Val(id.Text)
            EXEC()
        End If
        strwrds(wt.Text, 4)
        ' Rebuilding every control empties all fields and the grid; Load does not fire again, so
        ' it is called by hand to refill the list.
        ' The old controls are disposed, not only removed, so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Me.Controls.Clear()
        InitializeComponent()
        ' Load ignores its sender, so e is passed for both arguments.
        master_products_Load(e, e)
        Me.BringToFront()
    End Sub
    Private Sub master_products_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call gthlp()
        sql = "Select id as ID,product as Product,price as Price,gst as GST,acost as Actual_Cost,typ as Typ,hsn as HSN_Code,unit as Unit,descr as Description from products order by product"
        r()
        Dim dt As New DataTable
        dt.Load(rs)
        grd.DataSource = dt
        ' Column 5 is typ, the raw type index; it is hidden from view but still read back by the
        ' double-click handler.
        grd.Columns(5).Visible = False
        grd.RowsDefaultCellStyle.BackColor = Color.Bisque
        grd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
    End Sub
    Private Sub grd_DataBindingComplete(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles grd.DataBindingComplete

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellDoubleClick

        ' With errors ignored, a cell that cannot be assigned, such as a null value, leaves that
        ' field unchanged and the remaining fields are still copied.
        On Error Resume Next
        ' Rows without a usable id, such as the grid's blank new row, are ignored.
        If Val(grd.Rows(grd.CurrentRow.Index).Cells(0).Value) = 0 Then
            Exit Sub
        End If
        id.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells(0).Value)
        product.Text = grd.Rows(grd.CurrentRow.Index).Cells(1).Value
        price.Text = grd.Rows(grd.CurrentRow.Index).Cells(2).Value
        gst.Text = grd.Rows(grd.CurrentRow.Index).Cells(3).Value
        acost.Text = grd.Rows(grd.CurrentRow.Index).Cells(4).Value
        ' Cell indexes follow the column order of the select in Load; reordering that select would
        ' fill the wrong boxes.
        typ.SelectedIndex = Val(grd.Rows(grd.CurrentRow.Index).Cells(5).Value)
        hsn.Text = grd.Rows(grd.CurrentRow.Index).Cells(6).Value
        unit.Text = grd.Rows(grd.CurrentRow.Index).Cells(7).Value
        wt.Text = grd.Rows(grd.CurrentRow.Index).Cells(8).Value

    End Sub
    Private Sub grd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub master_products_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The grid and help box stretch with the form, keeping a 50-pixel margin at the bottom
        ' and, for the help box, at the right.
        grd.Height = Me.Height - grd.Top - 50
        hlp.Height = Me.Height - hlp.Top - 50
        hlp.Width = Me.Width - hlp.Left - 50

    End Sub
    Private Sub gthlp()
        hlp.Rtf = "{\rtf1\fbidis\ansi\ansicpg1252\deff0\deflang16393{\fonttbl{\f0\froman\fprq2\fcharset0 Bookman Old Style;}{\f1\fnil\fcharset0 Verdana;}}" & vbCrLf & "\viewkind4\uc1\pard\ltrpar\sa200\sl276\slmult1\qj\f0\fs24 Product Master\par" & vbCrLf & "\fs22\tab Product Master is for creating the different products or services you provide or you deal. For every product its mandatory provide the HSN Code, in the same way for every service you need to provide the SAC code. Based on HSN code or SAC code the GST rates are decided. You can obtain the HSN code , SAC code and their GST percentage from the link provided below.\par" & vbCrLf & "\tab To create new product enter the product or service details like product name, price (selling price), GST (% @ which GST is charged), actual cost (Purchase price or price @ which you produce), type of product, HSN Code, its unit of measurement and description.\par" & vbCrLf & "\tab To edit the product, double click on the product to be edited in the list view at the bottom.\par" & vbCrLf & "\pard\ltrpar Note : Price can be changed at the time of sales and edited price will be maintained for that particular party.\f1\fs20\par" & vbCrLf & "}" & vbCrLf
    End Sub
    Private Sub hlp_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles hlp.TextChanged

    End Sub

    Private Sub hlp_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles hlp.SelectionChanged
        ' Resetting the selection length on every change stops any text in the help box from
        ' staying highlighted.
        hlp.SelectionLength = 0
    End Sub

    Private Sub master_products_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F1 Then
            If hlp.Visible = True Then
                hlp.Visible = False
            Else
                hlp.Visible = True
            End If
        End If
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' With no product name typed there is nothing to lose, so the form closes without asking.
        If product.Text = "" Then
            Me.Close()
            Exit Sub
        End If
        If MsgBox("Do you want to close the Product Master?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        Else
            Me.Close()
        End If
    End Sub

    Private Sub srch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles srch.TextChanged
        For i As Integer = 0 To grd.Rows.Count - 1
            ' InStr returns the match position or 0, and any nonzero value counts as true, so an
            ' empty search matches every row. Each match moves the current cell, so the last
            ' matching row ends up current.
            If InStr(grd.Rows(i).Cells(1).Value.ToString.ToLower, srch.Text.ToLower) Then
                grd.Rows(i).Selected = True
                grd.CurrentCell = grd.Rows(i).Cells(1)
            Else
                grd.Rows(i).Selected = False
            End If
        Next
    End Sub

    Private Sub srch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles srch.GotFocus
        srch.ForeColor = Color.Black
        ' "Search..." is placeholder text, shown in gray while the box is not focused and cleared
        ' when it is entered.
        If srch.Text = "Search..." Then srch.Text = ""
    End Sub

    Private Sub srch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles srch.Leave
        srch.ForeColor = Color.Gray
        If srch.Text = "" Then srch.Text = "Search..."
    End Sub

    Private Sub master_products_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Closing the form calls ctrlpanl on frm_main.
        frm_main.ctrlpanl()
    End Sub

End Class
