''' <summary>
''' The OBD chart (frame 5 of the main window): the fuel trims of both banks, short and long term,
''' as the control unit reports them.
''' </summary>
Public Class FormGraficoObd
    Private grObd As New CGraph

    Public Sub VisualizzaDati()
        Me.Text = CText("Grafico OBD")
        ' Set up once, on a background of the picture's colour that each update draws over.
        If PicObd.Image Is Nothing Then
            PicObd.Image = New Bitmap(Math.Max(PicObd.Width, 1), Math.Max(PicObd.Height, 1))
            Graphics.FromImage(PicObd.Image).Clear(PicObd.BackColor)
            grObd.Setup(PicObd, -40, 40, 8, 30, 10, PicObd.Width - 60, PicObd.Height - 40, 1, "#", False)
        End If
        grObd.SetEnabled(True)
        grObd.SetColorText(Brushes.Black)
        grObd.SetColorBarre(Color.Blue, Color.Green, Color.Red, Color.Orange)
        grObd.SetShowLine(15)
        grObd.SetUnimis(CText("Correzione Istantanea Bancata") & " / " & CText("Correzione Media Bancata") & " %", Brushes.Black)
    End Sub

    Public Sub AggiornaDati()
        With FrmMain.elios
            grObd.SetValues(.stIntegratoreBank1, .stIntegratoreBank2, .stIntegratoreLBank1, .stIntegratoreLBank2)
        End With
    End Sub
End Class
