''' <summary>
''' xUnit tests that drive the GST screens through the menus and buttons of the live forms. They
''' cover the GSTR-1 JSON export, matching an imported GSTR-2A file against purchases, the GSTR-2
''' purchase report, and listing and opening GSTR-3B copies. Each test runs its steps inside Run,
''' enters bills through the sales or purchase screens, and then checks grid cells, the written JSON
''' or files on disk. FileAnswer is set before any click that needs a file path.
''' </summary>
Public Class GstTests
    <Fact>
    Sub Gstr1ExportWritesTheMonthsPartySalesAsJson()
        Run(Sub()
                ' Three Wire at 100 with 18% tax gives taxable 300 and tax 54, split into 27 CGST
                ' and 27 SGST, for the bill total of 354 asserted below.
                Dim b = Sell(NewParty("Json Party", "32JSONP1234J1Z5"), {(NewProduct("Wire", 100, 18), 3.0)})
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
                ' With igst:=True, the 12% tax on 2 × 50 = 100 is 12, all of it IGST, so camt is
                ' asserted as 0.
                Dim i = Sell(NewParty("Json Far", "07JSONF1234J1Z5"), {(NewProduct("Cable", 50, 12), 2.0)}, igst:=True)
                Forms.rpt_invoice.Close()
                Forms.trans_sales.Close()
                ' A cash bill with no GSTIN; the checks below find the two party bills by ctin
                ' only.
                Sell("1 - Walk-in", {(NewProduct("Tape", 20, 18), 1.0)}, cash:=True)
                Forms.trans_Sales_Cash.Close()
                ' The three bills moved to a month below 10.
                sql = "Update sales set dt='2025-09-15 10:00:00' where id>=?"
                ' b is the first of the three new bills, so id>=b reaches all three only because
                ' later bills get larger ids.
                EXEC(b)
                Menu(Forms.frm_main.ExportToolStripMenuItem1)
                Dim f = Forms.frm_gstr1_export
                ' Export before Process gives only this message.
                Assert.Equal({"Select the Month and process to generate the Jason file!"}, Click(f.Button2))
                f.dt.Value = New Date(2025, 9, 1)
                Click(f.Button1)
                Dim j = JObject.Parse(File.ReadAllText(Application.LocalUserAppDataPath & "/jason.json"))
                Assert.Equal(ccgstin, j("gstin").ToString)
                ' fp is the two-digit month followed by the year, so September 2025 gives 092025;
                ' the leading zero is why the bills were moved to September.
                Assert.Equal("092025", j("fp").ToString)
                Dim b2b = j("b2b").Cast(Of JToken)
                Dim inv = b2b.First(Function(x) x("ctin").ToString = "32JSONP1234J1Z5")("inv")(0)
                Assert.Equal(b.ToString, inv("inum").ToString)
                ' pos matches the first two digits of the buyer's GSTIN, 32 here and 07 for the
                ' bill below.
                Assert.Equal("32", inv("pos").ToString)
                Assert.Equal(354.0, CDbl(inv("val")))
                Dim d = inv("itms")(0)("itm_det")
                Assert.Equal(18.0, CDbl(d("rt")))
                Assert.Equal(300.0, CDbl(d("txval")))
                Assert.Equal(27.0, CDbl(d("camt")))
                Dim far = b2b.First(Function(x) x("ctin").ToString = "07JSONF1234J1Z5")("inv")(0)
                Assert.Equal("07", far("pos").ToString)
                Assert.Equal(12.0, CDbl(far("itms")(0)("itm_det")("iamt")))
                Assert.Equal(0.0, CDbl(far("itms")(0)("itm_det")("camt")))
                ' Export copies the processed file where the user saves it.
                FileAnswer = Path.GetTempPath & "gstr1-test.json"
                File.Delete(FileAnswer)
                Click(f.Button2)
                Assert.Equal(File.ReadAllText(Application.LocalUserAppDataPath & "/jason.json"), File.ReadAllText(FileAnswer))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub Gstr2aMatchesPurchasesAndPrefillsTheMissingOne()
        Run(Sub()
                Dim p = NewParty("Gst Supplier", "32GSTSU1234G1Z5")
                Menu(Forms.frm_main.PurchaseToolStripMenuItem)
                ' A purchase on 20-11-2026 of 1000 plus 90 CGST and 90 SGST totals 1180, which
                ' equals invoice A1 of the file below in supplier GSTIN, date and value.
                Forms.trans_purchase.party.Text = p
                Forms.trans_purchase.dt.Value = New Date(2026, 11, 20)
                Forms.trans_purchase.tamt.Text = "1000"
                Forms.trans_purchase.cgst.Text = "90"
                Forms.trans_purchase.sgst.Text = "90"
                Click(Forms.trans_purchase.Button4)
                Forms.trans_purchase.Close()
                Dim js = Path.GetTempPath & "gstr2a-test.json"
                ' The file lists A1 and A2 for the known supplier and N1 for a GSTIN with no
                ' party, and grid rows 0 to 2 follow that order.
                File.WriteAllText(js, "{""gstin"":""32AAAAA0000A1Z5"",""fp"":""112026"",""b2b"":[{""ctin"":""32GSTSU1234G1Z5"",""inv"":[" &
                    "{""inum"":""A1"",""idt"":""20-11-2026"",""val"":1180,""pos"":""32"",""rchrg"":""N"",""inv_typ"":""R"",""itms"":[{""num"":1801,""itm_det"":{""txval"":1000,""rt"":18,""camt"":90,""samt"":90,""iamt"":0,""csamt"":0}}]}," &
                    "{""inum"":""A2"",""idt"":""03-11-2026"",""val"":590,""pos"":""32"",""rchrg"":""N"",""inv_typ"":""R"",""itms"":[{""num"":1801,""itm_det"":{""txval"":500,""rt"":18,""camt"":45,""samt"":45,""iamt"":0,""csamt"":0}}]}]}," &
                    "{""ctin"":""32NEWSU1234N1Z5"",""inv"":[{""inum"":""N1"",""idt"":""05-11-2026"",""val"":118,""pos"":""32"",""rchrg"":""N"",""inv_typ"":""R"",""itms"":[{""num"":1801,""itm_det"":{""txval"":100,""rt"":18,""camt"":9,""samt"":9,""iamt"":0,""csamt"":0}}]}]}]}")
                Menu(Forms.frm_main.ImportVarifyToolStripMenuItem)
                Dim f = Forms.frm_gstr2a
                FileAnswer = js
                Click(f.Button1)
                stJson(js, Today, Today)
                Assert.Equal("Purchase Found", f.grd.Rows(0).Cells("status").Value)
                ' No purchase of 590 on 03-11-2026 exists, so A2's status stays empty.
                Assert.Null(f.grd.Rows(1).Cells("status").Value)
                ' Double-clicking row 1 opens the purchase form filled from A2, with txval 500 as
                ' the amount and camt 45 as CGST.
                DoubleClick(f.grd, 1, 0)
                Assert.Equal(p, Forms.trans_purchase.party.Text)
                Assert.Equal("500", Forms.trans_purchase.tamt.Text)
                Assert.Equal("45", Forms.trans_purchase.cgst.Text)
                ' The file's dates are dd-MM-yyyy.
                Assert.Equal(New Date(2026, 11, 3), Forms.trans_purchase.dt.Value.Date)
                ' A supplier with no party here does not keep the earlier row's party.
                DoubleClick(f.grd, 2, 0)
                Assert.Equal("Create a new party with GSTIN 32NEWSU1234N1Z5", Forms.trans_purchase.party.Text)
                Forms.trans_purchase.Close()
                ' A period with no B2B invoices.
                File.WriteAllText(js, "{""gstin"":""32AAAAA0000A1Z5"",""fp"":""122026""}")
                Click(f.Button1)
                ' A file with no b2b key leaves the grid empty instead of keeping the earlier
                ' three rows.
                Assert.Equal(0, f.grd.Rows.Count)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub Gstr2ReportListsPurchasesOfTheRange()
        Run(Sub()
                Dim p = NewParty("Range Supplier", "32RANGE1234R1Z5")
                Menu(Forms.frm_main.PurchaseToolStripMenuItem)
                Forms.trans_purchase.party.Text = p
                Forms.trans_purchase.dt.Value = New Date(2019, 5, 10)
                ' The 400 taxable plus 48 IGST makes the 448 total checked below.
                Forms.trans_purchase.tamt.Text = "400"
                Forms.trans_purchase.igst.Text = "48"
                Click(Forms.trans_purchase.Button4)
                Forms.trans_purchase.Close()
                Menu(Forms.frm_main.ReportToolStripMenuItem1)
                Dim f = Forms.frm_GSTR2_Export
                f.fdt.Value = New Date(2019, 5, 1)
                f.tdt.Value = New Date(2019, 5, 31)
                Click(f.Button1)
                ' A second Process shows the second range only, once.
                f.fdt.Value = New Date(2019, 5, 10)
                f.tdt.Value = New Date(2019, 6, 30)
                ' Single proves that the grid was cleared between the two runs and that 10 May,
                ' the new start date, falls inside the range.
                Click(f.Button1)
                Dim row = f.grd.Rows.Cast(Of DataGridViewRow).Single(Function(x) x.Cells("gstin").Value = "32RANGE1234R1Z5")
                Assert.Equal("10-05-2019", row.Cells("dt").Value)
                Assert.Equal(448.0, row.Cells("total").Value)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Sub Gstr3bCopyIsListedAndOpenedByItsPath()
        Run(Sub()
                ' An opener that writes down what it was asked to open.
                Dim bin = Path.GetTempPath & "opener-test"
                Directory.CreateDirectory(bin)
                ' The script writes its first argument into the file opened, and putting its
                ' folder first on PATH makes xdg-open resolve to it; chmod needs a Unix-like
                ' system.
                File.WriteAllText(bin & "/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" > " & bin & "/opened" & vbLf)
                Process.Start("chmod", "+x " & bin & "/xdg-open").WaitForExit()
                File.Delete(bin & "/opened")
                Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
                Dim pdf = Path.GetTempPath & "gstr3b-test.pdf"
                File.WriteAllText(pdf, "%PDF-1.4")
                Menu(Forms.frm_main.FileCopyToolStripMenuItem)
                Forms.frm_GSTR3B.dt.Value = New Date(2026, 10, 1)
                FileAnswer = pdf
                ' Saving for October 2026 stores the copy in the app-data folder as
                ' GSTR3B-10-2026.pdf, as the checks below show.
                Click(Forms.frm_GSTR3B.Button1)
                Forms.frm_GSTR3B.Close()
                Menu(Forms.frm_main.FileCopyToolStripMenuItem)
                Dim l = Forms.frm_GSTR3B.ListBox1
                Assert.Contains("GSTR3B-10-2026.pdf", l.Items.Cast(Of String))
                ' Selecting the item starts the opener, which runs apart from the test, hence the
                ' wait below.
                l.SelectedIndex = l.Items.IndexOf("GSTR3B-10-2026.pdf")
                ' Polls for the opener's output up to 50 times at 100 ms, about five seconds in
                ' all.
                For w = 1 To 50
                    If File.Exists(bin & "/opened") Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                ' The opener receives the full path under UserAppDataPath, not only the name shown
                ' in the list.
                Assert.Equal(Path.Combine(Application.UserAppDataPath, "GSTR3B-10-2026.pdf"), File.ReadAllText(bin & "/opened").Trim)
                Forms.frm_GSTR3B.Close()
            End Sub)
    End Sub
End Class
