Public Class edt_sales
    ''' <summary>
    ''' The bill shown by Button1: its table (sales or purchase), id and trans id. fid is 0 until a
    ''' bill is found.
    ''' </summary>
    Dim ftyp As String, fid, ftr As Integer

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        fid = 0
        det.Text = ""
        If typ.SelectedIndex < 0 Then
            MsgBox("Select Sales or Purchase!")
            typ.Focus()
            Exit Sub
        End If
        If Val(bno.Text) = 0 Then
            MsgBox("Enter the Bill Number!")
            bno.Focus()
            Exit Sub
        End If
        ftyp = typ.Text
        sql = "Select " & ftyp & ".dt,party.party," & ftyp & ".amt," & ftyp & ".trans from " & ftyp & " left join party on " & ftyp & ".party=party.id where " & ftyp & ".id=?"
        r(Val(bno.Text))
        If Not rs.Read Then
            MsgBox("No " & ftyp & " entry with Number " & Val(bno.Text) & "!")
            bno.Focus()
            Exit Sub
        End If
        ' A cash sale has no party row.
        det.Text = "Date : " & Format(rs(0), "dd-MM-yyyy") & "    Party : " & If(IsDBNull(rs(1)), "Cash", rs(1)) & "    Amount : " & FormatNumber(rs(2), 2)
        fid = Val(bno.Text)
        ftr = rs(3)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If fid = 0 Then
            MsgBox("Show the entry to delete!")
            bno.Focus()
            Exit Sub
        End If
        If MsgBox("Do you want to delete the " & ftyp & " entry Number " & fid & "?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Removes what the bill's save posted: its trans rows and, for a sale, its stock lines.
        sql = "Delete from trans where id=?"
        EXEC(ftr)
        If ftyp = "Sales" Then
            sql = "Delete from stock_trans where bno=?"
            EXEC(fid)
        End If
        sql = "Delete from " & ftyp & " where id=?"
        EXEC(fid)
        MsgBox(ftyp & " entry Number " & fid & " deleted!")
        fid = 0
        det.Text = ""
        bno.Text = ""
    End Sub

    Private Sub edt_sales_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
