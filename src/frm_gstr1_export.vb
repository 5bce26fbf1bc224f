' Builds a GSTR1 B2B export for the month chosen in dt. Button1 runs two queries filtered on the
' year and month of dt.Value. The first fills grd with one row per sale. The second fills grd1
' and, in the same pass, streams those rows as nested JSON into jason.json under the user's local
' app-data folder. Button2 only copies that file to a path the user picks, so Button1 must run
' first.
Imports System.Math
Public Class frm_gstr1_export
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        sql = " SELECT Party.gsttin,Party.party,Sales.dt,Sales.id,Sales.amt,  Sales.gst, Sales.igst  FROM   Party Party INNER JOIN Sales Sales ON Party.id=Sales.party where year(sales.dt)=" & dt.Value.Year & " and month(sales.dt)=" & dt.Value.Month & " order by party.party"
        r()
        grd.Rows.Clear()
        While rs.Read
            Dim r As Integer = grd.Rows.Add
            grd.Rows(r).Cells("gstin").Value = rs(0)
            grd.Rows(r).Cells("party").Value = rs(1)
            grd.Rows(r).Cells("ddt").Value = Format(rs(2), "dd-MM-yyyy")
            grd.Rows(r).Cells("invno").Value = rs(3)
            ' Taxable value is the sale amount less its GST, e.g. amt 1180 with gst 180 gives
            ' 1000.
            grd.Rows(r).Cells("amt").Value = rs(4) - rs(5)
            ' When the igst column is true the whole GST goes to IGST; otherwise it is split
            ' evenly, so 180 becomes 90 CGST and 90 SGST.
            If rs(6) = True Then
                grd.Rows(r).Cells("igst").Value = rs(5)
            Else
                grd.Rows(r).Cells("cgst").Value = rs(5) / 2
                grd.Rows(r).Cells("sgst").Value = rs(5) / 2
            End If
            grd.Rows(r).Cells("total").Value = rs(4)
        End While
        ' Grouping by the three rate columns gives one row per invoice and rate combination, with
        ' column 4 the summed price times outward quantity. Because of the left join, an invoice
        ' with no stock_trans rows still appears, with null rates.
        sql = "SELECT Party.gsttin,Party.party,Sales.dt,Sales.id,sum(stock_trans.price*stock_trans.outward),stock_trans.sgst,stock_trans.cgst,stock_trans.igst,Sales.amt  FROM   ((sales inner JOIN Party ON Party.id=Sales.party) left join stock_trans on stock_trans.bno=sales.id) where year(sales.dt)=" & dt.Value.Year & " and month(sales.dt)=" & dt.Value.Month & " Group by  Party.gsttin,Party.party,Sales.dt,Sales.id,stock_trans.sgst,stock_trans.cgst,stock_trans.igst,sales.amt"
        r()
        grd1.Rows.Clear()
        ' These trackers drive the JSON nesting. Starting from an empty GSTIN and invoice 0 makes
        ' the first row open both a ctin block and an invoice block.
        Dim prevgstin As String = ""
        Dim previnv As Integer = 0
        Dim invopen As Boolean = False
        Dim ctinopen As Boolean = False
        Dim writer As System.IO.StreamWriter
        ' False truncates any earlier file instead of appending to it.
        writer = My.Computer.FileSystem.OpenTextFileWriter(Application.LocalUserAppDataPath & "\jason.json", False)

        While rs.Read
            Dim c As Integer = grd1.Rows.Add
            ' The header and the opening of the b2b array are written only for the first grid row.
            ' The array stays open until the closing write after the loop.
            If c = 0 Then writer.WriteLine("{" & Chr(34) & "gstin" & Chr(34) & ":" & Chr(34) & ccgstin & Chr(34) & "," & Chr(34) & "fp" & Chr(34) & ":" & Chr(34) & Format(dt.Value, "MMyyyy") & Chr(34) & "," & Chr(34) & "version" & Chr(34) & ":" & Chr(34) & "GST2.3.0" & Chr(34) & "," & Chr(34) & "hash" & Chr(34) & ":" & Chr(34) & "hash" & Chr(34) & "," & Chr(34) & "b2b" & Chr(34) & ":" & "[")
            ' Rows for one GSTIN must arrive consecutively to form a single ctin block; a GSTIN
            ' that reappears later opens another block.
            If prevgstin <> rs(0) Then
                ' Closes the open items array, the invoice, the inv array and the ctin object. It
                ' also clears invopen so the next invoice does not emit its own closing.
                If ctinopen = True Then writer.WriteLine("]}]},") : invopen = False
                'beginning of party
                writer.WriteLine("{" & Chr(34) & "ctin" & Chr(34) & ":" & Chr(34) & rs(0) & "" & Chr(34) & "," & Chr(34) & "inv" & Chr(34) & ":[")
                ctinopen = True
            End If
            prevgstin = rs(0)
            ' A changed invoice number closes the previous invoice's items array and object before
            ' the new one opens.
            If previnv <> rs(3) Then
                If invopen = True Then writer.WriteLine("]},")
                ' The GSTIN's first two digits are the state code, so a GSTIN starting 07 gives pos 07.
                writer.WriteLine("{" & Chr(34) & "inum" & Chr(34) & ":" & Chr(34) & rs(3) & "" & Chr(34) & "," & Chr(34) & "idt" & Chr(34) & ":" & Chr(34) & "" & Format(rs(2), "dd-MM-yyyy") & "" & Chr(34) & "," & Chr(34) & "val" & Chr(34) & ":" & rs(8) & "," & Chr(34) & "pos" & Chr(34) & ":" & Chr(34) & "" & Mid(rs(0), 1, 2) & "" & Chr(34) & "," & Chr(34) & "rchrg" & Chr(34) & ":" & Chr(34) & "N" & Chr(34) & "," & Chr(34) & "inv_typ" & Chr(34) & ":" & Chr(34) & "R" & Chr(34) & "," & Chr(34) & "itms" & Chr(34) & ":" & "[")
                ' Appending text before Val makes a null rate (an empty string) read as 0, while
                ' Val still parses the leading number. The item num joins the summed rate with
                ' "01", so rates 9 and 9 give rt 18 and num 1801.
                writer.WriteLine("{" & Chr(34) & "num" & Chr(34) & ":" & (Val(rs(5) & "dsg") + Val(rs(6) & "dsg") + Val(rs(7) & "DSG")) & "01" & "," & Chr(34) & "itm_det" & Chr(34) & ":" & "{" & Chr(34) & "txval" & Chr(34) & ":" & rs(4) & "," & Chr(34) & "rt" & Chr(34) & ":" & (Val(rs(5) & "dsg") + Val(rs(6) & "dsg") + Val(rs(7) & "DSG")) & "," & Chr(34) & "camt" & Chr(34) & ":" & Math.Round((Val(rs(6) & "DSG") * rs(4)) / 100, 2) & "," & Chr(34) & "samt" & Chr(34) & ":" & Math.Round((Val(rs(5) & "DSG") * rs(4)) / 100, 2) & "," & Chr(34) & "iamt" & Chr(34) & ":" & Math.Round((Val(rs(7) & "DSG") * rs(4)) / 100, 2) & "," & Chr(34) & "csamt" & Chr(34) & ":" & "0" & "}" & "}")
                invopen = True
            Else
                ' Further rate rows of the same invoice are appended as extra items, each led by a
                ' comma.
                writer.WriteLine("," & "{" & Chr(34) & "num" & Chr(34) & ":" & (Val(rs(5) & "dsg") + Val(rs(6) & "dsg") + Val(rs(7) & "DSG")) & "01" & "," & Chr(34) & "itm_det" & Chr(34) & ":" & "{" & Chr(34) & "txval" & Chr(34) & ":" & rs(4) & "," & Chr(34) & "rt" & Chr(34) & ":" & (Val(rs(5) & "dsg") + Val(rs(6) & "dsg") + Val(rs(7) & "DSG")) & "," & Chr(34) & "camt" & Chr(34) & ":" & Math.Round((Val(rs(6) & "DSG") * rs(4)) / 100, 2) & "," & Chr(34) & "samt" & Chr(34) & ":" & Math.Round((Val(rs(5) & "DSG") * rs(4)) / 100, 2) & "," & Chr(34) & "iamt" & Chr(34) & ":" & Math.Round((Val(rs(7) & "DSG") * rs(4)) / 100, 2) & "," & Chr(34) & "csamt" & Chr(34) & ":" & "0" & "}" & "}")
            End If
            previnv = rs(3)
            With grd1.Rows(c)
                .Cells("gstin1").Value = rs(0)
                .Cells("party1").Value = rs(1)
                .Cells("dt1").Value = Format(rs(2), "dd-MM-yyyy")
                .Cells("invno1").Value = rs(3)
                .Cells("amt1").Value = rs(4)
                ' The combined rate is the sum of the SGST, CGST and IGST percentages; each tax
                ' amount below is that percentage of the taxable value, rounded to 2 places.
                .Cells("rt").Value = Val(rs(5) & "dsg") + Val(rs(6) & "dsg") + Val(rs(7) & "DSG")
                .Cells("igst1").Value = Math.Round((Val(rs(7) & "DSG") * rs(4)) / 100, 2)
                .Cells("cgst1").Value = Math.Round((Val(rs(6) & "DSG") * rs(4)) / 100, 2)
                .Cells("sgst1").Value = Math.Round((Val(rs(5) & "DSG") * rs(4)) / 100, 2)
                ' Row total is taxable value plus the three rounded tax amounts, e.g. 1000 at 9%
                ' CGST and 9% SGST gives 1180.
                .Cells("total1").Value = rs(4) + Val(Math.Round((Val(rs(7) & "DSG") * rs(4)) / 100, 2)) + Val(Math.Round((Val(rs(6) & "DSG") * rs(4)) / 100, 2)) + Val(Math.Round((Val(rs(5) & "DSG") * rs(4)) / 100, 2))
            End With
        End While

        ' Closes the last items array, invoice, inv array, ctin object, b2b array and root object.
        writer.WriteLine("]" & "}" & "]" & "}" & "]" & "}")
        writer.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' An empty grd is taken as the sign that Button1 has not run for a month.
        If grd.Rows.Count = 0 Then
            MsgBox("Select the Month and process to generate the Jason file!")
            Exit Sub
        Else

            Using Fbd As New SaveFileDialog
                Fbd.CheckPathExists = True
                Fbd.Filter = "GSTR1 JSON (*.json)|*.json"
                Fbd.RestoreDirectory = True
                ' Day, month and year are joined without padding, then followed by the company
                ' GSTIN in ccgstin.
                Fbd.FileName = "returns_" & Now.Day & Now.Month & Now.Year & "_R1_" & ccgstin
                If Fbd.ShowDialog() = DialogResult.OK Then
                    FileCopy(Application.LocalUserAppDataPath & "\jason.json", Fbd.FileName)
                End If
            End Using
        End If
    End Sub

End Class
