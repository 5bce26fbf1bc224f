''' <summary>
''' Maintains employee records on a form: a grid lists every employee joined with its ledger and
''' ledger group, and a set of input controls edits one record at a time. Double-clicking a grid row
''' copies its values into the inputs and remembers its ledger id. Save then either updates that
''' employee and ledger or, when id.Text reads as 0, inserts a new ledger, an opening transaction
''' row and an employee row. The ledger, lgid and img fields carry state between these handlers, and
''' after each save the form rebuilds its controls and reruns Load. An optional JPEG photo is copied
''' to the user's application data folder under the employee id.
''' </summary>
Public Class master_employee
    Dim ledger As Integer
    ''' <summary>
    ''' Runs parallel to grp.Items: entry i holds the database id of the group shown at combo
    ''' position i, so the selected index can be turned back into a group id on save.
    ''' </summary>
    Dim lgid(150) As Integer 'store ledger group ID
    ''' <summary>
    ''' Path of a photo picked since the last load; empty means there is no photo to copy on save.
    ''' </summary>
    Dim img As String = ""

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function sq(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

    Private Sub master_employee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gthlp()
        img = ""
        grp.Items.Clear()
        ' Only groups with id above 2 are offered in the combo.
        md.sql = "Select id,grp from grp where id>2"
        md.r()
        While md.rs.Read = True
            grp.Items.Add(md.rs(1))
            ' Count - 1 is the position of the item just added, which keeps lgid aligned with the
            ' combo.
            lgid(grp.Items.Count - 1) = md.rs(0)
        End While

        ' Left joins keep employees that have no matching ledger or group; the aliases become the
        ' grid column names that grd_CellDoubleClick reads back by name.
        md.sql = "SELECT employee.id AS id, employee.nme AS nme, employee.adhar AS Aadhar, employee.adr AS address, employee.mobile AS mobile, employee.email AS email, employee.panno AS PAN_No, employee.salary AS salary, employee.paymode AS paymode, employee.ledger AS ledger, ledger.grp AS grp, grp.grp AS gg,employee.blood as blood,employee.emergency as emergency FROM  ((employee  LEFT JOIN ledger ON ((employee.ledger = ledger.id)))  LEFT JOIN grp ON ((ledger.grp = grp.id)))"
        md.r()
        Dim dt As New DataTable
        dt.Load(md.rs)
        grd.DataSource = dt
        grd.Columns(0).HeaderText = "Employee ID"
        grd.Columns(1).HeaderText = "Name"
        grd.Columns(2).HeaderText = "Aadhar Number"
        grd.Columns(3).HeaderText = "Address"
        grd.Columns(4).HeaderText = "Mobile No"
        grd.Columns(5).HeaderText = "E-mail"
        grd.Columns(6).HeaderText = "PAN Number"
        grd.Columns(7).HeaderText = "Salary"
        grd.Columns(8).HeaderText = "Payment Frequency"
        ' Columns 8 to 13 are hidden but stay in the bound table, so the double-click handler can
        ' still read paymode, ledger, gg, blood and emergency from them.
        grd.Columns(8).Visible = False
        grd.Columns(9).Visible = False
        grd.Columns(10).Visible = False
        grd.Columns(11).Visible = False
        grd.Columns(12).Visible = False
        grd.Columns(13).Visible = False
        grd.Columns(0).Width = 40
        grd.Columns(1).Width = 200
        grd.Columns(2).Width = 200
        grd.Columns(3).Width = 100
        grd.RowsDefaultCellStyle.BackColor = Color.Bisque
        grd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige

        ' pic1 supplies the placeholder picture shown when no employee photo is loaded.
        pic.Image = pic1.Image
        pic.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub master_employee_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The grid and help box stretch to 50 pixels short of the form's bottom edge, and the help
        ' box also to 50 pixels short of the right edge.
        grd.Height = Me.Height - grd.Top - 50
        hlp.Height = Me.Height - hlp.Top - 50
        hlp.Width = Me.Width - hlp.Left - 50
    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        ' Checks run in this order and stop at the first failure, focusing the control that needs
        ' input.
        If nme.Text = "" Then
            MsgBox("Enter the Employee Name!")
            nme.Focus()
            Exit Sub
        End If
        If adhar.Text = "" Then
            MsgBox("Enter the Aadhar Card Number!")
            adhar.Focus()
            Exit Sub
        End If
        If address.Text = "" Then
            MsgBox("Enter the Employee Address!")
            address.Focus()
            Exit Sub
        End If
        ' Val reads leading digits only, so blank or non-numeric text such as abc gives 0 and is
        ' rejected just like a literal 0.
        If Val(salary.Text) = 0 Then
            MsgBox("Enter the Employee Salary per Month!")
            salary.Focus()
            Exit Sub
        End If
        If paymode.SelectedIndex < 0 Then
            MsgBox("Select the Payment Mode!")
            paymode.Focus()
            Exit Sub
        End If
        If grp.SelectedIndex < 0 Then
            MsgBox("Select the Ledger Group!")
            grp.Focus()
            Exit Sub
        End If

        ' The length limit is checked only after the non-empty check, so a 25-character entry is
        ' refused here.
        If adhar.TextLength > 24 Then
            MsgBox("Enter the Valid Aadhar Card Number!")
            adhar.Focus()
            Exit Sub
        End If
        ' A zero id means the inputs hold a new employee, since the initial load and the rebuild
        ' after a save both leave id empty.
        If Val(id.Text) = 0 Then
            md.sql = "Select max(id) from ledger"
            ' Val stops at the first non-digit, so if md.ec yields 41 the text 41dsg parses to 41
            ' and the new ledger id is 42; text with no leading digits parses to 0 and gives 1.
            ledger = Val(md.ec & "dsg") + 1
            ' The new ledger is named after the employee and placed in the group mapped through
            ' lgid.
            md.sql = "Insert into ledger(id,ledger,grp) values(" & ledger & ",'" & sq(nme.Text) & "'," & lgid(grp.SelectedIndex) & ")"
            md.EXEC()
            md.sql = "Select max(id) from trans"
            ' md.ec is evaluated while md.sql still holds the trans max(id) query, because the
            ' right-hand side is computed before the assignment; the new row has zero credit and
            ' debit and today's date.
            md.sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(" & Val(md.ec & "dsg") + 1 & "," & ledger & ",'" & Format(Now, "yyyy-MM-dd") & "',0,0,'By Opening Balance',0," & md.uid & ")"
            md.EXEC()
            md.sql = "select max(id) from employee"
            ' The new id goes into id.Text before the insert, so the insert and the photo copy
            ' below use the same number.
            id.Text = Val(md.ec & "DSG") + 1
            ' paymode and blood are stored as combo indexes, and an unselected blood combo stores
            ' -1.
            md.sql = "Insert into employee(id,nme,adhar,adr,mobile,email,panno,salary,paymode,ledger,blood,emergency) values(" & Val(id.Text) & ",'" & sq(nme.Text) & "','" & sq(adhar.Text) & "','" & sq(address.Text) & "','" & sq(mobile.Text) & "','" & sq(email.Text) & "','" & sq(panno.Text) & "'," & Val(salary.Text) & "," & paymode.SelectedIndex & "," & ledger & "," & blood.SelectedIndex & ",'" & sq(emergency.Text) & "')"
            md.EXEC()
        Else
            ' Uses the ledger id remembered from the double-clicked row, so the ledger name
            ' follows the employee name.
            md.sql = "update ledger set ledger='" & sq(nme.Text) & "',grp=" & lgid(grp.SelectedIndex) & " where id=" & ledger
            md.EXEC()
            md.sql = "update employee set nme='" & sq(nme.Text) & "',adhar='" & sq(adhar.Text) & "',adr='" & sq(address.Text) & "',mobile='" & sq(mobile.Text) & "',email='" & sq(email.Text) & "',panno='" & sq(panno.Text) & "',salary=" & Val(salary.Text) & ",paymode=" & paymode.SelectedIndex & ",ledger=" & ledger & ",blood=" & blood.SelectedIndex & ",emergency='" & sq(emergency.Text) & "' where id=" & Val(id.Text)
            md.EXEC()
        End If
        ' The photo is saved as img-<id>.jpg, the same path grd_CellDoubleClick checks when
        ' showing a photo.
        If img <> "" Then FileCopy(img, Application.UserAppDataPath & "\img-" & Val(id.Text) & ".jpg")

        ' Rebuilding the controls clears every field, including id, so the next save inserts a new
        ' record. Load is called by hand because the Load event does not fire again.
        ' The old controls are disposed, not only removed, so their handles are freed.
        For Each c As Control In Controls.Cast(Of Control).ToArray : c.Dispose() : Next
        Me.Controls.Clear()
        InitializeComponent()
        ' Load ignores its sender argument, so passing e satisfies the signature.
        master_employee_Load(e, e)
        Me.BringToFront()
    End Sub

    Private Sub grd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    Private Sub grd_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles grd.DataBindingComplete

    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grd.CellDoubleClick
        ' A row whose id parses to 0 is ignored, leaving the inputs as they were.
        If Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value) = 0 Then Exit Sub
        id.Text = Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value)
        nme.Text = grd.Rows(grd.CurrentRow.Index).Cells("nme").Value
        adhar.Text = grd.Rows(grd.CurrentRow.Index).Cells("aadhar").Value
        address.Text = grd.Rows(grd.CurrentRow.Index).Cells("address").Value
        mobile.Text = grd.Rows(grd.CurrentRow.Index).Cells("mobile").Value
        email.Text = grd.Rows(grd.CurrentRow.Index).Cells("email").Value
        panno.Text = grd.Rows(grd.CurrentRow.Index).Cells("PAN_No").Value
        salary.Text = grd.Rows(grd.CurrentRow.Index).Cells("salary").Value
        ' The paymode and blood indexes are restored from the stored values, reversing how Save
        ' writes them.
        paymode.SelectedIndex = grd.Rows(grd.CurrentRow.Index).Cells("paymode").Value
        ledger = grd.Rows(grd.CurrentRow.Index).Cells("ledger").Value
        ' Setting Text selects the combo item with that group name, which Save maps back through
        ' lgid.
        grp.Text = grd.Rows(grd.CurrentRow.Index).Cells("gg").Value
        blood.SelectedIndex = Val(grd.Rows(grd.CurrentRow.Index).Cells("blood").Value)
        emergency.Text = grd.Rows(grd.CurrentRow.Index).Cells("emergency").Value

        ' Falls back to the pic1 placeholder when no photo was saved for this id.
        If (My.Computer.FileSystem.FileExists(Application.UserAppDataPath & "\img-" & Val(id.Text) & ".jpg")) Then
            pic.ImageLocation = Application.UserAppDataPath & "\img-" & Val(id.Text) & ".jpg"
            pic.SizeMode = PictureBoxSizeMode.Zoom
        Else
            pic.Image = pic1.Image
            pic.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

    Private Sub hlp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hlp.TextChanged

    End Sub
    Private Sub gthlp()
        ' Fills the help box with fixed RTF text, which the F1 handler shows and hides.
        hlp.Rtf = "{\rtf1\fbidis\ansi\ansicpg1252\deff0\deflang16393{\fonttbl{\f0\froman\fprq2\fcharset0 Bookman Old Style;}{\f1\fnil\fcharset0 Verdana;}}" & vbCrLf & _
                  "\viewkind4\uc1\pard\ltrpar\sa200\sl276\slmult1\qj\f0\fs24 Employee Master\par" & vbCrLf & _
                  "\fs22 This module is for recording the employees of your company or business, enter the personal details of your employees like mobile number, Aadhar card number, Pan card number, address and email.\par" & vbCrLf & _
                  "Select payment mode for the salary option, if you are paying your employee weekly or monthly and enter the salary per month.\par" & vbCrLf & _
                  "Note : Even though if you are paying your employee weekly or monthly, salary entered here must be consolidated monthly salary.\par" & vbCrLf & _
                  "To generate salary every month, registration of employees is mandatory.\f1\fs20\par" & vbCrLf & _
                  "}" & vbCrLf & _
                  ""


    End Sub

    Private Sub hlp_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hlp.SelectionChanged
        ' Collapsing every selection keeps the help text from being highlighted.
        hlp.SelectionLength = 0
    End Sub

    Private Sub master_employee_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F1 Then
            If hlp.Visible = True Then
                hlp.Visible = False
            Else
                hlp.Visible = True
            End If
        End If
    End Sub

    Private Sub emergency_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles emergency.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Handles clicks on both the label and the picture; the chosen file is only previewed here and
    ''' copied on the next save, and cancelling leaves img unchanged.
    ''' </summary>
    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click, pic.Click


        Using ofd As New OpenFileDialog()
            With ofd

                .CheckFileExists = True
                .CheckPathExists = True
                .Filter = "JPEG (*.jpg)|*.jpg"
                .RestoreDirectory = True

                If .ShowDialog() = DialogResult.OK Then
                    img = .FileName
                    pic.ImageLocation = .FileName
                    pic.SizeMode = PictureBoxSizeMode.Zoom
                End If
            End With
        End Using
    End Sub

    Private Sub srch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles srch.TextChanged
        For i = 0 To grd.Rows.Count - 1
            ' InStr returns 0 when the text is not found, so each row whose name contains the
            ' search text, ignoring case, is selected and the current cell ends on the last match;
            ' an empty search string matches every row, because InStr returns 1 for it.
            If InStr(grd.Rows(i).Cells(1).Value.ToString.ToLower, srch.Text.ToLower) <> 0 Then
                grd.Rows(i).Selected = True
                grd.CurrentCell = grd.Rows(i).Cells(1)
            Else
                grd.Rows(i).Selected = False
            End If
        Next i
    End Sub

    Private Sub srch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles srch.GotFocus
        srch.ForeColor = Color.Black
        ' Search... is a placeholder that is cleared on focus and put back on leave when the box
        ' is empty.
        If srch.Text = "Search..." Then srch.Text = ""
    End Sub

    Private Sub srch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles srch.Leave
        srch.ForeColor = Color.Gray
        If srch.Text = "" Then srch.Text = "Search..."
    End Sub

    Private Sub master_employee_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        frm_main.ctrlpanl()
    End Sub
End Class
