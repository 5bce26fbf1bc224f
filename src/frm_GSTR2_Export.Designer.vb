<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_GSTR2_Export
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fdt = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tdt = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.dt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gstin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sgst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.igst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 14)
        Me.Label1.TabIndex = 20041
        Me.Label1.Text = "From :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fdt
        '
        Me.fdt.CalendarMonthBackground = System.Drawing.Color.Bisque
        Me.fdt.CustomFormat = "dd.MMM.yyyy"
        Me.fdt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.fdt.Location = New System.Drawing.Point(62, 2)
        Me.fdt.MinDate = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.fdt.Name = "fdt"
        Me.fdt.Size = New System.Drawing.Size(134, 22)
        Me.fdt.TabIndex = 20040
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(222, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 14)
        Me.Label2.TabIndex = 20043
        Me.Label2.Text = "To :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tdt
        '
        Me.tdt.CalendarMonthBackground = System.Drawing.Color.Bisque
        Me.tdt.CustomFormat = "dd.MMM.yyyy"
        Me.tdt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tdt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tdt.Location = New System.Drawing.Point(255, 2)
        Me.tdt.MinDate = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.tdt.Name = "tdt"
        Me.tdt.Size = New System.Drawing.Size(134, 22)
        Me.tdt.TabIndex = 20042
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(401, 1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 28)
        Me.Button1.TabIndex = 20044
        Me.Button1.Text = "&Process"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dt, Me.gstin, Me.amt, Me.CGST, Me.sgst, Me.igst, Me.Total})
        Me.grd.Location = New System.Drawing.Point(12, 35)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(1010, 468)
        Me.grd.TabIndex = 20045
        '
        'dt
        '
        Me.dt.HeaderText = "Date"
        Me.dt.Name = "dt"
        Me.dt.ReadOnly = True
        '
        'gstin
        '
        Me.gstin.HeaderText = "GSTIN"
        Me.gstin.Name = "gstin"
        Me.gstin.ReadOnly = True
        '
        'amt
        '
        Me.amt.HeaderText = "Invoice Amount"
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
        'frm_GSTR2_Export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tdt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fdt)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_GSTR2_Export"
        Me.Text = "GSTR2A Export"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents fdt As Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents tdt As Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As Windows.Forms.Button
    Friend WithEvents grd As Windows.Forms.DataGridView
    Friend WithEvents dt As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gstin As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amt As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CGST As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sgst As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents igst As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As Windows.Forms.DataGridViewTextBoxColumn
End Class
