Public Class CDial
    ' ------------- Definizione Variabili -----------------------------
    Private gr As System.Drawing.Graphics
    Public Raggio As Single 'Raggio dell' Immagine Ago
    Private Centro As Point 'Coordinate del Centro della lancetta
    Private img As System.Drawing.Image
    Private pic As System.Windows.Forms.PictureBox
    Private Value As Double 'Valore attuale Ago
    Private colBarra As Color
    '------------ Definizione Scale ---------------------------------
    Public Min As Double 'Valore Minimo
    Public Max As Double 'Valore Massimo
    Public OffsetMin As Double 'Minimo per quel Gradiente
    Public OffSetMax As Double 'Massimo per quel Gradiente
    Public TextX As Single ' Posizione testo valore Ago
    Public TextY As Single ' Posizione testo valore Ago
    Public Unimis As String = "" 'Stringa dell' unità di misura da visualizzare
    Public TextFont As System.Drawing.Font 'Tipo di Font per le Scritte
    Public SpessoreBarra As Single ' Spessore Barra rossa
    Private CurrVal As Double
    Private Passo As Integer
    Private UsePasso As Boolean
    Public Formato As String ' Formato Stringa Numerica
    Public Values As New Microsoft.VisualBasic.Collection
    Public ValMedia As Single = 0
    Public ValSomma As Single 'Somma per calcolo media

    '----------------------------------------------------------------
    Public Sub UpdateVal()
        If CurrVal > Value Then
            CurrVal -= Passo
            ' Stops the needle from overshooting the target.
            If CurrVal < Value Then CurrVal = Value ' Controllo che non diventi inferiore

        ElseIf CurrVal < Value Then
            CurrVal += Passo
            If CurrVal > Value Then CurrVal = Value
        End If


        ' The step shrinks by 50 on each call and never drops below 100, so a jump starting at 700
        ' eases through 650, 600 and so on.
        Passo -= 50 ' Decremento

        If Passo <= 100 Then Passo = 100


        ' While UsePasso is False the needle jumps straight to the reading.
        If UsePasso = False Then CurrVal = Value


        Dim gra As System.Drawing.Graphics
        Dim Appoggio As Double
        Dim AngoloVal As Double
        Dim AngoloMin As Double
        Dim x1 As Double
        Dim y1 As Double

        Appoggio = CurrVal
        ' Clamping applies to the needle and to the shown text, not to CurrVal.
        If Appoggio > Max Then Appoggio = Max
        If Appoggio < Min Then Appoggio = Min

        gra = System.Drawing.Graphics.FromImage(pic.Image)
        ' Maps the reading onto the scale's angle span. Example: Min 0, Max 100, OffsetMin 30,
        ' OffSetMax 300, reading 50 gives 135, then 165, then -15 degrees. Max must differ from
        ' Min.
        AngoloVal = ((Appoggio - Min) * (OffSetMax - OffsetMin) / (Max - Min))
        AngoloVal = System.Math.Round(AngoloVal, 2)
        AngoloVal = AngoloVal + OffsetMin
        AngoloVal = AngoloVal - 180
        AngoloMin = ((Math.PI * AngoloVal) / 180) ' Coefficiente di Conversione

        ' Zero degrees points straight up and angles grow clockwise, because y is subtracted from
        ' the centre below.
        x1 = System.Math.Sin(AngoloMin) * Raggio
        y1 = System.Math.Cos(AngoloMin) * Raggio

        ' Repainting the clean dial first erases the previous needle.
        gra.DrawImage(img, 0, 0)
        Using penAgo As New System.Drawing.Pen(Color.Red, SpessoreBarra)
            gra.DrawLine(penAgo, Centro.X, Centro.Y, CSng(Centro.X + x1), CSng(Centro.Y - y1))
        End Using

        x1 = System.Math.Sin(AngoloMin) * 14
        y1 = System.Math.Cos(AngoloMin) * 14

        Using penCentro As New System.Drawing.Pen(Color.FromArgb(59, 59, 59), SpessoreBarra)
            gra.DrawLine(penCentro, Centro.X, Centro.Y, CSng(Centro.X + x1), CSng(Centro.Y - y1))
        End Using
        gra.DrawString(Format(Appoggio, Formato) & Unimis, TextFont, Brushes.Wheat, TextX, TextY)
        gra.Dispose()
        pic.Refresh()
    End Sub
    '----------------------------------------------------------------
    Public Sub SetVal(ByVal valore As Double)

        Dim Media As Single

        ' A jump of more than 300 restarts the step at 700.
        If Math.Abs(Value - valore) > 300 Then Passo = 700

        If Values.Count < 5 Then
            Values.Add(valore)
            ValSomma += valore
        Else
            ' Collection indices start at 1, so item 1 is the oldest reading. The running sum
            ' always covers the last five readings.
            ValSomma -= Values.Item(1)
            ValSomma += valore
            Values.Remove(1)
            Values.Add(valore)

        End If
        ValMedia = ValSomma / Values.Count

        Media = valore / ValMedia

        Value = valore

        UpdateVal()

        UsePasso = False
    End Sub
    '----------------------------------------------------------------
    Private Sub display()
        Dim gra As System.Drawing.Graphics

        gra = System.Drawing.Graphics.FromImage(pic.Image)

        gra.DrawImage(img, 0, 0)

        pic.Refresh()
    End Sub
    '---------------------------Funzione di test------------------------
    Public Sub test(ByVal x As String, ByVal y As String, ByVal rag As String)
        Dim gra As System.Drawing.Graphics

        gra = System.Drawing.Graphics.FromImage(pic.Image)

        gra.DrawImage(img, 0, 0)

        gra.DrawLine(New System.Drawing.Pen(Color.Blue, 2), Centro.X, Centro.Y, Centro.X + Raggio, Centro.Y + Raggio)

        pic.Refresh()
    End Sub
    '---------------------------Funzione Return Valore Attuale------------
    Public Function GetVal() As Double
        Return Value
    End Function
    '---------------------------Costruttore-------------------------------
    Public Sub New()
        Values.Clear()
    End Sub
End Class
