Imports System.Data.SqlClient

''' <summary>
''' Lets a user pick an employee, view that employee's ledger history and past salary runs, and
''' record a new salary payment. On load, the ledger dropdown and four parallel employee lists are
''' filled. Typing in nme filters those lists into lst and lst1 to lst3, and choosing an entry
''' copies the employee's ledger, salary and pay mode into fields before calling gtdata. gtdata
''' fills both grids and proposes the next pay period. Button3 then posts four trans rows and one
''' salary row that share one trans id, and rebuilds the form; double-clicking a salary row deletes
''' that row and its trans rows.
''' </summary>
Public Class trans_employee
    ''' <summary>
    ''' Index i of srch, srch1, srch2 and srch3 always describes the same employee row: "id - name",
    ''' ledger, salary and pay mode. Both fill sites clear and add to all four together.
    ''' </summary>
    Dim srch As New List(Of String)
    Dim srch1 As New List(Of Integer)
    Dim srch2 As New List(Of Double)
    Dim srch3 As New List(Of Byte)
    ''' <summary>
    ''' The chosen employee's ledger, salary and pay mode, copied from the lst1 to lst3 entries at
    ''' the picked index; gtdata and Button3 read them.
    ''' </summary>
    Dim ledger As Integer
    Dim salary As Double
    Dim paymode As Byte
    Private Sub trans_employee_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only ledgers with grp below 3 are offered for payment. Each item starts with its id, so
        ' Val(pledger.Text) recovers that id in Button3.
        sql = "Select id,ledger from ledger where grp<3"
        r()
        pledger.Items.Clear()
        While rs.Read
            pledger.Items.Add(rs(0) & " - " & rs(1))
        End While
        grd.RowsDefaultCellStyle.BackColor = Color.Bisque
        grd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
        sql = "Select id,nme,ledger,salary,paymode from employee"
        r()
        srch.Clear()
        srch1.Clear()
        srch2.Clear()
        srch3.Clear()
        While rs.Read
            srch.Add(rs(0) & " - " & rs(1))
            srch1.Add(rs(2))
            srch2.Add(rs(3))
            srch3.Add(rs(4))
        End While
        ' Stretches both grids to 20 pixels short of the form's right edge; Resize repeats this.
        grd.Width = Me.Width - grd.Left - 20
        grd1.Width = grd.Width
    End Sub

    Private Sub nme_TextChanged(sender As Object, e As EventArgs) Handles nme.TextChanged
        lst.Visible = True
        lst.Items.Clear()
        lst1.Items.Clear()
        lst2.Items.Clear()
        lst3.Items.Clear()
        ' lst1 to lst3 are filtered with the same test, so their indexes stay aligned with lst,
        ' which the selection handlers rely on.
        On Error Resume Next
        For i = 0 To srch.Count - 1
            ' A case-insensitive substring match on "id - name", so typing part of either the id
            ' or the name finds the employee.
            If srch(i).ToLower.Contains(nme.Text.ToLower) = True Then
                lst.Items.Add(srch(i))
                lst1.Items.Add(srch1(i))
                lst2.Items.Add(srch2(i))
                lst3.Items.Add(srch3(i))
            End If
        Next
        On Error Resume Next
        ' Preselects the first match; with no matches, the error from index 0 is passed over by On
        ' Error Resume Next.
        lst.SelectedIndex = 0
    End Sub

    Private Sub nme_KeyUp(sender As Object, e As KeyEventArgs) Handles nme.KeyUp
        ' Up from the first item, or with nothing selected, wraps to the last item; for example,
        ' with 3 matches and index 0 it moves to 2.
        If e.KeyCode = Keys.Up Then
            If lst.SelectedIndex < 1 Then
                lst.SelectedIndex = lst.Items.Count - 1
            Else
                lst.SelectedIndex = lst.SelectedIndex - 1
            End If
        End If
        If e.KeyCode = Keys.Down And lst.Items.Count > 0 Then
            If lst.SelectedIndex = lst.Items.Count - 1 Then
                lst.SelectedIndex = 0
            Else
                lst.SelectedIndex = lst.SelectedIndex + 1
            End If
        End If
        ' Enter here, lst_DoubleClick and lst_KeyPress repeat the same selection steps; keeping
        ' them identical keeps ledger, salary and paymode consistent.
        If e.KeyCode = Keys.Enter Then
            If lst.SelectedIndex < 0 Then Exit Sub
            ledger = lst1.Items(lst.SelectedIndex)
            salary = lst2.Items(lst.SelectedIndex)
            paymode = lst3.Items(lst.SelectedIndex)
            ' nme then holds "id - name", so a later Val(nme.Text) yields the employee id.
            nme.Text = lst.SelectedItem.ToString
            lst.Visible = False
            gtdata()
        End If
    End Sub

    Private Sub nme_LostFocus(sender As Object, e As EventArgs) Handles nme.Leave
        On Error Resume Next
        ' Keeps the list open when focus moves into it, so a click on lst can still pick an item.
        If ActiveControl.Name <> lst.Name Then lst.Visible = False
    End Sub

    Private Sub lst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst.SelectedIndexChanged

    End Sub

    Private Sub lst_DoubleClick(sender As Object, e As EventArgs) Handles lst.DoubleClick
        If lst.SelectedIndex < 0 Then Exit Sub
        ledger = lst1.Items(lst.SelectedIndex)
        salary = lst2.Items(lst.SelectedIndex)
        paymode = lst3.Items(lst.SelectedIndex)
        nme.Text = lst.SelectedItem.ToString
        lst.Visible = False
        gtdata()
    End Sub

    Private Sub lst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lst.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If lst.SelectedIndex < 0 Then Exit Sub
            ledger = lst1.Items(lst.SelectedIndex)
            salary = lst2.Items(lst.SelectedIndex)
            paymode = lst3.Items(lst.SelectedIndex)
            nme.Text = lst.SelectedItem.ToString
            lst.Visible = False
            gtdata()
        End If
    End Sub

    Private Sub lst_LostFocus(sender As Object, e As EventArgs) Handles lst.Leave
        On Error Resume Next
        lst.Visible = False
    End Sub

    Private Sub gtdata()
        ' Only rows where cr and dr differ are listed, ordered by id, then date, then dr; the
        ' running balance below follows this order.
        sql = "Select id as ID,dt as Date_,details as Details,cr as CR,dr as DR  from trans where ledger=" & ledger & " and cr-dr<>0 order by id,dt,dr"
        r()
        Dim dtbScr As New DataTable()
        dtbScr.Load(rs)
        ' The Balance column of an earlier employee goes with the old columns.
        grd.Columns.Clear()
        grd.DataSource = dtbScr
        ' These widths assume the five columns of the query above.
        grd.Columns(0).Width = 30
        grd.Columns(1).Width = 100
        grd.Columns(2).Width = 250
        grd.Columns(3).Width = 100
        grd.Columns(4).Width = 100
        ' Val(nme.Text) takes the leading employee id. Column 8 holds the trans id linking a
        ' salary row to its trans rows; it is hidden but read when deleting.
        sql = "Select id,dt,frm,tto,wdays,adays,diduction,salary,transid from salary where employee=" & Val(nme.Text) & " order by  tto"
        r()
        dtbScr = New DataTable()
        dtbScr.Load(rs)
        grd1.DataSource = dtbScr
        grd1.Columns(0).HeaderText = "ID"
        grd1.Columns(1).HeaderText = "Date"
        grd1.Columns(2).HeaderText = "From"
        grd1.Columns(3).HeaderText = "To"
        grd1.Columns(4).HeaderText = "Work Days"
        grd1.Columns(5).HeaderText = "Absent"
        grd1.Columns(6).HeaderText = "Diduction"
        grd1.Columns(7).HeaderText = "Salary"
        grd1.Columns(8).Visible = False

        sql = "Select max(tto) from salary where employee=" & Val(nme.Text)
        On Error Resume Next

        ' frm is set from md.ec() right after sql names the employee's latest tto, then moved one
        ' day on, so a new period starts after the last recorded one.
        frm.Value = md.ec()
        frm.Value = frm.Value.AddDays(1)
        ' Pay mode 0 gives a 30-day period at the full salary; any other mode gives 7 days at
        ' salary*7/30, for example 3000 becomes 700.
        If paymode = 0 Then
            tto.Value = frm.Value.AddDays(30)
            txt_salary.Text = salary
        Else
            tto.Value = frm.Value.AddDays(7)
            txt_salary.Text = Math.Round(salary * 7 / 30, 2)
        End If
        ' Added after binding, so it becomes column 5; Columns.Clear on the next call removes it
        ' again.
        grd.Columns.Add("bal", "Balance")
        Dim bal As Double = 0
        For i = 0 To grd.Rows.Count - 1
            ' The running balance is credits minus debits; for example, cr 500 then dr 800 gives
            ' -300, shown as (Dr)300. lbl ends with the last row's balance and is left unchanged
            ' when there are no rows.
            bal = bal + Val(grd.Rows(i).Cells(3).Value) - Val(grd.Rows(i).Cells(4).Value)
            If bal < 0 Then
                grd.Rows(i).Cells("bal").Value = "(Dr)" & bal * -1
                lbl.Text = "Balance : (Dr)" & bal * -1
            Else
                grd.Rows(i).Cells("bal").Value = "(Cr)" & bal
                lbl.Text = "Balance : (Cr)" & bal
            End If
        Next
        grd.Columns(5).Width = 100
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Val(nme.Text) = 0 Then
            MsgBox("Select the Employee!")
            nme.Focus()
            Exit Sub
        End If
        If Val(wdays.Text) = 0 Then
            MsgBox("Enter the Working Days!")
            wdays.Focus()
            Exit Sub
        End If
        If Val(pledger.Text) = 0 Then
            MsgBox("Select the Payment Mode!")
            pledger.Focus()
            Exit Sub
        End If
        sql = "Select max(id) from trans"
        ' Val keeps only the leading number of ec()'s text plus the suffix, so the new id is one
        ' above that number. All four trans rows below reuse id1.
        Dim id1 As Integer = Val(ec() & "dsg") + 1
        ' The payable amount is txt_salary less absent days at salary/30 a day, for example 3000 -
        ' 3000*2/30 = 2800. It is credited to the employee's ledger, and the next insert debits
        ' the same amount to md.a_sl.
        sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & id1 & "," & ledger & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Val(txt_salary.Text) - salary * Val(adays.Text) / 30 & ",0,'Salary Payable to " & nme.Text.Replace("'", "''") & " from " & Format(frm.Value, "dd.MMM.yyyy") & " to " & Format(tto.Value, "dd.MMM.yyyy") & "',4," & uid & ")"
        EXEC()

        sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & id1 & "," & md.a_sl & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Val(txt_salary.Text) - salary * Val(adays.Text) / 30 & ",0,'Salary Payable to " & nme.Text.Replace("'", "''") & " from " & Format(frm.Value, "dd.MMM.yyyy") & " to " & Format(tto.Value, "dd.MMM.yyyy") & "',4," & uid & ")"
        EXEC()

        ' The paid amount is nsalary, credited to the ledger chosen in pledger and debited to the
        ' employee's ledger by the next insert.
        sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & id1 & "," & Val(pledger.Text) & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Val(nsalary.Text) & ",0,'Salary Paid to " & nme.Text.Replace("'", "''") & " from " & Format(frm.Value, "dd.MMM.yyyy") & " to " & Format(tto.Value, "dd.MMM.yyyy") & "',4," & uid & ")"
        EXEC()

        sql = "Insert into trans(id,ledger,dt,dr,cr,details,typ,uid) values(" & id1 & "," & ledger & ",'" & Format(Now, "yyyy-MM-dd") & "'," & Val(nsalary.Text) & ",0,'Salary Paid to " & nme.Text.Replace("'", "''") & " from " & Format(frm.Value, "dd.MMM.yyyy") & " to " & Format(tto.Value, "dd.MMM.yyyy") & "',4," & uid & ")"
        EXEC()

        sql = "Select max(id) from salary"
        id.Text = Val(ec() & "DSG") + 1
        ' transid stores id1, so grd1_CellDoubleClick can delete the matching trans rows.
        sql = "Insert into salary(id,employee,dt,frm,tto,wdays,adays,diduction,salary,uid,transid) values(" & Val(id.Text) & "," & Val(nme.Text) & ",'" & Format(Now, "yyyy-MM-dd") & "','" & Format(frm.Value, "yyyy-MM-dd") & "','" & Format(tto.Value, "yyyy-MM-dd") & "'," & Val(wdays.Text) & "," & Val(adays.Text) & "," & Val(did.Text) & "," & salary & "," & uid & "," & id1 & ")"
        EXEC()
        ' Rebuilds every control from the designer and reruns Load, which clears the inputs, the
        ' grids and the chosen name.
        Me.Controls.Clear()
        InitializeComponent()
        trans_employee_Load(e, e)
        Me.BringToFront()
    End Sub

    Private Sub grd_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub grd_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles grd.DataBindingComplete

    End Sub

    ''' <summary>
    ''' Net pay is txt_salary minus did minus absent days at salary/30 rounded to 2 places; for
    ''' example 3000 - 100 - 200 = 2700. The four TextChanged handlers compute it identically, so
    ''' any input change refreshes nsalary.
    ''' </summary>
    Private Sub wdays_TextChanged(sender As Object, e As EventArgs) Handles wdays.TextChanged
        nsalary.Text = Val(txt_salary.Text) - Val(did.Text) - Math.Round(Val(adays.Text) * salary / 30, 2)
    End Sub

    Private Sub adays_TextChanged(sender As Object, e As EventArgs) Handles adays.TextChanged
        nsalary.Text = Val(txt_salary.Text) - Val(did.Text) - Math.Round(Val(adays.Text) * salary / 30, 2)
    End Sub

    Private Sub txt_salary_TextChanged(sender As Object, e As EventArgs) Handles txt_salary.TextChanged
        nsalary.Text = Val(txt_salary.Text) - Val(did.Text) - Math.Round(Val(adays.Text) * salary / 30, 2)
    End Sub

    Private Sub did_TextChanged(sender As Object, e As EventArgs) Handles did.TextChanged
        nsalary.Text = Val(txt_salary.Text) - Val(did.Text) - Math.Round(Val(adays.Text) * salary / 30, 2)
    End Sub


    Private Sub id_TextChanged(sender As Object, e As EventArgs) Handles id.TextChanged

    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub grd1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd1.CellContentClick

    End Sub

    Private Sub grd1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd1.CellDoubleClick
        ' Rows whose ID reads as 0 are ignored, and nothing is deleted unless the user answers
        ' Yes.
        If Val(grd1.Rows(grd1.CurrentRow.Index).Cells(0).Value) = 0 Then Exit Sub
        If MsgBox("Do you want to delete the Salary Payed details of ID " & Val(grd1.Rows(grd1.CurrentRow.Index).Cells(0).Value), vbYesNo) = vbNo Then Exit Sub
        ' Deletes the trans rows Button3 posted under the stored transid before the salary row
        ' itself, then rebuilds the form as Button3 does.
        sql = "Delete from trans where id=" & grd1.Rows(grd1.CurrentRow.Index).Cells(8).Value
        EXEC()
        sql = "Delete from salary where id=" & grd1.Rows(grd1.CurrentRow.Index).Cells(0).Value
        EXEC()
        Me.Controls.Clear()
        InitializeComponent()
        trans_employee_Load(e, e)
        Me.BringToFront()
    End Sub

    Private Sub trans_employee_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        grd.Width = Me.Width - grd.Left - 20
        grd1.Width = grd.Width
    End Sub

    ''' <summary>
    ''' Reloads the employee lists the same way as Load, so employees added elsewhere become
    ''' searchable without reopening the form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        sql = "Select id,nme,ledger,salary,paymode from employee"
        r()
        srch.Clear()
        srch1.Clear()
        srch2.Clear()
        srch3.Clear()
        While rs.Read
            srch.Add(rs(0) & " - " & rs(1))
            srch1.Add(rs(2))
            srch2.Add(rs(3))
            srch3.Add(rs(4))
        End While
    End Sub

    Private Sub MetroTextBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub nme_Enter(sender As Object, e As EventArgs) Handles nme.Click, nme.Enter
        ' Selects the whole text so typing replaces it, and reruns the filter so lst reappears
        ' with matches.
        SendKeys.Send("{home}+{end}")
        nme_TextChanged(e, e)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Only roles below 3 may open master_employee, which is shown as a child of frm_main.
        If md.role < 3 Then
            master_employee.MdiParent = frm_main
            master_employee.Show()
            master_employee.BringToFront()
        Else
            MsgBox("You dont have Privillages to access!")
        End If

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub trans_employee_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
