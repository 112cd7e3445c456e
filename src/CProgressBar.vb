''' <summary>
''' Draws a horizontal fill bar over a PictureBox. Setup must run first: it stores the box, keeps a
''' copy of its image as the background, and defaults to a red brush and a Max of 100. SetVal caps
''' the value at Max, redraws the background and fills Width*value/Max pixels from the left, so 30
''' on a 200-wide box fills 60.
''' </summary>
Public Class CProgressBar

    Dim gr As Graphics
    Dim img As Image
    Dim pic As PictureBox
    Dim valore As Double
    Public Max As Double
    Public colBarra As Brush

    Sub SetVal(ByVal valore As Double)
        Dim graph As Graphics = Graphics.FromImage(pic.Image)
        Dim x As Double

        If valore > Max Then
            valore = Max
        End If

        Me.valore = valore

        x = pic.Width * valore / MAX

        graph.DrawImage(img, 0, 0)
        graph.FillRectangle(colBarra, New Rectangle(0, 0, x, pic.Height))
        graph.Dispose()

        pic.Refresh()

    End Sub

    Private Sub display()
        Dim graph As Graphics = Graphics.FromImage(pic.Image)

        graph.DrawImage(img, 0, 0)
        pic.Refresh()
    End Sub

    Sub Setup(ByRef picIn As PictureBox)

        img = picIn.Image.Clone
        pic = picIn
        colBarra = Brushes.Red
        Max = 100
        display()

    End Sub

    Function GetVal() As Double

        Return valore

    End Function

End Class
