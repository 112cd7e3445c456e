Imports ChartDirector

Public Class surface
    ' The name of the chart.
    Public Function getName() As String
        Return "Surface Chart (1)"
    End Function

    ' Get the number of charts generated.
    Public Function getNoOfCharts() As Integer
        Return 1
    End Function

    ''' <summary>
    ''' Draws Librearia.PGAS.Mappa as a surface over the axis values in iColonne and iRighe. Index 0
    ''' of both axis arrays is skipped, so a 12-element iColonne gives an X axis built from elements
    ''' 1 to 11.
    ''' </summary>
    Public Sub createChart(ByVal viewer As WinChartViewer, ByVal W As Integer, ByVal H As Integer, ByVal Ch As Integer, ByVal img As String)
        ' nCol and nRig are upper bounds, not counts: each is two less than its array's length.
        Dim nCol As Integer = Librearia.iColonne.Length - 2
        Dim nRig As Integer = Librearia.iRighe.Length - 2

        Dim dArrayX(nCol) As Double
        Dim dArrayY(nRig) As Double
        Dim mydata As Double()

        For i As Integer = 0 To nCol
            dArrayX(i) = Librearia.iColonne(i + 1)
        Next

        For i As Integer = 0 To nRig
            dArrayY(i) = Librearia.iRighe(i + 1)
        Next


        ReDim mydata(((nCol + 1) * (nRig + 1)))

        Dim nP As Integer = 0
        ' Map is read 1-based as (row, column) and stored row after row with X varying fastest, so
        ' each Y row's values are consecutive.
        For j As Integer = 0 To nRig
            For i As Integer = 0 To nCol
                Dim app1 As Double = Librearia.PGAS.Mappa.Map(j + 1, i + 1)

                mydata(nP) = app1
                nP = nP + 1
            Next
        Next

        ' Create a SurfaceChart object of size W x H pixels.
        Dim c As SurfaceChart = New SurfaceChart(W, H)

        Dim imgmap As String

        imgmap = "Pegasus"

        Dim px As Double = W / 350
        Dim py As Double = H / 280

        ' Set the center and the size of the plot region from the chart size
        c.setPlotRegion(W / 2, ((H / 2) - (Ch * 2)), W / 2, W / 2, ((H / 2) - (Ch * 4)))

        ' Set the SurfaceChart to use the data to determine the upper/lower limits of the z-axis
        ' and the color axis.
        c.setData(dArrayX, dArrayY, mydata)

        ' Use a larger interpolation factor to get a smoother surface.
        c.setInterpolation(80, 80)

        ' Add a color axis (the legend) in which the left center is anchored at (W - 50, H / 2). Set
        ' the length to 200 pixels and the labels on the right side.
        c.setColorAxis(W - 50, H / 2, Chart.Left, 200, Chart.Right)

        c.xAxis().setTitle("X Time Inj", "Arial Bold", 10)
        c.yAxis().setTitle("Y RPM", "Arial Bold", 10)
        c.zAxis().setTitle("Z Valore", "Arial Bold", 10)

        ' Output the chart
        viewer.Image = c.makeImage()

    End Sub

End Class
