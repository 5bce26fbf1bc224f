''' <summary>
''' Typed wrapper for the Crystal report embedded as balancesheet.rpt, with the subreports cr and
''' dr.
''' </summary>
Public Class balancesheet
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "balancesheet.rpt"
        End Get
        Set(value As String)
            'Do nothing
        End Set
    End Property
End Class
