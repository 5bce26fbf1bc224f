' Stand-in for the Crystal Reports runtime and viewer (CrystalDecisions.*), a renderer this machine
' cannot have; the .rpt layouts are not in the repository either. A report keeps what the screen
' hands to it, and the viewer shows that as plain read-only text.

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Inherits Component
        Public Property RecordSelectionFormula As String = ""
        Public ReadOnly Property DataSourceConnections As New ConnectionInfos
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        ' Without the layout, a subreport exists once its name is first used.
        Public ReadOnly Property Subreports As New Named(Of ReportDocument)
        Public Overridable Property ResourceName As String = ""

        ''' <summary>
        ''' Refresh does nothing here, whereas the Crystal ReportDocument reloads the report's data.
        ''' </summary>
        Public Sub Refresh()
        End Sub

        Public Overrides Function ToString() As String
            Dim s As String = ResourceName & vbCrLf & "Database: " & DataSourceConnections(0).Database & vbCrLf &
                "Selection: " & RecordSelectionFormula & vbCrLf
            For Each f In DataDefinition.FormulaFields.Items
                s &= f.Key & " = " & f.Value.Text & vbCrLf
            Next
            For Each r In Subreports.Items
                s &= vbCrLf & "Subreport " & r.Key & ": " & r.Value.ToString()
            Next
            Return s
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    Public Class Section
    End Class

    ' Without the layout, a formula field exists once its name is first used.
    Public Class Named(Of T As New)
        Public ReadOnly Items As New Dictionary(Of String, T)
        Default Public ReadOnly Property Item(name As String) As T
            Get
                If Not Items.ContainsKey(name) Then Items(name) = New T
                Return Items(name)
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinition
        Public Property Text As String = ""
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New Named(Of FormulaFieldDefinition)
    End Class

    Public Class ReportDefinition
        ''' <summary>
        ''' Every index gives a new, empty Section, so nothing set on it is kept; the Crystal report
        ''' returns its own section for that index.
        ''' </summary>
        Default Public ReadOnly Property Sections(i As Integer) As Section
            Get
                Return New Section
            End Get
        End Property
    End Class

    Public Class ConnectionInfo
        Public Database As String = ""
        Public Sub SetConnection(server As String, database As String, integratedSecurity As Boolean)
            Me.Database = database
        End Sub
        ' No database is opened without the layouts, so the logon is not kept.
        Public Sub SetLogon(user As String, password As String)
        End Sub
    End Class

    Public Class ConnectionInfos
        Private ReadOnly c As New ConnectionInfo
        ''' <summary>
        ''' Every index gives the same single ConnectionInfo, whereas the Crystal collection holds
        ''' one entry per data source.
        ''' </summary>
        Default Public ReadOnly Property Item(i As Integer) As ConnectionInfo
            Get
                Return c
            End Get
        End Property
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As New TimeSpan(0, 10, 0)
    End Class
End Namespace

Namespace CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits TextBox
        Public Property ActiveViewIndex As Integer
        Public Property ShowGroupTreeButton As Boolean
        Public Property ToolPanelView As ToolPanelViewType
        Private src As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = ScrollBars.Both
        End Sub

        Public Property ReportSource As Object
            Get
                Return src
            End Get
            Set(value As Object)
                src = value
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class
End Namespace
