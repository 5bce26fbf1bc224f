' Shared database plumbing and helpers: one OleDb connection to a password-protected Jet database,
' opened by COPEN and closed by CCLOSE, and three runners (EXEC, r, ec) that execute the text in
' the public sql field with positional parameters. Callers must open the connection and set sql
' before each run; r leaves its rows in the shared reader rs. strwrds and gtwrds use these runners
' to record and query word neighbours with usage counts. NumberInWords spells an amount in rupees
' and paise with Indian grouping; the other routines upload a file by FTP or print a JSON file's
' b2b invoices.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Net
Imports Newtonsoft.Json.Linq
Module md
    ''' <summary>
    ''' Single shared connection; every runner below uses it, so none of them works until COPEN has
    ''' run.
    ''' </summary>
    Dim cn As OleDb.OleDbConnection
    Dim cmd As New OleDb.OleDbCommand
    ''' <summary>
    ''' Filled by r; each r call replaces the reference, so a reader still being read is dropped if
    ''' another r runs first.
    ''' </summary>
    Public rs As OleDb.OleDbDataReader
    ''' <summary>
    ''' Command text for the next EXEC, r or ec call; they read it when called, so it must be set
    ''' just before each one.
    ''' </summary>
    Public sql As String
    Public uid, role As Integer
    Public autocorrect As Boolean = True
    Public comp As String = "", ccgstin As String = ""
    ''' <summary>
    ''' The logon to Lannetro.mdb, from App.config; COPEN and the reports use it.
    ''' </summary>
    Public dbuser As String = ConfigurationManager.AppSettings("dbuser"), dbpassword As String = ConfigurationManager.AppSettings("dbpassword")
    Public a_sale As Integer = 2, a_purchase As Integer = 3, a_cgst As Integer = 4, a_sgst As Integer = 5, a_igst As Integer = 6, a_sl As Integer = 7, a_oc As Integer = 8
    Public Sub COPEN()
        cn = New OleDb.OleDbConnection
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\Lannetro.mdb;Persist Security Info=True;Jet OLEDB:Database Password=" & dbpassword
        cn.Open()
    End Sub
    Public Sub CCLOSE()
        ' Errors are ignored so closing works even when COPEN never ran and cn is Nothing, or the
        ' connection is already closed.
        On Error Resume Next
        cn.Close()
    End Sub
    Public Sub EXEC(ParamArray p() As Object)
        ' A fresh command on each call keeps parameters from a previous call from carrying over.
        cmd = New OleDb.OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sql
        ' p holds the values of the positional ? in sql, in order.
        For Each v In p : cmd.Parameters.AddWithValue("?", v) : Next
        cmd.ExecuteNonQuery()
    End Sub
    Public Sub r(ParamArray p() As Object)
        cmd = New OleDb.OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sql
        For Each v In p : cmd.Parameters.AddWithValue("?", v) : Next
        ' The rows are not returned; the caller reads them from rs.
        rs = cmd.ExecuteReader
    End Sub
    Public Function ec(ParamArray p() As Object)
        cmd = New OleDb.OleDbCommand
        cmd.Connection = cn
        cmd.CommandText = sql
        For Each v In p : cmd.Parameters.AddWithValue("?", v) : Next
        ' Gives the first column of the first row, or Nothing when the query yields no rows.
        Return cmd.ExecuteScalar
    End Function

    ''' <summary>
    ''' Works from the right in Indian groups: last two digits, then the hundreds digit, then two
    ''' digits each for thousand, lakh and crore. Example "12345.5": "45" gives Fourty Five, "3"
    ''' gives Three Hundred, "12" gives Twelve Thousand, and the fraction "5" gives Fifty Paise, so
    ''' the result is "Twelve Thousand Three Hundred Fourty Five Rupees and Fifty Paise".
    ''' </summary>
    Public Function NumberInWords(ByVal num As String)
        ' The index is the value: 1 to 20 map directly and tens sit at multiples of ten, so a
        ' value above 20 is built as strones(tens*10) + strones(units).
        Dim strones(100) As String
        strones(0) = ""
        strones(1) = "One "
        strones(2) = "Two "
        strones(3) = "Three "
        strones(4) = "Four "
        strones(5) = "Five "
        strones(6) = "Six "
        strones(7) = "Seven "
        strones(8) = "Eight "
        strones(9) = "Nine "
        strones(10) = "Ten "
        strones(11) = "Eleven "
        strones(12) = "Twelve "
        strones(13) = "Thirteen "
        strones(14) = "Fourteen "
        strones(15) = "Fifteen "
        strones(16) = "Sixteen "
        strones(17) = "Seventeen "
        strones(18) = "Eighteen "
        strones(19) = "Ninteen "
        strones(20) = "Twenty "
        strones(30) = "Thirty "
        strones(40) = "Fourty "
        strones(50) = "Fifty "
        strones(60) = "Sixty "
        strones(70) = "Seventy "
        strones(80) = "Eighty "
        strones(90) = "Ninty "
        strones(100) = "Hundred "

        ' Group names are indexed by X, the loop counter: 2 thousand, 3 lakh, 4 crore, 5 hundred
        ' crore; 0 and 1 stay empty because X 0 and 1 handle the last two digits and the hundreds
        ' digit.
        Dim strtens(5) As String
        strtens(2) = "Thousand "
        strtens(3) = "Lakh "
        strtens(4) = "Crore "
        strtens(5) = "Hundred Crore "
        Dim IntgrPrt, fractionalPrt As String
        fractionalPrt = ""
        ' Rounding to two places first keeps paise to at most two digits; the part after the point
        ' is then split off.
        IntgrPrt = CStr(Math.Round(Val(num), 2))

        If InStr(IntgrPrt, ".") <> 0 Then
            fractionalPrt = Mid(IntgrPrt, InStr(IntgrPrt, ".") + 1)
            IntgrPrt = Mid(IntgrPrt, 1, InStr(IntgrPrt, ".") - 1)
        End If
        Dim i As Integer
        Dim X As Integer = 0
        ' i is a 1-based Mid position set one before the last digit, so Mid(IntgrPrt, i, 2) takes
        ' the last two digits.
        i = IntgrPrt.Length - 1
        Dim st As String
        Dim ret As String = ""
        Dim T As String = ""
        ' Three or more digits go through the grouping loop; one or two digits are spelled
        ' directly in the Else branch.
        If i > 1 Then
            While (i > -1)
                If X = 0 Then
                    st = Mid(IntgrPrt, i, 2)
                    If Val(st) < 21 And Val(st) > 0 Then
                        ret = strones(Val(st))
                    ElseIf Val(st) > 0 Then
                        ret = strones(Val(st(0)) * 10) + strones(Val(st(1)))
                    End If
                    i = i - 1
                End If
                ' After the hundreds digit, i moves back two places to the start of the next
                ' two-digit group.
                If X = 1 Then
                    st = Mid(IntgrPrt, i, 1)

                    If (Val(st)) Then
                        ret = strones(Val(st)) + "Hundred " + ret
                    End If
                    i = i - 2
                End If
                If X > 1 Then
                    ' At i = 0 only one leading digit remains, so it is read alone and the loop
                    ' ends. Example 123456: "56", "4" Hundred, "23" Thousand, then "1" Lakh. A
                    ' group of zeros adds nothing, so 100000 gives just One Lakh.
                    If i <> 0 Then
                        st = Mid(IntgrPrt, i, 2)
                        If Val(st) < 21 And Val(st) > 0 Then

                            ret = strones(Val(st)) + strtens(X) & ret
                        ElseIf Val(st) > 0 Then
                            T = strones(Val(st(0)) * 10)
                            ret = T + strones(Val(st(1))) + strtens(X) + ret
                        End If

                        i = i - 2
                    Else
                        st = Mid(IntgrPrt, 1, 1)

                        If Val(st) < 21 And Val(st) > 0 Then

                            ret = strones(Val(st)) + strtens(X) & ret
                        ElseIf Val(st) > 0 Then
                            T = strones(Val(st(0)) * 10)
                            ret = T + strones(Val(st(1))) + strtens(X) + ret
                        End If
                        i = -1
                    End If
                End If
                X = X + 1
            End While
        Else
            If Val(IntgrPrt) < 21 And Val(IntgrPrt) > 0 Then
                ret = strones(Val(IntgrPrt))
            ElseIf Val(IntgrPrt) > 0 Then
                ret = strones(Val(IntgrPrt(0)) * 10)
                ret = ret + strones(Val(IntgrPrt(1)))
            End If
        End If
        ' A zero integer part, including text Val cannot read, still yields a rupee amount.
        If ret = "" Then
            ret = "Zero "
        End If
        ret = ret & "Rupees "
        ' A single fractional digit means tenths, so "5" from 0.5 becomes 50, Fifty Paise; two
        ' digits are used as they are, so 0.05 gives Five Paise.
        If Val(fractionalPrt) > 0 Then
            If fractionalPrt.Length = 1 Then
                st = Val(fractionalPrt) * 10
            Else
                st = fractionalPrt
            End If
            If Val(st) < 21 And Val(st) > 0 Then
                ret = ret & "and " & strones(Val(st)) & "Paise"
            ElseIf Val(st) > 0 Then
                T = strones(Val(st(0)) * 10)
                ret = ret & "and " & T + strones(Val(st(1))) & "Paise"
            End If
        End If
        Return ret
    End Function
    Public Sub FtpUploadFile(ByVal filetoupload As String, ByVal ftpuri As String, ByVal ftpusername As String, ByVal ftppassword As String)
        ' The whole file is read into memory and sent as one upload; ContentLength is set to its
        ' size before the request stream is opened.
        Dim ftprequest As FtpWebRequest = FtpWebRequest.Create(ftpuri)
        Try
            ftprequest.Method = WebRequestMethods.Ftp.UploadFile
            ftprequest.Credentials = New NetworkCredential(ftpusername, ftppassword)
            Dim fileBuffer() As Byte = File.ReadAllBytes(filetoupload)
            ftprequest.ContentLength = fileBuffer.Length
            Using requeststream As Stream = ftprequest.GetRequestStream()
                requeststream.Write(fileBuffer, 0, fileBuffer.Length)
                requeststream.Close()
            End Using
        Catch ex As Exception
            ' The caller learns of a failed upload.
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' For each b2b entry, prints ctin and cfs, then each invoice's header fields, then each line's
    ''' num and itm_det amounts. A missing gstin, fp or b2b token throws before anything prints, and
    ''' fp must be numeric text.
    ''' </summary>
    Public Sub gtJson(ByVal js As String)
        Dim str As String = File.ReadAllText(js)
        Dim wk As JObject = JObject.Parse(str)
        Dim gstin As String
        Dim fp As Integer
        gstin = wk.SelectToken("gstin").ToString
        fp = wk.SelectToken("fp").ToString

        Dim ja_doc As JArray
        ja_doc = JArray.Parse(wk.SelectToken("b2b").ToString)

        For Each itm In ja_doc
            Console.WriteLine(itm.SelectToken("ctin"))
            Console.WriteLine(itm.SelectToken("cfs"))
            Dim ja_itms As JArray
            ja_itms = JArray.Parse(itm.SelectToken("inv").ToString)
            For Each itms In ja_itms
                ' Reassigning ja_itms does not change the invoice loop, because For Each took the
                ' inv array when it started; from here it holds this invoice's line items.
                ja_itms = JArray.Parse(itms.SelectToken("itms").ToString)
                Console.WriteLine(itms.SelectToken("val").ToString)
                Console.WriteLine(itms.SelectToken("inv_typ").ToString)
                Console.WriteLine(itms.SelectToken("pos").ToString)
                Console.WriteLine(itms.SelectToken("idt").ToString)
                Console.WriteLine(itms.SelectToken("rchrg").ToString)
                Console.WriteLine(itms.SelectToken("inum").ToString)

                For Each jam In ja_itms
                    Console.WriteLine(jam.SelectToken("num").ToString)
                    ' From here to the end of the procedure a failing line is skipped rather than
                    ' thrown, so lines lacking some itm_det fields still print the others.
                    On Error Resume Next
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("csamt").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("iamt").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("samt").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("rt").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("txval").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("camt").ToString)
                Next
            Next
            Console.WriteLine(vbCr & vbLf)

        Next

    End Sub
    Public Sub stJson(ByVal js As String, ByVal fdt As Date, ByVal tdt As Date)
        ' Jet date literals go between # marks; the text month in dd-MMM-yyyy avoids day and month
        ' mix-ups. The range is inclusive at both ends, and rows come back ordered by party id.
        sql = "Select sales.id,sales.dt,sales.amt,sales.gst,sales.igst,party.gsttin,party.party from sales left join party on sales.party=party.id where sales.dt<=#" & Format(tdt, "dd-MMM-yyyy") & "# and sales.dt>=#" & Format(fdt, "dd-MMM-yyyy") & "# order by party.id"
        r()
        sql = "Select gsttin from company"

        Dim fp As Integer
        Dim wk As JObject = JObject.Parse(File.ReadAllText(js))

        fp = wk.SelectToken("fp").ToString

        Dim ja_doc As JArray
        ja_doc = JArray.Parse(wk.SelectToken("b2b").ToString)

        For Each itm In ja_doc
            Console.WriteLine(itm.SelectToken("ctin"))
            Console.WriteLine(itm.SelectToken("cfs"))
            Dim ja_itms As JArray
            ja_itms = JArray.Parse(itm.SelectToken("inv").ToString)
            For Each itms In ja_itms
                ja_itms = JArray.Parse(itms.SelectToken("itms").ToString)
                Console.WriteLine(itms.SelectToken("val").ToString)
                Console.WriteLine(itms.SelectToken("inv_typ").ToString)
                Console.WriteLine(itms.SelectToken("pos").ToString)
                Console.WriteLine(itms.SelectToken("idt").ToString)
                Console.WriteLine(itms.SelectToken("rchrg").ToString)
                Console.WriteLine(itms.SelectToken("inum").ToString)

                For Each jam In ja_itms
                    Console.WriteLine(jam.SelectToken("num").ToString)
                    On Error Resume Next
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("csamt").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("iamt").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("samt").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("rt").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("txval").ToString)
                    Console.WriteLine(jam.SelectToken("itm_det").SelectToken("camt").ToString)
                Next
            Next
            Console.WriteLine(vbCr & vbLf)

        Next
    End Sub

    Private Sub AI()

    End Sub

    ''' <summary>
    ''' Records each word with its previous and next word, adding a row with used=1 and the given
    ''' typ the first time a triple is seen and raising used after that. Example "a b c" stores (a,
    ''' '', b), (b, a, c) and (c, b, ''); an empty prev or nxt marks the start or end of the text.
    ''' </summary>
    Public Sub strwrds(ByVal str As String, ByVal typ As Integer)
        If str.Length = 0 Then Return
        Dim wrds() As String
        ' At each position the separators are tried in the listed order, so ". " and ", " are
        ' taken whole; with StringSplitOptions.None, doubled spaces leave empty words, which are
        ' stored too.
        wrds = str.Split(New String() {". ", ", ", " "}, StringSplitOptions.None)
        For j = 0 To wrds.Length - 1
            ' Quotes are doubled because every word is placed inside a quoted SQL literal below.
            wrds(j) = Replace(wrds(j), "'", "''")
        Next
        For i = 0 To wrds.Length - 1
            If i = 0 And wrds.Length > 1 Then
                sql = "Select count(*) from dictionary where wrd='" & wrds(i) & "' and nxt='" & wrds(i + 1) & "' and prev=''"
                ' The suffix makes Val read the count's digits and yields 0 if ec returns Nothing.
                ' The count ignores typ, so a triple first stored under another typ only has its
                ' used count raised and keeps that typ.
                If Val(ec() & "DSG") = 0 Then
                    sql = "Insert into dictionary(wrd,used,typ,prev,nxt) values('" & wrds(i) & "',1," & typ & ",'','" & wrds(i + 1) & "')"
                    EXEC()
                Else
                    sql = "update dictionary set used=used+1 where wrd='" & wrds(i) & "' and nxt='" & wrds(i + 1) & "' and prev=''"
                    EXEC()
                End If
            ElseIf i = 0 And wrds.Length = 1 Then
                sql = "Select count(*) from dictionary where wrd='" & wrds(i) & "' and nxt='' and prev=''"
                If Val(ec() & "DSG") = 0 Then
                    sql = "Insert into dictionary(wrd,used,typ,prev,nxt) values('" & wrds(i) & "',1," & typ & ",'','')"
                    EXEC()
                Else
                    sql = "Update dictionary set used=used+1 where wrd='" & wrds(i) & "' and nxt='' and prev=''"
                    EXEC()
                End If
            ElseIf i > 0 And wrds.Length > i + 1 Then
                sql = "Select count(*) from dictionary where wrd='" & wrds(i) & "' and nxt='" & wrds(i + 1) & "' and prev='" & wrds(i - 1) & "'"
                If Val(ec() & "DSG") = 0 Then
                    sql = "Insert into dictionary(wrd,used,typ,prev,nxt) values('" & wrds(i) & "',1," & typ & ",'" & wrds(i - 1) & "','" & wrds(i + 1) & "')"
                    EXEC()
                Else
                    sql = "Update dictionary set used=used+1 where wrd='" & wrds(i) & "' and nxt='" & wrds(i + 1) & "' and prev='" & wrds(i - 1) & "'"
                    EXEC()
                End If
            ElseIf i > 0 And wrds.Length = i + 1 Then
                sql = "Select count(*) from dictionary where wrd='" & wrds(i) & "' and nxt='' and prev='" & wrds(i - 1) & "'"
                If Val(ec() & "DSG") = 0 Then
                    sql = "Insert into dictionary(wrd,used,typ,prev,nxt) values('" & wrds(i) & "',1," & typ & ",'" & wrds(i - 1) & "','')"
                    EXEC()
                Else
                    sql = "Update dictionary set used=used+1 where wrd='" & wrds(i) & "' and nxt='' and prev='" & wrds(i - 1) & "'"
                    EXEC()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Suggests a word starting with str after prev, trying looser queries in turn: same typ and
    ''' prev, then same prev, then any row. Each sorts by used ascending and the loop keeps the last
    ''' row, so the most-used match wins. Returns an empty string when nothing matches.
    ''' </summary>
    Public Function gtwrds(ByVal str As String, ByVal prev As String, ByVal typ As Integer)
        Dim wrd As String = ""
        str = Replace(str, "'", "''")
        prev = Replace(prev, "'", "''")
        If str <> "" Then
            sql = "Select wrd from dictionary where typ=" & typ & " and prev='" & prev & "' and wrd like '" & str & "%' order by used asc"
            r()
            While rs.Read
                wrd = rs(0)
            End While
            ' A looser query runs only when the previous one found nothing, e.g. prefix "pa" after
            ' "the" with no typ match falls back to any "pa" word after "the", then to any "pa"
            ' word.
            If wrd = "" Then
                sql = "Select wrd from dictionary where  prev='" & prev & "' and wrd like '" & str & "%' order by used asc"
                r()
                While rs.Read
                    wrd = rs(0)
                End While
            End If
            If wrd = "" Then
                sql = "Select wrd from dictionary where  wrd like '" & str & "%' order by used asc"
                r()
                While rs.Read
                    wrd = rs(0)
                End While
            End If
        Else
            ' With no prefix the most-used word after prev is chosen; prev of '' matches words
            ' stored at the start of a text, and the last fallback is the most-used word in the
            ' table.
            sql = "Select wrd from dictionary where typ=" & typ & " and prev='" & prev & "' order by used asc"
            r()
            While rs.Read
                wrd = rs(0)
            End While
            If wrd = "" Then
                sql = "Select wrd from dictionary where  prev='" & prev & "' order by used asc"
                r()
                While rs.Read
                    wrd = rs(0)
                End While
            End If
            If wrd = "" Then
                sql = "Select wrd from dictionary  order by used asc"
                r()
                While rs.Read
                    wrd = rs(0)
                End While
            End If

        End If

        Return wrd
    End Function

End Module
