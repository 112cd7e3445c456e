''' <summary>
''' Builds a chart viewer at runtime that fills the form and stays anchored to all four edges, has a
''' surface object draw into it, then brings coperta in front of it.
''' </summary>
Public Class FrmGrafico

    Public Sub CreaChart()
        Dim sx As Integer = 1
        Dim sy As Integer = 1
        ' The offset of 1 and the size minus 2 leave one pixel on each side, so a 400-wide form
        ' gives a viewer spanning 1 to 399.
        Dim x As Integer = Me.Width - 2
        Dim y As Integer = Me.Height - 2

        Dim chart As New ChartDirector.WinChartViewer

        chart.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        chart.Location = New System.Drawing.Point(sx, sy)
        chart.Name = "Chart"
        chart.Size = New System.Drawing.Size(x, y)
        chart.TabIndex = 68
        chart.TabStop = False
        chart.Visible = True

        Me.Controls.Add(chart)

        Dim oSurface As New surface

        oSurface.createChart(chart, chart.Width, chart.Height, Me.coperta.Height, "")

        ' The chart is raised first so that coperta, raised afterwards, ends up on top.
        chart.BringToFront()
        Me.coperta.Visible = True
        Me.coperta.BringToFront()

    End Sub

    Private Sub WinChartViewer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WinChartViewer1.Click

    End Sub

    Private Sub FrmGrafico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
