<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class trans_sales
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(trans_sales))
        Me.dest = New System.Windows.Forms.TextBox()
        Me.gtot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ggamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ggst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tamt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tgamt = New System.Windows.Forms.TextBox()
        Me.lst = New System.Windows.Forms.ListBox()
        Me.stck = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.namt = New System.Windows.Forms.TextBox()
        Me.party = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.plst = New System.Windows.Forms.ListBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.agst = New System.Windows.Forms.TextBox()
        Me.amt = New System.Windows.Forms.TextBox()
        Me.tot = New System.Windows.Forms.TextBox()
        Me.gst = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.price = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.unit = New System.Windows.Forms.Label()
        Me.qty = New System.Windows.Forms.TextBox()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.gid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.product = New System.Windows.Forms.TextBox()
        Me.id = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.igst = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dest
        '
        Me.dest.BackColor = System.Drawing.Color.White
        Me.dest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dest.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dest.Location = New System.Drawing.Point(646, 13)
        Me.dest.Name = "dest"
        Me.dest.Size = New System.Drawing.Size(235, 22)
        Me.dest.TabIndex = 129
        '
        'gtot
        '
        Me.gtot.HeaderText = "Total"
        Me.gtot.Name = "gtot"
        Me.gtot.ReadOnly = True
        '
        'ggamt
        '
        Me.ggamt.HeaderText = "GST-Amount"
        Me.ggamt.Name = "ggamt"
        Me.ggamt.ReadOnly = True
        '
        'ggst
        '
        Me.ggst.HeaderText = "GST"
        Me.ggst.Name = "ggst"
        Me.ggst.ReadOnly = True
        Me.ggst.Width = 50
        '
        'gamt
        '
        Me.gamt.HeaderText = "Amount"
        Me.gamt.Name = "gamt"
        Me.gamt.ReadOnly = True
        '
        'gprice
        '
        Me.gprice.HeaderText = "Price"
        Me.gprice.Name = "gprice"
        Me.gprice.ReadOnly = True
        '
        'gunit
        '
        Me.gunit.HeaderText = "Unit"
        Me.gunit.Name = "gunit"
        Me.gunit.ReadOnly = True
        Me.gunit.Width = 50
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(611, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 14)
        Me.Label12.TabIndex = 160
        Me.Label12.Text = "To"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(502, 293)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 14)
        Me.Label11.TabIndex = 159
        Me.Label11.Text = "Amount"
        '
        'tamt
        '
        Me.tamt.BackColor = System.Drawing.Color.White
        Me.tamt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tamt.Enabled = False
        Me.tamt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tamt.Location = New System.Drawing.Point(473, 312)
        Me.tamt.Name = "tamt"
        Me.tamt.Size = New System.Drawing.Size(126, 22)
        Me.tamt.TabIndex = 158
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(655, 293)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 14)
        Me.Label10.TabIndex = 157
        Me.Label10.Text = "GST"
        '
        'tgamt
        '
        Me.tgamt.BackColor = System.Drawing.Color.White
        Me.tgamt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tgamt.Enabled = False
        Me.tgamt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tgamt.Location = New System.Drawing.Point(614, 312)
        Me.tgamt.Name = "tgamt"
        Me.tgamt.Size = New System.Drawing.Size(126, 22)
        Me.tgamt.TabIndex = 156
        '
        'lst
        '
        Me.lst.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lst.FormattingEnabled = True
        Me.lst.ItemHeight = 16
        Me.lst.Location = New System.Drawing.Point(84, 318)
        Me.lst.Margin = New System.Windows.Forms.Padding(4)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(254, 112)
        Me.lst.TabIndex = 132
        Me.lst.Visible = False
        '
        'stck
        '
        Me.stck.AutoSize = True
        Me.stck.BackColor = System.Drawing.Color.Transparent
        Me.stck.Location = New System.Drawing.Point(335, 430)
        Me.stck.Name = "stck"
        Me.stck.Size = New System.Drawing.Size(0, 16)
        Me.stck.TabIndex = 155
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(763, 296)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 14)
        Me.Label8.TabIndex = 153
        Me.Label8.Text = "Net Amount"
        '
        'namt
        '
        Me.namt.BackColor = System.Drawing.Color.White
        Me.namt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.namt.Enabled = False
        Me.namt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.namt.Location = New System.Drawing.Point(755, 312)
        Me.namt.Name = "namt"
        Me.namt.Size = New System.Drawing.Size(126, 22)
        Me.namt.TabIndex = 142
        '
        'party
        '
        Me.party.BackColor = System.Drawing.Color.White
        Me.party.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.party.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.party.Location = New System.Drawing.Point(201, 13)
        Me.party.Name = "party"
        Me.party.Size = New System.Drawing.Size(318, 22)
        Me.party.TabIndex = 127
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(145, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 14)
        Me.Label6.TabIndex = 152
        Me.Label6.Text = "Party"
        '
        'plst
        '
        Me.plst.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.plst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.plst.FormattingEnabled = True
        Me.plst.ItemHeight = 16
        Me.plst.Location = New System.Drawing.Point(204, 38)
        Me.plst.Margin = New System.Windows.Forms.Padding(4)
        Me.plst.Name = "plst"
        Me.plst.Size = New System.Drawing.Size(318, 112)
        Me.plst.TabIndex = 128
        Me.plst.Visible = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(689, 436)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(81, 28)
        Me.Button4.TabIndex = 143
        Me.Button4.Text = "&Save"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'agst
        '
        Me.agst.BackColor = System.Drawing.Color.White
        Me.agst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.agst.Enabled = False
        Me.agst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agst.Location = New System.Drawing.Point(311, 405)
        Me.agst.Name = "agst"
        Me.agst.Size = New System.Drawing.Size(94, 22)
        Me.agst.TabIndex = 138
        '
        'amt
        '
        Me.amt.BackColor = System.Drawing.Color.White
        Me.amt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.amt.Enabled = False
        Me.amt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amt.Location = New System.Drawing.Point(311, 368)
        Me.amt.Name = "amt"
        Me.amt.Size = New System.Drawing.Size(94, 22)
        Me.amt.TabIndex = 136
        '
        'tot
        '
        Me.tot.BackColor = System.Drawing.Color.White
        Me.tot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tot.Enabled = False
        Me.tot.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tot.Location = New System.Drawing.Point(83, 441)
        Me.tot.Name = "tot"
        Me.tot.Size = New System.Drawing.Size(126, 22)
        Me.tot.TabIndex = 139
        '
        'gst
        '
        Me.gst.BackColor = System.Drawing.Color.White
        Me.gst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gst.Enabled = False
        Me.gst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gst.Location = New System.Drawing.Point(81, 405)
        Me.gst.Name = "gst"
        Me.gst.Size = New System.Drawing.Size(76, 22)
        Me.gst.TabIndex = 137
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(28, 443)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 14)
        Me.Label7.TabIndex = 151
        Me.Label7.Text = "Total"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 407)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 14)
        Me.Label5.TabIndex = 150
        Me.Label5.Text = "GST (%)"
        '
        'price
        '
        Me.price.BackColor = System.Drawing.Color.White
        Me.price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.price.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price.Location = New System.Drawing.Point(81, 369)
        Me.price.Name = "price"
        Me.price.Size = New System.Drawing.Size(83, 22)
        Me.price.TabIndex = 135
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 371)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 14)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "Price"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.Custom_Icon_Design_Pretty_Office_5_Refresh__1_
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.Location = New System.Drawing.Point(341, 288)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 29)
        Me.Button2.TabIndex = 133
        Me.Button2.UseVisualStyleBackColor = True
        '
        'unit
        '
        Me.unit.AutoSize = True
        Me.unit.BackColor = System.Drawing.Color.Transparent
        Me.unit.Location = New System.Drawing.Point(170, 332)
        Me.unit.Name = "unit"
        Me.unit.Size = New System.Drawing.Size(32, 16)
        Me.unit.TabIndex = 148
        Me.unit.Text = "Nos"
        '
        'qty
        '
        Me.qty.BackColor = System.Drawing.Color.White
        Me.qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.qty.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qty.Location = New System.Drawing.Point(81, 330)
        Me.qty.Name = "qty"
        Me.qty.Size = New System.Drawing.Size(83, 22)
        Me.qty.TabIndex = 134
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gid, Me.prod, Me.gqty, Me.gunit, Me.gprice, Me.gamt, Me.ggst, Me.ggamt, Me.gtot})
        Me.grd.Location = New System.Drawing.Point(10, 42)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(871, 240)
        Me.grd.TabIndex = 141
        '
        'gid
        '
        Me.gid.HeaderText = "ID"
        Me.gid.Name = "gid"
        Me.gid.ReadOnly = True
        Me.gid.Width = 30
        '
        'prod
        '
        Me.prod.HeaderText = "Product             "
        Me.prod.Name = "prod"
        Me.prod.ReadOnly = True
        Me.prod.Width = 150
        '
        'gqty
        '
        Me.gqty.HeaderText = "Quantity"
        Me.gqty.Name = "gqty"
        Me.gqty.ReadOnly = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(316, 436)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 28)
        Me.Button1.TabIndex = 140
        Me.Button1.Text = "&Add"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'product
        '
        Me.product.BackColor = System.Drawing.Color.White
        Me.product.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.product.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product.Location = New System.Drawing.Point(81, 293)
        Me.product.Name = "product"
        Me.product.Size = New System.Drawing.Size(254, 22)
        Me.product.TabIndex = 131
        '
        'id
        '
        Me.id.BackColor = System.Drawing.Color.White
        Me.id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.id.Enabled = False
        Me.id.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id.Location = New System.Drawing.Point(46, 13)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(83, 22)
        Me.id.TabIndex = 126
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 332)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 14)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "Quantity"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 295)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 14)
        Me.Label3.TabIndex = 146
        Me.Label3.Text = "Product"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 14)
        Me.Label2.TabIndex = 145
        Me.Label2.Text = "ID"
        '
        'igst
        '
        Me.igst.AutoSize = True
        Me.igst.BackColor = System.Drawing.Color.Transparent
        Me.igst.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.igst.Location = New System.Drawing.Point(673, 401)
        Me.igst.Name = "igst"
        Me.igst.Size = New System.Drawing.Size(208, 20)
        Me.igst.TabIndex = 161
        Me.igst.Text = "IGST (Party Out of State)"
        Me.igst.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button7.Location = New System.Drawing.Point(376, 288)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(29, 29)
        Me.Button7.TabIndex = 163
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(792, 435)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 28)
        Me.Button3.TabIndex = 165
        Me.Button3.Text = "Cance&l"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(233, 372)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 14)
        Me.Label9.TabIndex = 166
        Me.Label9.Text = "Amount"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(233, 407)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 14)
        Me.Label13.TabIndex = 167
        Me.Label13.Text = "Amount"
        '
        'Button5
        '
        Me.Button5.BackgroundImage = My.Resources.Resources.Custom_Icon_Design_Pretty_Office_5_Refresh__1_
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(525, 8)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(29, 29)
        Me.Button5.TabIndex = 130
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button6.Location = New System.Drawing.Point(560, 9)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(29, 29)
        Me.Button6.TabIndex = 168
        Me.Button6.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(887, 12)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(471, 452)
        Me.WebBrowser1.TabIndex = 169
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(279, 331)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(126, 22)
        Me.TextBox1.TabIndex = 135
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(233, 333)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 14)
        Me.Label14.TabIndex = 171
        Me.Label14.Text = "MRP"
        '
        'trans_sales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.plst)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.igst)
        Me.Controls.Add(Me.dest)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tamt)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tgamt)
        Me.Controls.Add(Me.stck)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.namt)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.party)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.agst)
        Me.Controls.Add(Me.amt)
        Me.Controls.Add(Me.tot)
        Me.Controls.Add(Me.gst)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.price)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.unit)
        Me.Controls.Add(Me.qty)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.product)
        Me.Controls.Add(Me.id)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "trans_sales"
        Me.Text = "Sales"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dest As System.Windows.Forms.TextBox
    Friend WithEvents gtot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ggamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ggst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gunit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tamt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tgamt As System.Windows.Forms.TextBox
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents stck As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents namt As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents party As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents plst As System.Windows.Forms.ListBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents agst As System.Windows.Forms.TextBox
    Friend WithEvents amt As System.Windows.Forms.TextBox
    Friend WithEvents tot As System.Windows.Forms.TextBox
    Friend WithEvents gst As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents price As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents unit As System.Windows.Forms.Label
    Friend WithEvents qty As System.Windows.Forms.TextBox
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents gid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents product As System.Windows.Forms.TextBox
    Friend WithEvents id As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents igst As System.Windows.Forms.CheckBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label

End Class
