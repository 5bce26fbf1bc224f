Imports System.IO

Public Class frm_template
    ''' <summary>
    ''' Progress flags for the setup steps. VB array bounds are inclusive, so there are five
    ''' entries, 0 to 4. Index 0 is set by Button1_Click. Index 1 is set when company details are
    ''' loaded or saved. Index 2 is set when a user exists or is added. Index 3 is set when the
    ''' preferences file is written. The tab gating reads indexes 0 and 1, and Button12_Click checks
    ''' all five.
    ''' </summary>
    Dim stage(4) As Boolean

    ''' <summary>
    ''' Builds the form's starting state in a fixed order. First come the terms text, the user grid
    ''' and the state list. Then every flag is cleared. Last, the saved company row and the two
    ''' per-user files are read back into the controls. The flag reset follows gtuser, so any
    ''' stage(2) that gtuser set here is cleared again until a later refresh or a new user sets it.
    ''' </summary>
    Private Sub frm_template_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the terms box before anything else. Its content is the fixed RTF in gtterms.
        gtterms()
        ' Binds the user grid now, so it already holds any existing users when the user page is
        ' reached.
        gtuser()
        ' Fills ss with the state names. This gives the list positions that the saved state number
        ' refers to, so it has to run before the Company read below sets ss.SelectedIndex.
        gtstates()


        ' Reader for the preferences file. It is opened and closed further down, inside the On
        ' Error Resume Next region.
        Dim sr As StreamReader
        ' stage.Count is 5, so i runs from 0 to 4 and each of the five flags is set to False.
        For i As Integer = 0 To stage.Count - 1
            stage(i) = False
        Next


        ' The loop below reads columns by position, not by name. So rs(7) is city and rs(8) is
        ' state, and adding or reordering columns in this list shifts those indexes.
        sql = "Select company,Gsttin,Addr,Mobile,Email,Website,Lhead,city,state from Company"
        r()
        ' Each row returned overwrites the boxes, so with several rows the last one read wins.
        ' Button2_Click deletes all rows before inserting, which normally leaves one. With no row,
        ' the boxes keep their designer values and stage(1) stays False, which holds the tab
        ' gating on the company page.
        While (rs.Read())
            company.Text = rs(0)
            gsttin.Text = rs(1)
            addr.Text = rs(2)
            mobile.Text = rs(3)
            email.Text = rs(4)
            website.Text = rs(5)
            city.Text = rs(7)
            ' The state is stored as a list position, not as a name. For example, a stored 11
            ' selects the twelfth item added by gtstates, Karnataka. Reordering gtstates would
            ' change the meaning of every saved value.
            ss.SelectedIndex = rs(8)
            ' A saved company counts as a completed company step, so a later run of setup can move
            ' past the company page without saving again.
            stage(1) = True
        End While

        ' From here to the end of the method, any runtime error makes execution continue at the
        ' next statement. If preference.ttf is absent, the open fails and sr stays Nothing. Each
        ' ReadLine then fails in turn, and the check boxes keep their designer states.
        On Error Resume Next
        ' LocalUserAppDataPath is a per-user folder, so each Windows account has its own
        ' preference and letterhead files. The content is plain text lines whatever the extension.
        sr = My.Computer.FileSystem.OpenTextFileReader(Application.LocalUserAppDataPath + "\preference.ttf")
        ' Each line has the form Button10_Click writes: a number, " - " and the box caption. Val
        ' keeps only the leading number, so "1 - caption" gives 1, which is CheckState.Checked; 0
        ' is Unchecked and 2 is Indeterminate. Lines are matched to boxes purely by their order in
        ' the file.
        CheckBox1.CheckState = Val(sr.ReadLine())
        ' All flags are False during Load, so restoring CheckBox2 here does not trigger the
        ' letterhead prompt in CheckBox2_CheckedChanged.
        CheckBox2.CheckState = Val(sr.ReadLine())
        CheckBox3.CheckState = Val(sr.ReadLine())
        CheckBox4.CheckState = Val(sr.ReadLine())
        CheckBox5.CheckState = Val(sr.ReadLine())
        CheckBox6.CheckState = Val(sr.ReadLine())

        ' If the file could not be opened, this Close also fails and is skipped by the active
        ' error handler.
        sr.Close()

        ' The earlier handler is still in force. Both reads below are therefore skipped silently
        ' when LHead.ttf does not exist, and the picture box and file name box keep their designer
        ' state.
        On Error Resume Next

        ' LHead.ttf holds only the path of the chosen image, as Browse_Click writes it, not the
        ' image data. The picture box loads from that path, so an image that has been moved or
        ' deleted cannot be loaded even though LHead.ttf still exists.
        lh.ImageLocation = File.ReadAllText(Application.LocalUserAppDataPath + "\LHead.ttf")
        ' Shows the same stored path as text, so the user can see which image is in use.
        fn.Text = File.ReadAllText(Application.LocalUserAppDataPath + "\LHead.ttf")


    End Sub

    ''' <summary>
    ''' Runs after the form is first displayed. The loop starts at index 1, so the first page is
    ''' left alone and every later page gets Visible set to False.
    ''' </summary>
    Private Sub frm_template_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        For i As Integer = 1 To TabControl1.TabCount - 1
            TabControl1.TabPages.Item(i).Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Accepts the first page. The flag is set before the tab change because
    ''' TabControl1_SelectedIndexChanged sends any move back to TabPage1 while stage(0) is False.
    ''' Swapping these steps would leave the user on the first page.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Index 1 is the second page in the collection. Enabling it lets its controls take input.
        TabControl1.TabPages(1).Enabled = True
        stage(0) = True
        TabControl1.SelectedTab = TabPage2
    End Sub

    Private Sub TabPage2_Click(sender As Object, e As EventArgs) Handles TabPage2.Click

    End Sub

    ''' <summary>
    ''' Whenever the selected page changes, this keeps the user on the earliest unfinished step.
    ''' Setting SelectedTab here raises the event again; on that pass the target page is already
    ''' selected, so the same assignment ends the chain. For example, with stage(0) True and
    ''' stage(1) False, a click on TabPage4 is sent back to TabPage2. Once both flags are True, any
    ''' page can be reached, whatever stage(2) or stage(3) hold.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If stage(0) = False Then
            TabControl1.SelectedTab = TabPage1
        ElseIf stage(1) = False Then
            TabControl1.SelectedTab = TabPage2
        Else
        End If
    End Sub

    Private Sub RichTextBox2_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Closed runs after the form has closed. The End statement that follows stops the whole
    ''' process at once, so closing this form ends the application together with any other open
    ''' forms.
    ''' </summary>
    Private Sub frm_template_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        End
    End Sub

    Private Sub frm_template_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd

    End Sub

    ''' <summary>
    ''' Goes back to the first page. No flags change, and the tab gating always allows the first
    ''' page.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        TabControl1.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' Validates the company details in a fixed order and stops at the first problem, focusing that
    ''' box, so each press reports one field. Only when every required field passes is the Company
    ''' table rewritten and the user moved on to the user page.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' An empty text is the only thing refused; a single space passes.
        If company.Text = "" Then
            MsgBox("Enter your Company/Firm/Entrprise Name!")
            company.Focus()
            Exit Sub
        End If

        ' The GSTTIN is checked only for presence; its format and length are not tested.
        If gsttin.Text = "" Then
            MsgBox("Enter the your company GSTTIN Number")
            gsttin.Focus()
            Exit Sub
        End If

        If addr.Text = "" Then
            MsgBox("Enter your company address!")
            addr.Focus()
            Exit Sub
        End If

        If city.Text = "" Then
            MsgBox("Enter your city!")
            city.Focus()
            Exit Sub
        End If

        ' A SelectedIndex of -1 means nothing is chosen in ss.
        If ss.SelectedIndex < 0 Then
            MsgBox("Select your State!")
            ss.Focus()
            Exit Sub
        End If

        ' Besides an empty text, a text of six spaces followed by a dash is also refused.
        If mobile.Text = "" Or mobile.Text = "      -" Then
            MsgBox("Enter your Mobile Number!")
            mobile.Focus()
            Exit Sub
        End If

        ' Only presence is checked; the text is not parsed as an address.
        If email.Text = "" Then
            MsgBox("Enter your e-mail id!")
            email.Focus()
            Exit Sub
        End If

        ' Website is optional. A blank becomes "-", so the stored value is never empty, and Load
        ' later shows "-" in the box.
        If website.Text = "" Then
            website.Text = "-"
        End If

        ' The table is cleared first so it holds only the row inserted next; Load relies on this
        ' because it keeps the last row it reads. Every query in this class goes through the
        ' shared sql variable, so it has to be set immediately before EXEC() is called.
        sql = "Delete * from Company"
        EXEC()
        ' Each text is placed between single quotes with every ' doubled, so A'Z Traders is
        ' written as 'A''Z Traders' and stays one SQL string literal. The state goes in unquoted
        ' as the list position, which matches how Load restores it through ss.SelectedIndex.
        sql = "Insert into Company(company,Gsttin,Addr,Mobile,Email,Website,city,state) values('" + Replace(company.Text, "'", "''") + "','" + Replace(gsttin.Text, "'", "''") + "','" + Replace(addr.Text, "'", "''") + "','" + Replace(mobile.Text, "'", "''") + "','" + Replace(email.Text, "'", "''") + "','" + Replace(website.Text, "'", "''") + "','" + Replace(city.Text, "'", "''") + "'," + CStr(ss.SelectedIndex) + ")"
        EXEC()
        ' The flag is set before switching pages so that TabControl1_SelectedIndexChanged lets the
        ' move to TabPage3 stand.
        stage(1) = True

        TabControl1.SelectedTab = TabPage3
        ' Refreshes the user grid. If users already exist in the table, this also sets stage(2).
        gtuser()


    End Sub

    ''' <summary>
    ''' Adds one user after checking, in order, the name, the password's presence, its length, the
    ''' confirmation and the role. The name is lowercased for both the duplicate check and the
    ''' insert, so "Admin" and "admin" count as the same user. The password keeps its case.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' A blank name is refused. Any other text is kept as typed, apart from the lowercasing
        ' below.
        If uname.Text = "" Then
            MsgBox("Enter User Name!")
            uname.Focus()
            Exit Sub
        End If

        If pass.Text = "" Then
            MsgBox("Enter Password!")
            pass.Focus()
            Exit Sub
        End If

        ' TextLength counts characters, so a 7-character password is refused and an 8-character
        ' one passes.
        If pass.TextLength < 8 Then
            MsgBox("Enter the Password of atleast 8 Charecters!")
            pass.Focus()
            Exit Sub
        End If

        ' On a mismatch, focus goes to the confirmation box and the password is left as typed.
        If pass.Text <> confirm.Text Then
            MsgBox("Password and Confirm password donot match!")
            confirm.Focus()
            Exit Sub
        End If

        ' A role has to be chosen, because its list position becomes the stored role number.
        If role.SelectedIndex < 0 Then
            MsgBox("Select User Role!")
            role.Focus()
            Exit Sub
        End If


        ' Counts existing rows with the same lowercased name, with quotes doubled as in
        ' Button2_Click. Any count above zero stops the add.
        sql = "Select count(*) from users where nme='" + Replace(LCase(uname.Text), "'", "''") + "'"
        If Val(ec() & "DSG") > 0 Then
            MsgBox("User Exists!")
            uname.Focus()
            Exit Sub
        End If

        ' This query is never sent on its own. On the next line the right side is evaluated first,
        ' so ec() is called while sql still holds this max(id) text. Only after that is sql
        ' replaced by the insert.
        sql = "Select max(id) from users"
        ' The new id is one more than the number Val reads from that result: with ids 1 and 2
        ' present, the maximum is 2 and the new user gets 3. Role is stored as SelectedIndex + 1,
        ' so the first entry, Super User, becomes 1; that is the value the role=1 checks in
        ' Button7_Click and Button12_Click count. New users start with active = 1.
        sql = "Insert into Users(id,nme,pwd,role,active) values(" + CStr(Val(ec() & "DSG") + 1) + ",'" + Replace(LCase(uname.Text), "'", "''") + "','" + Replace(pass.Text, "'", "''") + "'," + CStr(role.SelectedIndex + 1) + ",1)"
        EXEC()

        ' Marks the user step as done. Button7_Click still requires at least one super user.
        stage(2) = True
        gtuser()
        uname.Text = ""
        pass.Text = ""
        confirm.Text = ""
        ' Clearing the selection raises role_SelectedIndexChanged with -1, which also blanks
        ' roleinfo.
        role.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Next button on the user page. It needs at least one user, and then at least one user with
    ''' role 1.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' stage(2) becomes True when Button8_Click adds a user, or when gtuser finds any row in
        ' Users, so users already stored in the table also satisfy this test.
        If stage(2) = False Then
            MsgBox("Add atleast one user!")
            uname.Focus()

            Exit Sub
        End If

        ' Role number 1 is the first entry of the role list, Super User, because Button8_Click
        ' stores SelectedIndex + 1.
        sql = "Select count(*) from users where role=1"
        ' With users but no super user, the flag is reset to False. The first test then fails too,
        ' until a user is added or gtuser finds users again.
        If Val(ec() & "DSG") = 0 Then
            stage(2) = False
            MsgBox("Add atleast one super User")
            Exit Sub
        End If

        ' By this point the first two flags are set, so the tab gating does not undo this move.
        TabControl1.SelectedTab = TabPage4
    End Sub


    Private Sub grd_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-clicking a row toggles that user's active flag after a yes/no prompt. An active value
    ''' other than 0 or 1 matches no case, so nothing is updated, but the grid is still refreshed.
    ''' </summary>
    Private Sub grd_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd.CellDoubleClick
        ' An id that Val reads as 0 means there is no user to change, so the handler stops without
        ' touching the database.
        If Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value) = 0 Then
            Exit Sub
        End If

        ' The active cell is hidden but still holds the stored value. That value picks both the
        ' prompt and the new value to write.
        Select Case Val(grd.Rows(grd.CurrentRow.Index).Cells("active").Value)
            Case Is = 0
                ' Answering No leaves the row as it was, and gtuser is not called on this path.
                If MsgBox("Do you want to Activate the selected User?", vbYesNo) = vbNo Then
                    Exit Sub
                End If
                ' The id goes through CStr(Val(...)), so only a number, not the raw cell text, is
                ' placed in the statement.
                sql = "Update Users set active=1 where id=" + CStr(Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value))
                EXEC()
            Case Is = 1
                If MsgBox("Do you want to deactivate the selected User?", vbYesNo) = vbNo Then
                    Exit Sub
                End If
                sql = "Update Users set active=0 where id=" + CStr(Val(grd.Rows(grd.CurrentRow.Index).Cells("id").Value))
                EXEC()
        End Select

        ' Reloads the grid so the Status column shows the new value.
        gtuser()
    End Sub

    ''' <summary>
    ''' Rebuilds the user grid from the Users table and sets stage(2) when any user exists. It is
    ''' called from Load, after saving the company, after each add or toggle, and on every
    ''' TabControl1 click.
    ''' </summary>
    Private Sub gtuser()
        sql = "Select count(*) from users"
        ' A count above zero marks the user step as done. A zero count leaves stage(2) as it was
        ' rather than clearing it.
        If Val(ec() & "DSG") > 0 Then
            stage(2) = True
        End If

        ' From here, errors are skipped silently, so a failed query leaves the grid partly built
        ' instead of raising an error.
        On Error Resume Next
        ' Removing every column first means each refresh ends with exactly one unbound Stat
        ' column, instead of adding another one on every call.
        grd.Columns.Clear()

        ' The three selected columns become grid columns 0 to 2 in this order: ID, User_Name,
        ' active. The loop below and grd_CellDoubleClick read cells by the names id and active.
        sql = "Select ID,nme as User_Name,active as active from Users"
        r()

        ' The rows are copied into a DataTable so the grid can bind to them. The table's column
        ' names come from the aliases in the query.
        Dim t As New DataTable
        t.Load(rs)
        ' Binding creates one grid column for each DataTable column.
        grd.DataSource = t
        ' Status is an unbound column appended after the three bound ones, at index 3. Its cells
        ' are filled by the loop below, not from the table.
        grd.Columns.Add("Stat", "Status")


        ' Rows alternate between two background colours; both are set again on every refresh.
        grd.RowsDefaultCellStyle.BackColor = Color.Bisque
        grd.AlternatingRowsDefaultCellStyle.BackColor = Color.Beige

        On Error Resume Next
        ' Index 2 is the active column. It is hidden from view but can still be read by name here
        ' and in grd_CellDoubleClick.
        grd.Columns(2).Visible = False

        ' Writes a readable label for each row: active equal to 1 gives "Active", and any other
        ' value, including 0, gives "Inactive".
        For i As Integer = 0 To grd.Rows.Count - 1
            If Val(grd.Rows(i).Cells("active").Value) = 1 Then
                grd.Rows(i).Cells("Stat").Value = "Active"
            Else
                grd.Rows(i).Cells("Stat").Value = "Inactive"
            End If
        Next

    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' Goes back to the company page.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        TabControl1.SelectedTab = TabPage2
    End Sub


    ''' <summary>
    ''' Saves the six check box states to preference.ttf, one line per box from CheckBox1 to
    ''' CheckBox6; Load reads them back in the same order. Adding a box means changing both methods
    ''' together.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim sw As IO.StreamWriter
        ' File.Delete raises no error when the file is absent, so this also works on the first
        ' save. Deleting first means the append-mode writer below starts from an empty file.
        IO.File.Delete(Application.LocalUserAppDataPath + "\preference.ttf")
        sw = My.Computer.FileSystem.OpenTextFileWriter(Application.LocalUserAppDataPath + "\preference.ttf", True)
        ' CStr of a CheckState gives its number, so a checked box writes "1 - " followed by its
        ' caption. Load's Val keeps the 1 and ignores the rest of the line.
        sw.WriteLine(CStr(CheckBox1.CheckState) + " - " + CheckBox1.Text)
        sw.WriteLine(CStr(CheckBox2.CheckState) + " - " + CheckBox2.Text)
        sw.WriteLine(CStr(CheckBox3.CheckState) + " - " + CheckBox3.Text)
        sw.WriteLine(CStr(CheckBox4.CheckState) + " - " + CheckBox4.Text)
        sw.WriteLine(CStr(CheckBox5.CheckState) + " - " + CheckBox5.Text)
        sw.WriteLine(CStr(CheckBox6.CheckState) + " - " + CheckBox6.Text)

        ' Closing flushes the buffered lines to disk and releases the file, so Load can read it on
        ' the next start.
        sw.Close()

        ' Marks the preferences step as done, then moves on to the last page.
        stage(3) = True
        TabControl1.SelectedTab = TabPage5
    End Sub

    ''' <summary>
    ''' Goes back to the user page.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        TabControl1.SelectedTab = TabPage3
    End Sub

    ''' <summary>
    ''' Finish button. When the first four flags are all True, End stops the process as soon as the
    ''' message is closed, and none of the checks below run. Otherwise each open step is reported
    ''' and its page selected, checked in this order: users, super user, preferences, and then
    ''' stage(4) with TabPage5.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        If stage(0) And stage(1) And stage(2) And stage(3) Then
            MsgBox("Lannetro Software Setup completed please restart the software!")
            End
        End If

        If stage(2) = False Then
            MsgBox("Complete the Template to proceed!")
            TabControl1.SelectedTab = TabPage3
            Exit Sub
        End If

        ' Repeats Button7_Click's super-user count. Once the first two flags are set, the tab
        ' headers allow leaving the user page without pressing its Next button.
        sql = "Select count(*) from users where role=1"
        If Val(ec() & "DSG") = 0 Then
            stage(2) = False
            MsgBox("Add atleast one super User")
            Exit Sub
        End If

        If stage(3) = False Then
            MsgBox("Complete the Template to proceed!")
            TabControl1.SelectedTab = TabPage4
            Exit Sub
        End If

        ' stage(4) has its own page, TabPage5, which is also where Button10_Click leads.
        If stage(4) = False Then
            MsgBox("Complete the Template to proceed!")
            TabControl1.SelectedTab = TabPage5
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Lets the user pick a JPEG for the letterhead. Only the chosen path is saved to LHead.ttf,
    ''' and the preview and file name box are updated to match. Load, TabPage4_Enter and
    ''' CheckBox2_CheckedChanged all depend on that file.
    ''' </summary>
    Private Sub Browse_Click(sender As Object, e As EventArgs) Handles Browse.Click
        Using ofn = New OpenFileDialog
            ofn.CheckFileExists = True
            ofn.CheckPathExists = True
            ' The single filter entry lists only .jpg files.
            ofn.Filter = "JPEG (*.jpg)|*.jpg"
            ofn.RestoreDirectory = True
            ' Cancelling leaves FileName empty, so the test below skips the save and leaves the
            ' earlier choice in place.
            ofn.ShowDialog()
            If ofn.FileName <> "" Then
                ' WriteAllText replaces any earlier path. The existence of this file is what
                ' CheckBox2_CheckedChanged and TabPage4_Enter test.
                File.WriteAllText(Application.LocalUserAppDataPath + "\LHead.ttf", ofn.FileName)
                ' The preview loads straight from the chosen path; no copy of the image is made.
                lh.ImageLocation = ofn.FileName
                fn.Text = ofn.FileName
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Refreshes the user grid on any click on the tab strip. This also sets stage(2) again once
    ''' users exist.
    ''' </summary>
    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        gtuser()
    End Sub


    ''' <summary>
    ''' Toggles password visibility. A PasswordChar of Chr(0) shows the typed text, and any other
    ''' character, here Chr(35), is drawn in place of each typed character. Only pass is toggled;
    ''' confirm keeps its own setting.
    ''' </summary>
    Private Sub shw_CheckedChanged(sender As Object, e As EventArgs) Handles shw.CheckedChanged
        If shw.Checked Then
            pass.PasswordChar = Chr(0)
        Else
            pass.PasswordChar = Chr(35)
        End If
    End Sub

    ''' <summary>
    ''' Shows a description of the chosen role. The positions here must match the numbers
    ''' Button8_Click stores as SelectedIndex + 1, so index 0 is role 1. A value of -1 comes from
    ''' Button8_Click clearing the selection. An index above 2 matches no case and leaves the
    ''' previous text in place.
    ''' </summary>
    Private Sub role_SelectedIndexChanged(sender As Object, e As EventArgs) Handles role.SelectedIndexChanged
        Select Case role.SelectedIndex
            Case Is = -1
                roleinfo.Text = ""
            Case Is = 0
                roleinfo.Text = "Super User: Unintrupted access to all the features and modules of this software package."
            Case Is = 1
                roleinfo.Text = "User: Has access to all the data entry and reports, and User cannot change Company settings or users."
            Case Is = 2
                roleinfo.Text = "Data Entry Operator: Can generate bills and vouchers, and can view some reports."
        End Select

    End Sub

    Private Sub TabPage4_Click(sender As Object, e As EventArgs) Handles TabPage4.Click

    End Sub

    ''' <summary>
    ''' On entering the preferences page, CheckBox2 is forced off when no letterhead path has been
    ''' saved; if the file exists, the box is left as it is. Any change made here raises
    ''' CheckBox2_CheckedChanged, which does nothing for an unchecked box.
    ''' </summary>
    Private Sub TabPage4_Enter(sender As Object, e As EventArgs) Handles TabPage4.Enter
        If IO.File.Exists(Application.LocalUserAppDataPath + "\LHead.ttf") = True Then
            Exit Sub
        End If

        CheckBox2.Checked = False
    End Sub

    ''' <summary>
    ''' Prompts for a letterhead when CheckBox2 is turned on without a saved image path. The
    ''' stage(0) guard keeps it quiet while Load restores the saved states, because all flags are
    ''' False at that point.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If stage(0) = False Then
            Exit Sub
        End If

        ' Only turning the box on is checked; unchecking it needs no image.
        If CheckBox2.Checked = True Then
            If IO.File.Exists(Application.LocalUserAppDataPath + "\LHead.ttf") = False Then
                ' The box stays checked and the user is sent to TabPage2. If there is still no
                ' file on returning, TabPage4_Enter unchecks the box.
                MsgBox("Add letter head image file!")
                TabControl1.SelectedTab = TabPage2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Goes back to the preferences page.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        TabControl1.SelectedTab = TabPage4
    End Sub

    Private Sub terms_TextChanged(sender As Object, e As EventArgs) Handles terms.TextChanged

    End Sub

    ''' <summary>
    ''' Collapses any selection as soon as it is made, so the terms text cannot be highlighted.
    ''' </summary>
    Private Sub terms_SelectionChanged(sender As Object, e As EventArgs) Handles terms.SelectionChanged
        terms.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Fills ss in a fixed order, and each item's position is what the Company table stores as the
    ''' state. Items may only be appended at the end; inserting or reordering would make saved
    ''' companies show a different state. Items are added without clearing the list first, so this
    ''' expects one call per form load.
    ''' </summary>
    Private Sub gtstates()
        ss.Items.Add("Andhra Pradesh")
        ss.Items.Add("Arunachal Pradesh")
        ss.Items.Add("Assam")
        ss.Items.Add("Bihar")
        ss.Items.Add("Chhattisgarh")
        ss.Items.Add("Goa")
        ss.Items.Add("Gujarat")
        ss.Items.Add("Haryana")
        ss.Items.Add("Himachal Pradesh")
        ss.Items.Add("Jammu and Kashmir")
        ss.Items.Add("Jharkhand")
        ss.Items.Add("Karnataka")
        ss.Items.Add("Kerala")
        ss.Items.Add("Madhya Pradesh")
        ss.Items.Add("Maharashtra")
        ss.Items.Add("Manipur")
        ss.Items.Add("Meghalaya")
        ss.Items.Add("Mizoram")
        ss.Items.Add("Nagaland")
        ss.Items.Add("Odisha")
        ss.Items.Add("Punjab")
        ss.Items.Add("Rajasthan")
        ss.Items.Add("Sikkim")
        ss.Items.Add("Tamil Nadu")
        ss.Items.Add("Telangana")
        ss.Items.Add("Tripura")
        ss.Items.Add("Uttar Pradesh")
        ss.Items.Add("Uttarakhand")
        ss.Items.Add("West Bengal")
        ss.Items.Add("Andaman and Nicobar Islands")
        ss.Items.Add("Chandigarh")
        ss.Items.Add("Dadar and Nagar Haveli")
        ss.Items.Add("Daman and Diu")
        ss.Items.Add("Delhi")
        ss.Items.Add("Lakshadweep")
        ss.Items.Add("Puducherry (Pondicherry)")
    End Sub

    ''' <summary>
    ''' Loads the fixed terms text into the terms box.
    ''' </summary>
    Private Sub gtterms()
        ' Assigning Rtf replaces the whole content of terms. The joined string must stay valid
        ' RTF, with balanced braces and the final "}" closing the group opened at the start; the
        ' RichTextBox raises an error for text it cannot parse. gtterms is the first call in Load,
        ' before any On Error Resume Next, so such an error would leave Load. The vbNewLine pieces
        ' only break up the source; in RTF, visible line breaks come from \par.
        terms.Rtf = "{\rtf1\fbidis\ansi\ansicpg1252\deff0\deflang16393{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}{\f2\fnil\fcharset0 Verdana;}}" + vbNewLine +
"{\colortbl ;\red0\green0\blue0;\red102\green102\blue102;\red17\green85\blue204;\red255\green255\blue255;}" + vbNewLine +
"\viewkind4\uc1\pard\ltrpar\cf1\f0\fs22 Lannetro Accounting Package\cf0\f1\fs24\par" + vbNewLine +
"\par" + vbNewLine +
"\cf1\f0\fs22 These license terms are an agreement between you and Lannetro Software Solutions. They apply to the software named above. The terms also apply to any Lannetro Software Solutions services or updates for the software, except to the extent those have different terms.\cf0\f1\fs24\par" + vbNewLine +
"\cf1\f0\fs22 IF YOU COMPLY WITH THESE LICENSE TERMS, YOU HAVE THE RIGHTS BELOW.\cf0\f1\fs24\par" + vbNewLine +
"\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\b\fs25 GENERAL PROVISIONS\cf0\b0\fs24\par" + vbNewLine +
"\cf2\b\fs20 BASIS OF AGREEMENT\cf0\b0\fs24\par" + vbNewLine +
"\cf2\fs20 1.1 Lannetro accounting package (as specified in the applicable ordering document) is supplied to Customer the terms of this Agreement shall govern access to and use of the said Software.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20 1.2 The following definitions apply to this Agreement:\cf0\b0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Additional User\rdblquote\b0  means a User above the number of Users specified in the applicable ordering document. \cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Affiliates\rdblquote\b0  means entities controlling, controlled by or under common control with Supplier.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Agreement\rdblquote\b0  means (subject to clause 10.1.1) the terms and conditions set out in this document (\ldblquote Terms and Conditions\rdblquote ); the applicable ordering document (together with any renewal thereof); and Special Conditions (if any) agreed between Supplier and Customer. In case of conflict between the documents comprising this Agreement, the documents comprising the Agreement shall prevail in the following order of precedence: 1. Order Form; 2. Special Conditions; 3. these Terms and Conditions.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Charges\rdblquote\b0  mean the fees payable by Customer for the licensing of the Software as specified in the applicable ordering document.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Customer\rdblquote\b0  means entity specified as the customer on the applicable ordering document.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Competitor\rdblquote\b0  shall mean a third party that is regularly engaged in the business of developing or marketing software that performs the same or similar functions as one or more of the modules of the Software licensed hereunder by Customer. \cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Control\rdblquote\b0 : an entity will be deemed to Control another entity if it has the power to direct or cause the direction of the management or policies of such entity, whether through the ownership of voting securities, by contract or otherwise.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Documentation\rdblquote\b0  means the User Guide(s) published from time to time for the relevant software on https://vendor.example\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Initial Subscription Period\rdblquote\b0  means the period from the Start Date to the Initial Expiry as specified in the applicable ordering document; where the Start Date for the Software has for any reason to be adjusted, Supplier may at its discretion either a) adjust the Initial Subscription Period to run from the revised Start Date or b) reduce it and invoice on a pro-rata basis for the reduced period.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Renewal Period\rdblquote\b0  means each successive 12 month period (or such other period as the parties may agree) following the expiry of the Initial Subscription Period.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Special Conditions\rdblquote\b0  means individually negotiated variations, amendments and/or additions to these Terms and Conditions or those of an ordering document and are deemed to be included in this Agreement.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Start Date\rdblquote  \b0 in respect of each Software licensed means the later of (a) the date specified as the date on which access to the Software is intended to start and (b) the actual date on which access to that Software is given.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Supplier\rdblquote\b0  means Lannetro Software Solutions - Legal Business. Registered in India. Registered office: #1, Sample Road, Sampletown, Karnataka , India 000000.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Term\rdblquote  \b0 in respect of each Software licensed comprises the Initial Subscription Period and any Renewal Period in relation to that Software.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Trial Period\rdblquote\b0  means a period during which Customer may trial the Software without charge (unless otherwise agreed), the length of which will be notified to Customer.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Updates\rdblquote  \b0 mean any periodic Software releases, if any, for purposes of 1) providing minor enhancements and/or improvements, patches, fixes, or the like to the Software; or 2) resolving technological issues related to Customer\rquote s then-current Version of the Software. \cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote User\rdblquote\b0  means personnel of Customer authorised by Supplier and Customer to use the Software as more particularly specified in the applicable ordering document.\cf0\fs24\par" + vbNewLine +
"\cf2\b\fs20\ldblquote Version\rdblquote\b0  means a new release of the Software (outside a point release) that includes a major revision, alteration, improvement, modification, or the like, to the current Software release.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 2. SOFTWARE LICENCE\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\i\fs20 2.1 Grant\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Supplier grants Customer a non-exclusive, non-transferable, limited licence to use for the number of Users at its licensed Site(s), the Software (both number of Users and licensed Site(s) are specified in the applicable ordering document), in object code only, in Customer\rquote s normal course of business (including the version initially licensed together with any Updates included in the subscription, but excluding any new software feature or substantial additional functionality for which Supplier, in its sole discretion, generally charges customers of the Software additional charges) (\ldblquote Software\rdblquote ). A \ldblquote Site\rdblquote  means all personal computers, servers or minicomputers (including networked systems) with the same operating system platform at a single location or at different locations which are connected by a single networked system (i.e., any combination of two or more terminals that are electronically linked and capable of sharing the use of a single software product). In addition, Users who work at or are assigned to the licensed Site may use the Software on personal computers or laptops located off-site. The Software is protected by copyright and various U.S. and international patent applications.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 2.2 Copying\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Customer may make copies of the Software for backup purposes only. Each copy made by Customer must include the copyright/proprietary rights notice(s) embedded in and affixed to the Software. All other copying is prohibited.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 2.3 Other Restrictions\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Customer may not publish, transmit, retransmit, disseminate, broadcast, circulate, sell, resell, loan, lease, distribute or transfer Software or copies to third parties, nor reverse engineer, decompile, disassemble or otherwise attempt to discern the source code of the components of the Software. Customer may not use Software, nor allow Software to be used, to provide data management or processing services for third parties. Customer may not reproduce all or any portion of the Software (except as expressly permitted herein) or any accompanying Documentation, or modify, translate or otherwise create derivative works of the Software. Customer agrees to notify its employees and agents who may have access to Software of the restrictions contained herein and to ensure their compliance with these restrictions.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 2.4 Other Licences\i0  \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 The Software may be used to access and use various Supplier products and services, (\ldblquote Supplier Services\rdblquote ). All access to and use of such Supplier Services by means of the Software, including any charges for such access and use, will be governed by the terms applicable to the relevant Supplier Services.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 2.5 Title\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Customer hereby acknowledges and agrees that all right, title and interest in and to the Software, the Documentation and any other related materials are, and shall remain, vested solely in Supplier, its Affiliates and other software owners, if any, and Customer shall not hold itself out as having any ownership or other rights with respect thereto, except as specifically granted hereunder. Except as expressly permitted herein, Customer agrees that it shall make no use of the Software, the Documentation or any other related materials without Supplier\rquote s prior written consent. Any and all goodwill associated with such rights shall inure directly and exclusively to the benefit of Supplier.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 2.6 Trial Terms\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Save for the provisions in respect of Charges, the terms of this Agreement shall apply to Customer during any Trial Period. This Agreement will terminate at the end of the Trial Period and Customer\rquote s licence and right to use the Software will cease at the end of the Trial Period unless a further Trial Period is agreed or where Customer subscribes to the Software from the expiry date of any such Trial Period.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 5. CONFIDENTIAL INFORMATION\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\fs20 5.1 Supplier acknowledges that any documents, the contents thereof, or other proprietary or confidential materials expressly designated as confidential that are provided to Supplier by Customer during the Term of this Agreement ('Customer Confidential Information') are valuable assets of Customer. Supplier will take reasonable steps to ensure that the Customer Confidential Information is not used or disclosed except as expressly permitted by this Agreement. Supplier will not permit any unaffiliated third party access to, in any manner, the Customer Confidential Information, except as provided in this Agreement. Customer Confidential Information shall not include information that consists of ideas, concepts, know-how or techniques relating to the enhancement, customisation, installation or implementation of the Software.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 5.2 Customer acknowledges and agrees that the Software constitutes a valuable proprietary product of Supplier and that the Software, together with the terms of this Agreement, shall be referred to as the \ldblquote Supplier Confidential Information.\rdblquote  Customer will take reasonable steps to ensure that the Supplier Confidential Information is not used or disclosed except as expressly permitted by this Agreement. Customer will not permit any third party access to, in any manner, the Supplier Confidential Information, except as provided in this Agreement. Customer may permit its independent contractors access to the Supplier Confidential Information to the extent necessary for such contractor\rquote s provision of services to Customer if such contractor executes a confidentiality agreement with Customer or Supplier which prohibits the contractor from using or disclosing the Supplier Confidential Information; provided, however, that such independent contractors may not include any Competitor.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 6. CHARGES\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\fs20 6.1 The Charges payable by Customer for use of the Software will be as specified in the applicable ordering document and will cover the Software licence, maintenance, and support services as provided in clauses 11 and 12 of this Agreement.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 Charges and modifications\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.1 Except in the event of early termination of this Agreement as permitted herein, Customer shall pay the Charges for the Software for the Initial Subscription Period and any Renewal Period (and Trial Period where so agreed) or as otherwise provided for by this clause 6. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.2 Where Customer requests access to any Software for an Additional User, each Additional User will be charged for at the Additional User fee rate, pro-rated, for the remainder of the Initial Subscription Period or the then-current Renewal Period (as applicable), unless otherwise specified on the ordering document.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.3 Each Additional User fee will be billed to Customer at the end of the month in which the said User was given access by Supplier. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.4 The parties agree to enter into good faith negotiations regarding this Agreement (including the financial provisions) if either party deems there is a material change in Customer's organisational structure, including, but not limited to mergers, acquisitions, a significant increase in the number of relevant personnel at a site, divestitures or downsizing.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 Notification of Proposed Charges for Renewal Period\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.5 Where Supplier wishes to make no increase in the Charges and/or Additional User fees (\ldblquote Proposed Charges\rdblquote ) for a Renewal Period then unless notice of termination is served by Customer in accordance with clause 9.2.3, then the Term shall be deemed to be extended for the Renewal Period.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.6 Where Supplier wishes to modify the Charges for the Renewal Period (\ldblquote Proposed Charges\rdblquote ) in respect of any Software, Supplier will endeavour to issue Customer with a renewal notification specifying the Proposed Charges for each relevant Software (\ldblquote Renewal Notification\rdblquote ) not less than 1 calendar month before the end of the Initial Subscription Period (or Renewal Period, if applicable). \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.7 Customer is deemed to agree to extend the Agreement for the Renewal Period and to pay the Proposed Charges for each relevant Software for the Renewal Period, either: \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (a) on the expiry of the \ldblquote Objection Deadline\rdblquote  (being 1 calendar month after the date of the Renewal Notification, unless Supplier has prior to that date received notice in writing that Customer does not accept the Proposed Charges); or \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (b) after bona fide discussions as provided for by clause 6.2.9, have resulted in agreement on the Proposed Charges; \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 whichever is the later, and thereafter these Proposed Charges shall not amount to a Detrimental Amendment for the purposes of clause 9.2.1 hereof.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.8 Where, on expiry of the Initial Subscription Period or Renewal Period (as applicable), the Objection Deadline has not elapsed, Supplier shall have the option to continue supplying each relevant Software on the terms of this Agreement until the Objection Deadline elapses and shall be entitled to invoice Customer for Charges incurred at the existing rates. On expiry of the Objection Deadline, unless clause 6.2.9 applies, Supplier shall be entitled to invoice for the additional amounts due in respect of the period between the start of the Renewal Period and the expiry of the Objection Deadline.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.9 Where, on expiry of the Objection Deadline, the Proposed Charges are under active bona fide discussion between the parties, Supplier shall: \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (a) whilst, in Supplier\rquote s reasonable opinion, such discussions are proceeding without undue delay, continue supplying each relevant Software on the terms of this Agreement during that period and to bill Customer for Charges incurred at the existing rates;\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (b) be entitled, once agreement has been reached on Proposed Charges, to invoice for the additional amounts due in respect of the period between the start of the Renewal Period and such agreement being reached; and \cf0\fs24\par" + vbNewLine +
"\pard\ltrpar\cf2\fs20 (c) in the event that such agreement is not reached within a reasonable period, at Supplier\rquote s sole discretion have the right to require and Customer shall cease all use of the Software, uninstall the Software and confirm by email to Supplier on \cf3\ul info@vendor.example \cf2\ulnone  that the said Software has been uninstalled.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 Billing and Payment\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.10 All Charges are exclusive of applicable sales, use, value added, personal property and other taxes, which are additionally payable by Customer.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.11 All Telecoms charges incurred in using any Software are the responsibility of Customer.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.12 Customer will pay any undisputed invoice rendered by Supplier in full within 30 days of invoice date.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 6.2.13 If full payment is not made by the due date, except to the extent that any part non-payment relates to a bona fides disputed invoice, without prejudice to any rights or remedies otherwise available, Supplier reserves (a) the right to charge interest on the outstanding balance of all overdue sums at the rate of 3% per annum above the current base rate at any nationalized Bank or the maximum interest rate permitted by law, whichever is the greater and (b) the right to require and Customer shall cease all use of the Software, uninstall the Software and confirm by email to Supplier on \cf3\ul info@vendor.example \cf2\ulnone  that the said Software has been uninstalled.\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 7. DISCLAIMER OF WARRANTIES AND LIMITATION OF LIABILITY\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\i\fs20 7.1 Warranties\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 7.1.1 Except as specifically provided in this Agreement, the Software is provided \ldblquote as is\rdblquote  without warranty of any kind, express or implied, including but not limited to warranties of performance, merchantability, fitness for a particular purpose, accuracy, omissions, completeness, currentness and delays. Customer agrees that outputs from the Software will not, under any circumstances, be considered legal or professional advice and are not meant to replace the experience and sound professional judgment of professional advisors in full knowledge of the circumstances and details of any matter on which advice is sought. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.1.2 Supplier warrants to Customer that it holds itself the necessary rights to grant the rights specified in this Agreement and that it has authority to enter into this Agreement with Customer. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.1.3 Some systems/software may not be capable of supporting the Software and Customer acknowledges (a) that it has made appropriate investigations into the necessary systems/software required to support Customer\rquote s use of the relevant Software and (b) that performance of that Software may vary with equipment and telecommunications links with which it is used.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20  \cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 7.2 Exclusion of liability\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 7.2.1 Neither Supplier, its Affiliates nor any licensors of the foregoing make any warranty that access to any Software will be uninterrupted, secure, complete or error free. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.2.2 Other than in respect of the warranty given in Clause 7.1.2 and 8.1 Supplier shall not be liable in contract, tort, delict or otherwise for any loss of whatsoever kind howsoever arising suffered in connection with the Software.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.2.3 Supplier shall not be liable in contract, tort, delict or otherwise for any loss of revenue, business, anticipated savings or profits, loss of goodwill or data or for any indirect or consequential loss whatsoever, howsoever arising suffered in connection with the Software.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.2.4 Without prejudice to the generality of clauses 7.2.1 to 7.2.3, in no event shall Supplier, its Affiliates and/or the licensors of the foregoing be liable to Customer for any claim(s) relating in any way to:\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (a) Customer's inability or failure to perform legal or other research related work or to perform such legal or other research or related work properly or completely, even if assisted by Supplier, its Affiliates and/or licensors of the foregoing or any decision made or action taken by Customer in reliance on the Software; or\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (b) any lost profits (whether direct or indirect) or any consequential, exemplary, incidental, indirect or special damages relating in whole or in part to Customers' rights under this Agreement or use of or inability to use the Software even if Suppliers, its Affiliates and/or licensors of the foregoing have been advised of the possibility of such damages.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.2.5 Other than in respect of the warranty given in Clause 7.1.2 and 8.1 Supplier will have no liability whatsoever for any liability of Customer to any third party which might arise.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.2.6 Customer shall accept sole responsibility for and Supplier shall not be liable for the use of the Software by Customer, or any User and Customer shall hold Supplier harmless and fully indemnified against any claims, costs, damages, loss and liabilities arising out of any such use.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.2.7 Nothing in this Agreement confers or purports to confer on any third party any benefit or any right to enforce any term of this Agreement.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\cf2\i\fs20 7.3 Limitation of Liability\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 7.3.1 Other than in respect of the warranty given in Clause 7.1.2 and 8.1, Customer's exclusive remedy and Supplier's, (its Affiliates' and/or licensors of the foregoing entire liability under this Agreement if any, for any claim(s) for damages relating to the Software made against them individually or jointly whether based in contract or negligence shall be limited to the aggregate amount of the Charges paid by Customer relative to the specific aspect of the Software which is the basis of the claim(s) during the 12 month period preceding the event giving rise to such claim.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.3.2 None of the terms of this Agreement shall operate to:\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (a) exclude or restrict liability for fraud or for death or personal injury resulting from the negligence of Supplier or its Affiliates or the appointed agents or employees of Supplier or its Affiliates whilst acting in the course of their employment; or\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (b) affect statutory rights where this Agreement is entered into as a consumer transaction. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 7.3.3 Except for claims relating to non-payment of the Charges or improper use of the Software, no claim regardless of form which in any way arises out of this Agreement may be made, nor action based upon such claim brought, by either party to this Agreement more than one year after the basis for the claim becomes known to the party desiring to assert it.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\cf2\i\fs20 7.4 Failures Not Caused by Supplier\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Supplier will not be responsible to the extent that the Software fails to perform due to one or more of the following: (1) the malfunction of software not provided by Supplier (2) the malfunction of hardware, (3) Customer\rquote s negligence or fault, (4) Customer\rquote s failure to follow the instructions set forth in the Documentation, (5) material changes in the operating environment not authorised by Supplier, (6) modifications to or changes in the Software not made or suggested by Supplier or (7) Customer\rquote s failure to implement and maintain a proper and adequate backup and recovery system for the Software and associated files. If Supplier discovers that a failure is caused by one of the above, Supplier reserves the right to charge Customer for its work in investigating such failure. At Customer\rquote s request and at a fee to be agreed upon, Supplier will thereafter assist Customer in resolving such failure. It is Customer\rquote s responsibility to develop and implement a proper and adequate backup and recovery system.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\cf2\i\fs20 7.5 Exclusive Remedies\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 The remedies in clauses 7 (Disclaimer of Warranties and Limitation of Liability), 8 (Infringement Claims), 9 (Term and Termination), 11.4 (Remedies) and 12.3 (Remedies) are Customer\rquote s exclusive remedies and are in lieu of all other legal or equitable remedies and all liabilities or obligations on the part of Supplier for damages (except for death and personal injury) arising out of, relating to, or in connection with this Agreement, including, but not limited to, the licensing, delivery, installation, use or performance of the Software or the integration of the Software with other software or hardware.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 8. INFRINGEMENT CLAIMS\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\fs20 8.1 Supplier warrants to Customer that no Software to which Customer has subscribed, nor its features infringe any industrial or intellectual property rights of any third party.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 8.2 Customer shall promptly inform Supplier if Customer becomes aware of:\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (a) any unauthorised use of the Software;\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (b) any actual, threatened, or suspected infringement of any intellectual property of Supplier, its Affiliates and/or licensors of the foregoing in the Software which comes to Customer's notice; and \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (c) any claim by any third party coming to its notice that the Software infringes the intellectual property or other rights of any other person.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 8.3 Customer shall at the request and expense of Supplier do all such things as may be reasonably required to assist Supplier in taking or resisting proceedings in relation to any infringement or claim referred to in this clause and in maintaining the validity and enforceability of the intellectual property of Supplier, its Affiliates and/or licensors of the foregoing in the Software. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 8.4 In the event a claim of infringement is made against Supplier or Customer with respect to the Software, Supplier, for the purpose of settling such claim, may, at its option, in respect of such allegedly infringing Software:\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (i) substitute fully equivalent non-infringing software; or\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (ii) modify the Software so that it no longer infringes but remains functionally equivalent.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 If, as a result of such claim, Customer or Supplier is permanently enjoined from using the Software by a final, non-appealable decree from a court of competent jurisdiction, Supplier will take one or both of the actions set forth in (i) and (ii) above or will obtain for Customer at Supplier\rquote s expense the right to continue to use the Software. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 8.5 Supplier\rquote s obligations to Customer pursuant to this clause 8 is contingent upon Supplier being given prompt notice and control of, and detailed information with regard to, any such claim, suit or proceeding. Customer shall have the right to participate at its own cost in the defence of any such claim or action through legal counsel of its choosing. Customer shall not settle any such claim or action without Supplier\rquote s prior written consent.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 8.6 This clause 8 contains Supplier\rquote s entire obligation and the exclusive remedies of Customer with regard to any claimed infringement arising out of or based upon the Software used by Customer.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 9. TERM AND TERMINATION\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\fs20 9.1 This Agreement will, once approved by Supplier, commence on the Start Date and shall continue for the Initial Subscription Period and shall then renew for successive Renewal Periods until the end of the final Renewal Period unless earlier termination takes place in accordance with the provisions set out in clause 9.2.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 9.2 This Agreement may be terminated by: \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 9.2.1 Customer on written notice to Supplier after receiving notice of an amendment (as permitted under this Agreement) which is materially detrimental to Customer (\ldblquote Detrimental Amendment\rdblquote ), which for the avoidance of doubt includes an increase in Charges and/or substantial loss of content or functionality in the Software to Customer's detriment and for which no reasonable substitute is provided), which notice shall not take effect until the date on which such amendment or increase comes into effect; or \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 9.2.2 either party on written notice to the other if: \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (a) the other commits a material breach of this Agreement, provided that where the breach is capable of being remedied then the defaulting party shall have failed to remedy the same within 30 days of receiving notice specifying the breach and requiring its remedy; or\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 (b) the other is adjudicated bankrupt, enters into liquidation or any arrangement or composition with or assignment for the benefit of its creditors or if a trustee or a receiver or administrator or administrative receiver or receiver and manager is appointed against the whole or any part of its assets or business; or\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 9.2.3 either party on receipt of written notice by the other of not less than 30 days prior to, but not taking effect until, the expiry of the Initial Subscription Period or current Renewal Period; or\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 9.2.4 Supplier, with immediate effect, if any organisation, which Supplier acting reasonably determines to be a Competitor of Supplier acquires Control of Customer.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 9.3 If at any time Supplier for any reason decides to cease general provision of the Software, Supplier may, on providing not less than ninety (90) days\rquote  written notice to Customer, cease to provide any further Maintenance Services (see clause 11). \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 9.4 Upon termination for whatsoever reason, if Customer has pre-paid any Charges in respect of Software being terminated or cancelled Supplier\rquote s sole liability to Customer in respect of such termination shall be to refund the pre-paid Charges in respect of that Software for the period following termination to the end of the Term. No such refund shall be required in event of termination for Customer\rquote s breach of this Agreement.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 9.5 Expiry or termination of this Agreement shall be without prejudice to the accrued rights and obligations of the parties.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 10. GENERAL PROVISIONS\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\i\fs20 10.1 Effect of Agreement\i0  \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 This Agreement (including any applicable ordering document) embodies the entire understanding between the parties with respect to the subject matter of this Agreement and supersedes any and all prior understandings and agreements, oral or written, relating to the subject matter. Furthermore, this Agreement supersedes the terms and conditions of any clickthrough agreement associated with the Software. Such Special Conditions as are agreed between Supplier and Customer shall apply, subject to clauses 10.1.1 and 10.1.2 for the Term.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 10.1.1 Except as otherwise provided in this Agreement, Supplier may amend the terms and conditions of this Agreement (\ldblquote Amended Terms\rdblquote ) by giving Customer at least 15 days prior written or online notice. Unless Customer is notified to the contrary by Supplier, such Amended Terms shall only apply after the expiry of any Initial Subscription Period, or after the expiry of the current Renewal Period as the case may be. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 10.1.2 Where agreed Special Conditions are affected by Amended Terms, the parties shall enter into good faith negotiations and agree amendments to the Special Conditions to reflect the parties intentions. Where agreement cannot be reached, such Amended Terms may amount to a Detrimental Amendment and clause 9.2.1 may apply.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 10.1.3 Any other amendment must be in writing and signed by both parties.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 10.2 Force Majeure\i0  \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 Supplier shall not be liable for any delay or failure in performing hereunder if caused by factors beyond its reasonable control, such as acts of God, acts of any government, war or other hostility, civil disorder, the elements, fire, explosion, power failure, equipment failure, failure of telecommunications or Internet services, industrial or labour dispute, inability to obtain necessary supplies and the like.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 10.3 Notices\cf0\i0\fs24\par" + vbNewLine +
"\pard\ltrpar\cf2\fs20 Except as otherwise provided, all notices and correspondence must be given in writing to Supplier at: Online \cf3\ul info@vendor.example \cf2  \ulnone or such other addresses as may from time to time be notified to Customer in writing; and to Customer at the address set out in the applicable ordering document unless otherwise notified to Supplier in writing.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 10.4 Governing Law and Assignment\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 This Agreement and all matters arising out of it shall, unless otherwise specified on the applicable ordering document or by Supplier in writing, in all respects be governed by the laws of India and shall be subject to the non-exclusive jurisdiction of the Sampletown courts. However nothing in this clause shall exclude or limit applicable mandatory local law relating to Customer. Supplier may, upon written notice to Customer, assign or transfer this Agreement or any rights and obligations hereunder either to an Affiliate or to a third party successor to all or substantially all of the business, stock or assets of Supplier\rquote s legal information business, in each case, without the prior consent of Customer. Supplier may without the prior written consent of Customer and without notice assign any benefit or transfer, delegate or sub-contract any of their duties and obligations under this Agreement to any third party, provided that in the case of sub-contracting, Supplier shall remain responsible for the performance by its sub-contractors of such obligations under the Agreement. Neither this Agreement nor any part or portion may be assigned, sublicensed or otherwise transferred by Customer without Supplier\rquote s prior written consent. Should any provision of this Agreement be held to be void, invalid, unenforceable or illegal by a court, the validity and enforceability of the other provisions will not be affected thereby. Failure of any party to enforce any provision of this Agreement will not constitute or be construed as a waiver of such provision or of the right to enforce such provision. The headings and captions contained in this Agreement are inserted for convenience only and do not constitute a part of this Agreement.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 10.5 Export Laws\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Customer agrees to comply with all relevant export laws and regulations of the India and other countries (collectively, \ldblquote Export Laws\rdblquote ) to ensure that no Software or any portion of it is exported, directly or indirectly, in violation of Export Laws, and that no access to the specified services is given by Customer to any embargoed country or their nationals, or any other embargoed/denied persons listed from time to time by India or other counties. Supplier will not be liable for default or delay caused by Supplier\rquote s efforts to comply with Export Laws. If Export Laws change after signature of this Agreement and such changes materially inhibit or prohibit Supplier from performing its obligations under this Agreement, Supplier will not be liable for their non-performance and either or both Supplier and Customer will have the right to terminate this Agreement with respect to the applicable Software.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 10.6. Survival\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Clauses 5 (Confidential Information), 7 (Disclaimer of Warranties and Limitation of Liability), and 10 (General Provisions) shall survive any termination or expiry of this Agreement.\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 11. MAINTENANCE TERMS\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\i\fs20 11.1 Maintenance & Support Services\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Maintenance & Support Services consist of the following:\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 11.1.1 Updates. Supplier may provide Updates to and/or new Versions for the Software to Customer which shall be included in the Charges. Customer will be responsible for installing any such Updates and/or new Versions. However, Supplier will provide technical support for only the most current Version and the immediately preceding Version of the Software.\cf0\fs24\par" + vbNewLine +
"\pard\ltrpar\cf2\fs20 11.1.2 Email Support. Supplier will provide email support for purposes of handling Customer questions relating to the operation of the Software. Email support is provided by Supplier\rquote s Customer Training and Support Team see \cf3\ul www.vendor.example \cf2\ulnone  for contact details.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 11.2 Supplier\rquote s Obligations\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 11.2.1 Supplier\rquote s obligations hereunder will extend only to (a) the Updates and Versions of the Software provided to Customer by Supplier; and (b) Software that has not been modified or altered in any way by anyone other than Supplier. \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 11.2.2 Maintenance Services will not include services for the items for which Supplier is not responsible set forth in clause 7.4 of this Agreement.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 11.3 Customer Obligations.\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 11.3.1 Cooperation. Customer shall ensure that Supplier\rquote s personnel are provided with such information under Customer\rquote s control as is reasonably necessary to enable Supplier to comply with its obligations hereunder.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 11.3.2 Updates and New Versions. In the event that Supplier determines that any of Customer\rquote s reported maintenance problems cannot be resolved due to Customer\rquote s failure to install Updates or procure new Versions of the Software, Customer will be given a reasonable opportunity to install such Updates or procure a new Version. If, after such opportunity, Customer fails or otherwise refuses to install such Updates or procure such new Version, Supplier shall be relieved of its obligations under this clause 11. \cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
"\cf2\i\fs20 11.4 Remedies\i0  \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 Customer\rquote s sole remedy for Supplier\rquote s material breach of its obligations under this clause 11 will be to have Supplier re-perform the defective services so that they conform to the specifications provided herein.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
" \par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 12. INSTALLATION AND TRAINING SERVICES.\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\i\fs20 12.1 Installation of the Software\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Installation of all hardware and supporting software so that minimum configuration requirements for installation of the Software are met is the responsibility of Customer and installation of the Software shall also be the responsibility of Customer.\cf0\fs24\par" + vbNewLine +
"\cf2\i\fs20 12.2 Training\cf0\i0\fs24\par" + vbNewLine +
"\cf2\fs20 Training is offered via a range of methods including webex, face to face and telephone sessions. Customer should contact Supplier to arrange mutually agreeable methods, dates and times.\cf0\fs24\par" + vbNewLine +
" \par" + vbNewLine +
"\cf2\i\fs20 12.3 Remedies\i0  \cf0\fs24\par" + vbNewLine +
"\cf2\fs20 Customer\rquote s sole remedy for Supplier\rquote s material breach of its obligations under this clause 12 will be to have Supplier re-perform the defective services so that they conform to the specifications provided herein.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20  \cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 PART II\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 SPECIAL PROVISIONS FOR SPECIFIC SOFTWARE\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\fs20 Prevail as between Part II and Part I: Certain Software is licensed subject to the provisions of Part II of this Agreement below which augment and/or take precedence over the provisions of Part I in relation to that Software and only to the extent of any conflict or ambiguity.\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\li160\ri160\sb180\sa180\qj\cf2\fs20 13. STATUS CHECK\cf0\fs24\par" + vbNewLine +
"\pard\cbpat4\ltrpar\qj\cf2\i\fs20 The following clauses apply to Status Check Software only:\cf0\i0\fs24\par" + vbNewLine +
"\pard\ltrpar\cf2\fs20 13.1 Subject to clause 13.2 below, upon expiry or termination of this Agreement (whether for a Trial or paid subscription), Customer\rquote s licence and right to use the Status Check Software or any part thereof shall end immediately and Customer must uninstall the Software and confirm by email to Supplier on \cf3\ul info@vendor.example \cf2  \ulnone that the said Software has been uninstalled.\cf0\fs24\par" + vbNewLine +
"\cf2\fs20 13.2 Where Customer subscribes to the Software from the expiry date of any Trial Period, subject to the execution of a new Order Form, Customer shall not be required to uninstall the Software as set out in clause 13.1 above.\cf0\fs24\par" + vbNewLine +
"\pard\ltrpar\f2\fs20\par" + vbNewLine +
"}" + vbNewLine
    End Sub

    Private Sub Label22_Click(sender As Object, e As EventArgs) Handles Label22.Click

    End Sub
End Class
