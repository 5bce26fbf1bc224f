<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class trans_employee
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(trans_employee))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.id = New System.Windows.Forms.TextBox()
        Me.grd1 = New System.Windows.Forms.DataGridView()
        Me.lst1 = New System.Windows.Forms.ListBox()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.lbl = New System.Windows.Forms.Label()
        Me.pledger = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lst3 = New System.Windows.Forms.ListBox()
        Me.lst2 = New System.Windows.Forms.ListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tto = New System.Windows.Forms.DateTimePicker()
        Me.frm = New System.Windows.Forms.DateTimePicker()
        Me.nsalary = New System.Windows.Forms.TextBox()
        Me.did = New System.Windows.Forms.TextBox()
        Me.txt_salary = New System.Windows.Forms.TextBox()
        Me.adays = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.wdays = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lst = New System.Windows.Forms.ListBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.nme = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.grd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(11, 317)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(325, 16)
        Me.Label11.TabIndex = 77
        Me.Label11.Text = "For Salary Advance enter the Payment Voucher"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(531, 389)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(280, 16)
        Me.Label10.TabIndex = 76
        Me.Label10.Text = "Double Click on the transaction to delete"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'id
        '
        Me.id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.id.Enabled = False
        Me.id.Location = New System.Drawing.Point(411, -43)
        Me.id.Margin = New System.Windows.Forms.Padding(2)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(144, 23)
        Me.id.TabIndex = 75
        Me.id.Visible = False
        '
        'grd1
        '
        Me.grd1.AllowUserToAddRows = False
        Me.grd1.AllowUserToDeleteRows = False
        Me.grd1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd1.Location = New System.Drawing.Point(534, 202)
        Me.grd1.Margin = New System.Windows.Forms.Padding(2)
        Me.grd1.Name = "grd1"
        Me.grd1.ReadOnly = True
        Me.grd1.Size = New System.Drawing.Size(676, 185)
        Me.grd1.TabIndex = 74
        '
        'lst1
        '
        Me.lst1.FormattingEnabled = True
        Me.lst1.ItemHeight = 16
        Me.lst1.Location = New System.Drawing.Point(-1, -92)
        Me.lst1.Margin = New System.Windows.Forms.Padding(2)
        Me.lst1.Name = "lst1"
        Me.lst1.Size = New System.Drawing.Size(119, 84)
        Me.lst1.TabIndex = 73
        Me.lst1.Visible = False
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Location = New System.Drawing.Point(534, 13)
        Me.grd.Margin = New System.Windows.Forms.Padding(2)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(676, 185)
        Me.grd.TabIndex = 72
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.BackColor = System.Drawing.Color.Transparent
        Me.lbl.Location = New System.Drawing.Point(242, 130)
        Me.lbl.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(0, 16)
        Me.lbl.TabIndex = 66
        Me.lbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pledger
        '
        Me.pledger.BackColor = System.Drawing.Color.White
        Me.pledger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pledger.FormattingEnabled = True
        Me.pledger.Items.AddRange(New Object() {"No", "Yes"})
        Me.pledger.Location = New System.Drawing.Point(168, 176)
        Me.pledger.Margin = New System.Windows.Forms.Padding(2)
        Me.pledger.Name = "pledger"
        Me.pledger.Size = New System.Drawing.Size(143, 24)
        Me.pledger.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(92, 182)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 14)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "Pay By"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lst3
        '
        Me.lst3.FormattingEnabled = True
        Me.lst3.ItemHeight = 16
        Me.lst3.Location = New System.Drawing.Point(70, -142)
        Me.lst3.Margin = New System.Windows.Forms.Padding(2)
        Me.lst3.Name = "lst3"
        Me.lst3.Size = New System.Drawing.Size(119, 84)
        Me.lst3.TabIndex = 63
        Me.lst3.Visible = False
        '
        'lst2
        '
        Me.lst2.FormattingEnabled = True
        Me.lst2.ItemHeight = 16
        Me.lst2.Location = New System.Drawing.Point(62, -142)
        Me.lst2.Margin = New System.Windows.Forms.Padding(2)
        Me.lst2.Name = "lst2"
        Me.lst2.Size = New System.Drawing.Size(119, 84)
        Me.lst2.TabIndex = 61
        Me.lst2.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(320, 18)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 16)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "To "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tto
        '
        Me.tto.CustomFormat = "dd.MMM.yyyy"
        Me.tto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tto.Location = New System.Drawing.Point(363, 14)
        Me.tto.Margin = New System.Windows.Forms.Padding(2)
        Me.tto.Name = "tto"
        Me.tto.Size = New System.Drawing.Size(134, 22)
        Me.tto.TabIndex = 1
        Me.tto.Value = New Date(2018, 7, 29, 0, 0, 0, 0)
        '
        'frm
        '
        Me.frm.CustomFormat = "dd.MMM.yyyy"
        Me.frm.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.frm.Location = New System.Drawing.Point(168, 14)
        Me.frm.Margin = New System.Windows.Forms.Padding(2)
        Me.frm.Name = "frm"
        Me.frm.Size = New System.Drawing.Size(141, 22)
        Me.frm.TabIndex = 0
        Me.frm.Value = New Date(2018, 7, 29, 0, 0, 0, 0)
        '
        'nsalary
        '
        Me.nsalary.BackColor = System.Drawing.Color.White
        Me.nsalary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nsalary.Enabled = False
        Me.nsalary.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nsalary.Location = New System.Drawing.Point(168, 149)
        Me.nsalary.Margin = New System.Windows.Forms.Padding(2)
        Me.nsalary.Name = "nsalary"
        Me.nsalary.Size = New System.Drawing.Size(144, 22)
        Me.nsalary.TabIndex = 6
        '
        'did
        '
        Me.did.BackColor = System.Drawing.Color.White
        Me.did.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.did.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.did.Location = New System.Drawing.Point(168, 122)
        Me.did.Margin = New System.Windows.Forms.Padding(2)
        Me.did.Name = "did"
        Me.did.Size = New System.Drawing.Size(143, 22)
        Me.did.TabIndex = 5
        '
        'txt_salary
        '
        Me.txt_salary.BackColor = System.Drawing.Color.White
        Me.txt_salary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_salary.Enabled = False
        Me.txt_salary.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_salary.Location = New System.Drawing.Point(168, 95)
        Me.txt_salary.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_salary.Name = "txt_salary"
        Me.txt_salary.Size = New System.Drawing.Size(144, 22)
        Me.txt_salary.TabIndex = 4
        '
        'adays
        '
        Me.adays.BackColor = System.Drawing.Color.White
        Me.adays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.adays.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adays.Location = New System.Drawing.Point(168, 68)
        Me.adays.Margin = New System.Windows.Forms.Padding(2)
        Me.adays.Name = "adays"
        Me.adays.Size = New System.Drawing.Size(65, 22)
        Me.adays.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(68, 155)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 14)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Net Salary"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 128)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 14)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Advance Deduction"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(95, 101)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 14)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Salary"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(56, 74)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 14)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Absent Days"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(57, 19)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 14)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Salary From"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'wdays
        '
        Me.wdays.BackColor = System.Drawing.Color.White
        Me.wdays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wdays.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wdays.Location = New System.Drawing.Point(168, 41)
        Me.wdays.Margin = New System.Windows.Forms.Padding(2)
        Me.wdays.Name = "wdays"
        Me.wdays.Size = New System.Drawing.Size(65, 22)
        Me.wdays.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(363, 173)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(61, 28)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "&Save"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 47)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 14)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Total Working Days"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lst
        '
        Me.lst.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lst.FormattingEnabled = True
        Me.lst.ItemHeight = 16
        Me.lst.Location = New System.Drawing.Point(99, 37)
        Me.lst.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(265, 128)
        Me.lst.TabIndex = 69
        Me.lst.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(10, 46)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(517, 243)
        Me.TabControl1.TabIndex = 71
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.lbl)
        Me.TabPage1.Controls.Add(Me.pledger)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.lst3)
        Me.TabPage1.Controls.Add(Me.lst2)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.tto)
        Me.TabPage1.Controls.Add(Me.frm)
        Me.TabPage1.Controls.Add(Me.nsalary)
        Me.TabPage1.Controls.Add(Me.did)
        Me.TabPage1.Controls.Add(Me.txt_salary)
        Me.TabPage1.Controls.Add(Me.adays)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.wdays)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(509, 214)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Salary"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(436, 173)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(61, 28)
        Me.Button1.TabIndex = 67
        Me.Button1.Text = "Cance&l"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'nme
        '
        Me.nme.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nme.Location = New System.Drawing.Point(96, 13)
        Me.nme.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nme.Name = "nme"
        Me.nme.Size = New System.Drawing.Size(264, 23)
        Me.nme.TabIndex = 67
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 14)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "Employee"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.Custom_Icon_Design_Pretty_Office_5_Refresh__1_
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(381, 9)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 29)
        Me.Button2.TabIndex = 70
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImage = My.Resources.Resources.Hopstarter_Sleek_Xp_Basic_Add
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(414, 8)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 29)
        Me.Button4.TabIndex = 78
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(357, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 18)
        Me.Label12.TabIndex = 20060
        Me.Label12.Text = "*"
        '
        'trans_employee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.id)
        Me.Controls.Add(Me.grd1)
        Me.Controls.Add(Me.lst1)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.nme)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label12)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "trans_employee"
        Me.Text = "Employee Salary / Salary Advance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents id As TextBox
    Friend WithEvents grd1 As DataGridView
    Friend WithEvents lst1 As ListBox
    Friend WithEvents grd As DataGridView
    Friend WithEvents lbl As Label
    Friend WithEvents pledger As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents lst3 As ListBox
    Friend WithEvents lst2 As ListBox
    Friend WithEvents Label8 As Label
    Friend WithEvents tto As DateTimePicker
    Friend WithEvents frm As DateTimePicker
    Friend WithEvents nsalary As TextBox
    Friend WithEvents did As TextBox
    Friend WithEvents txt_salary As TextBox
    Friend WithEvents adays As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents wdays As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents lst As ListBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents nme As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents Button1 As Button
End Class
