' Binds a Crystal Reports layout, stored as the embedded resource PAL.rpt, to a typed ReportClass,
' and adds a component that gives the report engine's cache a new PAL on each CreateReport call.
' PAL exposes its first five report sections by position. CachedPAL fixes its cache settings in
' getters whose setters ignore any assigned value.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


Public Class PAL
    Inherits ReportClass

  Public Sub New()
    MyBase.New
  End Sub

  ''' <summary>
  ''' The engine reads this name to find the layout; the setter discards writes, so this property
  ''' cannot point the report at another file.
  ''' </summary>
  Public Overrides Property ResourceName() As String
    Get
      Return "PAL.rpt"
    End Get
    Set
      'Do nothing
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return true
    End Get
    Set
      'Do nothing
    End Set
  End Property

  ''' <summary>
  ''' This must match the manifest name under which the .rpt is embedded, namespace prefix included;
  ''' renaming either the root namespace or the file without changing this string leaves the layout
  ''' unfindable.
  ''' </summary>
  Public Overrides Property FullResourceName() As String
    Get
      Return "Lannetro.PAL.rpt"
    End Get
    Set
      'Do nothing
    End Set
  End Property
  
  <Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
   Public ReadOnly Property Section1() As  _
             CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Sections are taken by index, so Section1 is index 0 and Section5 index 4; a layout with
      ' fewer sections or a changed order makes these getters throw or return the wrong section.
      ' Browsable(false) keeps them out of the designer's property grid.
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property
  
  <Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
   Public ReadOnly Property Section2() As  _
             CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property
  
  <Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
   Public ReadOnly Property Section3() As  _
             CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property
  
  <Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
   Public ReadOnly Property Section4() As  _
             CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property
  
  <Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
   Public ReadOnly Property Section5() As  _
             CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property
End Class

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedPAL
    Inherits Component
    Implements ICachedReport
  
  Public Overridable  _
      Property IsCacheable() As Boolean  _
          Implements ICachedReport.IsCacheable
    Get
      Return true
    End Get
    Set
      'do nothing
    End Set
  End Property
  
  Public Overridable  _
      Property ShareDBLogonInfo() As Boolean  _
          Implements ICachedReport.ShareDBLogonInfo
    Get
      ' False means each cached report keeps its own database logon rather than sharing one.
      Return false
    End Get
    Set
      'do nothing
    End Set
  End Property
  
  Public Overridable  _
      Property CacheTimeOut() As TimeSpan  _
          Implements ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
      'do nothing
    End Set
  End Property
  
  Public Overridable Function CreateReport() As ReportDocument  _
          Implements ICachedReport.CreateReport
    
    Dim report As PAL
    report = New PAL
    report.Site = Me.Site
    CreateReport = report

  End Function
  
  Public Overridable Function GetCustomizedCacheKey  _
          (ByVal request As RequestContext) As String  _
          Implements ICachedReport.GetCustomizedCacheKey
    Dim key As String
    key = Nothing

   ' Returning Nothing adds no request-specific part to the cache key.
   Return key

  End Function

End Class
