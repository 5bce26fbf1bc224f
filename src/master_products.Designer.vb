<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class master_products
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(master_products))
        Me.wt = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.unit = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.hsn = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.acost = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gst = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.price = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.product = New System.Windows.Forms.TextBox()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.id = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.typ = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.hlp = New System.Windows.Forms.RichTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.srch = New System.Windows.Forms.TextBox()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wt
        '
        Me.wt.BackColor = System.Drawing.Color.White
        Me.wt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wt.Location = New System.Drawing.Point(108, 97)
        Me.wt.Multiline = True
        Me.wt.Name = "wt"
        Me.wt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.wt.Size = New System.Drawing.Size(281, 36)
        Me.wt.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 14)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Description"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'unit
        '
        Me.unit.BackColor = System.Drawing.Color.White
        Me.unit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.unit.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unit.Location = New System.Drawing.Point(299, 193)
        Me.unit.Name = "unit"
        Me.unit.Size = New System.Drawing.Size(90, 22)
        Me.unit.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(226, 201)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 14)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Unit"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'hsn
        '
        Me.hsn.BackColor = System.Drawing.Color.White
        Me.hsn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.hsn.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hsn.Location = New System.Drawing.Point(108, 234)
        Me.hsn.Name = "hsn"
        Me.hsn.Size = New System.Drawing.Size(96, 22)
        Me.hsn.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(27, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 14)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "HSN Code"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(228, 242)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 14)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Type"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'acost
        '
        Me.acost.BackColor = System.Drawing.Color.White
        Me.acost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.acost.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acost.Location = New System.Drawing.Point(108, 193)
        Me.acost.Name = "acost"
        Me.acost.Size = New System.Drawing.Size(96, 22)
        Me.acost.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 201)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 14)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Actual Cost"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gst
        '
        Me.gst.BackColor = System.Drawing.Color.White
        Me.gst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gst.Location = New System.Drawing.Point(299, 152)
        Me.gst.Name = "gst"
        Me.gst.Size = New System.Drawing.Size(90, 22)
        Me.gst.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(226, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 14)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "GST (%)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'price
        '
        Me.price.BackColor = System.Drawing.Color.White
        Me.price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.price.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.price.Location = New System.Drawing.Point(108, 152)
        Me.price.Name = "price"
        Me.price.Size = New System.Drawing.Size(96, 22)
        Me.price.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(59, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 14)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Price"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'product
        '
        Me.product.BackColor = System.Drawing.Color.White
        Me.product.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.product.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product.Location = New System.Drawing.Point(108, 56)
        Me.product.Name = "product"
        Me.product.Size = New System.Drawing.Size(281, 22)
        Me.product.TabIndex = 1
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Location = New System.Drawing.Point(12, 327)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(912, 321)
        Me.grd.TabIndex = 51
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(42, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 14)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Product"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'id
        '
        Me.id.BackColor = System.Drawing.Color.White
        Me.id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.id.Enabled = False
        Me.id.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id.Location = New System.Drawing.Point(108, 15)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(68, 22)
        Me.id.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(108, 278)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 28)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "&Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'typ
        '
        Me.typ.BackColor = System.Drawing.Color.White
        Me.typ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.typ.FormattingEnabled = True
        Me.typ.Items.AddRange(New Object() {"Finished Goods", "Trading", "Raw Material"})
        Me.typ.Location = New System.Drawing.Point(273, 232)
        Me.typ.Name = "typ"
        Me.typ.Size = New System.Drawing.Size(116, 24)
        Me.typ.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(77, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 14)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "ID"
        '
        'hlp
        '
        Me.hlp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hlp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hlp.Location = New System.Drawing.Point(930, 0)
        Me.hlp.Name = "hlp"
        Me.hlp.ReadOnly = True
        Me.hlp.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.hlp.Size = New System.Drawing.Size(429, 648)
        Me.hlp.TabIndex = 20053
        Me.hlp.Text = ""
        Me.hlp.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(286, 278)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 28)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Cance&l"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'srch
        '
        Me.srch.BackColor = System.Drawing.Color.White
        Me.srch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.srch.ForeColor = System.Drawing.Color.Gray
        Me.srch.Location = New System.Drawing.Point(682, 282)
        Me.srch.Name = "srch"
        Me.srch.Size = New System.Drawing.Size(242, 23)
        Me.srch.TabIndex = 20059
        Me.srch.Text = "Search..."
        '
        'master_products
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.srch)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.hlp)
        Me.Controls.Add(Me.wt)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.unit)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.hsn)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.acost)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.gst)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.price)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.product)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.id)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.typ)
        Me.Controls.Add(Me.Label6)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "master_products"
        Me.Text = "Products Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents wt As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents unit As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents hsn As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents acost As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gst As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents price As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents product As System.Windows.Forms.TextBox
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents id As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents typ As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents hlp As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents srch As System.Windows.Forms.TextBox
End Class
