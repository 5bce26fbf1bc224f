<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class master_employee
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(master_employee))
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.grp = New System.Windows.Forms.ComboBox()
        Me.salary = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.panno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.address = New System.Windows.Forms.TextBox()
        Me.id = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.adhar = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nme = New System.Windows.Forms.TextBox()
        Me.Save = New System.Windows.Forms.Button()
        Me.paymode = New System.Windows.Forms.ComboBox()
        Me.mobile = New System.Windows.Forms.MaskedTextBox()
        Me.srch = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.emergency = New System.Windows.Forms.MaskedTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.blood = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pic = New System.Windows.Forms.PictureBox()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.hlp = New System.Windows.Forms.RichTextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Location = New System.Drawing.Point(4, 313)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(1032, 278)
        Me.grd.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(535, 221)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 14)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = "Ledger Group"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grp
        '
        Me.grp.BackColor = System.Drawing.Color.White
        Me.grp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.grp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp.FormattingEnabled = True
        Me.grp.Location = New System.Drawing.Point(650, 217)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(151, 22)
        Me.grp.TabIndex = 11
        '
        'salary
        '
        Me.salary.BackColor = System.Drawing.Color.White
        Me.salary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.salary.Location = New System.Drawing.Point(650, 141)
        Me.salary.Name = "salary"
        Me.salary.Size = New System.Drawing.Size(151, 23)
        Me.salary.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(526, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 14)
        Me.Label9.TabIndex = 109
        Me.Label9.Text = "Monthly Salary"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'email
        '
        Me.email.BackColor = System.Drawing.Color.White
        Me.email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.email.Location = New System.Drawing.Point(362, 143)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(120, 23)
        Me.email.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(301, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 14)
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "E-mail"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'panno
        '
        Me.panno.BackColor = System.Drawing.Color.White
        Me.panno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panno.Location = New System.Drawing.Point(362, 178)
        Me.panno.Name = "panno"
        Me.panno.Size = New System.Drawing.Size(120, 23)
        Me.panno.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(315, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 14)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "PAN"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(494, 182)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 14)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "Payment Frequency"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(65, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 14)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "Mobile"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'address
        '
        Me.address.BackColor = System.Drawing.Color.White
        Me.address.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.address.Location = New System.Drawing.Point(133, 77)
        Me.address.Multiline = True
        Me.address.Name = "address"
        Me.address.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.address.Size = New System.Drawing.Size(227, 54)
        Me.address.TabIndex = 2
        '
        'id
        '
        Me.id.BackColor = System.Drawing.Color.White
        Me.id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.id.Enabled = False
        Me.id.Location = New System.Drawing.Point(133, 7)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(51, 23)
        Me.id.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(70, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 14)
        Me.Label5.TabIndex = 102
        Me.Label5.Text = "Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(92, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 14)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(55, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 14)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "Address"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'adhar
        '
        Me.adhar.BackColor = System.Drawing.Color.White
        Me.adhar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.adhar.Location = New System.Drawing.Point(133, 182)
        Me.adhar.MaxLength = 12
        Me.adhar.Name = "adhar"
        Me.adhar.Size = New System.Drawing.Size(104, 23)
        Me.adhar.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(61, 186)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 14)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Aadhar"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nme
        '
        Me.nme.BackColor = System.Drawing.Color.White
        Me.nme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nme.Location = New System.Drawing.Point(133, 42)
        Me.nme.Name = "nme"
        Me.nme.Size = New System.Drawing.Size(349, 23)
        Me.nme.TabIndex = 1
        '
        'Save
        '
        Me.Save.Location = New System.Drawing.Point(284, 267)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(89, 28)
        Me.Save.TabIndex = 13
        Me.Save.Text = "&Save"
        Me.Save.UseVisualStyleBackColor = True
        '
        'paymode
        '
        Me.paymode.BackColor = System.Drawing.Color.White
        Me.paymode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.paymode.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paymode.FormattingEnabled = True
        Me.paymode.Items.AddRange(New Object() {"Monthly", "Weekly"})
        Me.paymode.Location = New System.Drawing.Point(650, 178)
        Me.paymode.Name = "paymode"
        Me.paymode.Size = New System.Drawing.Size(151, 22)
        Me.paymode.TabIndex = 8
        '
        'mobile
        '
        Me.mobile.BackColor = System.Drawing.Color.White
        Me.mobile.BeepOnError = True
        Me.mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mobile.Location = New System.Drawing.Point(133, 148)
        Me.mobile.Mask = "0000000000"
        Me.mobile.Name = "mobile"
        Me.mobile.Size = New System.Drawing.Size(91, 23)
        Me.mobile.TabIndex = 3
        '
        'srch
        '
        Me.srch.BackColor = System.Drawing.Color.White
        Me.srch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.srch.ForeColor = System.Drawing.Color.Gray
        Me.srch.Location = New System.Drawing.Point(849, 271)
        Me.srch.Name = "srch"
        Me.srch.Size = New System.Drawing.Size(187, 23)
        Me.srch.TabIndex = 20057
        Me.srch.Text = "Search..."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(393, 267)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 28)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Cance&l"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'emergency
        '
        Me.emergency.BackColor = System.Drawing.Color.White
        Me.emergency.BeepOnError = True
        Me.emergency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.emergency.Location = New System.Drawing.Point(362, 213)
        Me.emergency.Mask = "0000000000"
        Me.emergency.Name = "emergency"
        Me.emergency.Size = New System.Drawing.Size(120, 23)
        Me.emergency.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(216, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(134, 14)
        Me.Label16.TabIndex = 20065
        Me.Label16.Text = "Emergency Contact"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(27, 220)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 14)
        Me.Label17.TabIndex = 20067
        Me.Label17.Text = "Blood Group"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'blood
        '
        Me.blood.BackColor = System.Drawing.Color.White
        Me.blood.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.blood.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.blood.FormattingEnabled = True
        Me.blood.Items.AddRange(New Object() {"A +", "A -", "B +", "B -", "AB +", "AB -", "O +", "O -", "Bombay Group"})
        Me.blood.Location = New System.Drawing.Point(133, 216)
        Me.blood.Name = "blood"
        Me.blood.Size = New System.Drawing.Size(63, 22)
        Me.blood.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(504, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 34)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Click to Add or Modify Picture"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pic
        '
        Me.pic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pic.Image = My.Resources.Resources.images
        Me.pic.InitialImage = My.Resources.Resources.images
        Me.pic.Location = New System.Drawing.Point(650, 7)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(151, 119)
        Me.pic.TabIndex = 20069
        Me.pic.TabStop = False
        '
        'pic1
        '
        Me.pic1.BackgroundImage = My.Resources.Resources.images
        Me.pic1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pic1.Image = My.Resources.Resources.images
        Me.pic1.Location = New System.Drawing.Point(858, -252)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(151, 119)
        Me.pic1.TabIndex = 20071
        Me.pic1.TabStop = False
        '
        'hlp
        '
        Me.hlp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hlp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hlp.Location = New System.Drawing.Point(1042, 3)
        Me.hlp.Name = "hlp"
        Me.hlp.ReadOnly = True
        Me.hlp.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.hlp.Size = New System.Drawing.Size(316, 588)
        Me.hlp.TabIndex = 20046
        Me.hlp.Text = ""
        Me.hlp.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'master_employee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.pic)
        Me.Controls.Add(Me.blood)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.emergency)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.srch)
        Me.Controls.Add(Me.salary)
        Me.Controls.Add(Me.hlp)
        Me.Controls.Add(Me.mobile)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.grp)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.panno)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.address)
        Me.Controls.Add(Me.id)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.adhar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nme)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.paymode)
        Me.Controls.Add(Me.grd)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "master_employee"
        Me.Text = "Employee Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents grp As System.Windows.Forms.ComboBox
    Friend WithEvents salary As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents panno As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents address As System.Windows.Forms.TextBox
    Friend WithEvents id As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents adhar As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nme As System.Windows.Forms.TextBox
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents paymode As System.Windows.Forms.ComboBox
    Friend WithEvents mobile As System.Windows.Forms.MaskedTextBox
    Friend WithEvents srch As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents emergency As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents blood As System.Windows.Forms.ComboBox
    Friend WithEvents pic As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents hlp As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
