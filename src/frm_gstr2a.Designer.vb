<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gstr2a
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.fle = New System.Windows.Forms.Label()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.invno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gstin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.amt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sgst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.igst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.info = New System.Windows.Forms.RichTextBox()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 27)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "&Import JSON"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'fle
        '
        Me.fle.AutoSize = True
        Me.fle.Location = New System.Drawing.Point(119, 18)
        Me.fle.Name = "fle"
        Me.fle.Size = New System.Drawing.Size(77, 16)
        Me.fle.TabIndex = 1
        Me.fle.Text = "Select File"
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.invno, Me.dt, Me.gstin, Me.amt, Me.CGST, Me.sgst, Me.igst, Me.Total, Me.Status})
        Me.grd.Location = New System.Drawing.Point(12, 144)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(945, 468)
        Me.grd.TabIndex = 2
        '
        'invno
        '
        Me.invno.HeaderText = "Invoice No"
        Me.invno.Name = "invno"
        Me.invno.ReadOnly = True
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
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        '
        'info
        '
        Me.info.Location = New System.Drawing.Point(12, 42)
        Me.info.Name = "info"
        Me.info.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.info.Size = New System.Drawing.Size(945, 96)
        Me.info.TabIndex = 3
        Me.info.Text = ""
        '
        'frm_gstr2a
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.info)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.fle)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_gstr2a"
        Me.Text = "GSTR2A Import & Varify"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents fle As System.Windows.Forms.Label
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents info As System.Windows.Forms.RichTextBox
    Friend WithEvents invno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gstin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sgst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents igst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
