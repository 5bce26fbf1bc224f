<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gstr1_export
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
        Me.dt = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.gstin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.party = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ddt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.invno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sgst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.igst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grd1 = New System.Windows.Forms.DataGridView()
        Me.gstin1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.party1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.invno1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amt1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cgst1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sgst1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.igst1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.total1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dt
        '
        Me.dt.CalendarMonthBackground = System.Drawing.Color.Bisque
        Me.dt.CustomFormat = "MMM-yyyy"
        Me.dt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt.Location = New System.Drawing.Point(191, 3)
        Me.dt.MinDate = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dt.Name = "dt"
        Me.dt.Size = New System.Drawing.Size(119, 22)
        Me.dt.TabIndex = 20046
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(331, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 26)
        Me.Button1.TabIndex = 20044
        Me.Button1.Text = "&Process"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 7)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(181, 16)
        Me.Label5.TabIndex = 20045
        Me.Label5.Text = "GSTR1 for the Month of :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gstin, Me.party, Me.ddt, Me.invno, Me.amt, Me.CGST, Me.sgst, Me.igst, Me.Total})
        Me.grd.Location = New System.Drawing.Point(6, 35)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(1047, 243)
        Me.grd.TabIndex = 20047
        '
        'gstin
        '
        Me.gstin.HeaderText = "GSTIN"
        Me.gstin.Name = "gstin"
        Me.gstin.ReadOnly = True
        '
        'party
        '
        Me.party.HeaderText = "Party"
        Me.party.Name = "party"
        Me.party.ReadOnly = True
        '
        'ddt
        '
        Me.ddt.HeaderText = "Date"
        Me.ddt.Name = "ddt"
        Me.ddt.ReadOnly = True
        '
        'invno
        '
        Me.invno.HeaderText = "Invoice No"
        Me.invno.Name = "invno"
        Me.invno.ReadOnly = True
        '
        'amt
        '
        Me.amt.HeaderText = "Taxable Amount"
        Me.amt.Name = "amt"
        Me.amt.ReadOnly = True
        '
        'CGST
        '
        Me.CGST.HeaderText = "CGST"
        Me.CGST.Name = "CGST"
        Me.CGST.ReadOnly = True
        '
        'sgst
        '
        Me.sgst.HeaderText = "SGST"
        Me.sgst.Name = "sgst"
        Me.sgst.ReadOnly = True
        '
        'igst
        '
        Me.igst.HeaderText = "IGST"
        Me.igst.Name = "igst"
        Me.igst.ReadOnly = True
        '
        'Total
        '
        Me.Total.HeaderText = "Total Amount"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        '
        'grd1
        '
        Me.grd1.AllowUserToAddRows = False
        Me.grd1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gstin1, Me.party1, Me.dt1, Me.invno1, Me.amt1, Me.rt, Me.cgst1, Me.sgst1, Me.igst1, Me.total1})
        Me.grd1.Location = New System.Drawing.Point(6, 283)
        Me.grd1.Name = "grd1"
        Me.grd1.ReadOnly = True
        Me.grd1.Size = New System.Drawing.Size(1047, 330)
        Me.grd1.TabIndex = 20048
        '
        'gstin1
        '
        Me.gstin1.HeaderText = "GSTIN"
        Me.gstin1.Name = "gstin1"
        Me.gstin1.ReadOnly = True
        '
        'party1
        '
        Me.party1.HeaderText = "Party"
        Me.party1.Name = "party1"
        Me.party1.ReadOnly = True
        '
        'dt1
        '
        Me.dt1.HeaderText = "Date"
        Me.dt1.Name = "dt1"
        Me.dt1.ReadOnly = True
        '
        'invno1
        '
        Me.invno1.HeaderText = "Invoice No"
        Me.invno1.Name = "invno1"
        Me.invno1.ReadOnly = True
        '
        'amt1
        '
        Me.amt1.HeaderText = "Taxable Amount"
        Me.amt1.Name = "amt1"
        Me.amt1.ReadOnly = True
        '
        'rt
        '
        Me.rt.HeaderText = "GST%"
        Me.rt.Name = "rt"
        Me.rt.ReadOnly = True
        '
        'cgst1
        '
        Me.cgst1.HeaderText = "CGST"
        Me.cgst1.Name = "cgst1"
        Me.cgst1.ReadOnly = True
        '
        'sgst1
        '
        Me.sgst1.HeaderText = "SGST"
        Me.sgst1.Name = "sgst1"
        Me.sgst1.ReadOnly = True
        '
        'igst1
        '
        Me.igst1.HeaderText = "IGST"
        Me.igst1.Name = "igst1"
        Me.igst1.ReadOnly = True
        '
        'total1
        '
        Me.total1.HeaderText = "Total Amount"
        Me.total1.Name = "total1"
        Me.total1.ReadOnly = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(943, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 26)
        Me.Button2.TabIndex = 20049
        Me.Button2.Text = "&Export"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frm_gstr1_export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.grd1)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.dt)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_gstr1_export"
        Me.Text = " "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents gstin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents party As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ddt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents invno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sgst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents igst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grd1 As System.Windows.Forms.DataGridView
    Friend WithEvents gstin1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents party1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents invno1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cgst1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sgst1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents igst1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents total1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
