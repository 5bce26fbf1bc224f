' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Chart throws
' NotImplementedException under Mono. It draws plainly: the title, and one bar per point scaled to
' the largest value, with its X text under it.

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Enum GradientStyle
        None
        LeftRight
    End Enum

    Public Enum ChartColorPalette
        None
        EarthTones
    End Enum

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property BackGradientStyle As GradientStyle
    End Class

    Public Class Title
        Public Property Name As String
        Public Property Text As String
        Public Property Font As Font
        Public Property ToolTip As String
    End Class

    Public Class DataPoint
        Public XValue As Object, YValue As Double
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)
        Public Sub AddXY(x As Object, y As Object)
            Add(New DataPoint With {.XValue = x, .YValue = If(IsDBNull(y), 0, CDbl(y))})
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property Font As Font
        Public Property YValuesPerPoint As Integer
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    ' Add, and lookup by name.
    Public Class NamedList(Of T)
        Inherits List(Of T)
        ''' <summary>
        ''' A name that is not in the list gives Nothing here, whereas the library's named chart
        ''' collections throw ArgumentException.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Find(Function(x) CallByName(x, "Name", CallType.Get) = name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize
        Public ReadOnly Property ChartAreas As New NamedList(Of ChartArea)
        Public ReadOnly Property Legends As New NamedList(Of Legend)
        Public ReadOnly Property Series As New NamedList(Of Series)
        Public ReadOnly Property Titles As New NamedList(Of Title)
        ''' <summary>
        ''' Palette is stored, but painting never reads it and every bar is SteelBlue, whereas the
        ''' library Chart colors its points by the palette.
        ''' </summary>
        Public Property Palette As ChartColorPalette

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics, top As Integer = 4
            For Each t In Titles
                g.DrawString(t.Text, If(t.Font, Font), Brushes.Black, 4, top)
                top += 20
            Next
            Dim pts As New List(Of DataPoint)
            For Each s In Series
                pts.AddRange(s.Points)
            Next
            If pts.Count = 0 Then Return
            Dim mx As Double = Math.Max(1, pts.Max(Function(p) p.YValue))
            Dim w As Integer = (Width - 8) \ pts.Count, h As Integer = Height - top - 24
            For i = 0 To pts.Count - 1
                Dim bh As Integer = CInt(h * Math.Max(0, pts(i).YValue) / mx)
                g.FillRectangle(Brushes.SteelBlue, 4 + i * w + 2, top + h - bh, Math.Max(1, w - 4), bh)
                g.DrawString(CStr(pts(i).XValue), Font, Brushes.Black, 4 + i * w, top + h + 4)
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub
    End Class
End Namespace
