Public Class FormGraficoObd

    Public Sub VisualizzaDati()
    End Sub

    Public Sub AggiornaDati()
    End Sub
End Class
