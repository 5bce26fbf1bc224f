''' <summary>
''' Maintains ledger groups and ledgers in a database, each with an editor and a grid on its own
''' tab. Button1_Click and Button2_Click validate the inputs, then insert or update rows through the
''' shared sql string and EXEC(). Double-clicking a grid row loads that record into the editor, and
''' a non-zero id switches saving from insert to update. After each save the form disposes its
''' controls, recreates them with InitializeComponent and reruns master_ledger_Load to refill both
''' grids. The lgid array links each lgrp list position to a group id and is rebuilt on every load.
''' </summary>
Public Class master_ledger
    Dim lgid(1500) As Integer
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If grp.Text = "" Then
            MsgBox("Enter the Ledger Group Name!")
            grp.Focus()
            Exit Sub
        End If
        ' typ.SelectedIndex is stored as the group type, so the list order must match the six type
        ' labels that Load writes into the grid, indexes 0 to 5.
        If typ.SelectedIndex < 0 Then
            MsgBox("Select the Ledger Group Type!")
            typ.Focus()
            Exit Sub
        End If
        ' gid stays 0 unless a grid double-click filled it, so zero takes the insert branch and
        ' any other value updates that id.
        If Val(gid.Text) = 0 Then
            sql = "Select max(id) from grp"
            ' The new id is one more than the value Val reads from the front of ec()'s text, since
            ' Val stops at the first non-numeric character. For example, "7" gives Val("7dsg") =
            ' 7, so the id is 8. That id is also used for ord.
            gid.Text = Val(ec() & "dsg") + 1
            sql = "Insert into grp(id,grp,typ,ord) values(" & Val(gid.Text) & ",'" & grp.Text.Replace("'", "''") & "'," & typ.SelectedIndex & "," & Val(gid.Text) & ")"
        Else
            ' An update changes the name and type but leaves ord as it was when inserted.
            sql = "Update grp set grp='" & grp.Text.Replace("'", "''") & "', typ=" & typ.SelectedIndex & " where id=" & Val(gid.Text)
        End If
        EXEC()

        ' Rebuilding the controls clears the fields and refills both grids. Load ends on TabPage2,
        ' so the tab is chosen again afterwards.
        ' The old controls are disposed, not only removed, so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        ' Once the controls are recreated, the lgrp list starts empty, so Load writes lgid again
        ' from position 0.
        Controls.Clear()
        InitializeComponent()
        master_ledger_Load(e, e)

        TabControl1.SelectedTab = TabPage1

        Call Me.BringToFront()

    End Sub

    Private Sub master_ledger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gthlp()
        Dim dt As DataTable
        sql = "Select id,grp,typ,ord from grp"
        r()
        While rs.Read
            lgrp.Items.Add(rs(1))
            ' lgid(k) holds the grp id of lgrp item k. Button2_Click uses it to turn the chosen
            ' list position into the grp value it stores.
            lgid(lgrp.Items.Count - 1) = rs(0)
            Dim n As Integer = ggrd.Rows.Add
            For i As Integer = 0 To rs.FieldCount - 1
                ggrd.Rows(n).Cells(i).Value = rs(i)
                ' Column 2 shows the type as "number- label". The double-click handler relies on
                ' Val reading that leading number.
                If i = 2 Then
                    Select Case rs(i)
                        Case 0
                            ggrd.Rows(n).Cells(i).Value = rs(i) & "- Liability Balance Sheet"
                        Case 1
                            ggrd.Rows(n).Cells(i).Value = rs(i) & "- Asset Balance Sheet"
                        Case 2
                            ggrd.Rows(n).Cells(i).Value = rs(i) & "- Cr Profit And Loss Acc"
                        Case 3
                            ggrd.Rows(n).Cells(i).Value = rs(i) & "- Dr Profit And Loss Acc"
                        Case 4
                            ggrd.Rows(n).Cells(i).Value = rs(i) & "- Cr Trading Account"
                        Case 5
                            ggrd.Rows(n).Cells(i).Value = rs(i) & "- Dr Trading Account"
                    End Select
                End If
            Next
        End While

        ' The join lists only ledgers that have a typ=0 trans row, and O_Balance is that row's cr
        ' minus dr.
        sql = "Select ledger.id as ID,ledger.ledger as Ledger,grp.grp as Grp,(trans.cr-trans.dr) as O_Balance from ledger,grp,trans where ledger.grp=grp.id and trans.typ=0 and trans.ledger=ledger.id order by ledger.ledger"
        r()
        dt = New DataTable
        dt.Load(rs)

        lgrd.DataSource = dt
        ' Columns are referenced by position in the order of the select list: ID, Ledger, Grp,
        ' O_Balance.
        lgrd.Columns(2).HeaderText = "Group"
        lgrd.Columns(0).Width = 40
        lgrd.Columns(1).Width = 200
        lgrd.Columns(2).Width = 200
        lgrd.Columns(3).Width = 100
        lgrd.RowsDefaultCellStyle.BackColor = Color.Bisque
        lgrd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
        ggrd.RowsDefaultCellStyle.BackColor = Color.Bisque
        ggrd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
        ' Starts the balance side at index 0, which saves the amount to the cr column.
        cr.SelectedIndex = 0

        TabControl1.SelectedTab = TabPage2
    End Sub

    Private Sub ggrd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles ggrd.CellDoubleClick
        ' Val gives 0 for a blank or non-numeric id cell, so such rows are ignored.
        If Val(ggrd.Rows(ggrd.CurrentRow.Index).Cells(0).Value) = 0 Then Exit Sub
        gid.Text = Val(ggrd.Rows(ggrd.CurrentRow.Index).Cells(0).Value)
        grp.Text = ggrd.Rows(ggrd.CurrentRow.Index).Cells(1).Value
        ' For a cell holding "3- Dr Profit And Loss Acc", Val returns 3 and type index 3 is
        ' selected.
        typ.SelectedIndex = Val(ggrd.Rows(ggrd.CurrentRow.Index).Cells(2).Value)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Emptying gid sends the next save down the insert branch, and typ at -1 makes Button1 ask
        ' for a type again.
        gid.Text = ""
        grp.Text = ""
        typ.SelectedIndex = -1
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ledger.Text = "" Then
            MsgBox("Enter the Ledger!")
            ledger.Focus()
            Exit Sub
        End If
        If lgrp.SelectedIndex < 0 Then
            MsgBox("Select the Ledger Group!")
            lgrp.Focus()
            Exit Sub
        End If
        ' As with groups, lid is set only by a grid double-click, so otherwise the ledger is
        ' inserted with a new id.
        If Val(lid.Text) = 0 Then
            sql = "Select max(id) from ledger"
            lid.Text = Val(ec() & "dsg") + 1
            ' The ledger row is written before its opening-balance trans row, and the trans row
            ' uses lid.Text as its ledger id.
            sql = "Insert into ledger(id,ledger,grp) values(" & Val(lid.Text) & ",'" & ledger.Text.Replace("'", "''") & "'," & lgid(lgrp.SelectedIndex) & ")"
            EXEC()
            sql = "Select max(id) from trans"
            If cr.SelectedIndex = 0 Then
                ' The two inserts differ only in the order of their cr and dr columns. Index 0
                ' puts obal in cr, and the other index puts it in dr with 0 in cr.
                sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & Val(ec() & "dsg") + 1 & "," & Val(lid.Text) & ",#12-12-2012#," & Val(obal.Text) & ",0,'By Opening Balance',0," & uid & ")"
            Else
                sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & Val(ec() & "dsg") + 1 & "," & Val(lid.Text) & ",#12-12-2012#," & Val(obal.Text) & ",0,'By Opening Balance',0," & uid & ")"
            End If
            EXEC()
        Else
            ' If no typ=0 trans row exists for this ledger, the trans update that follows changes
            ' no rows.
            sql = "Update ledger set ledger='" & ledger.Text.Replace("'", "''") & "',grp=" & lgid(lgrp.SelectedIndex) & " where id=" & Val(lid.Text)
            EXEC()
            If cr.SelectedIndex = 0 Then
                ' Each branch sets the other column to 0 so that cr minus dr gives back the signed
                ' balance.
                sql = "Update trans set dr=0,cr=" & Val(obal.Text) & " where typ=0 and ledger=" & Val(lid.Text)
            Else
                sql = "Update trans set cr=0,dr=" & Val(obal.Text) & " where typ=0 and ledger=" & Val(lid.Text)
            End If
            EXEC()
        End If

        ' The old controls are disposed, not only removed, so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Controls.Clear()
        InitializeComponent()
        ' Load refills lgrp and lgid before any later save reads lgid(lgrp.SelectedIndex).
        master_ledger_Load(e, e)


        TabControl1.SelectedTab = TabPage2

        Call Me.BringToFront()

    End Sub

    Private Sub lgrd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles lgrd.CellDoubleClick
        If Val(lgrd.Rows(lgrd.CurrentRow.Index).Cells(0).Value) = 0 Then Exit Sub
        lid.Text = Val(lgrd.Rows(lgrd.CurrentRow.Index).Cells(0).Value)
        ledger.Text = lgrd.Rows(lgrd.CurrentRow.Index).Cells(1).Value
        ' The group is chosen by matching the list text to the group name shown in the grid, which
        ' keeps lgid(lgrp.SelectedIndex) correct for the save.
        lgrp.Text = lgrd.Rows(lgrd.CurrentRow.Index).Cells(2).Value
        ' The sign of O_Balance picks the side, and a negative value is flipped. For example, -250
        ' selects index 1 and shows 250. A zero balance also selects index 1.
        If Val(lgrd.Rows(lgrd.CurrentRow.Index).Cells(3).Value) > 0 Then
            cr.SelectedIndex = 0
            obal.Text = Val(lgrd.Rows(lgrd.CurrentRow.Index).Cells(3).Value)
        Else
            cr.SelectedIndex = 1
            obal.Text = Val(lgrd.Rows(lgrd.CurrentRow.Index).Cells(3).Value) * -1
        End If
    End Sub

    Private Sub gthlp()
        ' Loads the help text as RTF into hlp. F1 shows or hides it through the KeyUp handler.
        hlp.Rtf = "{\rtf1\fbidis\ansi\ansicpg1252\deff0\deflang16393{\fonttbl{\f0\froman\fprq2\fcharset0 Bookman Old Style;}{\f1\fnil\fcharset0 Verdana;}}" & vbCrLf &
        "{\colortbl ;\red0\green0\blue255;}" & vbCrLf &
        "\viewkind4\uc1\pard\ltrpar\sa200\sl276\slmult1\qj\f0\fs26 Ledger & Group Creation\par" & vbCrLf &
        "\fs24 Ledger Group\par" & vbCrLf &
        "\fs22\tab Ledger Group or ledger heads are the headings which contains the multiple ledgers within. These groups also help in identifying the ledger and where it belongs. Most of the ledger groups which are required for your business are pre-entered and ready to use.   These Groups are created by a experienced professionals may not require any editing. If required as per your requirement you can add new group by simply entering the details. To edit double click on the group to edited in list view at the bottom.\par" & vbCrLf &
        "\par" & vbCrLf &
        "\fs24 Ledger\par" & vbCrLf &
        "\pard\ltrpar\fs22\tab Ledger Account is the base of accounting system, ledger accounts are created and edited here. For more help on ledger and ledger group please visit \cf1\ul <https://www.youtube.com/watch?v=T590BnzICqo>\cf0\ulnone .\par" & vbCrLf &
        "\tab In this module you can add the ledger by just keying in the ledger name, ledger group it belongs and opening balance. To edit the ledger  double click on the ledger you want to edit in the list view at the bottom.\par" & vbCrLf &
        "\b Note : \b0 The cumulative opening balances of all the ledgers should be balanced, if opening balances are not matched, system will inform the same and you need to correct accordingly.\par" & vbCrLf &
        "\tab Party and Employee ledger should not be created here, as you have Party Master and Employee Master. Party and Employee ledgers are created once you create Party or Employee.\par" & vbCrLf &
        vbTab & "There are some pre-defined ledgers which are required for the smooth operation of your accounting package. We recommend not to edit or alter these ledgers, and you edit them only to change their opening balances only." & vbCrLf &
        "\par" & vbCrLf &
        "\par" & vbCrLf &
        vbCrLf &
        "\pard\ltrpar\f1\fs20\par" & vbCrLf &
        "}" & vbCrLf

    End Sub

    Private Sub hlp_TextChanged(sender As Object, e As EventArgs) Handles hlp.TextChanged

    End Sub

    Private Sub hlp_SelectionChanged(sender As Object, e As EventArgs) Handles hlp.SelectionChanged
        ' Every selection change collapses the selection to zero length, so no help text stays
        ' highlighted.
        hlp.SelectionLength = 0
    End Sub
    Private Sub master_ledger_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Pressing F1 toggles the help box each time the key is released.
        If e.KeyCode = Keys.F1 Then
            If hlp.Visible Then
                hlp.Visible = False
            Else
                hlp.Visible = True
            End If
        End If
    End Sub

    Private Sub master_ledger_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Calls frm_main.ctrlpanl once this form has closed. It is the only call here to another
        ' form.
        frm_main.ctrlpanl()
    End Sub


End Class
