<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_ledger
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_ledger))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lst = New System.Windows.Forms.ListBox()
        Me.tto = New System.Windows.Forms.DateTimePicker()
        Me.frm = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ledger = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.crv = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(815, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 28)
        Me.Button1.TabIndex = 89
        Me.Button1.Text = "&Process"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lst
        '
        Me.lst.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lst.FormattingEnabled = True
        Me.lst.ItemHeight = 16
        Me.lst.Location = New System.Drawing.Point(83, 38)
        Me.lst.Margin = New System.Windows.Forms.Padding(4)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(291, 112)
        Me.lst.TabIndex = 85
        Me.lst.Visible = False
        '
        'tto
        '
        Me.tto.CustomFormat = "dd.MMM.yyyy"
        Me.tto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tto.Location = New System.Drawing.Point(672, 10)
        Me.tto.Name = "tto"
        Me.tto.Size = New System.Drawing.Size(128, 23)
        Me.tto.TabIndex = 88
        Me.tto.Value = New Date(2018, 7, 29, 0, 0, 0, 0)
        '
        'frm
        '
        Me.frm.CustomFormat = "dd.MMM.yyyy"
        Me.frm.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.frm.Location = New System.Drawing.Point(496, 10)
        Me.frm.Name = "frm"
        Me.frm.Size = New System.Drawing.Size(135, 23)
        Me.frm.TabIndex = 87
        Me.frm.Value = New Date(2018, 7, 29, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(434, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 16)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "From :                                        To"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(396, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 23)
        Me.Button2.TabIndex = 86
        Me.Button2.Text = "&R"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ledger
        '
        Me.ledger.BackColor = System.Drawing.Color.White
        Me.ledger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledger.Location = New System.Drawing.Point(83, 13)
        Me.ledger.Margin = New System.Windows.Forms.Padding(4)
        Me.ledger.Name = "ledger"
        Me.ledger.Size = New System.Drawing.Size(291, 23)
        Me.ledger.TabIndex = 84
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 16)
        Me.Label5.TabIndex = 91
        Me.Label5.Text = "Ledger"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'crv
        '
        Me.crv.ActiveViewIndex = -1
        Me.crv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crv.Cursor = System.Windows.Forms.Cursors.Default
        Me.crv.Location = New System.Drawing.Point(2, 41)
        Me.crv.Name = "crv"
        Me.crv.ShowGroupTreeButton = False
        Me.crv.Size = New System.Drawing.Size(1367, 673)
        Me.crv.TabIndex = 96
        Me.crv.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(371, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 18)
        Me.Label12.TabIndex = 20059
        Me.Label12.Text = "*"
        '
        'rpt_ledger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tto)
        Me.Controls.Add(Me.frm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ledger)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.crv)
        Me.Controls.Add(Me.Label12)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "rpt_ledger"
        Me.Text = "Ledger Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents tto As System.Windows.Forms.DateTimePicker
    Friend WithEvents frm As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ledger As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents crv As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
