' Reads a GSTR2A JSON return picked by the user and lists each B2B invoice in grd, with taxable
' value and CGST, IGST and SGST summed over the invoice's items. After loading, gtcompare sets
' sql, calls r and walks rs to mark invoices that match a stored purchase. Double-clicking an
' unmarked row opens trans_purchase filled from that row. sql and rs are shared state that
' gtcompare and grd_CellDoubleClick reuse.
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Public Class frm_gstr2a


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Using opf As New OpenFileDialog
            opf.CheckFileExists = True
            opf.CheckPathExists = True
            opf.Filter = "GSTR2A JSON (*.json)|*.json"
            opf.RestoreDirectory = True
            ' The dialog result is ignored. Cancelling leaves FileName empty, so the Else branch
            ' shows the message.
            opf.ShowDialog()
            If opf.FileName <> "" Then
                fle.Text = opf.FileName
                Call gtData()
            Else
                MsgBox("Select valid JSON file for GSTR2A!")
            End If
        End Using
    End Sub


    Private Sub gtData()

        If fle.Text = "" Then
            Exit Sub
        End If

        ' Old rows are cleared so loading a second file does not mix its invoices with the first.
        grd.Rows.Clear()

        Dim jsonText As String = File.ReadAllText(fle.Text)

        Dim jsonResults As JObject = JObject.Parse(jsonText)

        Dim info1 As FileInfo = My.Computer.FileSystem.GetFileInfo(fle.Text)
        info.Text = "JSON Informatio FIle : " + fle.Text + "                      Size : " + CStr(info1.Length) + " bytes" + vbNewLine

        info.Text = info.Text + "GSTIN : " + jsonResults.SelectToken("gstin").ToString + "                  GSTR For Period : " + jsonResults.SelectToken("fp").ToString
        ' ''' Data for B2B transactions
        ' ''' and details of items


        ' A period with no B2B invoices has no b2b section.
        Dim jsonResults1 As JArray = JArray.Parse(If(jsonResults.SelectToken("b2b"), New JArray).ToString)
        ' Each b2b entry is one supplier (ctin) holding an inv array. The grid gets one row per
        ' invoice, not per supplier.
        For Each operation As JToken In jsonResults1

            Dim jsonResults1With2 As JArray = JArray.Parse(operation.SelectToken("inv").ToString)
            For Each operation2 As JToken In jsonResults1With2
                Dim rowids = grd.Rows.Add()
                grd.Rows(rowids).Cells("gstin").Value = operation.SelectToken("ctin").ToString
                grd.Rows(rowids).Cells("dt").Value = operation2.SelectToken("idt").ToString
                grd.Rows(rowids).Cells("invno").Value = operation2.SelectToken("inum").ToString
                grd.Rows(rowids).Cells("total").Value = operation2.SelectToken("val").ToString

                Dim jsonResults2 As JArray = JArray.Parse(operation2.SelectToken("itms").ToString)     ''' Product Details
                ' ''' Data for B2B transactions
                Console.WriteLine(operation2.SelectToken("inv_typ").ToString)
                Console.WriteLine(operation2.SelectToken("pos").ToString)
                Console.WriteLine(operation2.SelectToken("rchrg").ToString)

                ' Tax and value cells start as Nothing, which Val reads as 0, and each item adds
                ' to them. Two items with camt 9 and 4.5 give cgst 13.5.
                For Each operation3 As JToken In jsonResults2
                    Console.WriteLine(operation3.SelectToken("num").ToString)
                    ' From here on, a runtime error skips only the failing line. An item without
                    ' camt throws on ToString, and that line is skipped, so the running cgst is
                    ' left as it was.
                    On Error Resume Next
                    grd.Rows(rowids).Cells("cgst").Value = Val(grd.Rows(rowids).Cells("cgst").Value) + Val(operation3.SelectToken("itm_det").SelectToken("camt").ToString)
                    grd.Rows(rowids).Cells("igst").Value = Val(grd.Rows(rowids).Cells("igst").Value) + Val(operation3.SelectToken("itm_det").SelectToken("iamt").ToString)
                    grd.Rows(rowids).Cells("sgst").Value = Val(grd.Rows(rowids).Cells("sgst").Value) + Val(operation3.SelectToken("itm_det").SelectToken("samt").ToString)
                    Console.WriteLine(operation3.SelectToken("itm_det").SelectToken("rt").ToString)
                    grd.Rows(rowids).Cells("amt").Value = Val(grd.Rows(rowids).Cells("amt").Value) + Val(operation3.SelectToken("itm_det").SelectToken("txval").ToString)

                    Console.WriteLine(operation3.SelectToken("itm_det").SelectToken("csamt").ToString)
                Next
            Next
            Console.WriteLine(vbNewLine)
        Next

        Call gtcompare()
    End Sub

    Private Sub gtcompare()

        sql = "Select party.gsttin, purchase.dt,purchase.amt,purchase.cgst,purchase.sgst,purchase.igst from purchase left join party on purchase.party=party.id"
        r()
        ' Every purchase record is checked against every grid row. The cost grows with records
        ' times invoices.
        While rs.Read
            For Each row As DataGridViewRow In grd.Rows
                If row.IsNewRow Then Continue For
                ' The stored date is formatted as dd-MM-yyyy to equal the JSON idt text, and the
                ' GSTIN must match too.
                If row.Cells("dt").Value.ToString = Format(rs(1), "dd-MM-yyyy").ToString And row.Cells("gstin").Value.ToString = rs(0).ToString Then
                    ' Appending text makes a null or DBNull value read as 0 through Val, while
                    ' Val("12.5DSG") still gives 12.5. Only cgst and igst are compared, so sgst
                    ' and the taxable amount do not affect the match.
                    If Val(row.Cells("cgst").Value & "DSG") = Val(rs(3) & "DSG") And Val(row.Cells("igst").Value & "DSG") = Val(rs(5) & "DSG") Then
                        row.Cells("status").Value = "Purchase Found"
                    End If
                End If
            Next
        End While


    End Sub

    Private Sub frm_gstr2a_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub grd_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub grd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellDoubleClick
        ' Rows already marked "Purchase Found" are not offered again.
        If grd.Rows(grd.CurrentRow.Index).Cells("status").Value <> "" Then Exit Sub
        If MsgBox("Do you want to add this to sales?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        With trans_purchase
            .MdiParent = frm_main
            .Show()
            .BringToFront()
            ' Single quotes in the GSTIN are doubled so the value stays inside the SQL string
            ' literal.
            sql = "Select id,party from party where gsttin='" & Replace(CStr(grd.Rows(grd.CurrentRow.Index).Cells("gstin").Value), "'", "''") & "'"
            r()
            ' The party of an earlier row is cleared first.
            .party.Text = ""
            ' If several parties share the GSTIN, the last one read fills the box.
            While rs.Read
                .party.Text = rs(0) & " - " & rs(1)

            End While
            If .party.Text = "" Then

                .party.Text = "Create a new party with GSTIN " & grd.Rows(grd.CurrentRow.Index).Cells("gstin").Value
            End If
            ' The same Val pattern turns an empty grid cell into 0 in the purchase form.
            .tamt.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("amt").Value & "DGS")
            .cgst.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("cgst").Value & "DGS")
            .sgst.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("sgst").Value & "DGS")
            .igst.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("igst").Value & "DGS")
            ' A date that does not parse as dd-MM-yyyy leaves the form's date unchanged instead of
            ' raising an error.
            On Error Resume Next
            .dt.Value = Date.ParseExact(grd.Rows(grd.CurrentRow.Index).Cells("dt").Value, "dd-MM-yyyy", Globalization.CultureInfo.InvariantCulture)
        End With
    End Sub

    Private Sub frm_gstr2a_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' frm_main.ctrlpanl is called each time this form closes.
        frm_main.ctrlpanl()
    End Sub

    Private Sub fle_Click(sender As Object, e As EventArgs) Handles fle.Click

    End Sub
End Class
