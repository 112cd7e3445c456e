Public Class FrmMarche
    ''' <summary>
    ''' Stays empty if the window closes without a click on a brand.
    ''' </summary>
    Public MarcaSel As String = ""
    Private Immagini As New System.Collections.Generic.List(Of Image)

    Private Sub FrmMarche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CText("Marche autoveicoli")
        Dim DBTemp As New MyDb(2, FileArchvio, "", "", "", "")
        Dim Query As String = "Select * from Marche order by marca"
        DBTemp.DammiDTB(Query)

        ' Creo la griglia con le marche di autoveicoli 
        Dim NumMarche, LoopRiga, LoopCol, NumColonne, Larghezza, Altezza, AltezzaImmagine, Icona, Marca As Integer
        NumColonne = 8
        ' Ceiling division: 17 brands over 8 columns gives 2 with remainder 1, so 3 rows of
        ' brands.
        NumMarche = DBTemp.DTB.Rows.Count \ NumColonne ' Numero intero di righe necessarie a contenere tutte le marche
        If DBTemp.DTB.Rows.Count Mod NumColonne <> 0 Then NumMarche += 1
        With Griglia
            .Cols.Count = NumColonne + 1 ' Si utilizzano una colonna per il testo ed una per l'immagine
            ' Row 0 is hidden; odd rows hold logos, even rows hold names, so 3 brand rows need 7
            ' grid rows.
            .Rows.Count = ((NumMarche * 2) + 1) ' Per ogni riga di marche occorre una riga per il testo
            .Rows(0).Height = 0
            .Cols(0).Width = 0
            ' The 35 pixels are held back from the form width; a width of 795 gives columns of 95.
            Larghezza = (Me.Width - 35) \ NumColonne
        End With
        AltezzaImmagine = 80
        Altezza = 30
        Icona = 0
        Marca = 0
        ' Icona and Marca advance in step, so each name lands directly below its own logo.
        For LoopRiga = 1 To Griglia.Rows.Count - 1
            For LoopCol = 1 To Griglia.Cols.Count - 1
                If LoopRiga Mod 2 = 0 Then
                    ' Stampo (se esiste) il nome della marca
                    If Marca < DBTemp.DTB.Rows.Count Then
                        Griglia.Rows(LoopRiga).Height = Altezza
                        Griglia(LoopRiga, LoopCol) = DBTemp.DTB.Rows(Marca).Item("Marca").ToString.Trim
                        Griglia.Rows(LoopRiga).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterTop
                        Marca += 1
                    End If
                Else
                    ' Stampo (se esiste) l'immagine 
                    If Icona < DBTemp.DTB.Rows.Count Then
                        Griglia.Rows(LoopRiga).Height = AltezzaImmagine
                        Using ImgFile As Image = Image.FromFile(PercorsoMarche & DBTemp.DTB.Rows(Icona).Item("File").ToString)
                            Dim ImgCopia As New Bitmap(ImgFile)
                            Immagini.Add(ImgCopia)
                            Griglia.SetCellImage(LoopRiga, LoopCol, ImgCopia)
                        End Using
                        Griglia.Rows(LoopRiga).ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter
                        ' Se l'immagine e' quella delle Tutte le marche, allora inserisco il testo nella riga dell'immagine
                        If DBTemp.DTB.Rows(Icona).Item("Marca").ToString.Trim.ToLower = "tutte le marche" Then
                            Griglia(LoopRiga, LoopCol) = CText("Tutte")
                            Griglia.Rows(LoopRiga).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                        End If
                        Icona += 1
                    End If
                End If
                ' Allargo l'intera colonna in funzione della larghezza della form
                If LoopRiga = 1 Then Griglia.Cols(LoopCol).Width = Larghezza
            Next
        Next
        ' The selection is parked on the zero-sized cell, so no brand starts selected.
        Griglia.Row = 0
        Griglia.Col = 0
    End Sub

    Private Sub Griglia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Griglia.Click
        Dim MarcaTemp As String = CStr(Griglia(Griglia.Row, Griglia.Col))
        If MarcaTemp = "" Then
            ' L'utente clicka positivamente l'immagine se c'e'
            If Griglia.Row < Griglia.Rows.Count - 1 Then MarcaTemp = CStr(Griglia(Griglia.Row + 1, Griglia.Col))
        End If

        If MarcaTemp <> "" Then
            MarcaSel = MarcaTemp
            Close()
        End If
    End Sub

    Private Sub FrmMarche_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        For Each Img As Image In Immagini
            Img.Dispose()
        Next
        Immagini.Clear()
    End Sub
End Class
