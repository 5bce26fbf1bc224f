''' <summary>
''' Lists purchases dated between two chosen days in a grid, showing each supplier's GSTIN, the
''' amount, each tax and their sum. Clicking the button runs the query and refills the grid. Both
''' date pickers start at today when the form loads.
''' </summary>
Public Class frm_GSTR2_Export
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The range includes both end days. Because of the left join, a purchase with no matching
        ' party row still appears, with an empty GSTIN.
        sql = "Select party.gsttin, purchase.dt,purchase.amt,purchase.cgst,purchase.sgst,purchase.igst from purchase left join party on purchase.party=party.id where purchase.dt<=#" + Format(tdt.Value, "dd-MMM-yyyy") + "# and dt>=#" + Format(fdt.Value, "dd-MMM-yyyy") + "#"
        r()
        ' The grid is cleared first, so clicking again replaces the rows instead of appending to
        ' them.
        grd.Rows.Clear()

        Dim ar As Integer
        While rs.Read
            ar = grd.Rows.Add
            grd.Rows(ar).Cells("gstin").Value = rs(0)
            grd.Rows(ar).Cells("dt").Value = Format(rs(1), "dd-MM-yyyy")
            grd.Rows(ar).Cells("amt").Value = rs(2)
            grd.Rows(ar).Cells("cgst").Value = rs(3)
            grd.Rows(ar).Cells("sgst").Value = rs(4)
            grd.Rows(ar).Cells("igst").Value = rs(5)
            ' For example, amt 1000, cgst 90, sgst 90 and igst 0 give a total of 1180.
            grd.Rows(ar).Cells("total").Value = rs(2) + rs(3) + rs(4) + rs(5)
        End While
    End Sub

    Private Sub grd_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub frm_GSTR2_Export_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fdt.Value = Now
        tdt.Value = Now
    End Sub

    Private Sub frm_GSTR2_Export_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
