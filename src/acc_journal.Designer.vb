<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class acc_journal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(acc_journal))
        Me.blst = New System.Windows.Forms.ListBox()
        Me.tlst = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.save = New System.Windows.Forms.Button()
        Me.rbtn = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tledger = New System.Windows.Forms.TextBox()
        Me.amt = New System.Windows.Forms.TextBox()
        Me.details = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.bledger = New System.Windows.Forms.TextBox()
        Me.dt = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.id = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.grd = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.hlp = New System.Windows.Forms.RichTextBox()
        Me.af = New System.Windows.Forms.Label()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'blst
        '
        Me.blst.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.blst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.blst.FormattingEnabled = True
        Me.blst.ItemHeight = 16
        Me.blst.Location = New System.Drawing.Point(115, 81)
        Me.blst.Margin = New System.Windows.Forms.Padding(4)
        Me.blst.Name = "blst"
        Me.blst.Size = New System.Drawing.Size(261, 112)
        Me.blst.TabIndex = 4
        Me.blst.Visible = False
        '
        'tlst
        '
        Me.tlst.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tlst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tlst.FormattingEnabled = True
        Me.tlst.ItemHeight = 16
        Me.tlst.Location = New System.Drawing.Point(504, 81)
        Me.tlst.Margin = New System.Windows.Forms.Padding(4)
        Me.tlst.Name = "tlst"
        Me.tlst.Size = New System.Drawing.Size(261, 112)
        Me.tlst.TabIndex = 6
        Me.tlst.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 15)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 14)
        Me.Label6.TabIndex = 20010
        Me.Label6.Text = "Voucher No"
        '
        'save
        '
        Me.save.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(676, 165)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(89, 28)
        Me.save.TabIndex = 9
        Me.save.Text = "&Save"
        Me.save.UseVisualStyleBackColor = True
        '
        'rbtn
        '
        Me.rbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rbtn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn.Location = New System.Drawing.Point(733, 86)
        Me.rbtn.Name = "rbtn"
        Me.rbtn.Size = New System.Drawing.Size(32, 23)
        Me.rbtn.TabIndex = 7
        Me.rbtn.Text = "R"
        Me.ToolTip1.SetToolTip(Me.rbtn, "Refresh (Click here to refresh the data)")
        Me.rbtn.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(541, 15)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 14)
        Me.Label8.TabIndex = 20014
        Me.Label8.Text = "Amount (Rs)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(271, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 14)
        Me.Label1.TabIndex = 20015
        Me.Label1.Text = "Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 14)
        Me.Label2.TabIndex = 20011
        Me.Label2.Text = "By Ledger"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tledger
        '
        Me.tledger.BackColor = System.Drawing.Color.White
        Me.tledger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tledger.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tledger.Location = New System.Drawing.Point(504, 56)
        Me.tledger.Margin = New System.Windows.Forms.Padding(4)
        Me.tledger.Name = "tledger"
        Me.tledger.Size = New System.Drawing.Size(261, 22)
        Me.tledger.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.tledger, "Select the ledger to which the value is recieved")
        '
        'amt
        '
        Me.amt.BackColor = System.Drawing.Color.White
        Me.amt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.amt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amt.Location = New System.Drawing.Point(658, 13)
        Me.amt.Margin = New System.Windows.Forms.Padding(4)
        Me.amt.Name = "amt"
        Me.amt.Size = New System.Drawing.Size(107, 22)
        Me.amt.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.amt, "Transaction Amount in Rs.")
        '
        'details
        '
        Me.details.BackColor = System.Drawing.Color.White
        Me.details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.details.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.details.Location = New System.Drawing.Point(115, 99)
        Me.details.Margin = New System.Windows.Forms.Padding(4)
        Me.details.Multiline = True
        Me.details.Name = "details"
        Me.details.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.details.Size = New System.Drawing.Size(554, 94)
        Me.details.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.details, "Details of the Transaction")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(40, 101)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 14)
        Me.Label7.TabIndex = 20013
        Me.Label7.Text = "Details"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'bledger
        '
        Me.bledger.BackColor = System.Drawing.Color.White
        Me.bledger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bledger.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bledger.Location = New System.Drawing.Point(115, 56)
        Me.bledger.Margin = New System.Windows.Forms.Padding(4)
        Me.bledger.Name = "bledger"
        Me.bledger.Size = New System.Drawing.Size(261, 22)
        Me.bledger.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.bledger, "Select the ledger from which the value is transfered")
        '
        'dt
        '
        Me.dt.CalendarMonthBackground = System.Drawing.Color.Bisque
        Me.dt.CustomFormat = "dd.MMM.yyyy"
        Me.dt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt.Location = New System.Drawing.Point(329, 13)
        Me.dt.MinDate = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dt.Name = "dt"
        Me.dt.Size = New System.Drawing.Size(134, 22)
        Me.dt.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.dt, "Transaction Date")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(408, 58)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 14)
        Me.Label3.TabIndex = 20012
        Me.Label3.Text = "To Ledger"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'id
        '
        Me.id.BackColor = System.Drawing.Color.White
        Me.id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.id.Enabled = False
        Me.id.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id.Location = New System.Drawing.Point(115, 13)
        Me.id.Margin = New System.Windows.Forms.Padding(4)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(74, 22)
        Me.id.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(762, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 18)
        Me.Label4.TabIndex = 20017
        Me.Label4.Text = "*"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(461, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 18)
        Me.Label5.TabIndex = 20018
        Me.Label5.Text = "*"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(373, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 18)
        Me.Label9.TabIndex = 20019
        Me.Label9.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(762, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 18)
        Me.Label10.TabIndex = 20020
        Me.Label10.Text = "*"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(664, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 18)
        Me.Label11.TabIndex = 20021
        Me.Label11.Text = "*"
        '
        'grd
        '
        Me.grd.AllowUserToAddRows = False
        Me.grd.AllowUserToDeleteRows = False
        Me.grd.BackgroundColor = System.Drawing.SystemColors.ActiveCaption
        Me.grd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd.Location = New System.Drawing.Point(10, 204)
        Me.grd.Name = "grd"
        Me.grd.ReadOnly = True
        Me.grd.Size = New System.Drawing.Size(755, 342)
        Me.grd.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.grd, "Double click on these transaction to edit")
        Me.ToolTip1.IsBalloon = True
        '
        'hlp
        '
        Me.hlp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hlp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hlp.Location = New System.Drawing.Point(787, 13)
        Me.hlp.Name = "hlp"
        Me.hlp.ReadOnly = True
        Me.hlp.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.hlp.Size = New System.Drawing.Size(571, 533)
        Me.hlp.TabIndex = 20022
        Me.hlp.Text = ""
        Me.hlp.Visible = False
        '
        'af
        '
        Me.af.AutoSize = True
        Me.af.BackColor = System.Drawing.Color.DimGray
        Me.af.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.af.ForeColor = System.Drawing.Color.White
        Me.af.Location = New System.Drawing.Point(424, 196)
        Me.af.Name = "af"
        Me.af.Size = New System.Drawing.Size(0, 16)
        Me.af.TabIndex = 20023
        Me.af.Visible = False
        '
        'acc_journal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.af)
        Me.Controls.Add(Me.tlst)
        Me.Controls.Add(Me.hlp)
        Me.Controls.Add(Me.blst)
        Me.Controls.Add(Me.details)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.rbtn)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tledger)
        Me.Controls.Add(Me.amt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.bledger)
        Me.Controls.Add(Me.dt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.id)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "acc_journal"
        Me.Text = "Journal Voucher"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents blst As System.Windows.Forms.ListBox
    Friend WithEvents tlst As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents rbtn As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tledger As System.Windows.Forms.TextBox
    Friend WithEvents amt As System.Windows.Forms.TextBox
    Friend WithEvents details As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents bledger As System.Windows.Forms.TextBox
    Friend WithEvents dt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents id As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents grd As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents hlp As System.Windows.Forms.RichTextBox
    Friend WithEvents af As System.Windows.Forms.Label
End Class
