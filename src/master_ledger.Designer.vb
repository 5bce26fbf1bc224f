<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class master_ledger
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(master_ledger))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ggrd = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Group = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Order = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.typ = New System.Windows.Forms.ComboBox()
        Me.grp = New System.Windows.Forms.TextBox()
        Me.gid = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.lgrd = New System.Windows.Forms.DataGridView()
        Me.cr = New System.Windows.Forms.ComboBox()
        Me.obal = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lgrp = New System.Windows.Forms.ComboBox()
        Me.ledger = New System.Windows.Forms.TextBox()
        Me.lid = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.hlp = New System.Windows.Forms.RichTextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.ggrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.lgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1264, 546)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.ggrd)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.typ)
        Me.TabPage1.Controls.Add(Me.grp)
        Me.TabPage1.Controls.Add(Me.gid)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(1256, 517)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Group"
        '
        'ggrd
        '
        Me.ggrd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ggrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ggrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Group, Me.type, Me.Order})
        Me.ggrd.Location = New System.Drawing.Point(382, 18)
        Me.ggrd.Margin = New System.Windows.Forms.Padding(4)
        Me.ggrd.Name = "ggrd"
        Me.ggrd.Size = New System.Drawing.Size(854, 491)
        Me.ggrd.TabIndex = 20055
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 40
        '
        'Group
        '
        Me.Group.HeaderText = "Group"
        Me.Group.Name = "Group"
        Me.Group.ReadOnly = True
        Me.Group.Width = 150
        '
        'type
        '
        Me.type.HeaderText = "Group Type"
        Me.type.Name = "type"
        Me.type.ReadOnly = True
        Me.type.Width = 200
        '
        'Order
        '
        Me.Order.HeaderText = "Order"
        Me.Order.Name = "Order"
        Me.Order.ReadOnly = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Location = New System.Drawing.Point(233, 131)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 28)
        Me.Button3.TabIndex = 20054
        Me.Button3.Text = "Cance&l"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Location = New System.Drawing.Point(75, 131)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 28)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "&Save"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'typ
        '
        Me.typ.BackColor = System.Drawing.Color.White
        Me.typ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.typ.FormattingEnabled = True
        Me.typ.Items.AddRange(New Object() {"Liability Balance Sheet", "Asset Balance Sheet", "Cr Profit and Loss Account", "Dr Profit and Loss Account", "Cr Trading Account", "Dr Trading Account"})
        Me.typ.Location = New System.Drawing.Point(75, 88)
        Me.typ.Margin = New System.Windows.Forms.Padding(4)
        Me.typ.Name = "typ"
        Me.typ.Size = New System.Drawing.Size(247, 24)
        Me.typ.TabIndex = 1
        '
        'grp
        '
        Me.grp.BackColor = System.Drawing.Color.White
        Me.grp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp.Location = New System.Drawing.Point(75, 53)
        Me.grp.Margin = New System.Windows.Forms.Padding(4)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(247, 22)
        Me.grp.TabIndex = 0
        '
        'gid
        '
        Me.gid.BackColor = System.Drawing.Color.White
        Me.gid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gid.Enabled = False
        Me.gid.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gid.Location = New System.Drawing.Point(75, 18)
        Me.gid.Margin = New System.Windows.Forms.Padding(4)
        Me.gid.Name = "gid"
        Me.gid.Size = New System.Drawing.Size(110, 22)
        Me.gid.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 92)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Group"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 22)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ID"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(303, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 18)
        Me.Label10.TabIndex = 20052
        Me.Label10.Text = "*"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.lgrd)
        Me.TabPage2.Controls.Add(Me.cr)
        Me.TabPage2.Controls.Add(Me.obal)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.lgrp)
        Me.TabPage2.Controls.Add(Me.ledger)
        Me.TabPage2.Controls.Add(Me.lid)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(1256, 517)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ledger"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Location = New System.Drawing.Point(330, 172)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(71, 28)
        Me.Button4.TabIndex = 20055
        Me.Button4.Text = "Cance&l"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'lgrd
        '
        Me.lgrd.AllowUserToAddRows = False
        Me.lgrd.AllowUserToDeleteRows = False
        Me.lgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lgrd.Location = New System.Drawing.Point(450, 20)
        Me.lgrd.Margin = New System.Windows.Forms.Padding(4)
        Me.lgrd.Name = "lgrd"
        Me.lgrd.ReadOnly = True
        Me.lgrd.Size = New System.Drawing.Size(786, 489)
        Me.lgrd.TabIndex = 20
        '
        'cr
        '
        Me.cr.BackColor = System.Drawing.Color.White
        Me.cr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cr.FormattingEnabled = True
        Me.cr.Items.AddRange(New Object() {"Cr", "Dr"})
        Me.cr.Location = New System.Drawing.Point(336, 123)
        Me.cr.Margin = New System.Windows.Forms.Padding(4)
        Me.cr.Name = "cr"
        Me.cr.Size = New System.Drawing.Size(65, 24)
        Me.cr.TabIndex = 17
        '
        'obal
        '
        Me.obal.BackColor = System.Drawing.Color.White
        Me.obal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.obal.Location = New System.Drawing.Point(159, 124)
        Me.obal.Margin = New System.Windows.Forms.Padding(4)
        Me.obal.Name = "obal"
        Me.obal.Size = New System.Drawing.Size(159, 23)
        Me.obal.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 129)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Opening Balance"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Location = New System.Drawing.Point(159, 172)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(76, 28)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "&Save"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'lgrp
        '
        Me.lgrp.BackColor = System.Drawing.Color.White
        Me.lgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lgrp.FormattingEnabled = True
        Me.lgrp.Location = New System.Drawing.Point(159, 84)
        Me.lgrp.Margin = New System.Windows.Forms.Padding(4)
        Me.lgrp.Name = "lgrp"
        Me.lgrp.Size = New System.Drawing.Size(242, 24)
        Me.lgrp.TabIndex = 15
        '
        'ledger
        '
        Me.ledger.BackColor = System.Drawing.Color.White
        Me.ledger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledger.Location = New System.Drawing.Point(159, 52)
        Me.ledger.Margin = New System.Windows.Forms.Padding(4)
        Me.ledger.Name = "ledger"
        Me.ledger.Size = New System.Drawing.Size(242, 23)
        Me.ledger.TabIndex = 14
        '
        'lid
        '
        Me.lid.BackColor = System.Drawing.Color.White
        Me.lid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lid.Enabled = False
        Me.lid.Location = New System.Drawing.Point(159, 20)
        Me.lid.Margin = New System.Windows.Forms.Padding(4)
        Me.lid.Name = "lid"
        Me.lid.Size = New System.Drawing.Size(110, 23)
        Me.lid.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(90, 95)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Group"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(83, 61)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Ledger"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(117, 27)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "ID"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(286, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 18)
        Me.Label16.TabIndex = 20052
        Me.Label16.Text = "*"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.Location = New System.Drawing.Point(924, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(163, 19)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "                                "
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label12.Location = New System.Drawing.Point(1110, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 19)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "                                "
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label13.Location = New System.Drawing.Point(1190, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 20)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "                                "
        '
        'hlp
        '
        Me.hlp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.hlp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hlp.Location = New System.Drawing.Point(1291, 3)
        Me.hlp.Name = "hlp"
        Me.hlp.ReadOnly = True
        Me.hlp.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.hlp.Size = New System.Drawing.Size(63, 594)
        Me.hlp.TabIndex = 20047
        Me.hlp.Text = ""
        Me.hlp.Visible = False
        '
        'master_ledger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1366, 692)
        Me.Controls.Add(Me.hlp)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "master_ledger"
        Me.Text = "Ledger & Group Creation"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.ggrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.lgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents typ As System.Windows.Forms.ComboBox
    Friend WithEvents grp As System.Windows.Forms.TextBox
    Friend WithEvents gid As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lgrd As System.Windows.Forms.DataGridView
    Friend WithEvents cr As System.Windows.Forms.ComboBox
    Friend WithEvents obal As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lgrp As System.Windows.Forms.ComboBox
    Friend WithEvents ledger As System.Windows.Forms.TextBox
    Friend WithEvents lid As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ggrd As System.Windows.Forms.DataGridView
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Order As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hlp As System.Windows.Forms.RichTextBox
End Class
