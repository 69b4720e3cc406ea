' Stand-in for the chart control of System.Windows.Forms.DataVisualization, whose Mono build
' throws NotImplementedException as soon as a ChartArea or Series is added. Only what QuateVik
' calls: ChartAreas.Add, Series.Add, Series("name").Points.Add / .Clear. Draws one column per
' point, scaled to the largest value.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Friend Owner As Control

        Public Overloads Function Add(ByVal ParamArray y As Double()) As DataPoint
            Dim p As New DataPoint With {.YValues = y}
            MyBase.Add(p)
            If Owner IsNot Nothing Then Owner.Invalidate()
            Return p
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class ChartAreaCollection
        Inherits Collection(Of ChartArea)
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Friend Owner As Control

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Points.Owner = Owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Series As New SeriesCollection With {.Owner = Me}

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Unlike the real chart, which draws every series in its chart areas with axes and labels,
        ''' this stub paints only Series(0) as plain columns, ignores ChartAreas, and draws negative
        ''' values with zero height.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Series.Count = 0 Then Return
            Dim s As Series = Series(0)
            e.Graphics.DrawString(s.Name, Font, Brushes.Black, 4, 4)
            If s.Points.Count = 0 Then Return
            Dim mayor As Double = Math.Max(1, s.Points.Max(Function(p) p.YValues(0)))
            Dim ancho As Single = CSng((Width - 20) / s.Points.Count)
            Dim alto As Single = Height - 40
            For i = 0 To s.Points.Count - 1
                Dim h As Single = CSng(Math.Max(0, s.Points(i).YValues(0)) / mayor * alto)
                e.Graphics.FillRectangle(Brushes.SteelBlue, 10 + i * ancho + 1, Height - 10 - h, Math.Max(1, ancho - 2), h)
            Next
            e.Graphics.DrawLine(Pens.Black, 10, Height - 10, Width - 10, Height - 10)
        End Sub
    End Class
End Namespace
