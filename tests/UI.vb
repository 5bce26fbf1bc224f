<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program does, since VB's
''' default form instances belong to the thread that made them. Message boxes are answered from
''' Answers (Yes when it is empty) and their texts kept in Said.
''' </summary>
Friend Module UI
    Public ReadOnly Said As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public WizardAtStart As Boolean
    ' The path a file dialog is answered with; Nothing cancels it.
    Public FileAnswer As String
    Private host As Form

    Friend ReadOnly Property Forms As Lannetro.My.MyProject.MyForms
        Get
            Return Lannetro.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(a As Action)
        If host Is Nothing Then Start()
        Dim err As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            a()
                        Catch ex As Exception
                            err = ex
                        End Try
                    End Sub)
        If err IsNot Nothing Then Throw New Exception(err.ToString, err)
    End Sub

    ' Clicks b and returns the texts of the message boxes that the click showed.
    Public Function Click(b As Button, ParamArray answer() As DialogResult) As List(Of String)
        Said.Clear()
        For Each d In answer : Answers.Enqueue(d) : Next
        ' As a click: PerformClick does nothing on a button of a tab not shown.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
        Return New List(Of String)(Said)
    End Function

    Private Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                host = New Form
                                Dim h = host.Handle
                                Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler tm.Tick, AddressOf Closer
                                tm.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        ' The forms' thread ends before the test domain unloads; aborted while painting, it
        ' crashed Mono's test host in libgdiplus.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                             host.BeginInvoke(Sub() Application.ExitThread())
                                                             t.Join(5000)
                                                         End Sub
        Run(AddressOf FirstStart)
    End Sub

    Private Sub Closer(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms
            If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                Said.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue, DialogResult.Yes)
                Exit For
            ElseIf f.GetType.Name = "DialogForm" AndAlso f.Visible Then
                Dim d = f.GetType.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Dim fd = GetType(FileDialog)
                fd.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d).Text = FileAnswer
                fd.GetMethod(If(FileAnswer Is Nothing, "OnClickCancelButton", "OnClickOpenSaveButton"), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, {Nothing, EventArgs.Empty})
                Exit For
            End If
        Next
    End Sub

    ' A first start on an empty folder, then a company and a super user "admin" (password
    ' "admin123") logged in, as most jobs need.
    Private Sub FirstStart()
        IO.Directory.CreateDirectory(Application.UserAppDataPath)
        IO.File.Delete(Application.UserAppDataPath & "/Lannetro.mdb")
        For Each f In {"preference.ttf", "backup.ttf", "LHead.ttf"}
            IO.File.Delete(Application.LocalUserAppDataPath & "/" & f)
        Next
        Forms.frm_login.Show()
        WizardAtStart = Forms.frm_template.Visible And Not Forms.frm_login.Visible
        LetGo()
        sql = "Insert into company(company,gsttin,addr,mobile,email,website,city,state) values('Test Traders','32AAAAA0000A1Z5','Main Road','9999999999','a@b.c','-','Kochi',17)"
        EXEC()
        sql = "Insert into users(id,nme,pwd,role,active) values(1,'admin','admin123',1,1)"
        EXEC()
        Login("admin", "admin123")
    End Sub

    ' Lets the setup wizard go without its Closed handler, which ends the program.
    Public Sub LetGo()
        Dim f = Forms.frm_template
        Dim h = [Delegate].CreateDelegate(GetType(EventHandler), f, f.GetType.GetMethod("frm_template_Closed", BindingFlags.NonPublic Or BindingFlags.Instance))
        f.GetType.GetEvent("Closed").RemoveEventHandler(f, h)
        Forms.frm_template = Nothing
    End Sub

    Public Function Login(name As String, pwd As String) As List(Of String)
        Forms.frm_login.Show()
        Forms.frm_login.nme.Text = name
        Forms.frm_login.pass.Text = pwd
        Return Click(Forms.frm_login.Button1)
    End Function

    ' Double-clicks a grid cell, as the user does to edit a row.
    Public Sub DoubleClick(g As DataGridView, row As Integer, col As Integer)
        g.CurrentCell = g.Rows(row).Cells(col)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(col, row)})
    End Sub

    ' A key released in a box, as typed by the user.
    Public Sub Key(c As Control, k As Keys)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    ' A party with its ledger under Sundry Debtors, as the party master saves one. Returns the
    ' "id - name" that the bills list.
    Public Function NewParty(name As String, gstin As String) As String
        Dim l = Val(Q("Select max(id) from ledger") & "") + 1
        sql = "Insert into ledger(id,ledger,grp) values(?,?,5)"
        EXEC(l, name)
        Dim t = Val(Q("Select max(id) from trans") & "") + 1
        sql = "Insert into trans(id,ledger,dt,cr,dr,details,typ,uid) values(?,?,'2012-12-12',0,0,'By Opening Balance',0,1)"
        EXEC(t, l)
        Dim p = Val(Q("Select max(id) from party") & "") + 1
        sql = "Insert into party(id,party,addr,mobile,email,gsttin,panno,typ,climit,ledger) values(?,?,'-','-','-',?,'-',0,0,?)"
        EXEC(p, name, gstin, l)
        Return p & " - " & name
    End Function

    ' A product as the product master saves one; returns the "P<id> - name" that the bills list.
    Public Function NewProduct(name As String, price As Double, gst As Double) As String
        Dim p = Val(Q("Select max(id) from products") & "") + 1
        sql = "Insert into products(id,product,gst,price,acost,typ,hsn,unit,descr) values(?,?,?,?,?,1,'1001','Nos','-')"
        EXEC(p, name, gst, price, price / 2)
        Return "P" & p & " - " & name
    End Function

    ' A bill entered on the Sales screen (or Cash Sales with cash); returns its bill number.
    ' before runs when the lines are in, before the save.
    Public Function Sell(party As String, lines As (product As String, qty As Double)(), Optional igst As Boolean = False, Optional cash As Boolean = False, Optional before As Action = Nothing) As Long
        Menu(If(cash, Forms.frm_main.CashSalesToolStripMenuItem, Forms.frm_main.SalesToolStripMenuItem))
        Dim f As Form = If(cash, CType(Forms.trans_Sales_Cash, Form), Forms.trans_sales)
        Dim c = Function(n As String) f.Controls.Find(n, True)(0)
        c("party").Text = party
        CType(c("igst"), CheckBox).Checked = igst
        For Each line In lines
            c("product").Text = line.product
            Key(c("product"), Keys.Enter)
            c("qty").Text = line.qty
            Click(c("Button1"))
        Next
        before?.Invoke()
        Click(c("Button4"))
        Return Q("Select max(id) from sales")
    End Function

    ' A voucher entered on the screen that item opens; returns the trans id of its postings.
    Public Function Voucher(item As ToolStripMenuItem, f As Form, day As Date, by As String, too As String, amt As Double, details As String) As Object
        Menu(item)
        Dim c = Function(n As String) f.Controls.Find(n, True)(0)
        CType(c("dt"), DateTimePicker).Value = day
        c("amt").Text = amt
        c("bledger").Text = by
        c("tledger").Text = too
        c("details").Text = details
        Click(c("save"))
        Return Q("Select transid from voucher where id=(Select max(id) from voucher)")
    End Function

    ' What a report screen's viewer shows.
    Public Function Viewer(f As Form) As String
        Return f.Controls.Find("crv", True)(0).Text
    End Function

    ' Opens a screen from its menu item, as the user does.
    Public Sub Menu(item As ToolStripMenuItem)
        Said.Clear()
        item.PerformClick()
    End Sub

    ' The first column of the first row of a query, through md.
    Public Function Q(s As String, ParamArray p() As Object) As Object
        sql = s
        Return ec(p)
    End Function
End Module
