' Lets a Crystal Reports report cache build and keep ledger reports through ICachedReport. The
' cache reads the policy properties to decide whether and how long to hold a report, and calls
' CreateReport whenever it needs a new instance. Each policy property returns a constant and
' ignores assigned values. The key is always Nothing.
Option Strict Off
Option Explicit On

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedledger
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

Public Sub New()
    MyBase.New()
End Sub

Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
        Return true
    End Get
    Set
        'Do nothing
    End Set
End Property

''' <summary>
''' Fixed at False, and CacheTimeOut is fixed at the library's default timeout constant.
''' </summary>
Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
        Return False
    End Get
    Set
        'Do nothing
    End Set
End Property

Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
        Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
        'Do nothing
    End Set
End Property

''' <summary>
''' Each call makes a separate ledger and gives it this component's Site, so it shares the wrapper's
''' container.
''' </summary>
Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    Dim oRpt As ledger

    oRpt = New ledger
    oRpt.Site = Me.Site
    Return oRpt


End Function

''' <summary>
''' Returns Nothing for every request.
''' </summary>
Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing

    Return key
End Function


End Class
