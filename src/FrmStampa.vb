Public Class FrmStampa
    ''' <summary>
    ''' The card of the record now loaded (PGAS.id) as FrmScheda fills it, drawn three times its size
    ''' so that it prints sharp.
    ''' </summary>
    Dim Scheda As Bitmap

    Private Sub FrmStampa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CText("Stampa")
        BtStampa.Text = CText("Stampa")
        BtChiudi.Text = CText("Esci")
        Using f As New FrmScheda
            f.id = PGAS.id
            f.VisualizzaDati()
            Scheda = New Bitmap(f.ClientSize.Width * 3, f.ClientSize.Height * 3)
            Using g As Graphics = Graphics.FromImage(Scheda)
                g.Clear(Color.White)
                g.ScaleTransform(3, 3)
                Disegna(g, f, 0, 0)
            End Using
        End Using
        Anteprima.Document = Documento
    End Sub

    ''' <summary>
    ''' Draws the card's panels and labels where FrmScheda places them, with their colours and
    ''' borders (under Mono, DrawToBitmap of the card, never shown, gives a blank page, and text drawn
    ''' straight on the printer's page lands out of place).
    ''' </summary>
    Private Sub Disegna(ByVal g As Graphics, ByVal padre As Control, ByVal x As Integer, ByVal y As Integer)
        Dim formato As New StringFormat With {.LineAlignment = StringAlignment.Center}
        ' The last control added lies at the bottom, so it is drawn first.
        For i As Integer = padre.Controls.Count - 1 To 0 Step -1
            Dim c As Object = padre.Controls(i)
            Dim r As New Rectangle(x + c.Left, y + c.Top, c.Width, c.Height)
            Using sfondo As New SolidBrush(c.BackColor), testo As New SolidBrush(c.ForeColor)
                g.FillRectangle(sfondo, r)
                If c.BorderStyle <> BorderStyle.None Then g.DrawRectangle(Pens.Gray, r)
                g.DrawString(c.Text, c.Font, testo, r, formato)
            End Using
            Disegna(g, c, r.X, r.Y)
        Next
    End Sub

    ''' <summary>
    ''' The card at the top left of the margins, a pixel of the form to a hundredth of an inch of the
    ''' page: about 6 by 6 inches.
    ''' </summary>
    Private Sub Documento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Documento.PrintPage
        e.Graphics.DrawImage(Scheda, e.MarginBounds.Left, e.MarginBounds.Top, Scheda.Width \ 3, Scheda.Height \ 3)
    End Sub

    Private Sub BtStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtStampa.Click
        ' Mono's preview leaves its own print controller on the document.
        Documento.PrintController = New System.Drawing.Printing.StandardPrintController
        Documento.Print()
    End Sub

    Private Sub BtChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtChiudi.Click
        Me.Close()
    End Sub
End Class
