' Stand-in for the ChartDirector charting library (namespace ChartDirector), written from its callers
' in src/ (surface.vb, frmGrafico). It is no chart renderer: SurfaceChart.makeImage draws a plain
' colour map of z over x and y, with the axis titles and a colour scale, into a Bitmap of the chart's
' size, and WinChartViewer is the PictureBox that shows it.

Namespace ChartDirector

    ''' <summary>The control that shows a chart's image.</summary>
    Public Class WinChartViewer
        Inherits PictureBox

        Public Property DefaultToolTip As String = ""

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Normal
        End Sub
    End Class

    ''' <summary>Side constants that the callers pass to setColorAxis.</summary>
    Public Class Chart
        Public Const Left As Integer = 1
        Public Const Right As Integer = 2
    End Class

    Public Class Axis
        Friend Title As String = ""
        Friend FontName As String = "Arial"
        Friend FontSize As Double = 10

        Public Sub setTitle(ByVal text As String, Optional ByVal font As String = "Arial", Optional ByVal fontSize As Double = 10)
            Title = text
            FontName = font.Replace(" Bold", "")
            FontSize = fontSize
        End Sub
    End Class

    Public Class SurfaceChart
        Private ReadOnly w, h As Integer
        Private plot As New Rectangle(0, 0, 0, 0)
        Private dataX(), dataY(), dataZ() As Double
        Private colorAxisX, colorAxisY, colorAxisLength As Integer
        Private ReadOnly axes() As Axis = {New Axis, New Axis, New Axis}

        Public Sub New(ByVal width As Integer, ByVal height As Integer)
            w = Math.Max(width, 1)
            h = Math.Max(height, 1)
        End Sub

        ''' <summary>The plot's centre (cx, cy) and its width, depth and height; the flat map uses
        ''' the width and the depth.</summary>
        Public Sub setPlotRegion(ByVal cx As Integer, ByVal cy As Integer, ByVal width As Integer, ByVal depth As Integer, ByVal height As Integer)
            Dim pw As Integer = Math.Max(width, 10)
            Dim ph As Integer = Math.Max(Math.Min(depth, h - 60), 10)
            plot = New Rectangle(cx - pw \ 2, Math.Max(cy - ph \ 2, 20), pw, ph)
        End Sub

        ''' <summary>z holds one value per (x, y) pair, x varying fastest.</summary>
        Public Sub setData(ByVal x() As Double, ByVal y() As Double, ByVal z() As Double)
            dataX = x
            dataY = y
            dataZ = z
        End Sub

        Public Sub setInterpolation(ByVal xSamples As Integer, ByVal ySamples As Integer)
        End Sub

        Public Sub setColorAxis(ByVal x As Integer, ByVal y As Integer, ByVal alignment As Integer, ByVal length As Integer, ByVal orientation As Integer)
            colorAxisX = x
            colorAxisY = y
            colorAxisLength = length
        End Sub

        Public Function xAxis() As Axis
            Return axes(0)
        End Function

        Public Function yAxis() As Axis
            Return axes(1)
        End Function

        Public Function zAxis() As Axis
            Return axes(2)
        End Function

        Public Function makeImage() As Image
            Dim bmp As New Bitmap(w, h)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                If dataX Is Nothing OrElse dataY Is Nothing OrElse dataZ Is Nothing OrElse dataX.Length = 0 OrElse dataY.Length = 0 Then Return bmp
                If plot.Width = 0 Then plot = New Rectangle(40, 20, w - 140, h - 60)
                Dim zMin As Double = Double.MaxValue, zMax As Double = Double.MinValue
                For i As Integer = 0 To Math.Min(dataZ.Length, dataX.Length * dataY.Length) - 1
                    zMin = Math.Min(zMin, dataZ(i))
                    zMax = Math.Max(zMax, dataZ(i))
                Next
                Dim cw As Single = CSng(plot.Width / dataX.Length), ch As Single = CSng(plot.Height / dataY.Length)
                Using font As New Font("Arial", 8)
                    For j As Integer = 0 To dataY.Length - 1
                        For i As Integer = 0 To dataX.Length - 1
                            Dim k As Integer = j * dataX.Length + i
                            If k >= dataZ.Length Then Exit For
                            ' Row 0 (the lowest y) is drawn at the bottom.
                            Using b As New SolidBrush(ColorOf(dataZ(k), zMin, zMax))
                                g.FillRectangle(b, plot.Left + i * cw, plot.Bottom - (j + 1) * ch, cw + 1, ch + 1)
                            End Using
                        Next
                    Next
                    g.DrawRectangle(Pens.Black, plot)
                    For i As Integer = 0 To dataX.Length - 1 Step Math.Max(1, dataX.Length \ 6)
                        g.DrawString(dataX(i).ToString, font, Brushes.Black, plot.Left + i * cw, plot.Bottom + 2)
                    Next
                    For j As Integer = 0 To dataY.Length - 1 Step Math.Max(1, dataY.Length \ 6)
                        g.DrawString(dataY(j).ToString, font, Brushes.Black, 2, plot.Bottom - (j + 1) * ch)
                    Next
                    DrawTitle(g, axes(0), plot.Left + plot.Width \ 2 - 30, plot.Bottom + 16)
                    DrawTitle(g, axes(1), 2, plot.Top - 18)
                    ' The colour scale: a vertical bar from zMax (top) to zMin, with both ends labelled.
                    Dim len As Integer = If(colorAxisLength > 0, colorAxisLength, plot.Height)
                    Dim ax As Integer = If(colorAxisX > 0, Math.Min(colorAxisX, w - 50), plot.Right + 10)
                    Dim ay As Integer = Math.Max(If(colorAxisY > 0, colorAxisY, plot.Top + len \ 2) - len \ 2, 0)
                    For p As Integer = 0 To len - 1
                        Using pen As New Pen(ColorOf(zMax - (zMax - zMin) * p / Math.Max(len - 1, 1), zMin, zMax))
                            g.DrawLine(pen, ax, ay + p, ax + 12, ay + p)
                        End Using
                    Next
                    g.DrawString(zMax.ToString("0.#"), font, Brushes.Black, ax + 14, ay - 6)
                    g.DrawString(zMin.ToString("0.#"), font, Brushes.Black, ax + 14, ay + len - 8)
                    DrawTitle(g, axes(2), ax - 10, Math.Max(ay - 22, 0))
                End Using
            End Using
            Return bmp
        End Function

        Private Shared Sub DrawTitle(ByVal g As Graphics, ByVal a As Axis, ByVal x As Integer, ByVal y As Integer)
            Using f As New Font(a.FontName, CSng(a.FontSize), FontStyle.Bold)
                g.DrawString(a.Title, f, Brushes.Black, x, y)
            End Using
        End Sub

        ''' <summary>Blue for the lowest value through green and yellow to red for the highest.</summary>
        Private Shared Function ColorOf(ByVal z As Double, ByVal zMin As Double, ByVal zMax As Double) As Color
            Dim t As Double = If(zMax > zMin, (z - zMin) / (zMax - zMin), 0.5)
            t = Math.Max(0, Math.Min(1, t))
            If t < 0.5 Then Return Color.FromArgb(0, CInt(510 * t), CInt(255 - 510 * t))
            Return Color.FromArgb(CInt(510 * (t - 0.5)), CInt(255 - 510 * (t - 0.5)), 0)
        End Function
    End Class

End Namespace
