''' <summary>
''' Draws a vertical level gauge on a PictureBox. Setup stores the box, keeps a copy of its image as
''' the background and records the fill color. display then redraws the background with ticks and
''' space-padded labels from 0 to 100 in steps of 25, with 0 at y 105 and 100 at y 5. SetVal does
''' nothing when the value equals the last one, which starts at 0. Otherwise it redraws the scale
''' and fills a 35-wide column at x 47 that rises val pixels from y 105, so 40 covers y 65 to 105.
''' </summary>
Public Class CSerbatoio

    Dim pic As PictureBox
    Dim img As Image
    Dim valore As Double
    Dim colore As Color

    Sub Setup(ByRef picIn As PictureBox, ByVal col As Color)

        pic = picIn
        img = picIn.Image.Clone
        colore = col
        display()
    End Sub

    Private Sub display()
        Dim graph As Graphics = Graphics.FromImage(pic.Image)
        Dim brush As SolidBrush
        Dim font As Font
        Dim i As Integer

        graph.DrawImage(img, 0, 0)

        font = New Font("Arial", 7, FontStyle.Bold)
        brush = New SolidBrush(Color.Black)

        For i = 0 To 100 Step 25
            Using linePen As New Pen(Color.Black)
                graph.DrawLine(linePen, 30, 105 - i, 40, 105 - i)
            End Using
            graph.DrawString(Mid("   ", 1, 3 - Len(CStr(i))) & CStr(i), font, brush, 8, 105 - i - 5)
        Next

        font.Dispose()
        brush.Dispose()
        graph.Dispose()

        pic.Refresh()
    End Sub

    Sub SetVal(ByVal val As Double)
        If val = valore Then
            Exit Sub
        End If

        valore = val

        display()

        Dim graph As Graphics = Graphics.FromImage(pic.Image)
        Dim brush As SolidBrush

        brush = New SolidBrush(colore)
        graph.FillRectangle(brush, New Rectangle(47, 105 - val, 35, val))
        brush.Dispose()

        Dim font As Font
        Dim i As Integer

        font = New Font("Arial", 6, FontStyle.Bold)
        brush = New SolidBrush(Color.Black)

        font.Dispose()
        brush.Dispose()
        graph.Dispose()

        pic.Refresh()

    End Sub

End Class
