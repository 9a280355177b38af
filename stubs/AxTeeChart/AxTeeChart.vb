' Stand-in for the chart's ActiveX controls (AxTeeChart, AxTeeChart5VBCtl), which need COM and
' are not to be had here. AxTChart keeps the points of each series and draws each one as a line;
' the commander and the chart frame are bare controls.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace AxTeeChart

    Public Class ChartSeries
        Public ReadOnly Points As New List(Of PointF)
        Public ReadOnly Labels As New List(Of String)
        Friend Owner As Control

        ''' <summary>
        ''' The colour argument is ignored and each series is drawn with one fixed pen, whereas
        ''' TeeChart colours the point with it; labels are stored but never drawn.
        ''' </summary>
        Public Sub AddXY(ByVal x As Double, ByVal y As Double, ByVal label As String, ByVal colour As Integer)
            Points.Add(New PointF(CSng(x), CSng(y)))
            Labels.Add(label)
            Owner.Invalidate()
        End Sub

        Public Sub Clear()
            Points.Clear()
            Labels.Clear()
            Owner.Invalidate()
        End Sub
    End Class

    Public Class AxTChart
        Inherits Control

        Private ReadOnly seriesList As New List(Of ChartSeries)
        Private Shared ReadOnly seriesPens() As Pen = {Pens.Red, Pens.Blue, Pens.Green}

        Public Sub New()
            For i As Integer = 0 To 2
                seriesList.Add(New ChartSeries With {.Owner = Me})
            Next
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property ChartLink As Integer
            Get
                Return GetHashCode()
            End Get
        End Property

        Public ReadOnly Property Series(ByVal index As Integer) As ChartSeries
            Get
                Return seriesList(index)
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim all As New List(Of PointF)
            For Each s In seriesList
                all.AddRange(s.Points)
            Next
            If all.Count = 0 Then Return
            Dim minX = all(0).X, maxX = all(0).X, minY = all(0).Y, maxY = all(0).Y
            For Each p In all
                minX = Math.Min(minX, p.X) : maxX = Math.Max(maxX, p.X)
                minY = Math.Min(minY, p.Y) : maxY = Math.Max(maxY, p.Y)
            Next
            Dim w = Math.Max(maxX - minX, 1.0F), h = Math.Max(maxY - minY, 1.0F)
            Dim area = New RectangleF(30, 10, Math.Max(Width - 40, 1), Math.Max(Height - 30, 1))
            e.Graphics.DrawString(maxY.ToString("0.0"), Font, Brushes.Black, 0, 0)
            e.Graphics.DrawString(minY.ToString("0.0"), Font, Brushes.Black, 0, area.Bottom - 10)
            For i As Integer = 0 To seriesList.Count - 1
                Dim pts = seriesList(i).Points.ConvertAll(Function(p) New PointF(area.Left + (p.X - minX) / w * area.Width, area.Bottom - (p.Y - minY) / h * area.Height))
                If pts.Count > 1 Then e.Graphics.DrawLines(seriesPens(i), pts.ToArray())
            Next
        End Sub
    End Class

    Public Class AxTeeCommander
        Inherits Control

        ''' <summary>
        ''' Here ChartLink only stores a number, while in TeeChart setting it ties the commander to
        ''' that chart.
        ''' </summary>
        Public Property ChartLink As Integer
    End Class

End Namespace

Namespace AxTeeChart5VBCtl

    Public Class AxTeeChartFrm
        Inherits Control
    End Class

End Namespace
