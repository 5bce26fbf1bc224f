<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_main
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TransactionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashSalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalaryAndAdvancesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecieptsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JournalVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EWayBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductSalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClosingBalanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfitAndLossAccoountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerGroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GSTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GSTR1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GSTR2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportVarifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GSTR3BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupDataBaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreDataBaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.sp = New System.Windows.Forms.SplitContainer()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Lbl10 = New System.Windows.Forms.Label()
        Me.Lbl9 = New System.Windows.Forms.Label()
        Me.Lbl8 = New System.Windows.Forms.Label()
        Me.Lbl7 = New System.Windows.Forms.Label()
        Me.Lbl6 = New System.Windows.Forms.Label()
        Me.Lbl5 = New System.Windows.Forms.Label()
        Me.Lbl4 = New System.Windows.Forms.Label()
        Me.Lbl3 = New System.Windows.Forms.Label()
        Me.Lbl2 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.sp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sp.Panel1.SuspendLayout()
        Me.sp.Panel2.SuspendLayout()
        Me.sp.SuspendLayout()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TransactionToolStripMenuItem, Me.AccountsToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.MasterToolStripMenuItem, Me.GSTToolStripMenuItem, Me.AccountToolStripMenuItem, Me.WindowsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.WindowsToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(1370, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TransactionToolStripMenuItem
        '
        Me.TransactionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesToolStripMenuItem, Me.CashSalesToolStripMenuItem, Me.PurchaseToolStripMenuItem, Me.SalaryAndAdvancesToolStripMenuItem, Me.EditSalesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.TransactionToolStripMenuItem.Name = "TransactionToolStripMenuItem"
        Me.TransactionToolStripMenuItem.Size = New System.Drawing.Size(92, 20)
        Me.TransactionToolStripMenuItem.Text = "&Transaction"
        '
        'SalesToolStripMenuItem
        '
        Me.SalesToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalesToolStripMenuItem.Name = "SalesToolStripMenuItem"
        Me.SalesToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.SalesToolStripMenuItem.Text = "&Sales"
        '
        'CashSalesToolStripMenuItem
        '
        Me.CashSalesToolStripMenuItem.Name = "CashSalesToolStripMenuItem"
        Me.CashSalesToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.CashSalesToolStripMenuItem.Text = "&Cash Sales"
        '
        'PurchaseToolStripMenuItem
        '
        Me.PurchaseToolStripMenuItem.Name = "PurchaseToolStripMenuItem"
        Me.PurchaseToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.PurchaseToolStripMenuItem.Text = "&Purchase"
        '
        'SalaryAndAdvancesToolStripMenuItem
        '
        Me.SalaryAndAdvancesToolStripMenuItem.Name = "SalaryAndAdvancesToolStripMenuItem"
        Me.SalaryAndAdvancesToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.SalaryAndAdvancesToolStripMenuItem.Text = "&Salary And Advances"
        '
        'EditSalesToolStripMenuItem
        '
        Me.EditSalesToolStripMenuItem.Name = "EditSalesToolStripMenuItem"
        Me.EditSalesToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.EditSalesToolStripMenuItem.Text = "&Delete Sales / Purchase"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'AccountsToolStripMenuItem
        '
        Me.AccountsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecieptsToolStripMenuItem, Me.PaymentsToolStripMenuItem, Me.JournalVoucherToolStripMenuItem})
        Me.AccountsToolStripMenuItem.Name = "AccountsToolStripMenuItem"
        Me.AccountsToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.AccountsToolStripMenuItem.Text = "&Accounts"
        '
        'RecieptsToolStripMenuItem
        '
        Me.RecieptsToolStripMenuItem.Name = "RecieptsToolStripMenuItem"
        Me.RecieptsToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.RecieptsToolStripMenuItem.Text = "&Reciepts Voucher"
        '
        'PaymentsToolStripMenuItem
        '
        Me.PaymentsToolStripMenuItem.Name = "PaymentsToolStripMenuItem"
        Me.PaymentsToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.PaymentsToolStripMenuItem.Text = "&Payments Voucher"
        '
        'JournalVoucherToolStripMenuItem
        '
        Me.JournalVoucherToolStripMenuItem.Name = "JournalVoucherToolStripMenuItem"
        Me.JournalVoucherToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.JournalVoucherToolStripMenuItem.Text = "&Journal Voucher"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccountsToolStripMenuItem1, Me.PrintToolStripMenuItem, Me.ProductSalesToolStripMenuItem, Me.ClosingBalanceToolStripMenuItem, Me.ProfitAndLossAccoountToolStripMenuItem, Me.BalanceSheetToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.ReportsToolStripMenuItem.Text = "&Reports"
        '
        'AccountsToolStripMenuItem1
        '
        Me.AccountsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LedgerReportToolStripMenuItem})
        Me.AccountsToolStripMenuItem1.Name = "AccountsToolStripMenuItem1"
        Me.AccountsToolStripMenuItem1.Size = New System.Drawing.Size(229, 22)
        Me.AccountsToolStripMenuItem1.Text = "&Accounts"
        '
        'LedgerReportToolStripMenuItem
        '
        Me.LedgerReportToolStripMenuItem.Name = "LedgerReportToolStripMenuItem"
        Me.LedgerReportToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LedgerReportToolStripMenuItem.Text = "&Ledger Report"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InvoiceToolStripMenuItem, Me.EWayBillToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'InvoiceToolStripMenuItem
        '
        Me.InvoiceToolStripMenuItem.Name = "InvoiceToolStripMenuItem"
        Me.InvoiceToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.InvoiceToolStripMenuItem.Text = "&Invoice"
        '
        'EWayBillToolStripMenuItem
        '
        Me.EWayBillToolStripMenuItem.Name = "EWayBillToolStripMenuItem"
        Me.EWayBillToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.EWayBillToolStripMenuItem.Text = "&E-Way Bill"
        '
        'ProductSalesToolStripMenuItem
        '
        Me.ProductSalesToolStripMenuItem.Name = "ProductSalesToolStripMenuItem"
        Me.ProductSalesToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ProductSalesToolStripMenuItem.Text = "&Product Sales"
        '
        'ClosingBalanceToolStripMenuItem
        '
        Me.ClosingBalanceToolStripMenuItem.Name = "ClosingBalanceToolStripMenuItem"
        Me.ClosingBalanceToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ClosingBalanceToolStripMenuItem.Text = "&Closing Balance"
        '
        'ProfitAndLossAccoountToolStripMenuItem
        '
        Me.ProfitAndLossAccoountToolStripMenuItem.Name = "ProfitAndLossAccoountToolStripMenuItem"
        Me.ProfitAndLossAccoountToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ProfitAndLossAccoountToolStripMenuItem.Text = "&Profit And Loss Accoount"
        '
        'BalanceSheetToolStripMenuItem
        '
        Me.BalanceSheetToolStripMenuItem.Name = "BalanceSheetToolStripMenuItem"
        Me.BalanceSheetToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.BalanceSheetToolStripMenuItem.Text = "&Balance Sheet"
        '
        'MasterToolStripMenuItem
        '
        Me.MasterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LedgerGroupToolStripMenuItem, Me.PartyToolStripMenuItem, Me.ProductsToolStripMenuItem, Me.EmployeeToolStripMenuItem})
        Me.MasterToolStripMenuItem.Name = "MasterToolStripMenuItem"
        Me.MasterToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.MasterToolStripMenuItem.Text = "&Master"
        '
        'LedgerGroupToolStripMenuItem
        '
        Me.LedgerGroupToolStripMenuItem.Name = "LedgerGroupToolStripMenuItem"
        Me.LedgerGroupToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.LedgerGroupToolStripMenuItem.Text = "Ledger And Group"
        '
        'PartyToolStripMenuItem
        '
        Me.PartyToolStripMenuItem.Name = "PartyToolStripMenuItem"
        Me.PartyToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.PartyToolStripMenuItem.Text = "Party"
        '
        'ProductsToolStripMenuItem
        '
        Me.ProductsToolStripMenuItem.Name = "ProductsToolStripMenuItem"
        Me.ProductsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ProductsToolStripMenuItem.Text = "&Products"
        '
        'EmployeeToolStripMenuItem
        '
        Me.EmployeeToolStripMenuItem.Name = "EmployeeToolStripMenuItem"
        Me.EmployeeToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.EmployeeToolStripMenuItem.Text = "&Employee"
        '
        'GSTToolStripMenuItem
        '
        Me.GSTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GSTR1ToolStripMenuItem, Me.GSTR2ToolStripMenuItem, Me.GSTR3BToolStripMenuItem})
        Me.GSTToolStripMenuItem.Name = "GSTToolStripMenuItem"
        Me.GSTToolStripMenuItem.Size = New System.Drawing.Size(161, 20)
        Me.GSTToolStripMenuItem.Text = "&GST Reports And Tools"
        '
        'GSTR1ToolStripMenuItem
        '
        Me.GSTR1ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportToolStripMenuItem, Me.ExportToolStripMenuItem1})
        Me.GSTR1ToolStripMenuItem.Name = "GSTR1ToolStripMenuItem"
        Me.GSTR1ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.GSTR1ToolStripMenuItem.Text = "GSTR1"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ReportToolStripMenuItem.Text = "&Report"
        '
        'ExportToolStripMenuItem1
        '
        Me.ExportToolStripMenuItem1.Name = "ExportToolStripMenuItem1"
        Me.ExportToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.ExportToolStripMenuItem1.Text = "&Export"
        '
        'GSTR2ToolStripMenuItem
        '
        Me.GSTR2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportVarifyToolStripMenuItem, Me.ReportToolStripMenuItem1})
        Me.GSTR2ToolStripMenuItem.Name = "GSTR2ToolStripMenuItem"
        Me.GSTR2ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.GSTR2ToolStripMenuItem.Text = "GSTR2A"
        '
        'ImportVarifyToolStripMenuItem
        '
        Me.ImportVarifyToolStripMenuItem.Name = "ImportVarifyToolStripMenuItem"
        Me.ImportVarifyToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ImportVarifyToolStripMenuItem.Text = "&Import And Varify"
        '
        'ReportToolStripMenuItem1
        '
        Me.ReportToolStripMenuItem1.Name = "ReportToolStripMenuItem1"
        Me.ReportToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.ReportToolStripMenuItem1.Text = "&Report"
        '
        'GSTR3BToolStripMenuItem
        '
        Me.GSTR3BToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileCopyToolStripMenuItem})
        Me.GSTR3BToolStripMenuItem.Name = "GSTR3BToolStripMenuItem"
        Me.GSTR3BToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.GSTR3BToolStripMenuItem.Text = "GSTR3B"
        '
        'FileCopyToolStripMenuItem
        '
        Me.FileCopyToolStripMenuItem.Name = "FileCopyToolStripMenuItem"
        Me.FileCopyToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.FileCopyToolStripMenuItem.Text = "&Commendation Copy"
        '
        'AccountToolStripMenuItem
        '
        Me.AccountToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangePasswordToolStripMenuItem, Me.BackupDataBaseToolStripMenuItem, Me.RestoreDataBaseToolStripMenuItem, Me.CustomizeToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.AccountToolStripMenuItem.Name = "AccountToolStripMenuItem"
        Me.AccountToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.AccountToolStripMenuItem.Text = "&Administration"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "&Change Password"
        '
        'BackupDataBaseToolStripMenuItem
        '
        Me.BackupDataBaseToolStripMenuItem.Name = "BackupDataBaseToolStripMenuItem"
        Me.BackupDataBaseToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.BackupDataBaseToolStripMenuItem.Text = "&Backup Data Base"
        '
        'RestoreDataBaseToolStripMenuItem
        '
        Me.RestoreDataBaseToolStripMenuItem.Name = "RestoreDataBaseToolStripMenuItem"
        Me.RestoreDataBaseToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.RestoreDataBaseToolStripMenuItem.Text = "&Restore Data Base"
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CustomizeToolStripMenuItem.Text = "&Customize"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.AboutToolStripMenuItem.Text = "&About "
        '
        'WindowsToolStripMenuItem
        '
        Me.WindowsToolStripMenuItem.Name = "WindowsToolStripMenuItem"
        Me.WindowsToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.WindowsToolStripMenuItem.Text = "&Windows"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'sp
        '
        Me.sp.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.sp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sp.Location = New System.Drawing.Point(0, 0)
        Me.sp.Name = "sp"
        '
        'sp.Panel1
        '
        Me.sp.Panel1.Controls.Add(Me.Chart2)
        Me.sp.Panel1.Controls.Add(Me.Chart1)
        '
        'sp.Panel2
        '
        Me.sp.Panel2.Controls.Add(Me.Lbl1)
        Me.sp.Panel2.Controls.Add(Me.Lbl10)
        Me.sp.Panel2.Controls.Add(Me.Lbl9)
        Me.sp.Panel2.Controls.Add(Me.Lbl8)
        Me.sp.Panel2.Controls.Add(Me.Lbl7)
        Me.sp.Panel2.Controls.Add(Me.Lbl6)
        Me.sp.Panel2.Controls.Add(Me.Lbl5)
        Me.sp.Panel2.Controls.Add(Me.Lbl4)
        Me.sp.Panel2.Controls.Add(Me.Lbl3)
        Me.sp.Panel2.Controls.Add(Me.Lbl2)
        Me.sp.Size = New System.Drawing.Size(1370, 750)
        Me.sp.SplitterDistance = 692
        Me.sp.TabIndex = 4
        '
        'Chart2
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea1)
        Legend1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        Legend1.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend1)
        Me.Chart2.Location = New System.Drawing.Point(3, 277)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.EarthTones
        Series1.ChartArea = "ChartArea1"
        Series1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.Legend = "Legend1"
        Series1.Name = "Purchase"
        Me.Chart2.Series.Add(Series1)
        Me.Chart2.Size = New System.Drawing.Size(683, 268)
        Me.Chart2.TabIndex = 2
        Me.Chart2.Text = "Purchase Chart"
        Title1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "purchase"
        Title1.Text = "Purchase"
        Title1.ToolTip = "Purchase"
        Me.Chart2.Titles.Add(Title1)
        '
        'Chart1
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Legend2.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        Legend2.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend2)
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Series2.ChartArea = "ChartArea1"
        Series2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series2.Legend = "Legend1"
        Series2.Name = "Sales"
        Series2.YValuesPerPoint = 2
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(683, 268)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Sales Chart"
        Title2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.Name = "sales"
        Title2.Text = "Sales"
        Title2.ToolTip = "Sales"
        Me.Chart1.Titles.Add(Title2)
        '
        'Lbl1
        '
        Me.Lbl1.AccessibleRole = System.Windows.Forms.AccessibleRole.Border
        Me.Lbl1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl1.Location = New System.Drawing.Point(12, 30)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(650, 17)
        Me.Lbl1.TabIndex = 2
        Me.Lbl1.Text = "Label4"
        Me.Lbl1.UseCompatibleTextRendering = True
        '
        'Lbl10
        '
        Me.Lbl10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl10.Location = New System.Drawing.Point(12, 273)
        Me.Lbl10.Name = "Lbl10"
        Me.Lbl10.Size = New System.Drawing.Size(650, 17)
        Me.Lbl10.TabIndex = 11
        Me.Lbl10.Text = "Label9"
        '
        'Lbl9
        '
        Me.Lbl9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl9.Location = New System.Drawing.Point(12, 246)
        Me.Lbl9.Name = "Lbl9"
        Me.Lbl9.Size = New System.Drawing.Size(650, 17)
        Me.Lbl9.TabIndex = 10
        Me.Lbl9.Text = "Label10"
        '
        'Lbl8
        '
        Me.Lbl8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl8.Location = New System.Drawing.Point(12, 219)
        Me.Lbl8.Name = "Lbl8"
        Me.Lbl8.Size = New System.Drawing.Size(650, 17)
        Me.Lbl8.TabIndex = 9
        Me.Lbl8.Text = "Label11"
        '
        'Lbl7
        '
        Me.Lbl7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl7.Location = New System.Drawing.Point(12, 192)
        Me.Lbl7.Name = "Lbl7"
        Me.Lbl7.Size = New System.Drawing.Size(650, 17)
        Me.Lbl7.TabIndex = 8
        Me.Lbl7.Text = "Label12"
        '
        'Lbl6
        '
        Me.Lbl6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl6.Location = New System.Drawing.Point(12, 165)
        Me.Lbl6.Name = "Lbl6"
        Me.Lbl6.Size = New System.Drawing.Size(650, 17)
        Me.Lbl6.TabIndex = 7
        Me.Lbl6.Text = "Label5"
        '
        'Lbl5
        '
        Me.Lbl5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl5.Location = New System.Drawing.Point(12, 138)
        Me.Lbl5.Name = "Lbl5"
        Me.Lbl5.Size = New System.Drawing.Size(650, 17)
        Me.Lbl5.TabIndex = 6
        Me.Lbl5.Text = "Label6"
        '
        'Lbl4
        '
        Me.Lbl4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl4.Location = New System.Drawing.Point(12, 111)
        Me.Lbl4.Name = "Lbl4"
        Me.Lbl4.Size = New System.Drawing.Size(650, 17)
        Me.Lbl4.TabIndex = 5
        Me.Lbl4.Text = "Label7"
        '
        'Lbl3
        '
        Me.Lbl3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl3.Location = New System.Drawing.Point(12, 84)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(650, 17)
        Me.Lbl3.TabIndex = 4
        Me.Lbl3.Text = "Label8"
        '
        'Lbl2
        '
        Me.Lbl2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lbl2.Location = New System.Drawing.Point(12, 57)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(650, 17)
        Me.Lbl2.TabIndex = 3
        Me.Lbl2.Text = "Label3"
        '
        'frm_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Teal
        Me.ClientSize = New System.Drawing.Size(1370, 750)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.sp)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_main"
        Me.Text = "Lannetro Accounting Package"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.sp.Panel1.ResumeLayout(False)
        Me.sp.Panel2.ResumeLayout(False)
        CType(Me.sp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sp.ResumeLayout(False)
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TransactionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashSalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalaryAndAdvancesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecieptsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JournalVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvoiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EWayBillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductSalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClosingBalanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupDataBaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreDataBaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerGroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sp As System.Windows.Forms.SplitContainer
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Lbl10 As System.Windows.Forms.Label
    Friend WithEvents Lbl9 As System.Windows.Forms.Label
    Friend WithEvents Lbl8 As System.Windows.Forms.Label
    Friend WithEvents Lbl7 As System.Windows.Forms.Label
    Friend WithEvents Lbl6 As System.Windows.Forms.Label
    Friend WithEvents Lbl5 As System.Windows.Forms.Label
    Friend WithEvents Lbl4 As System.Windows.Forms.Label
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents GSTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GSTR1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GSTR2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GSTR3BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportVarifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileCopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfitAndLossAccoountToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BalanceSheetToolStripMenuItem As ToolStripMenuItem
End Class
