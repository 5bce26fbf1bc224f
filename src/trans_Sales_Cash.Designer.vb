<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class trans_Sales_Cash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(trans_Sales_Cash))
        Me.igst = New System.Windows.Forms.CheckBox()
        Me.gqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dest = New System.Windows.Forms.TextBox()
        Me.ggst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tamt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tgamt = New System.Windows.Forms.TextBox()
        Me.lst = New System.Windows.Forms.ListBox()
        Me.stck = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gtot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.namt = New System.Windows.Forms.TextBox()
        Me.party = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ggamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.agst = New System.Windows.Forms.TextBox()
        Me.amt = New System.Windows.Forms.TextBox()
        Me.tot = New System.Windows.Forms.TextBox()
        Me.gst = New System.Windows.Forms.TextBox()
        Me.gamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.price = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.unit = New System.Windows.Forms.Label()
        Me.qty = New System.Windows.Forms.TextBox()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.product = New System.Windows.Forms.TextBox()
        Me.id = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.save = New System.Windows.Forms.Button()
        Me.rbtn = New System.Windows.Forms.Button()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'igst
        '
        Me.igst.AutoSize = True
        Me.igst.BackColor = System.Drawing.Color.Transparent
        Me.igst.Location = New System.Drawing.Point(489, 504)
        Me.igst.Name = "igst"
        Me.igst.Size = New System.Drawing.Size(174, 22)
        Me.igst.TabIndex = 197
        Me.igst.Text = "IGST (Party Out of State)"
        Me.igst.UseVisualStyleBackColor = False
        '
        'gqty
        '
        Me.gqty.HeaderText = "Quantity"
        Me.gqty.Name = "gqty"
        Me.gqty.ReadOnly = True
        '
        'prod
        '
        Me.prod.HeaderText = "Product             "
        Me.prod.Name = "prod"
        Me.prod.ReadOnly = True
        Me.prod.Width = 150
        '
        'gid
        '
        Me.gid.HeaderText = "ID"
        Me.gid.Name = "gid"
        Me.gid.ReadOnly = True
        Me.gid.Width = 30
        '
        'gunit
        '
        Me.gunit.HeaderText = "Unit"
        Me.gunit.Name = "gunit"
        Me.gunit.ReadOnly = True
        Me.gunit.Width = 50
        '
        'dest
        '
        Me.dest.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dest.Location = New System.Drawing.Point(679, 52)
        Me.dest.Name = "dest"
        Me.dest.Size = New System.Drawing.Size(200, 25)
        Me.dest.TabIndex = 165
        '
        'ggst
        '
        Me.ggst.HeaderText = "GST"
        Me.ggst.Name = "ggst"
        Me.ggst.ReadOnly = True
        Me.ggst.Width = 50
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(590, 54)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 18)
        Me.Label12.TabIndex = 196
        Me.Label12.Text = "Destination"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(519, 444)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 18)
        Me.Label11.TabIndex = 195
        Me.Label11.Text = "Amount"
        '
        'tamt
        '
        Me.tamt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tamt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tamt.Enabled = False
        Me.tamt.Location = New System.Drawing.Point(489, 465)
        Me.tamt.Name = "tamt"
        Me.tamt.Size = New System.Drawing.Size(126, 25)
        Me.tamt.TabIndex = 194
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(663, 444)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 18)
        Me.Label10.TabIndex = 193
        Me.Label10.Text = "GST"
        '
        'tgamt
        '
        Me.tgamt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tgamt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tgamt.Enabled = False
        Me.tgamt.Location = New System.Drawing.Point(621, 465)
        Me.tgamt.Name = "tgamt"
        Me.tgamt.Size = New System.Drawing.Size(126, 25)
        Me.tgamt.TabIndex = 192
        '
        'lst
        '
        Me.lst.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lst.FormattingEnabled = True
        Me.lst.ItemHeight = 18
        Me.lst.Location = New System.Drawing.Point(82, 474)
        Me.lst.Margin = New System.Windows.Forms.Padding(4)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(253, 126)
        Me.lst.TabIndex = 168
        Me.lst.Visible = False
        '
        'stck
        '
        Me.stck.AutoSize = True
        Me.stck.BackColor = System.Drawing.Color.Transparent
        Me.stck.Location = New System.Drawing.Point(342, 484)
        Me.stck.Name = "stck"
        Me.stck.Size = New System.Drawing.Size(0, 18)
        Me.stck.TabIndex = 191
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(239, 484)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 18)
        Me.Label9.TabIndex = 190
        Me.Label9.Text = "Current Stock"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(773, 444)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 18)
        Me.Label8.TabIndex = 189
        Me.Label8.Text = "Net Amount"
        '
        'gtot
        '
        Me.gtot.HeaderText = "Total"
        Me.gtot.Name = "gtot"
        Me.gtot.ReadOnly = True
        '
        'namt
        '
        Me.namt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.namt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.namt.Enabled = False
        Me.namt.Location = New System.Drawing.Point(753, 465)
        Me.namt.Name = "namt"
        Me.namt.Size = New System.Drawing.Size(126, 25)
        Me.namt.TabIndex = 178
        '
        'party
        '
        Me.party.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.party.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.party.Location = New System.Drawing.Point(208, 52)
        Me.party.Name = "party"
        Me.party.Size = New System.Drawing.Size(320, 25)
        Me.party.TabIndex = 163
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(154, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 18)
        Me.Label6.TabIndex = 188
        Me.Label6.Text = "Party"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(753, 496)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(126, 36)
        Me.Button4.TabIndex = 179
        Me.Button4.Text = "&Save"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ggamt
        '
        Me.ggamt.HeaderText = "GST-Amount"
        Me.ggamt.Name = "ggamt"
        Me.ggamt.ReadOnly = True
        '
        'agst
        '
        Me.agst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.agst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.agst.Enabled = False
        Me.agst.Location = New System.Drawing.Point(242, 552)
        Me.agst.Name = "agst"
        Me.agst.Size = New System.Drawing.Size(94, 25)
        Me.agst.TabIndex = 174
        '
        'amt
        '
        Me.amt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.amt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.amt.Enabled = False
        Me.amt.Location = New System.Drawing.Point(242, 517)
        Me.amt.Name = "amt"
        Me.amt.Size = New System.Drawing.Size(94, 25)
        Me.amt.TabIndex = 172
        '
        'tot
        '
        Me.tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tot.Enabled = False
        Me.tot.Location = New System.Drawing.Point(82, 587)
        Me.tot.Name = "tot"
        Me.tot.Size = New System.Drawing.Size(126, 25)
        Me.tot.TabIndex = 175
        '
        'gst
        '
        Me.gst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gst.Enabled = False
        Me.gst.Location = New System.Drawing.Point(82, 552)
        Me.gst.Name = "gst"
        Me.gst.Size = New System.Drawing.Size(56, 25)
        Me.gst.TabIndex = 173
        '
        'gamt
        '
        Me.gamt.HeaderText = "Amount"
        Me.gamt.Name = "gamt"
        Me.gamt.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(39, 554)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(193, 18)
        Me.Label5.TabIndex = 186
        Me.Label5.Text = "GST :                       %        Amount"
        '
        'gprice
        '
        Me.gprice.HeaderText = "Price"
        Me.gprice.Name = "gprice"
        Me.gprice.ReadOnly = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(33, 589)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 18)
        Me.Label7.TabIndex = 187
        Me.Label7.Text = "Total"
        '
        'price
        '
        Me.price.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.price.Location = New System.Drawing.Point(82, 517)
        Me.price.Name = "price"
        Me.price.Size = New System.Drawing.Size(83, 25)
        Me.price.TabIndex = 171
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(34, 519)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 18)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "Price :                                    Amount"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(342, 447)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 25)
        Me.Button2.TabIndex = 169
        Me.Button2.Text = "&R"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'unit
        '
        Me.unit.AutoSize = True
        Me.unit.BackColor = System.Drawing.Color.Transparent
        Me.unit.Location = New System.Drawing.Point(171, 484)
        Me.unit.Name = "unit"
        Me.unit.Size = New System.Drawing.Size(32, 18)
        Me.unit.TabIndex = 184
        Me.unit.Text = "Nos"
        '
        'qty
        '
        Me.qty.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.qty.Location = New System.Drawing.Point(82, 482)
        Me.qty.Name = "qty"
        Me.qty.Size = New System.Drawing.Size(83, 25)
        Me.qty.TabIndex = 170
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gid, Me.prod, Me.gqty, Me.gunit, Me.gprice, Me.gamt, Me.ggst, Me.ggamt, Me.gtot})
        Me.grd.Location = New System.Drawing.Point(15, 83)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(864, 358)
        Me.grd.TabIndex = 177
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(82, 627)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 26)
        Me.Button3.TabIndex = 180
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(261, 627)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 26)
        Me.Button1.TabIndex = 176
        Me.Button1.Text = "&Add"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'product
        '
        Me.product.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.product.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.product.Location = New System.Drawing.Point(82, 447)
        Me.product.Name = "product"
        Me.product.Size = New System.Drawing.Size(254, 25)
        Me.product.TabIndex = 167
        '
        'id
        '
        Me.id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.id.Enabled = False
        Me.id.Location = New System.Drawing.Point(37, 52)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(83, 25)
        Me.id.TabIndex = 162
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(9, 484)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 18)
        Me.Label4.TabIndex = 183
        Me.Label4.Text = "Quantity"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 449)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 18)
        Me.Label3.TabIndex = 182
        Me.Label3.Text = "Product"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 18)
        Me.Label2.TabIndex = 181
        Me.Label2.Text = "ID"
        '
        'save
        '
        Me.save.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.save.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(574, 9)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(89, 28)
        Me.save.TabIndex = 199
        Me.save.Text = "&Save"
        Me.save.UseVisualStyleBackColor = False
        '
        'rbtn
        '
        Me.rbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rbtn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn.Location = New System.Drawing.Point(522, 12)
        Me.rbtn.Name = "rbtn"
        Me.rbtn.Size = New System.Drawing.Size(32, 23)
        Me.rbtn.TabIndex = 198
        Me.rbtn.Text = "R"
        Me.rbtn.UseVisualStyleBackColor = True
        '
        'trans_Sales_Cash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 623)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.rbtn)
        Me.Controls.Add(Me.igst)
        Me.Controls.Add(Me.dest)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tamt)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tgamt)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.stck)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.namt)
        Me.Controls.Add(Me.party)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.agst)
        Me.Controls.Add(Me.amt)
        Me.Controls.Add(Me.tot)
        Me.Controls.Add(Me.gst)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.price)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.unit)
        Me.Controls.Add(Me.qty)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.product)
        Me.Controls.Add(Me.id)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "trans_Sales_Cash"
        Me.Text = "Cash Sales"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents igst As System.Windows.Forms.CheckBox
    Friend WithEvents gqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gunit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dest As System.Windows.Forms.TextBox
    Friend WithEvents ggst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tamt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tgamt As System.Windows.Forms.TextBox
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents stck As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents gtot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents namt As System.Windows.Forms.TextBox
    Friend WithEvents party As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ggamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents agst As System.Windows.Forms.TextBox
    Friend WithEvents amt As System.Windows.Forms.TextBox
    Friend WithEvents tot As System.Windows.Forms.TextBox
    Friend WithEvents gst As System.Windows.Forms.TextBox
    Friend WithEvents gamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents price As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents unit As System.Windows.Forms.Label
    Friend WithEvents qty As System.Windows.Forms.TextBox
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents product As System.Windows.Forms.TextBox
    Friend WithEvents id As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents rbtn As System.Windows.Forms.Button
End Class
