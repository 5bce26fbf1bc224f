Imports System.Reflection
Imports System.Threading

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
        Forms.frm_template.Hide()
        sql = "Insert into company(company,gsttin,addr,mobile,email,website,city,state) values('Test Traders','32AAAAA0000A1Z5','Main Road','9999999999','a@b.c','-','Kochi',17)"
        EXEC()
        sql = "Insert into users(id,nme,pwd,role,active) values(1,'admin','admin123',1,1)"
        EXEC()
        Login("admin", "admin123")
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
