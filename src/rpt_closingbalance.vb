''' <summary>
''' Lists each ledger's net balance up to the picked date, ordered by group, with debit and credit
''' totals. Button1 builds the query from dt, calls r() and reads rs into grd, then appends a total
''' row; Load presets dt to now, Resize stretches grd, Closed calls frm_main.ctrlpanl.
''' </summary>
Public Class rpt_closingbalance

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim i As Integer
        grd.Rows.Clear()
        ' Index 0 sums the shown DR column and index 1 the shown CR column.
        Dim previous(2) As Double
        sql = "Select ledger.id as ID,grp.grp,ledger.ledger as Ledger,sum(trans.dr)-sum(trans.cr) as DR,sum(trans.cr)-sum(trans.dr) as CR from ((ledger) left join trans on ledger.id=trans.ledger) left join grp on ledger.grp=grp.id where trans.dt<=#" + Format(Me.dt.Value, "dd-MMM-yyyy") + "#  group by ledger.id,ledger.ledger,grp.id,grp.grp order by  grp.id, ledger.id"
        r()
        While rs.Read
            i = grd.Rows.Add()
            For k As Int32 = 0 To rs.FieldCount - 1
                If k < 3 Then
                    grd.Rows(i).Cells(k).Value = rs.Item(k)
                End If
                ' DR and CR are the same net with opposite signs, so only the positive one is
                ' shown: dr 500 and cr 200 give DR 300, CR -300.
                If k > 2 AndAlso Val(rs.Item(k)) > 0 Then
                    grd.Rows(i).Cells(k).Value = rs.Item(k)
                    ' k-3 maps column 3 to index 0 and column 4 to index 1.
                    previous(k - 3) += rs.Item(k)
                End If
            Next
        End While

        i = grd.Rows.Add()
        grd.Rows(i).Cells(2).Value = "Total"
        grd.Rows(i).Cells(4).Value = previous(1)
        grd.Rows(i).Cells(3).Value = previous(0)
    End Sub

    Private Sub rpt_closingbalance_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.dt.Value = Now()
    End Sub

    Private Sub rpt_closingbalance_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.grd.Height = Me.Height - Me.grd.Top - 20
    End Sub

    Private Sub rpt_closingbalance_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
