''' <summary>
''' Maintains parties, each tied to one ledger row and one opening-balance transaction row (typ 0).
''' Loading fills the group list, keeping each group's id in lgid at the same index, and fills the
''' grid from a join of party, ledger, the opening transaction and group. Double-clicking a row
''' copies it into the edit fields and sets the shared ledger id. Saving either inserts ledger,
''' transaction and party rows, each with an id one above the current maximum, or updates the three
''' rows found through that ledger id and the party id. It then rebuilds the controls and reruns the
''' load.
''' </summary>
Public Class master_party
    ''' <summary>
    ''' Ledger id shared by the grid double-click and the save; the update path uses whatever value
    ''' the last double-click left here.
    ''' </summary>
    Dim ledger As Integer
    ''' <summary>
    ''' Maps a group combo index to its group id; it holds indexes 0 to 150, so a 152nd group would
    ''' overflow it.
    ''' </summary>
    Dim lgid(150) As Integer
    Private Sub master_party_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gthlp()
        grp.Items.Clear()
        ' Groups with id 1 and 2 are left out; with groups 3, 5 and 7, lgid(0)=3, lgid(1)=5 and
        ' lgid(2)=7.
        sql = "Select id,grp from grp where id>2 order by id"
        r()
        While rs.Read
            grp.Items.Add(rs.Item(1))
            lgid(grp.Items.Count - 1) = rs.Item(0)
        End While

        ' The typ=0 filter keeps only the opening-balance rows written by the save, so only
        ' parties having such a row are listed. obal is cr minus dr: cr 500 and dr 0 give 500, cr
        ' 0 and dr 300 give -300.
        sql = "SELECT party.id AS id, party.party AS party, party.addr AS address, party.mobile AS mobile, party.email AS email, party.gsttin AS gsttin, party.panno AS panno, party.typ AS typ, party.climit AS climit,  party.ledger AS ledger, ledger.ledger AS ldge, grp.grp AS grp, ( trans.cr - trans.dr) AS  obal FROM ((( party LEFT JOIN ledger ON (( party.ledger = ledger.id))) LEFT JOIN trans ON (( ledger.id = trans.ledger))) LEFT JOIN grp ON (( ledger.grp = grp.id))) WHERE (trans.typ=0)"
        r()
        Dim dt As New DataTable
        dt.Load(rs)
        grd.DataSource = dt
        ' The thirteen query columns sit at grid indexes 1 to 13, in select order.
        grd.Columns(1).HeaderText = "ID"
        grd.Columns(2).HeaderText = "Party"
        grd.Columns(3).HeaderText = "Address"
        grd.Columns(4).HeaderText = "Mobile No"
        grd.Columns(5).HeaderText = "E-mail"
        grd.Columns(6).HeaderText = "GST TIN"
        grd.Columns(7).HeaderText = "Pan Number"
        grd.Columns(8).HeaderText = "Type"
        grd.Columns(9).HeaderText = "Credit Limit"
        grd.Columns(10).HeaderText = "Ledger ID"
        grd.Columns(11).HeaderText = "Ledger"
        grd.Columns(12).HeaderText = "Group"
        grd.Columns(13).HeaderText = "Opening Balance"
        ' Type, credit limit and both ledger columns are hidden but still read by name on
        ' double-click.
        grd.Columns(8).Visible = False
        grd.Columns(9).Visible = False
        grd.Columns(10).Visible = False
        grd.Columns(11).Visible = False
        grd.RowsDefaultCellStyle.BackColor = Color.Bisque
        grd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige

    End Sub

    Private Sub master_party_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' The grid and help pane keep a 50-pixel margin to the form's bottom and right edges.
        grd.Height = Me.Height - grd.Top - 50
        hlp.Height = Me.Height - hlp.Top - 50
        hlp.Width = Me.Width - hlp.Left - 50
    End Sub

    Private Function sqlText(s As String) As String
        ' Doubles single quotes so text can sit inside a quoted SQL literal: O'Neil becomes
        ' O''Neil.
        Return s.Replace("'", "''")
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Each check focuses the missing field and stops before any write.
        If party.Text = "" Then
            MsgBox("Enter Party Name!")
            party.Focus()
            Exit Sub
        End If

        If gsttin.Text = "" Then
            MsgBox("Enter the Party GSTTIN!")
            gsttin.Focus()
            Exit Sub
        End If

        If address.Text = "" Then
            MsgBox("Enter Party Address!")
            address.Focus()
            Exit Sub
        End If

        If typ.SelectedIndex < 0 Then
            MsgBox("Select Party Type!")
            typ.Focus()
            Exit Sub
        End If

        If grp.SelectedIndex < 0 Then
            MsgBox("Select the Ledger Group!")
            grp.Focus()
            Exit Sub
        End If

        ' A balance type is needed only for a positive amount; with none chosen, the Else branches
        ' below run and store the amount as a debit.
        If Val(obal.Text) > 0 Then
            If cr.SelectedIndex < 0 Then
                MsgBox("Select the Opening Balance Type!")
                cr.Focus()
                Exit Sub
            End If
        End If

        ' Optional email and PAN are stored as "-" when blank.
        If email.Text = "" Then
            email.Text = "-"
        End If

        If panno.Text = "" Then
            panno.Text = "-"
        End If
        ' A blank or zero id means a new party; a double-click fills id for an edit.
        If Val(id.Text) = 0 Then
            sql = "Select max(id) from ledger"
            ' Val keeps only the leading number of the combined text, so text starting 41 gives
            ' ledger 42 and text with no leading number gives 1.
            ledger = Val(ec() & "dsg") + 1
            sql = "Insert into ledger(id,ledger,grp) values(" & ledger & ",'" & sqlText(party.Text) & "'," & lgid(grp.SelectedIndex) & ")"
            EXEC()
            ' The max query must be in sql when the next line builds the insert, because ec() is
            ' called while that string is built, before sql is replaced.
            sql = "Select max(id) from trans"
            ' Index 0 stores the amount as credit; the other branch lists dr before cr, so the
            ' same value lands in dr. typ 0 marks the row that the load and update paths look for.
            If cr.SelectedIndex = 0 Then
                sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & Val(ec() & "dsg") + 1 & "," & ledger & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Val(obal.Text) & ",0,'By Opening Balance',0," & uid & ")"
            Else
                sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & Val(ec() & "dsg") + 1 & "," & ledger & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Val(obal.Text) & ",0,'By Opening Balance',0," & uid & ")"
            End If
            EXEC()

            sql = "Select max(id) from party"
            ' The party id is derived the same way and left in id.Text for the insert.
            id.Text = Val(ec() & "DSG") + 1
            sql = "Insert into party(id,party,addr,mobile,email,gsttin,panno,typ,climit,ledger) values(" & Val(id.Text) & ",'" & sqlText(party.Text) & "','" & sqlText(address.Text) & "','" & sqlText(mobile.Text) & "','" & sqlText(email.Text) & "','" & sqlText(gsttin.Text) & "','" & sqlText(panno.Text) & "'," & typ.SelectedIndex & "," & Val(climit.Text) & "," & ledger & ")"
            EXEC()
        Else
            ' The update path relies on ledger as set by the double-click, since this branch never
            ' assigns it.
            sql = "Update ledger set ledger='" & sqlText(party.Text) & "',grp=" & lgid(grp.SelectedIndex) & " where id=" & ledger
            EXEC()
            If cr.SelectedIndex = 0 Then
                ' Only the opening-balance row is rewritten, and the opposite column is zeroed.
                sql = "Update trans set dr=0,cr=" & Val(obal.Text) & " where typ=0 and ledger=" & ledger
            Else
                sql = "Update trans set cr=0,dr=" & Val(obal.Text) & " where typ=0 and ledger=" & ledger
            End If
            EXEC()
            sql = "update party set party='" & sqlText(party.Text) & "',addr='" & sqlText(address.Text) & "',mobile='" & sqlText(mobile.Text) & "',email='" & sqlText(email.Text) & "',gsttin='" & sqlText(gsttin.Text) & "',panno='" & sqlText(panno.Text) & "',typ=" & typ.SelectedIndex & ",climit=" & Val(climit.Text) & ",ledger=" & ledger & " where id=" & Val(id.Text)
            EXEC()
        End If

        ' Recreating the controls clears every field and rebinds the grid and groups. Reassigning
        ' the WithEvents fields re-hooks the handlers.
        ' The old controls are disposed, not only removed, so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Me.Controls.Clear()
        InitializeComponent()
        master_party_Load(e, e)
        Me.BringToFront()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        id.Text = ""
        party.Text = ""
        gsttin.Text = ""
        address.Text = ""
        mobile.Text = ""
        email.Text = ""
        panno.Text = ""
        typ.SelectedIndex = -1
        climit.Text = ""
        grp.SelectedIndex = -1
        obal.Text = ""
        cr.SelectedIndex = -1
    End Sub

    Private Sub grd_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub


    Private Sub grd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellDoubleClick
        ' Rows with an id of zero or no id are ignored.
        If Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value) = 0 Then
            Exit Sub
        End If
        id.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value)
        party.Text = grd.Rows(grd.CurrentRow.Index).Cells("party").Value
        gsttin.Text = grd.Rows(grd.CurrentRow.Index).Cells("gsttin").Value
        address.Text = grd.Rows(grd.CurrentRow.Index).Cells("address").Value
        mobile.Text = grd.Rows(grd.CurrentRow.Index).Cells("mobile").Value
        email.Text = grd.Rows(grd.CurrentRow.Index).Cells("email").Value
        panno.Text = grd.Rows(grd.CurrentRow.Index).Cells("panno").Value
        typ.SelectedIndex = grd.Rows(grd.CurrentRow.Index).Cells("typ").Value
        climit.Text = grd.Rows(grd.CurrentRow.Index).Cells("climit").Value
        ' Selects the group by its shown name; the save maps the resulting SelectedIndex through
        ' lgid.
        grp.Text = grd.Rows(grd.CurrentRow.Index).Cells("grp").Value
        ledger = Val(grd.Rows(grd.CurrentRow.Index).Cells("ledger").Value)
        ' A negative balance means debit exceeded credit: -300 shows as 300 with type index 1,
        ' which the save writes back to dr.
        If Val(grd.Rows(grd.CurrentRow.Index).Cells("obal").Value) < 0 Then
            obal.Text = grd.Rows(grd.CurrentRow.Index).Cells("obal").Value * -1
            cr.SelectedIndex = 1
        Else
            obal.Text = grd.Rows(grd.CurrentRow.Index).Cells("obal").Value
            cr.SelectedIndex = 0
        End If
    End Sub

    Private Sub grd_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles grd.DataBindingComplete
        ' Runs after the grid is bound and refills the groups without ordering; lgid is rebuilt in
        ' the same pass, so each index still matches its group id.
        grp.Items.Clear()
        sql = "Select id,grp from grp where id>2"
        r()
        While rs.Read
            grp.Items.Add(rs.Item(1))
            lgid(grp.Items.Count - 1) = rs.Item(0)
        End While
    End Sub

    Private Sub gthlp()
        hlp.Rtf = "{\rtf1\fbidis\ansi\ansicpg1252\deff0\deflang16393{\fonttbl{\f0\froman\fprq2\fcharset0 Bookman Old Style;}{\f1\fnil\fcharset0 Verdana;}}
\viewkind4\uc1\pard\ltrpar\sa200\sl276\slmult1\qj\f0\fs24 Party Master\par
\fs22\tab Party Master is for creating a parties in your business, parties could your customers, vendors, service providers, consultants, etc. Once you create a Party in party master it takes care creating ledger account as well. \par
\tab To create new Party just enter the party details like name, address, mobile, GSTIN, PANNO, and ledger group(Ledger group could be Sundry Debtor or Sundry Creditor or any other which you may have created) than click save.\par
\tab To edit Party or to change opening balance, double click on the party you want to edit in list view at the bottom.\par
Note : \par Cash Party  is pre-defined in the Party Master, we recommend not to edit this as it is required for the Cash Sales. \par Once you create a party its relevant ledger account is created by default, you don't need to create a ledger account for that party again.\b\f1\fs20\par
}
"
    End Sub

    Private Sub master_party_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        ' F1 shows or hides the help pane.
        If e.KeyCode = Keys.F1 Then
            If hlp.Visible = True Then
                hlp.Visible = False
            Else
                hlp.Visible = True
            End If
        End If
    End Sub

    Private Sub srch_TextChanged(sender As Object, e As EventArgs) Handles srch.TextChanged
        For i = 0 To grd.Rows.Count - 1
            ' InStr gives a match position, and any nonzero position counts as true; an empty
            ' search matches every row, and the current cell ends on the last match.
            If InStr(grd.Rows(i).Cells("party").Value.ToString.ToLower, srch.Text.ToLower) Then
                grd.Rows(i).Selected = True
                grd.CurrentCell = grd.Rows(i).Cells("party")
            Else
                grd.Rows(i).Selected = False
            End If
        Next
    End Sub
    Private Sub srch_GotFocus(sender As Object, e As EventArgs) Handles srch.GotFocus
        srch.ForeColor = Color.Black
        ' Clears the "Search..." placeholder so typing starts empty; the Leave handler restores it
        ' when the box is left blank.
        If srch.Text = "Search..." Then
            srch.Text = ""
        End If
    End Sub

    Private Sub srch_Leave(sender As Object, e As EventArgs) Handles srch.Leave
        srch.ForeColor = Color.Gray
        If srch.Text = "" Then
            srch.Text = "Search..."
        End If
    End Sub

    Private Sub master_party_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
