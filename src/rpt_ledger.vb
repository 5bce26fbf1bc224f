''' <summary>
''' Lets the user pick a ledger and a date range, then shows a ledger report in the crv viewer. On
''' load the form fills srch with "id - name" entries from the ledger table. Typing in the ledger
''' box filters srch into the lst dropdown, and the arrow keys, Enter or a double-click copy the
''' chosen entry back into the box. Button1 reads the leading id from that text, queries the opening
''' balance before the from date, and passes it with the date range and heading to a new ledger
''' report. Button2 reloads srch after ledgers change.
''' </summary>
Public Class rpt_ledger
    ''' <summary>
    ''' Every ledger as "id - name", searched on each keystroke so filtering needs no query.
    ''' </summary>
    Dim srch As New List(Of String)
    Private Sub rpt_ledger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm.Value = Now
        tto.Value = Now
        srch.Clear()
        sql = "Select id,ledger from ledger"
        r()
        While rs.Read

            srch.Add(rs(0) & " - " & rs(1))
        End While
    End Sub
    Private Sub rpt_ledger_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        With crv
            .Left = 5
            .Height = Me.Height - .Top
            .Width = Me.Width - 10
        End With
    End Sub

    Private Sub ledger_TextChanged(sender As Object, e As EventArgs) Handles ledger.TextChanged
        lst.Visible = True
        lst.Items.Clear()
        For Each x As String In srch

            ' Case-insensitive substring match, so typing "cash" finds "12 - Petty Cash".
            If (x.ToLower.Contains(ledger.Text.ToLower)) Then
                lst.Items.Add(x)
            End If

        Next

        ' With no matches, selecting index 0 raises an error, which is ignored so the list stays
        ' empty.
        On Error Resume Next
        lst.SelectedIndex = 0


    End Sub

    Private Sub ledger_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ledger.KeyUp
        If e.KeyCode = Keys.Up Then

            ' Wraps around: from the first item, or from no selection, Up moves to the last item.
            If lst.SelectedIndex < 1 Then
                lst.SelectedIndex = lst.Items.Count - 1
            Else
                lst.SelectedIndex = lst.SelectedIndex - 1
            End If
        End If


        ' The count check keeps Down from setting an index on an empty list.
        If e.KeyCode = Keys.Down And lst.Items.Count > 0 Then

            If lst.SelectedIndex = lst.Items.Count - 1 Then
                lst.SelectedIndex = 0
            Else
                lst.SelectedIndex = lst.SelectedIndex + 1
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If lst.SelectedIndex < 0 Then Exit Sub
            ledger.Text = lst.SelectedItem.ToString
            lst.Visible = False

        End If

    End Sub

    Private Sub ledger_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ledger.Leave
        On Error Resume Next
        ' Keeps the list open when focus moved into it, so a mouse click can still pick an item.
        If (ActiveControl.Name <> lst.Name) Then

            lst.Visible = False
        End If
    End Sub

    Private Sub lst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst.SelectedIndexChanged

    End Sub

    Private Sub lst_DoubleClick(sender As Object, e As EventArgs) Handles lst.DoubleClick
        If lst.SelectedIndex < 0 Then Exit Sub
        ledger.Text = lst.SelectedItem.ToString
        lst.Visible = False

    End Sub

    Private Sub lst_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lst.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            If lst.SelectedIndex < 0 Then Exit Sub
            ledger.Text = lst.SelectedItem.ToString
            lst.Visible = False

        End If
    End Sub

    Private Sub lst_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst.Leave
        On Error Resume Next
        lst.Visible = False
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Val reads only the leading number, so "12 - Petty Cash" gives 12; text with no leading
        ' id gives 0 and is rejected.
        If Val(ledger.Text) = 0 Then
            MsgBox("Select the Ledger!")
            ledger.Focus()
            Exit Sub

        End If
        ' Opening balance is the net of debits minus credits for this ledger on all dates before
        ' the from date.
        sql = "select sum(dr)-sum(cr) from trans where dt<#" & Format(frm.Value, "yyyy-MM-dd") & "# and ledger=" & Val(ledger.Text)
        Console.Write(sql)
        ' Appending letters keeps Val working on an empty result: "150.5DSG" gives 150.5, and
        ' "DSG" alone gives 0.
        Dim opb As Double = Val(ec() & "DSG")

        Dim rep As New ledger
        With rep

            .DataSourceConnections.Item(0).SetConnection("", Application.UserAppDataPath & "\Lannetro.mdb", True)
            .DataSourceConnections.Item(0).SetLogon(dbuser, dbpassword)
            ' The range covers whole days, from 00:00:00 on the from date to 23:59:59 on the to
            ' date.
            .RecordSelectionFormula = "{ledger1.id}=" & Val(ledger.Text) & " and {trans1.dt}<= CDateTime (" & tto.Value.Year & ", " & tto.Value.Month & ", " & tto.Value.Day & ", 23, 59, 59) and {trans1.dt}>= CDateTime (" & frm.Value.Year & ", " & frm.Value.Month & ", " & frm.Value.Day & ", 00, 00, 00)"

            .Refresh()
            ' Formula text must be a quoted literal, so 1234.5 goes in as '1,234.50'.
            .DataDefinition.FormulaFields("oo").Text = "'" & FormatNumber(opb, 2) & "'"
            ' Doubling apostrophes stops a name containing ' from ending the quoted literal early.
            If frm_main.chk(1) Then .DataDefinition.FormulaFields("location").Text = "'" & Replace(frm_main.lh_f, "'", "''") & "'" Else .DataDefinition.FormulaFields("location").Text = "''"

            .DataDefinition.FormulaFields("heading").Text = "'Ledger Report From " & Format(frm.Value, "dd.MMM.yyyy") & "    To " & Format(tto.Value, "dd.MMM.yyyy") & "'"

            crv.ReportSource = rep
        End With
        ' Applies the same layout as the Resize handler once the report is set.
        With crv
            .Left = 5
            .Height = Me.Height - .Top
            .Width = Me.Width - 10
        End With
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        srch.Clear()
        sql = "Select id,ledger from ledger"
        r()
        While rs.Read

            srch.Add(rs(0) & " - " & rs(1))
        End While
    End Sub

    Private Sub ledger_Enter(sender As Object, e As EventArgs) Handles ledger.Enter, ledger.Click
        ' Selects all the text so typing replaces it, then refilters so the list shows at once.
        SendKeys.Send("{home}+{end}")
        ledger_TextChanged(e, e)
    End Sub

    Private Sub rpt_ledger_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
