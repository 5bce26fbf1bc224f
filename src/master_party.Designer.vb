<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class master_party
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(master_party))
        Me.cr = New System.Windows.Forms.ComboBox()
        Me.obal = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.grp = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.climit = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.panno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.address = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gsttin = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.party = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.typ = New System.Windows.Forms.ComboBox()
        Me.id = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.mobile = New System.Windows.Forms.MaskedTextBox()
        Me.hlp = New System.Windows.Forms.RichTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.srch = New System.Windows.Forms.TextBox()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cr
        '
        Me.cr.BackColor = System.Drawing.Color.White
        Me.cr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cr.FormattingEnabled = True
        Me.cr.Items.AddRange(New Object() {"Cr", "Dr"})
        Me.cr.Location = New System.Drawing.Point(278, 148)
        Me.cr.Name = "cr"
        Me.cr.Size = New System.Drawing.Size(75, 24)
        Me.cr.TabIndex = 74
        '
        'obal
        '
        Me.obal.BackColor = System.Drawing.Color.White
        Me.obal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.obal.Location = New System.Drawing.Point(136, 148)
        Me.obal.Name = "obal"
        Me.obal.Size = New System.Drawing.Size(137, 23)
        Me.obal.TabIndex = 73
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 150)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 16)
        Me.Label12.TabIndex = 88
        Me.Label12.Text = "Opening Balance"
        '
        'grp
        '
        Me.grp.BackColor = System.Drawing.Color.White
        Me.grp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.grp.FormattingEnabled = True
        Me.grp.Location = New System.Drawing.Point(584, 112)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(170, 24)
        Me.grp.TabIndex = 72
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(477, 115)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 16)
        Me.Label11.TabIndex = 87
        Me.Label11.Text = "Ledger Group"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'climit
        '
        Me.climit.BackColor = System.Drawing.Color.White
        Me.climit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.climit.Location = New System.Drawing.Point(332, 113)
        Me.climit.Name = "climit"
        Me.climit.Size = New System.Drawing.Size(129, 23)
        Me.climit.TabIndex = 70
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(237, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 16)
        Me.Label9.TabIndex = 85
        Me.Label9.Text = "Credit Limit"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'email
        '
        Me.email.BackColor = System.Drawing.Color.White
        Me.email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.email.Location = New System.Drawing.Point(414, 78)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(345, 23)
        Me.email.TabIndex = 67
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(352, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 16)
        Me.Label8.TabIndex = 84
        Me.Label8.Text = "E-mail"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'panno
        '
        Me.panno.BackColor = System.Drawing.Color.White
        Me.panno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panno.Location = New System.Drawing.Point(607, 49)
        Me.panno.Name = "panno"
        Me.panno.Size = New System.Drawing.Size(152, 23)
        Me.panno.TabIndex = 67
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(540, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 16)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "PAN No"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 16)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "Type"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(352, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Mobile"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'address
        '
        Me.address.BackColor = System.Drawing.Color.White
        Me.address.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.address.Location = New System.Drawing.Point(80, 49)
        Me.address.Multiline = True
        Me.address.Name = "address"
        Me.address.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.address.Size = New System.Drawing.Size(252, 52)
        Me.address.TabIndex = 65
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 16)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Address"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gsttin
        '
        Me.gsttin.BackColor = System.Drawing.Color.White
        Me.gsttin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gsttin.Location = New System.Drawing.Point(517, 13)
        Me.gsttin.Name = "gsttin"
        Me.gsttin.Size = New System.Drawing.Size(238, 23)
        Me.gsttin.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(459, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 16)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "GSTIN"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'party
        '
        Me.party.BackColor = System.Drawing.Color.White
        Me.party.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.party.Location = New System.Drawing.Point(187, 13)
        Me.party.Name = "party"
        Me.party.Size = New System.Drawing.Size(252, 23)
        Me.party.TabIndex = 63
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(680, 143)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(79, 28)
        Me.Button2.TabIndex = 75
        Me.Button2.Text = "&Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'typ
        '
        Me.typ.BackColor = System.Drawing.Color.White
        Me.typ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.typ.FormattingEnabled = True
        Me.typ.Items.AddRange(New Object() {"Customer / Client", "Supplier / Vendor", "Contractor", "Consultant", "Others"})
        Me.typ.Location = New System.Drawing.Point(59, 112)
        Me.typ.Name = "typ"
        Me.typ.Size = New System.Drawing.Size(163, 24)
        Me.typ.TabIndex = 69
        '
        'id
        '
        Me.id.BackColor = System.Drawing.Color.White
        Me.id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.id.Enabled = False
        Me.id.Location = New System.Drawing.Point(42, 13)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(68, 23)
        Me.id.TabIndex = 62
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(132, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 16)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "Party"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "ID"
        '
        'mobile
        '
        Me.mobile.BackColor = System.Drawing.Color.White
        Me.mobile.BeepOnError = True
        Me.mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mobile.Location = New System.Drawing.Point(414, 49)
        Me.mobile.Mask = "000000-0000"
        Me.mobile.Name = "mobile"
        Me.mobile.Size = New System.Drawing.Size(110, 23)
        Me.mobile.TabIndex = 66
        '
        'hlp
        '
        Me.hlp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hlp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hlp.Location = New System.Drawing.Point(769, 12)
        Me.hlp.Name = "hlp"
        Me.hlp.ReadOnly = True
        Me.hlp.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.hlp.Size = New System.Drawing.Size(439, 685)
        Me.hlp.TabIndex = 20048
        Me.hlp.Text = ""
        Me.hlp.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(220, 118)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 18)
        Me.Label15.TabIndex = 20052
        Me.Label15.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(752, 117)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 18)
        Me.Label10.TabIndex = 20053
        Me.Label10.Text = "*"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(436, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 18)
        Me.Label13.TabIndex = 20054
        Me.Label13.Text = "*"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(329, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 18)
        Me.Label14.TabIndex = 20055
        Me.Label14.Text = "*"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(752, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 18)
        Me.Label16.TabIndex = 20056
        Me.Label16.Text = "*"
        '
        'tt
        '
        Me.tt.HeaderText = "Type"
        Me.tt.Name = "tt"
        Me.tt.ReadOnly = True
        Me.tt.Visible = False
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tt})
        Me.grd.Location = New System.Drawing.Point(10, 272)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(749, 425)
        Me.grd.TabIndex = 89
        '
        'srch
        '
        Me.srch.BackColor = System.Drawing.Color.White
        Me.srch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.srch.ForeColor = System.Drawing.Color.Gray
        Me.srch.Location = New System.Drawing.Point(517, 243)
        Me.srch.Name = "srch"
        Me.srch.Size = New System.Drawing.Size(242, 23)
        Me.srch.TabIndex = 20058
        Me.srch.Text = "Search..."
        '
        'master_party
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1218, 750)
        Me.Controls.Add(Me.srch)
        Me.Controls.Add(Me.hlp)
        Me.Controls.Add(Me.mobile)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.cr)
        Me.Controls.Add(Me.obal)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.grp)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.climit)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.panno)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.address)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.gsttin)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.party)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.typ)
        Me.Controls.Add(Me.id)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label15)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "master_party"
        Me.Text = "Party Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cr As System.Windows.Forms.ComboBox
    Friend WithEvents obal As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents grp As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents climit As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents panno As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents address As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gsttin As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents party As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents typ As System.Windows.Forms.ComboBox
    Friend WithEvents id As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents mobile As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hlp As System.Windows.Forms.RichTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents srch As System.Windows.Forms.TextBox
End Class
