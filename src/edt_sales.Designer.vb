<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class edt_sales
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.typ = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bno = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.det = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'typ
        '
        Me.typ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.typ.Items.AddRange(New Object() {"Sales", "Purchase"})
        Me.typ.Location = New System.Drawing.Point(20, 20)
        Me.typ.Name = "typ"
        Me.typ.Size = New System.Drawing.Size(120, 24)
        Me.typ.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(155, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Number :"
        '
        'bno
        '
        Me.bno.Location = New System.Drawing.Point(235, 20)
        Me.bno.Name = "bno"
        Me.bno.Size = New System.Drawing.Size(100, 22)
        Me.bno.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(350, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 27)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "S&how"
        '
        'det
        '
        Me.det.Location = New System.Drawing.Point(20, 60)
        Me.det.Name = "det"
        Me.det.Size = New System.Drawing.Size(560, 22)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(20, 95)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 27)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "&Delete"
        '
        'edt_sales
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(600, 140)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.det)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.bno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.typ)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Name = "edt_sales"
        Me.Text = "Delete Sales / Purchase"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents typ As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bno As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents det As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
