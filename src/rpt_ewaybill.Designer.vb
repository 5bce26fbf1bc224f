<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_ewaybill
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_ewaybill))
        Me.address = New System.Windows.Forms.TextBox()
        Me.party = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bno = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gsttin = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'address
        '
        Me.address.BackColor = System.Drawing.Color.White
        Me.address.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.address.Location = New System.Drawing.Point(940, 13)
        Me.address.Margin = New System.Windows.Forms.Padding(4)
        Me.address.Multiline = True
        Me.address.Name = "address"
        Me.address.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.address.Size = New System.Drawing.Size(302, 25)
        Me.address.TabIndex = 96
        '
        'party
        '
        Me.party.BackColor = System.Drawing.Color.White
        Me.party.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.party.Location = New System.Drawing.Point(695, 13)
        Me.party.Margin = New System.Windows.Forms.Padding(4)
        Me.party.Name = "party"
        Me.party.Size = New System.Drawing.Size(237, 23)
        Me.party.TabIndex = 95
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(631, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 16)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Party"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(196, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(121, 25)
        Me.Button1.TabIndex = 93
        Me.Button1.Text = "&Process"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'bno
        '
        Me.bno.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bno.Location = New System.Drawing.Point(69, 13)
        Me.bno.Margin = New System.Windows.Forms.Padding(4)
        Me.bno.Name = "bno"
        Me.bno.Size = New System.Drawing.Size(110, 23)
        Me.bno.TabIndex = 92
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 15)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 16)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "Bill No"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gsttin
        '
        Me.gsttin.BackColor = System.Drawing.Color.White
        Me.gsttin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gsttin.Location = New System.Drawing.Point(414, 13)
        Me.gsttin.Margin = New System.Windows.Forms.Padding(4)
        Me.gsttin.Name = "gsttin"
        Me.gsttin.Size = New System.Drawing.Size(200, 23)
        Me.gsttin.TabIndex = 94
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(346, 15)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 98
        Me.Label2.Text = "GSTIN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Location = New System.Drawing.Point(11, 43)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(569, 373)
        Me.grd.TabIndex = 97
        '
        'wb
        '
        Me.wb.Location = New System.Drawing.Point(586, 43)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 18)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(271, 159)
        Me.wb.TabIndex = 101
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(176, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 18)
        Me.Label12.TabIndex = 20058
        Me.Label12.Text = "*"
        '
        'rpt_ewaybill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.address)
        Me.Controls.Add(Me.party)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.bno)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.gsttin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Label12)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "rpt_ewaybill"
        Me.Text = "E-Way Bill Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents address As System.Windows.Forms.TextBox
    Friend WithEvents party As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents bno As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents gsttin As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
