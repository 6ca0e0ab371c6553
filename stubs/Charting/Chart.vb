' Stand-in for the framework's charting library (System.Windows.Forms.DataVisualization), which
' Mono leaves unimplemented. It holds only what eLInfo uses: a Chart control with its ChartAreas,
' Legends and Series, DataBindTable, and a plain drawing of the bound series.
Imports System.Collections
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
        StackedColumn
        StackedColumn100
    End Enum

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    ''' <summary>
    ''' One bound column: a Y value for each X label.
    ''' </summary>
    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        ''' <summary>
        ''' A Series made here starts as Line, this enum's first member, whereas the library's
        ''' Series starts as Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        Friend ReadOnly Labels As New List(Of String)
        Friend ReadOnly Values As New List(Of Double)
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New Collection(Of Series)

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Adds one Series per numeric column other than xField, with one point per item.
        ''' </summary>
        Public Sub DataBindTable(dataSource As IEnumerable, xField As String)
            Dim bound As New Dictionary(Of String, Series)
            For Each item As Object In dataSource
                Dim props As PropertyDescriptorCollection = TypeDescriptor.GetProperties(item)
                Dim label As String = Convert.ToString(props(xField).GetValue(item))
                For Each prop As PropertyDescriptor In props
                    If prop.Name = xField OrElse Not IsNumeric(prop.PropertyType) Then Continue For
                    If Not bound.ContainsKey(prop.Name) Then
                        bound(prop.Name) = New Series With {.Name = prop.Name}
                        Series.Add(bound(prop.Name))
                    End If
                    Dim value As Object = prop.GetValue(item)
                    bound(prop.Name).Labels.Add(label)
                    bound(prop.Name).Values.Add(If(value Is DBNull.Value, 0, Convert.ToDouble(value)))
                Next
            Next
            Invalidate()
        End Sub

        Private Shared Function IsNumeric(t As Type) As Boolean
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.UInt16,
                     TypeCode.UInt32, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>
        ''' Draws each series over its points' index: a line for Line, columns otherwise.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' ChartArea and Legend names play no part in drawing: every series shares this one
            ' fixed plot rectangle, and its only legend is the series names written in the corner,
            ' unlike the library's separate areas and legends.
            Dim plot As New Rectangle(40, 10, Math.Max(1, Width - 50), Math.Max(1, Height - 50))
            e.Graphics.DrawRectangle(Pens.Gray, plot)
            Dim points As Integer = 0, top As Double = 0
            For Each s As Series In Series
                points = Math.Max(points, s.Values.Count)
                For Each v As Double In s.Values
                    top = Math.Max(top, v)
                Next
            Next
            If points = 0 OrElse top <= 0 Then Return
            Dim slot As Single = CSng(plot.Width / points)
            Dim colours() As Color = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple}
            For index As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(index)
                Dim colour As Color = colours(index Mod colours.Length)
                Dim at As New List(Of PointF)
                For p As Integer = 0 To s.Values.Count - 1
                    Dim h As Single = CSng(plot.Height * s.Values(p) / top)
                    at.Add(New PointF(plot.Left + slot * (p + 0.5F), plot.Bottom - h))
                    ' Both stacked types are drawn as columns rising from the axis and painted
                    ' over one another in the same slot, neither stacked nor scaled to 100% as the
                    ' library draws them.
                    If s.ChartType <> SeriesChartType.Line Then
                        Using b As New SolidBrush(colour)
                            e.Graphics.FillRectangle(b, plot.Left + slot * p + slot * 0.2F, plot.Bottom - h, slot * 0.6F, h)
                        End Using
                    End If
                Next
                If s.ChartType = SeriesChartType.Line AndAlso at.Count > 1 Then
                    Using pen As New Pen(colour, 2)
                        e.Graphics.DrawLines(pen, at.ToArray())
                    End Using
                End If
                e.Graphics.DrawString(s.Name, Font, Brushes.Black, plot.Left + 5, plot.Top + 5 + index * Font.Height)
            Next
            e.Graphics.DrawString(top.ToString(), Font, Brushes.Black, 0, plot.Top)
        End Sub
    End Class

End Namespace
