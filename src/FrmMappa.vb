Imports Microsoft.VisualBasic.ControlChars
Imports Librearia
Imports System.Math
Imports System.Threading
Imports System.Timers
Imports C1.Win.C1FlexGrid


Public Class FrmMappa

    ''' <summary>
    ''' Gate for grid editing: while False, TastiAmmessi rejects every key, grid_ValidateEdit skips
    ''' its checks, and AumentaVal and DiminuisciVal return at once.
    ''' </summary>
    Dim OpenGrid As Boolean = True
    ''' <summary>
    ''' Maximum number of digits in a cell, not counting the minus sign, so both ends of the
    ''' -100..250 range fit.
    ''' </summary>
    Const maxlengthGrid As Integer = 3
    ''' <summary>
    ''' Lower and upper bounds used by grid_ValidateEdit, the multi-cell typing in grid_KeyPress,
    ''' and the F11/F12 and wheel steps; values outside them are refused or left unwritten.
    ''' </summary>
    Const minValue As Integer = -100
    Const maxValue As Integer = 250
    ''' <summary>
    ''' Set when "-" is typed into an empty multi-cell buffer; the next digit 1-9 then starts the
    ''' buffer with "-", so typing "-" then "5" writes -5.
    ''' </summary>
    Dim SegnoMeno As Boolean = False
    Dim controlli() As Control
    ''' <summary>
    ''' Private clipboard filled by Copia and read by Incolla: rows joined by Cr, cells joined by
    ''' Tab.
    ''' </summary>
    Dim sCopia As String = ""
    ''' <summary>
    ''' Cell that VisRowCol or SelectAreaMappa last painted; the next VisRowCol call restores its
    ''' style before it marks the new cell.
    ''' </summary>
    Dim oldCol As Integer
    Dim oldRow As Integer
    ''' <summary>
    ''' Index of the slider label (Label1..Label15, zero-based) that VisRowCol last coloured red, so
    ''' it can be made transparent again.
    ''' </summary>
    Dim oldColSlider As Integer
    ''' <summary>
    ''' Set by Grid_Resize and consumed by AggiornaDati, which resets the header column width on its
    ''' next call.
    ''' </summary>
    Dim flagResized As Boolean

    ''' <summary>
    ''' Bounds of the block around the cell that SelectAreaMappa last adjusted, clipped to the data
    ''' area of the grid.
    ''' </summary>
    Dim RowSelStart As Integer
    Dim RowSelEnd As Integer
    Dim ColSelStart As Integer
    Dim ColSelEnd As Integer


    ''' <summary>
    ''' Counts AggiornaDati calls while a send or read is pending; above 30 the request is repeated.
    ''' btInvia_Click and BtnLeggiMappa_Click reset it.
    ''' </summary>
    Dim numTentativi As Integer

    ''' <summary>
    ''' Set to 10 by Shift in the grid; AggiornaDati counts it down one per call and shows
    ''' stCorrCalibr instead of the injector correction while it is positive.
    ''' </summary>
    Dim premutoShift As Integer
    Dim multislide As CMultiSlider
    ''' <summary>
    ''' Its Elapsed event runs on a thread-pool thread, not the UI thread, which is why VisRowCol
    ''' checks InvokeRequired.
    ''' </summary>
    Dim aTimer As New System.Timers.Timer()

    ''' <summary>
    ''' While True, TextBox1_TextChanged stops after recording the edit time. Bulk refreshes of the
    ''' text boxes from the slider therefore do not parse back into the slider.
    ''' </summary>
    Dim _isMouseWheel As Boolean
    ''' <summary>
    ''' Set when Space is pressed with btInvia focused; the click that Space then raises finds it,
    ''' clears it and returns without sending.
    ''' </summary>
    Dim _isEnterKey As Boolean

    ''' <summary>
    ''' Auto-send debounce state: TextBox1_TextChanged zeroes CntMod, sets FlagMod and stamps
    ''' DateMod; VisRowCol counts ticks once DateMod is old enough and sends on the second one.
    ''' </summary>
    Dim CntMod As Integer
    Dim FlagMod As Boolean
    Dim DateMod As Date


    Public Sub Inizia()

    End Sub
    ' Metodo esterno per memorizzare i dati della griglia nella mappa
    Public Sub MemorizzaDati()
        ' Copies the current grid cells into PGAS.Mappa; SelectAreaMappa relies on this after
        ' changing cells so the stored map matches the display.
        PGAS.Mappa.GridToMap(Grid)
    End Sub

    ' Metodo esterno per aggiornare i dati della mappa che varia
    Public Sub VisualizzaDati()
        ' Captions go through CText each time, so a language change applies on the next call; the
        ' grid is then rebuilt from PGAS.Mappa.MapToString.
        ContextMenuStrip1.Items(0).Text = CText("Seleziona tutto")
        ContextMenuStrip1.Items(1).Text = CText("Copia")
        ContextMenuStrip1.Items(2).Text = CText("Incolla")
        ContextMenuStrip1.Items(3).Text = CText("Interpolazione")
        btInvia.Text = CText("Invia Mappa")
        BtnLeggiMappa.Text = CText("Ricevi Mappa")
        BtnAdatta.Text = CText("Adattamento")
        LblRegime.Text = CText("Mantenere un regime costante")
        ' Visualizza Mappa
        CaricaGriglia(Grid, PGAS.Mappa.MapToString, False)
        ' Sliders 0-4 take the even entries MappaSemplice(2), (4) ... (10); for example r = 3
        ' reads index 6. The odd entries are midpoints that btInvia_Click derives, so they have no
        ' slider.
        For r As Integer = 1 To 6 - 1
            multislide.SetValue(r - 1, PGAS.MappaSemplice(r * 2))
        Next
        ' Sliders 5-14 take MappaSemplice(11) to (20), the same r + 5 offset that btInvia_Click
        ' uses when writing them back.
        For r As Integer = 6 To 16 - 1
            multislide.SetValue(r - 1, PGAS.MappaSemplice(r + 5))
        Next


        ' VisualizzaSliders rewrites all fifteen boxes. Holding _isMouseWheel keeps
        ' TextBox1_TextChanged from clamping and re-storing each value while they are written.
        _isMouseWheel = True
        multislide.ShowValues()
        VisualizzaSliders()
        _isMouseWheel = False

        ' A read requested through FrmMain.FlagCaricaMappa starts here, and the flag is cleared so
        ' the next refresh does not repeat it.
        If FrmMain.FlagCaricaMappa = True Then
            BtnLeggiMappa_Click(Nothing, Nothing)
            FrmMain.FlagCaricaMappa = False
        End If
        ' The box refresh above passed through TextBox1_TextChanged, which set FlagMod before
        ' returning; clearing it stops VisRowCol from auto-sending values that were only loaded.
        FlagMod = False
        Me.TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' The sender's Tag picks the matching pair by name ("LblCorrTemp" + Tag and "TrackTemp" +
    ''' Tag), searched through all child controls; the first match is used.
    ''' </summary>
    Private Sub TrackTemp1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim aaa As TrackBar
        Dim bbb As Label
        aaa = CType(sender, TrackBar)

        bbb = Me.Controls.Find("LblCorrTemp" + aaa.Tag, True)(0)
        Dim txtTemp As TrackBar = Me.Controls.Find("TrackTemp" + aaa.Tag, True)(0)
        bbb.Text = txtTemp.Value.ToString
        PGAS.Modificato = True
    End Sub


    Private Sub ChkGraph1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim aaa As CheckBox
        aaa = CType(sender, CheckBox)
        ' The checkbox Tag serves as the index into Flag_Graf.
        PGAS.Mappa.Flag_Graf(aaa.Tag) = aaa.Checked
    End Sub


    Public Sub Copia()
        ' Grid.Col/Row is the cursor cell and ColSel/RowSel the opposite corner; the swaps below
        ' order them so a selection dragged up or left copies the same block.
        Dim firstCol As Integer = Grid.Col
        Dim lastCol As Integer = Grid.ColSel

        Dim res() As String
        Dim i As Integer

        Dim firstRow As Integer = Grid.Row
        Dim lastRow As Integer = Grid.RowSel

        If (firstCol > lastCol) Then
            lastCol = Grid.Col
            firstCol = Grid.ColSel
        End If
        If (firstRow > lastRow) Then
            lastRow = Grid.Row
            firstRow = Grid.RowSel
        End If

        ' A selection that reaches header row 0 or header column 0 copies nothing and leaves
        ' sCopia unchanged.
        If firstCol < 1 Then
        ElseIf firstRow < 1 Then
        Else

            sCopia = ""
            ' One string per selected row. For rows 2-3 and cols 1-2 holding 5, 6 / 7, 8, sCopia
            ' becomes "5<Tab>6<Cr>7<Tab>8".
            ReDim res(lastRow - firstRow)
            Dim s As String = ""
            i = 0

            For r As Integer = firstRow To lastRow

                s = ""
                For c As Integer = firstCol To lastCol

                    s += Grid.Item(r, c) & Microsoft.VisualBasic.ControlChars.Tab

                Next
                ' Tolgo il tabulatore finale
                s = Mid(s, 1, s.Length - 1)

                res(i) = s

                i = i + 1
            Next

            ' Rows are joined with Cr alone, which is what Incolla splits on.
            sCopia = Join(res, Microsoft.VisualBasic.ControlChars.Cr)

        End If

    End Sub

    ''' <summary>
    ''' Pastes sCopia with its top-left cell at the top-left of the current selection; only the
    ''' overlap of selection and copied block is written.
    ''' </summary>
    Public Sub Incolla()
        Dim tabValori() As String

        Dim firstCol As Integer = Grid.Col
        Dim lastCol As Integer = Grid.ColSel

        Dim icol As Integer

        Dim tColPressLibre() As String

        Dim firstRow As Integer = Grid.Row
        Dim lastRow As Integer = Grid.RowSel

        Dim irow As Integer

        Dim tRowPressLibre() As String

        If (firstCol > lastCol) Then
            lastCol = Grid.Col
            firstCol = Grid.ColSel
        End If
        If (firstRow > lastRow) Then
            lastRow = Grid.Row
            firstRow = Grid.RowSel
        End If

        If firstCol < 1 Then

        ElseIf firstRow < 1 Then

        Else

            ' righe copiate
            tColPressLibre = sCopia.Split(Cr)
            ' colonne copiate
            tabValori = tColPressLibre(0).Split(Tab)

            ' CASO 1) nessuna selezione: si allarga la selezione al massimo
            If firstCol = lastCol And firstRow = lastRow Then
                ' Single-cell case: the target starts as a block running one past the copied size;
                ' the trims below bring it to the exact size. For a 2-row by 3-column clipboard
                ' pasted at (3,2), this gives rows 3-5 and cols 2-5 here, then rows 3-4 and cols
                ' 2-4.
                lastRow = firstRow + tColPressLibre.Length

                If lastRow > Grid.Rows.Count Then lastRow = Grid.Rows.Count - 1

                lastCol = firstCol + tabValori.Length


                If lastCol > Grid.Cols.Count Then lastCol = Grid.Cols.Count - 1

            End If


            ' CASO 2) selezione piu' grande dei dati copiati
            If (lastCol - firstCol > tabValori.Length - 1) Then
                ' The selection is wider than the copied data, so it is cut to the copied width; a
                ' narrower selection keeps its width and the extra copied columns are dropped.
                lastCol = firstCol + tabValori.Length - 1
                If lastCol > Grid.Cols.Count Then lastCol = Grid.Cols.Count - 1
            End If


            ' Same cut for rows: copied lines past the selection or block height are not pasted.
            If (lastRow - firstRow > tColPressLibre.Length - 1) Then
                lastRow = firstRow + tColPressLibre.Length - 1
                If lastRow > Grid.Rows.Count Then lastRow = Grid.Rows.Count - 1
            End If


            Dim iC = 0
            Dim iR = 0
            ' The map is flagged as changed before any cell is written.
            PGAS.Modificato = True
            For r As Integer = firstRow To lastRow

                ' Each target row is filled from its own copied line, in column order starting
                ' from iC = 0.
                tabValori = tColPressLibre(iR).Split(Tab)

                For c As Integer = firstCol To lastCol

                    Grid.Item(r, c) = tabValori(iC)
                    iC += 1
                Next
                iC = 0
                iR += 1
            Next

        End If
    End Sub

    ''' <summary>
    ''' Fills row riga between columns c1 and c2 by linear interpolation over the iColonne axis
    ''' values, not over column numbers. Each cell is computed from the previous one, so unequal
    ''' axis spacing is respected. An exception, such as a non-numeric cell making CInt fail, ends
    ''' the method quietly and leaves the cells already written.
    ''' </summary>
    Private Sub interpolaRiga(ByVal riga As Integer, ByVal c1 As Integer, ByVal c2 As Integer)
        Dim i As Integer
        Dim dx As Integer
        Dim ds As Double
        If c2 < 1 Then Return
        If c1 > iColonne.Length - 1 Then Return
        Try
            If c1 < 1 Then
                ' Left edge: c1 is pulled to 1. If c2 is then next to it, the first cell becomes
                ' half of c2's value; otherwise nothing is filled.
                c1 = 1
                If c1 = c2 - 1 Then
                    Grid.Item(riga, c1) = CInt(Grid.Item(riga, c2) / 2)
                End If
                Return
            End If
            If c2 > iColonne.Length - 1 Then
                ' Right edge: c2 is pulled to the last column. If it is then next to c1, that last
                ' cell becomes half of c1's value; interpolation then continues over the clamped
                ' range.
                c2 = iColonne.Length - 1
                If c2 = c1 + 1 Then
                    Grid.Item(riga, c2) = CInt(Grid.Item(riga, c1) / 2)
                End If
            End If
            ' Slope per axis unit. For axis values 4 and 8 and cell values 10 and 30, ds = 20 / 4
            ' = 5. If the axis does not increase, ds stays 0 and the middle cells copy the start
            ' value.
            dx = iColonne(c2) - iColonne(c1)
            If dx > 0 Then
                ds = CInt(Grid.Item(riga, c2)) - CInt(Grid.Item(riga, c1))
                ds /= dx
            End If

            For i = c1 + 1 To c2 - 1
                ' With axis values 4, 6, 8 the middle cell becomes CInt(10 + 5 * 2) = 20. CInt
                ' rounds halves to even, so small rounding steps can build up along long runs.
                dx = iColonne(i) - iColonne(i - 1)
                Grid.Item(riga, i) = CInt(CInt(Grid.Item(riga, i - 1)) + ds * dx).ToString
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Column counterpart of interpolaRiga over the iRighe axis. Unlike interpolaRiga, when r2 has
    ''' to be clamped to the last row it only applies the half-value rule and returns without
    ''' interpolating.
    ''' </summary>
    Private Sub interpolaColonna(ByVal colonna As Integer, ByVal r1 As Integer, ByVal r2 As Integer)
        Dim i As Integer
        Dim dx As Integer
        Dim ds As Double
        Try
            If r1 < 1 Then
                r1 = 1
                If r1 = r2 - 1 Then
                    Grid.Item(r1, colonna) = CInt(Grid.Item(r2, colonna) / 2)
                End If
                Return
            End If
            If r2 > iRighe.Length - 1 Then
                r2 = iRighe.Length - 1
                If r2 = r1 + 1 Then
                    Grid.Item(r2, colonna) = CInt(Grid.Item(r1, colonna) / 2)
                End If
                Return
            End If
            dx = iRighe(r2) - iRighe(r1)
            If dx > 0 Then
                ds = CInt(Grid.Item(r2, colonna)) - CInt(Grid.Item(r1, colonna))
                ds /= dx
            End If

            For i = r1 + 1 To r2 - 1
                ' Each cell steps from the cell above by ds times the row-axis gap, as in
                ' interpolaRiga.
                dx = iRighe(i) - iRighe(i - 1)
                Grid.Item(i, colonna) = CInt(CInt(Grid.Item(i - 1, colonna)) + ds * dx).ToString
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the rectangle from its four corner cells: both edge columns first, then every row
    ''' between those columns, so each row finds its end values already set. If the corners come
    ''' reversed, they are replaced with the grid's current selection rather than swapped.
    ''' </summary>
    Public Sub Interpola(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
        If (c1 > c2) Then
            c2 = Grid.Col
            c1 = Grid.ColSel
        End If
        If (r1 > r2) Then
            r2 = Grid.Row
            r1 = Grid.RowSel
        End If

        If c1 < 1 Then

        ElseIf r1 < 1 Then

        Else
            PGAS.Modificato = True
            interpolaColonna(c1, r1, r2)
            interpolaColonna(c2, r1, r2)

            ' Rows include r1 and r2, whose ends are the original corners and whose middles are
            ' overwritten too.
            For i As Integer = r1 To r2
                interpolaRiga(i, c1, c2)
            Next
        End If
    End Sub

    Private Sub grid_RowColChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.RowColChange
        ' Cursor moves, selection changes and mouse releases all repaint through GestoreRowCol.
        GestoreRowCol()
    End Sub
    Private Sub grid_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.SelChange
        GestoreRowCol()
    End Sub
    Private Sub grid_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseUp
        GestoreRowCol()
    End Sub
    ''' <summary>
    ''' Paints the selection as a crosshair band: every cell is reset to white "Normal", then every
    ''' full column and every full row that meets the selection turns silver "ColSel". Nothing is
    ''' painted while CaricaGrid is set. It also raises FrmMain.ChangeRowCol, so the next multi-cell
    ''' keystroke in grid_KeyPress starts a new value.
    ''' </summary>
    Public Sub GestoreRowCol()
        Dim firstCol As Integer
        Dim SelCol As Integer
        Dim firstRow As Integer
        Dim SelRow As Integer
        Dim CellStyle As CellStyle
        Dim CellStyleSel As CellStyle
        If CaricaGrid Then
        Else
            FrmMain.ChangeRowCol = True
            ' Azzera
            CellStyle = Grid.Styles.Add("Normal")
            ' Styles.Add is called on every repaint and its BackColor is set again, so the named
            ' styles exist before the loops and before VisRowCol looks them up by name.
            CellStyle.BackColor = Color.White
            For i As Integer = 1 To Grid.Rows.Count - 1
                For j As Integer = 1 To Grid.Cols.Count - 1
                    Grid.SetCellStyle(i, j, Grid.Styles("Normal"))
                Next
            Next
            firstCol = Grid.Col
            SelCol = Grid.ColSel
            firstRow = Grid.Row
            SelRow = Grid.RowSel

            ' Calcolo maggiore e minore
            If (firstCol > SelCol) Then
                SelCol = Grid.Col
                firstCol = Grid.ColSel
            End If
            If (firstRow > SelRow) Then
                SelRow = Grid.Row
                firstRow = Grid.RowSel
            End If
            ' If the selection touches a header the grid stays all "Normal", with no band.
            If firstCol < 1 Then
                Exit Sub
            ElseIf firstRow < 1 Then
                Exit Sub
            End If

            CellStyleSel = Grid.Styles.Add("ColSel")
            CellStyleSel.BackColor = Color.Silver
            For c As Integer = firstCol To SelCol
                For i As Integer = 1 To Grid.Rows.Count - 1
                    Grid.SetCellStyle(i, c, Grid.Styles("ColSel"))
                Next
            Next
            For i As Integer = firstRow To SelRow
                For t As Integer = 1 To Grid.Cols.Count - 1
                    Grid.SetCellStyle(i, t, Grid.Styles("ColSel"))
                Next
            Next
        End If

    End Sub

    ' Mette vincoli per la cella della mappa
    Public Function TastiAmmessi(ByVal ch As Char) As Boolean
        ' Key filter shared by the cell editor and the multi-cell typing. Allowed keys are digits
        ' (until the editor holds three digits), "-" only as the first character of the editor,
        ' backspace (8) and Enter (13); everything else, including "-" after a digit, returns
        ' False.
        If OpenGrid = False Then
            Return False
        ElseIf Grid.Row = 0 Then
            Return False
        ElseIf Grid.Col = 0 Then
            Return False
        ElseIf (ch >= "0" And ch <= "9") Then
            ' Controllo la lunghezza dell'input
            If Not IsNothing(Grid.Editor) Then
                ' Digits are counted without the sign, so "-12" still accepts one more digit and
                ' "-123" accepts none.
                If Grid.Editor.Text.Replace("-", "").Length = maxlengthGrid Then Return False
            End If
            Return True
        ElseIf ch = "-" Then
            ' With no editor open, "-" passes so grid_KeyPress can start a negative value in a
            ' multi-cell selection.
            If IsNothing(Grid.Editor) Then Return True
            If Grid.Editor.Text = "" Then Return True
        ElseIf Asc(ch) = 8 Then
            Return True
        ElseIf Asc(ch) = 13 Then
            Return True

        End If
        Return False

    End Function
    Private Sub grid_KeyPressEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs) Handles Grid.KeyPressEdit
        ' Runs while the grid's own editor is open; rejected keys are swallowed, accepted ones
        ' mark the map as changed.
        If Not TastiAmmessi(e.KeyChar) Then
            e.Handled = True
            Exit Sub
        End If
        PGAS.Modificato = True
    End Sub
    Private Sub grid_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grid.KeyPress

        ' Keys typed with no editor open. A single-cell selection falls through to the grid's
        ' default handling; only a multi-cell selection is handled below.
        If Not TastiAmmessi(e.KeyChar) Then
            e.Handled = True
            Exit Sub
        End If
        Dim cntChar As Integer = 0
        Dim firstCol As Integer
        Dim SelCol As Integer
        Dim firstRow As Integer
        Dim SelRow As Integer
        Dim currstr As String
        Dim keyStr As String
        Dim newval As Integer


        ' Typing into a multi-cell selection builds one value from the top-left cell's text plus
        ' the key and writes it into every selected cell. For a 2x2 selection just made, "1" then
        ' "2" writes 1 and then 12 into all four cells.
        If Grid.Row <> Grid.RowSel Or Grid.Col <> Grid.ColSel Then
            firstCol = Grid.Col
            SelCol = Grid.ColSel
            firstRow = Grid.Row
            SelRow = Grid.RowSel

            ' Calcolo maggiore e minore
            If (firstCol > SelCol) Then
                SelCol = Grid.Col
                firstCol = Grid.ColSel
            End If
            If (firstRow > SelRow) Then
                SelRow = Grid.Row
                firstRow = Grid.RowSel
            End If

            currstr = CStr(Grid.Item(firstRow, firstCol))
            keyStr = CStr(e.KeyChar)
            ' After the selection or cursor has moved, or after F11/F12, the old cell text is
            ' dropped so the first key starts a fresh number.
            If FrmMain.ChangeRowCol Then
                currstr = ""
                FrmMain.ChangeRowCol = False
                SegnoMeno = False
            End If
            'gestore tasto escape
            If Asc(e.KeyChar) = 27 Then
                currstr = ""
                keyStr = ""
                SegnoMeno = False
            End If
            If e.KeyChar = "+" Then
                currstr = ""
                keyStr = ""
                SegnoMeno = False
            End If
            ' Aggiorno Stringa
            If Asc(e.KeyChar) = 8 And currstr <> "" Then
                ' Backspace removes the last character of the current text and adds no key, so 125
                ' becomes 12 in every selected cell.
                currstr = Mid(currstr, 1, currstr.Length - 1)
                keyStr = ""
            ElseIf e.KeyChar = "-" And currstr <> "" Then
                keyStr = ""
                SegnoMeno = False
            ElseIf e.KeyChar = "-" And currstr = "" Then
                ' "-" into an empty buffer writes 0 for now and arms SegnoMeno; a "-" after digits
                ' is ignored.
                keyStr = "0"
                SegnoMeno = True
            ElseIf e.KeyChar = Chr(13) Then

                ' Enter in a multi-cell selection sends the whole map through btInvia_Click and
                ' stops, without changing any cell.
                Me.Cursor = Cursors.WaitCursor
                keyStr = ""
                firstCol = Grid.Col
                SelCol = Grid.ColSel
                firstRow = Grid.Row
                SelRow = Grid.RowSel

                ' Calcolo maggiore e minore
                If (firstCol > SelCol) Then
                    SelCol = Grid.Col
                    firstCol = Grid.ColSel
                End If
                If (firstRow > SelRow) Then
                    SelRow = Grid.Row
                    firstRow = Grid.RowSel
                End If

                btInvia_Click(Nothing, Nothing)
                Me.Cursor = Cursors.Default
                Exit Sub
            ElseIf (SegnoMeno) And e.KeyChar >= "1" And e.KeyChar <= "9" Then
                currstr = "-"
                SegnoMeno = False
            End If

            ' Controllo la lunghezza dell'input
            If currstr.Replace("-", "").Length = maxlengthGrid Then
                ' A buffer already holding three digits takes no more, so 250 followed by another
                ' digit leaves the cells unchanged.
                e.Handled = True
                Exit Sub
            End If

            If keyStr <> "" Then
                If Asc(keyStr) = 8 Then
                    keyStr = ""
                End If
            End If

            ' A buffer that does not parse, such as a lone "-", is written as 0.
            For c As Integer = firstCol To SelCol

                For i As Integer = firstRow To SelRow
                    Try
                        newval = CInt(currstr + keyStr)
                        PGAS.Mappa.Modificato = True
                    Catch ex As Exception
                        newval = 0
                    End Try

                    ' Values outside minValue..maxValue are skipped, so typing 3 after 12 (giving
                    ' 123) still writes, while 9 after 99 (giving 999) is refused by the length
                    ' check first.
                    If newval >= minValue _
                    And newval <= maxValue _
                    Then
                        Grid.Item(i, c) = newval.ToString
                        cntChar = cntChar + 1
                    End If
                Next
            Next
            If cntChar > 0 Then
                PGAS.Mappa.Modificato = True
            End If

            ' The keystroke is consumed so the grid does not also open its editor with it.
            e.Handled = True
        End If
    End Sub
    Private Sub grid_ValidateEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles Grid.ValidateEdit
        Dim newValue As Integer
        If OpenGrid = False Then Exit Sub
        Try
            ' An empty or sign-only entry is refused with a message showing the column. The Parse
            ' below then throws, the Catch swallows it, and e.Cancel stays set.
            If Grid.Editor.Text = "" Or Grid.Editor.Text = "-" Then
                MessageBox.Show(CText("Valore non valido") & " " & Grid.Col, CText("ATTENZIONE"))
                e.Cancel = True
            End If
            newValue = Integer.Parse(Grid.Editor.Text)
            ' Parsed values outside the range cancel the edit so the cell keeps its previous
            ' value; text that does not parse is not refused here.
            If (newValue >= minValue And newValue <= maxValue) Then
            Else
                MessageBox.Show(CText("Inserire un valore compreso tra") + " (" + minValue.ToString + " e " + maxValue.ToString + ")", CText("ATTENZIONE"))
                e.Cancel = True
            End If

        Catch ex As Exception
        End Try


    End Sub
    Sub AumentaVal()
        ' Adds 1 to every selected cell, treating an empty cell as 0; a cell already at maxValue
        ' is left as is. It runs on F12 in the grid and on the wheel when the map tab is active.
        If OpenGrid = False Then Exit Sub
        Dim newValue As String
        Dim newIntVal As Integer
        ' Raising ChangeRowCol means typing right after a step starts a new number instead of
        ' appending to the stepped value.
        FrmMain.ChangeRowCol = True

        Dim firstCol As Integer = Grid.Col
        Dim lastCol As Integer = Grid.ColSel

        Dim firstRow As Integer = Grid.Row
        Dim lastRow As Integer = Grid.RowSel

        If (firstCol > lastCol) Then
            lastCol = Grid.Col
            firstCol = Grid.ColSel
        End If
        If (firstRow > lastRow) Then
            lastRow = Grid.Row
            firstRow = Grid.RowSel
        End If


        For c As Integer = firstCol To lastCol
            For r As Integer = firstRow To lastRow

                newValue = CStr(Grid.Item(r, c))
                If newValue = "" Then
                    newValue = "0"
                End If

                newIntVal = CInt(newValue) + 1
                'Se il nuovo valore supera i limiti assegnati la cella non viene modificata
                If newIntVal <= maxValue Then
                    Grid.Item(r, c) = newIntVal
                End If
            Next
        Next
        PGAS.Mappa.Modificato = True
    End Sub
    Sub DiminuisciVal()
        ' Mirror of AumentaVal: subtracts 1 and leaves cells already at minValue. It runs on F11
        ' and on the other wheel direction.
        If OpenGrid = False Then Exit Sub
        Dim newValue As String
        Dim newIntVal As Integer
        FrmMain.ChangeRowCol = True

        Dim firstCol As Integer = Grid.Col
        Dim lastCol As Integer = Grid.ColSel

        Dim firstRow As Integer = Grid.Row
        Dim lastRow As Integer = Grid.RowSel

        If (firstCol > lastCol) Then
            lastCol = Grid.Col
            firstCol = Grid.ColSel
        End If
        If (firstRow > lastRow) Then
            lastRow = Grid.Row
            firstRow = Grid.RowSel
        End If

        For c As Integer = firstCol To lastCol
            For r As Integer = firstRow To lastRow
                newValue = CStr(Grid.Item(r, c))
                If newValue = "" Then
                    newValue = "0"
                End If

                newIntVal = CInt(newValue) - 1
                'Se il nuovo valore supera i limiti assegnati la cella non viene modificata
                If newIntVal >= minValue Then
                    Grid.Item(r, c) = newIntVal
                End If
            Next
        Next
        PGAS.Mappa.Modificato = True
    End Sub

    Private Sub grid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.ShiftKey Then
            ' Shift starts a ten-call countdown in AggiornaDati, during which LblCorr shows
            ' stCorrCalibr.
            premutoShift = 10
        End If

        If e.KeyCode = Keys.F12 Then
            AumentaVal()
        End If

        If e.KeyCode = Keys.F11 Then
            DiminuisciVal()
        End If

    End Sub


    Private Sub FrmMappa_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped so no more Elapsed events try to invoke onto the closing form.
        aTimer.Enabled = False
    End Sub

    Private Sub FrmMappa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        flagResized = False
    End Sub
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Grid.Cols.Count = iColonne.Length
        ' Row 0 and column 0 are headers, so data cells 1..Length-1 share their index with the
        ' matching iRighe and iColonne entries that VisRowCol, CalcRow and the interpolation
        ' helpers use.
        Grid.Rows.Count = iRighe.Length

        ' Fifteen sliders, one per TextBox1..TextBox15; TextBox1_TextChanged clamps typed values
        ' to the slider's Minimum and Maximum.
        multislide = New CMultiSlider(PictureBox1, 15, -80, 80)
        _isMouseWheel = True
        multislide.ShowValues()
        _isMouseWheel = False
        _isEnterKey = False


        ' Created disabled and enabled only in FrmMappa_Shown, once the form has a window handle
        ' for VisRowCol's Invoke.
        AddHandler aTimer.Elapsed, AddressOf OnTimedEvent
        aTimer.Interval = 200
        aTimer.Enabled = False

        CntMod = 0
        FlagMod = False
        DateMod = Now

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rndNum As New Random()
        For c As Integer = 1 To Grid.Cols.Count - 1
            For r As Integer = 1 To Grid.Rows.Count - 1
                ' Fills every data cell with a random whole number from 0 to 199.
                Grid.Item(r, c) = rndNum.Next(200).ToString
            Next
        Next
    End Sub
    ''' <summary>
    ''' Public refresh step with no loop of its own; each call advances the progress and retry logic
    ''' by one step.
    ''' </summary>
    Public Sub AggiornaDati()

        If FrmMain.FlagCaricaMappa = True Then
            BtnLeggiMappa_Click(Nothing, Nothing)
            FrmMain.FlagCaricaMappa = False
        End If
        ' While a send is pending, each call counts up; on the 31st call the map is sent again,
        ' and since btInvia_Click resets the count, further retries come every 31 calls.
        If FrmMain.elios.AttesaMappa Then
            numTentativi = numTentativi + 1
            LblIstantanea.ForeColor = Color.Red
            LblIstantanea.Text = CText("Invio Mappa in corso ...")
            LblIstantanea.Refresh()
            If numTentativi > 30 Then
                btInvia_Click(Nothing, Nothing)
            End If

        ElseIf FrmMain.elios.AttesaMappaRead = True Then    ' Attesa mappa read

            ' The same retry rule applies to a pending read, which is repeated through
            ' BtnLeggiMappa_Click.
            numTentativi = numTentativi + 1
            LblIstantanea.ForeColor = Color.Red
            LblIstantanea.Text = CText("Lettura Mappa in corso...")
            LblIstantanea.Refresh()
            If numTentativi > 30 Then
                BtnLeggiMappa_Click(Nothing, Nothing)
            End If
        Else

            LblIstantanea.ForeColor = Color.Black
            LblIstantanea.Text = CText("Correzione Istantanea")
            LblIstantanea.Refresh()
        End If
        ' Carica Mappa da controllo read
        If FrmMain.elios.AttesaMappaLoaded Then
            VisualizzaDati()
            FrmMain.elios.AttesaMappaLoaded = False
        End If

        If flagResized = True Then
            ' Applied here, not in Grid_Resize, so the header column width is set after the grid
            ' has finished resizing.
            Me.Grid.Cols(0).Width = 30
            flagResized = False
        End If


        If premutoShift > 0 Then
            premutoShift = premutoShift - 1
            LblCorr.Text = FrmMain.elios.stCorrCalibr
        Else
            LblCorr.Text = FrmMain.elios.Iniettori(0).Correzione.ToString
        End If

    End Sub

    Private Sub SelezionaTuttoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelezionaTuttoToolStripMenuItem.Click
        ' The context menu reuses the main form's Select All, Copy, Paste and Interpolation
        ' handlers.
        FrmMain.MenuSelectAll_Click(sender, e)
    End Sub

    Private Sub CpiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CpiaToolStripMenuItem.Click
        FrmMain.MenuCopia_Click(sender, e)
    End Sub

    Private Sub IncollaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncollaToolStripMenuItem.Click
        FrmMain.MenuIncolla_Click(sender, e)
    End Sub


    Private Sub InterpolazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InterpolazioneToolStripMenuItem.Click
        FrmMain.MenuInert_Click(sender, e)

    End Sub

    Private Sub TrackTemp1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    ''' <summary>
    ''' Reads a text file of two-character hex pairs, column by column: 20 columns of 15 pairs each,
    ''' 600 characters. Each pair is treated as a signed byte ("FF" gives 255 - 256 = -1), and only
    ''' rows 1-9 reach the grid.
    ''' </summary>
    Private Sub LeggiMappaOld(ByVal FileName As String)
        Dim controlli() As Control
        Dim myTextbox As TextBox


        Dim MappaString As String = My.Computer.FileSystem.ReadAllText(FileName)
        Dim r As Integer
        Dim c As Integer
        Dim i As Integer
        Dim cifra As String
        Dim valore As Integer
        i = 1
        For c = 1 To 20

            For r = 1 To 15

                cifra = Mid(MappaString, i, 2)
                i += 2
                valore = CInt("&h" + cifra)
                If valore > 127 Then
                    valore = valore - 256
                End If
                If r < 10 Then
                    Grid.Item(r, c) = valore
                End If
            Next
        Next


    End Sub
    Private Sub BtnLeggiMappa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLeggiMappa.Click
        ' Reset so the retry counter in AggiornaDati starts again for this read.
        numTentativi = 0
        'Se la versione è più recente della 1.1.4 uso il metodo compresso
        If CommonLib.VersCompare(FrmMain.elios.VersFirmware, "1.1.4", False) > 0 Then
            LeggiMappaCompress()
            Exit Sub
        Else
            LeggiMappa()
        End If

    End Sub

    Private Sub LeggiMappa()
        ' AttesaMappaRead is raised before the request so AggiornaDati shows progress and can
        ' retry. The polling timer is stopped and 500 ms pass before the request, and the timer
        ' restarts afterwards. The reply is loaded later, when AggiornaDati sees
        ' AttesaMappaLoaded.
        FrmMain.elios.AttesaMappaRead = True
        LblIstantanea.ForeColor = Color.Red
        LblIstantanea.Text = Librearia.CText("Lettura Mappa in corso...")
        LblIstantanea.Refresh()
        FrmMain.elios.StopTimer()
        System.Threading.Thread.Sleep(500)
        FrmMain.elios.LeggiMappa(Grid)
        FrmMain.elios.StarTimer()
    End Sub

    Private Sub LeggiMappaCompress()
        ' Same sequence as LeggiMappa, using the compressed read.
        FrmMain.elios.AttesaMappaRead = True
        LblIstantanea.ForeColor = Color.Red
        LblIstantanea.Text = Librearia.CText("Lettura Mappa in corso...")
        LblIstantanea.Refresh()
        FrmMain.elios.StopTimer()
        System.Threading.Thread.Sleep(500)
        FrmMain.elios.LeggiMappaCompress(Grid)
        FrmMain.elios.StarTimer()
    End Sub

    ' lettura mappa con attesa della risposta
    Private Sub LeggiMappaOld()
        ' Blocking read: it clears AttesaMappaLoaded, then pumps messages for up to 20 x 150 ms =
        ' 3 s waiting for it, and loads the grid only if the reply arrived in time.
        Dim cnt As Integer
        Me.Cursor = Cursors.WaitCursor
        cnt = 0
        FrmMain.elios.StopTimer()

        System.Threading.Thread.Sleep(500)

        FrmMain.elios.AttesaMappaRead = True
        FrmMain.elios.LeggiMappa(Grid)


        FrmMain.elios.AttesaMappaLoaded = False

        cnt = 0
        Do While FrmMain.elios.AttesaMappaLoaded = False And cnt < 20
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(150)
            cnt += 1
        Loop

        If FrmMain.elios.AttesaMappaLoaded = True Then
            VisualizzaDati() ' caricamento in griglia
        End If

        FrmMain.elios.StarTimer()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' invia mappa compressa
    ''' </summary>
    ''' <remarks></remarks>
    Function InviaMappaCompress() As Boolean
        ' The result stays False. Completion is tracked through elios.AttesaMappa, raised here and
        ' polled by AggiornaDati, which resends after 30 unanswered calls.
        InviaMappaCompress = False
        FrmMain.elios.AttesaMappa = True
        FrmMain.elios.StopTimer()

        System.Threading.Thread.Sleep(500)

        'invia la mappa
        FrmMain.elios.InviaMappaCompress(Grid)


        FrmMain.elios.StarTimer()

    End Function

    ''' <summary>
    ''' invia mappa
    ''' </summary>
    ''' <remarks></remarks>
    Function InviaMappa() As Boolean
        ' Plain-format counterpart of InviaMappaCompress with the same flag, pause and timer
        ' sequence; the result also stays False.
        InviaMappa = False
        FrmMain.elios.AttesaMappa = True
        FrmMain.elios.StopTimer()

        System.Threading.Thread.Sleep(500)

        'invia la mappa
        FrmMain.elios.InviaMappa(Grid)


        FrmMain.elios.StarTimer()

    End Function

    ''' <summary>
    ''' invia mappa con progress bar
    ''' </summary>
    ''' <remarks></remarks>
    Function InviaMappaold() As Boolean
        ' Blocking send with a progress form: it waits up to 50 x 100 ms = 5 s for AttesaMappa to
        ' clear and returns True only if it did, after reporting success or failure.
        InviaMappaold = True
        Dim strInfo As String
        Dim cnt As Integer
        cnt = 0
        Me.Cursor = Cursors.WaitCursor
        FrmMain.elios.StopTimer()

        System.Threading.Thread.Sleep(500)

        'imposto la stringa informazioni
        strInfo = CText("Invio Mappa in corso ...")
        'carica gli elementi della progress bar
        FrmProgress.Barra.Maximum = 50
        FrmProgress.Barra.Minimum = 0
        FrmProgress.Barra.Value = 1
        FrmProgress.LblInfo.Text = strInfo

        'mostra il form con la progress bar
        FrmProgress.Show()
        FrmProgress.Refresh()

        FrmMain.elios.AttesaMappa = True

        'invia la mappa
        FrmMain.elios.InviaMappa(Grid)

        'aspetta e incrementa la progress bar
        For i As Integer = 1 To FrmProgress.Barra.Maximum

            FrmProgress.Barra.Value = i

            If Not FrmMain.elios.AttesaMappa Then Exit For

            System.Threading.Thread.Sleep(100)
        Next

        FrmProgress.Barra.Value = FrmProgress.Barra.Maximum

        FrmProgress.Hide()

        FrmMain.elios.StarTimer()
        'Se la centralina ha risposto
        If Not FrmMain.elios.AttesaMappa Then
            MsgBox(CText("Invio mappa avvenuto con successo"), MsgBoxStyle.Information)
        Else
            MsgBox(CText("Invio Mappa fallito. Riprovare."), MsgBoxStyle.Exclamation)
            InviaMappaold = False
        End If
        Me.Cursor = Cursors.Default
        Return InviaMappaold
    End Function

    Private Sub btInvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInvia.Click

        ' Space on the focused button also clicks it; FrmMappa_KeyDown flags that case so this
        ' click sends nothing.
        If _isEnterKey = True Then
            _isEnterKey = False
            Exit Sub
        End If

        numTentativi = 0

        Dim vCol As Integer
        Dim valore As String
        Dim intVal1 As Integer
        Dim intVal2 As Integer
        Dim TextBoxobj As Control
        Dim myTB As TextBox

        Dim val As String
        Dim numRow As Integer = Grid.Rows.Count

        Dim cntRow As Integer = 0

        ' All fifteen boxes are looked up by name in TextBox1's container, so they must share that
        ' parent.
        TextBoxobj = Me.TextBox1.Parent
        'ricalcolo della mappa semplice: primi 5 punti
        For col As Integer = 1 To 5
            val = "TextBox" + CStr(col)
            myTB = TextBoxobj.Controls.Item(val)
            valore = myTB.Text
            If myTB.Text.Trim.Length = 0 Or myTB.Text.Trim = "-" Then valore = "0"
            ' Box n goes to even index 2n. An empty box or a lone "-" counts as 0.
            vCol = 2 * col

            ' Each box has to hold an integer, be empty or hold a lone '-'; those were turned into 0 above.
            PGAS.MappaSemplice(vCol) = Integer.Parse(valore)

            ' The odd index before it gets the midpoint with the previous even entry (0 before the
            ' first). For TextBox1 = 10 and TextBox2 = 20: (2) = 10, (1) = 5, (4) = 20, (3) = 15.
            ' The implicit conversion rounds halves to even, so TextBox1 = 5 gives (1) = 2.
            intVal1 = IIf(col = 1, 0, PGAS.MappaSemplice(vCol - 2))
            intVal2 = ((PGAS.MappaSemplice(vCol) - intVal1) / 2 + intVal1)

            PGAS.MappaSemplice(vCol - 1) = intVal2
        Next

        '----------------- ultimi 10 punti 
        For col As Integer = 6 To 15
            val = "TextBox" + CStr(col)
            myTB = TextBoxobj.Controls.Item(val)
            valore = myTB.Text
            If myTB.Text.Trim.Length = 0 Or myTB.Text.Trim = "-" Then valore = "0"
            ' Boxes 6-15 go straight to indices 11-20, the layout VisualizzaDati reads back.
            PGAS.MappaSemplice(col + 5) = Integer.Parse(valore)
        Next

        If CommonLib.VersCompare(FrmMain.elios.VersFirmware, "1.1.4", False) <= 0 Then
            InviaMappa()
        Else
            InviaMappaCompress()
        End If

    End Sub

    Sub VisRowCol(ByVal vRpm As Double, ByVal vTps As Double)
        Dim row As Integer
        Dim col As Integer
        Dim intBLank As Integer
        ' Called from the timer thread; the call re-enters itself on the UI thread through Invoke.
        ' Any failure, such as the form being disposed, is swallowed.
        If Label1.InvokeRequired Then
            Try
                Me.Invoke(New VisRowColDelegate(AddressOf VisRowCol), New Object() {vRpm, vTps})
            Catch ex As Exception
            End Try
        Else

            Try

                ' Auto-send: once DateMod is more than one second old, each tick adds to CntMod
                ' and the second one sends through btInvia_Click. With 200 ms ticks a send follows
                ' roughly two seconds after the last box edit, and any new edit restarts the
                ' count.
                If FlagMod = True Then
                    If DateDiff(DateInterval.Second, DateMod, Now) > 1 Then
                        CntMod += 1
                        If CntMod = 2 Then
                            btInvia_Click(Nothing, Nothing)
                            FlagMod = False
                            CntMod = 0
                        End If

                    End If
                End If


                ' Nearest axis index: take the first entry at or above the value, then keep it if
                ' it matches or is closer than the entry before, else step back one. With axis
                ' values 6 and 10 at indices 3 and 4, a value of 7 maps to index 3 and a value of
                ' 9 maps to index 4.
                col = CInt(vTps)
                For i As Integer = 1 To iColonne.Length - 1
                    If iColonne(i) >= col Then
                        If iColonne(i) = col Then
                            'siamo sul diagramma
                            intBLank = i
                        ElseIf (iColonne(i) - col) < (col - iColonne(i - 1)) Then
                            ' ci arriviamo
                            intBLank = i
                        Else
                            ' ci siamo gia' passati
                            intBLank = i - 1
                        End If
                        Exit For
                    End If
                Next
                ' A value above every axis entry finds no match and leaves the index at 0, which
                ' makes the method return below without painting.
                col = intBLank

                intBLank = 0
                row = CInt(vRpm)
                For i As Integer = 1 To iRighe.Length - 1
                    If iRighe(i) >= row Then
                        If iRighe(i) = row Then
                            'siamo sul diagramma
                            intBLank = i
                        ElseIf (iRighe(i) - row) < (row - iRighe(i - 1)) Then
                            ' ci arriviamo
                            intBLank = i
                        Else
                            ' ci siamo gia' passati
                            intBLank = i - 1
                        End If
                        Exit For
                    End If
                Next
                row = intBLank

                If col = 0 Then Return
                If row = 0 Then Return

                Dim firstCol As Integer = Grid.Col
                Dim lastCol As Integer = Grid.ColSel

                Dim firstRow As Integer = Grid.Row
                Dim lastRow As Integer = Grid.RowSel
                Dim contaCelle As Integer
                If firstCol > lastCol Then
                    lastCol = Grid.Col
                    firstCol = Grid.ColSel
                End If
                If firstRow > lastRow Then
                    lastRow = Grid.Row
                    firstRow = Grid.RowSel
                End If

                ' The previous cell's style is restored from its place in the selection band:
                ' outside both band directions it goes to "Normal", inside one of them to
                ' "ColSel", and inside both to "Focus".
                contaCelle = 0
                If lastCol >= oldCol And firstCol <= oldCol Then contaCelle += 1
                If lastRow >= oldRow And firstRow <= oldRow Then contaCelle += 1

                If contaCelle = 0 Then
                    Grid.SetCellStyle(oldRow, oldCol, Grid.Styles("Normal"))
                ElseIf contaCelle = 1 Then
                    Grid.SetCellStyle(oldRow, oldCol, Grid.Styles("ColSel"))
                ElseIf contaCelle = 2 Then
                    If oldRow > 0 And oldCol > 0 Then
                        Grid.SetCellStyle(oldRow, oldCol, Grid.Styles("Focus"))
                    End If
                End If


                'visualizzazione indicatore lungo lo slider della posizione in cui si trova il motore
                intBLank = 0
                ' Slider marker: values up to 3 pick label 1, then every further 2 units picks the
                ' next label, up to label 15 for 29.1 and above. For example, 8 picks index 3
                ' (Label4). Values in the gaps, such as 3.05, fall to index 0; the timer passes
                ' whole numbers, which never land in a gap.
                If vTps <= 3 Then
                    intBLank = 0
                ElseIf vTps >= 3.1 And vTps <= 5 Then
                    intBLank = 1
                ElseIf vTps >= 5.1 And vTps <= 7 Then
                    intBLank = 2

                ElseIf vTps >= 7.1 And vTps <= 9 Then
                    intBLank = 3

                ElseIf vTps >= 9.1 And vTps <= 11 Then
                    intBLank = 4

                ElseIf vTps >= 11.1 And vTps <= 13 Then
                    intBLank = 5

                ElseIf vTps >= 13.1 And vTps <= 15 Then
                    intBLank = 6

                ElseIf vTps >= 15.1 And vTps <= 17 Then
                    intBLank = 7

                ElseIf vTps >= 17.1 And vTps <= 19 Then
                    intBLank = 8

                ElseIf vTps >= 19.1 And vTps <= 21 Then
                    intBLank = 9

                ElseIf vTps >= 21.1 And vTps <= 23 Then
                    intBLank = 10

                ElseIf vTps >= 23.1 And vTps <= 25 Then
                    intBLank = 11

                ElseIf vTps >= 25.1 And vTps <= 27 Then
                    intBLank = 12

                ElseIf vTps >= 27.1 And vTps <= 29 Then
                    intBLank = 13

                ElseIf vTps >= 29.1 Then
                    intBLank = 14

                End If

                'reset della posizione precedente
                Dim tLab As Label
                Dim tContr As Control
                Dim bbb As String
                ' The labels are found by name in Label1's container: the old one becomes
                ' transparent and the new one red.
                tContr = Label1.Parent
                bbb = "Label" + (CStr(oldColSlider + 1))

                tLab = tContr.Controls.Item(bbb)

                tLab.BackColor = System.Drawing.Color.Transparent
                tLab.Refresh()

                bbb = "Label" + (CStr(intBLank + 1))
                tLab = tContr.Controls.Item(bbb)
                oldColSlider = intBLank
                tLab.BackColor = System.Drawing.Color.Red
                tLab.Refresh()

                ' The live cell gets the "Connesso" style and is remembered so the next tick can
                ' restore it.
                Grid.SetCellStyle(row, col, Grid.Styles("Connesso"))


                oldCol = col
                oldRow = row


            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Applies VisRowCol's nearest-index rule to the row axis; it returns 0 when the value is above
    ''' every axis entry.
    ''' </summary>
    Function CalcRow(ByVal vRpm As Double) As Integer
        Dim introw As Integer
        Dim row As Integer
        Dim data1 As Integer
        Dim data2 As Integer

        introw = 0
        row = CInt(vRpm)
        For i As Integer = 1 To iRighe.Length - 1
            If iRighe(i) >= row Then
                If iRighe(i) = row Then
                    'siamo sul diagramma
                    introw = i
                ElseIf (iRighe(i) - row) < (row - iRighe(i - 1)) Then
                    ' ci arriviamo
                    introw = i
                Else
                    ' ci siamo gia' passati
                    introw = i - 1
                End If
                Exit For
            End If
        Next
        Return introw
    End Function
    ''' <summary>
    ''' Applies the same nearest-index rule to the column axis.
    ''' </summary>
    Function CalcCol(ByVal vTinj As Double) As Integer
        Dim intcol As Integer
        Dim col As Integer
        Dim data1 As Integer
        Dim data2 As Integer
        intcol = 0
        col = CInt(vTinj)

        For i As Integer = 1 To iColonne.Length - 1
            If iColonne(i) >= col Then
                If iColonne(i) = col Then
                    'siamo sul diagramma
                    intcol = i
                ElseIf (iColonne(i) - col) < (col - iColonne(i - 1)) Then
                    ' ci arriviamo
                    intcol = i
                Else
                    ' ci siamo gia' passati
                    intcol = i - 1
                End If
                Exit For
            End If
        Next
        Return intcol
    End Function

    ''' <summary>
    ''' Adds valore to the map cell nearest the given point, then re-interpolates the cells up to
    ''' two steps away in each direction so the change tapers off. The result is stored into
    ''' PGAS.Mappa and highlighted.
    ''' </summary>
    Sub SelectAreaMappa(ByVal vRpm As Double, ByVal vTps As Double, ByVal valore As Integer)
        Dim col As Integer
        Dim row As Integer
        Dim intBLank As Integer
        Dim data1 As Integer
        Dim data2 As Integer

        col = CInt(vTps)
        For i As Integer = 1 To iColonne.Length - 1
            If iColonne(i) >= col Then
                If iColonne(i) = col Then
                    'siamo sul diagramma
                    intBLank = i
                ElseIf (iColonne(i) - col) < (col - iColonne(i - 1)) Then
                    ' ci arriviamo
                    intBLank = i
                Else
                    ' ci siamo gia' passati
                    intBLank = i - 1
                End If
                Exit For
            End If
        Next
        col = intBLank

        intBLank = 0
        row = CInt(vRpm)
        For i As Integer = 1 To iRighe.Length - 1
            If iRighe(i) >= row Then
                If iRighe(i) = row Then
                    'siamo sul diagramma
                    intBLank = i
                ElseIf (iRighe(i) - row) < (row - iRighe(i - 1)) Then
                    ' ci arriviamo
                    intBLank = i
                Else
                    ' ci siamo gia' passati
                    intBLank = i - 1
                End If
                Exit For
            End If
        Next
        row = intBLank

        If col = 0 Then Return
        If row = 0 Then Return

        ' The cell is changed in place; a point beyond the axes returns above without changing
        ' anything.
        data1 = Grid.Item(row, col)
        'Modifica del valore nella cella
        data1 = data1 + valore
        Grid.Item(row, col) = data1
        ' Near an edge the helpers clamp their indices; when only one cell lies between, that cell
        ' gets half of the other end. For example, at row 2 the cell in row 1 becomes half of row
        ' 2.
        interpolaColonna(col, row - 2, row)
        interpolaColonna(col, row, row + 2)

        interpolaRiga(row, col, col + 2)
        interpolaRiga(row, col - 2, col)

        ' The neighbouring columns are re-interpolated only vertically, so corner cells follow the
        ' row above or below, not the centre row.
        interpolaColonna(col - 1, row - 2, row)
        interpolaColonna(col + 1, row - 2, row)

        interpolaColonna(col - 1, row, row + 2)
        interpolaColonna(col + 1, row, row + 2)

        ' Saved straight away, so a send after this (as BtnAdatta_Click does) carries the change.
        MemorizzaDati() ' metto tutto nella struttura dati della mappa
        RowSelStart = row
        RowSelEnd = row
        ColSelStart = col
        ColSelEnd = col

        ' The centre cell is styled "Modificato" and its up to eight in-grid neighbours
        ' "Modificato2"; the RowSel/ColSel fields record the same clipped block.
        Grid.SetCellStyle(row, col, Grid.Styles("Modificato"))
        If row > 1 Then
            RowSelStart = row - 1
            Grid.SetCellStyle(row - 1, col, Grid.Styles("Modificato2"))
        End If
        If row < Grid.Rows.Count - 1 Then
            RowSelEnd = row + 1
            Grid.SetCellStyle(row + 1, col, Grid.Styles("Modificato2"))
        End If

        If col > 1 Then
            ColSelStart = col - 1
            Grid.SetCellStyle(row, col - 1, Grid.Styles("Modificato2"))
        End If
        If col < Grid.Cols.Count - 1 Then
            ColSelEnd = col + 1
            Grid.SetCellStyle(row, col + 1, Grid.Styles("Modificato2"))
        End If

        If row > 1 And col > 1 Then
            Grid.SetCellStyle(row - 1, col - 1, Grid.Styles("Modificato2"))
        End If
        If row < Grid.Rows.Count - 1 And col > 1 Then
            Grid.SetCellStyle(row + 1, col - 1, Grid.Styles("Modificato2"))
        End If

        If row > 1 And col < Grid.Cols.Count - 1 Then
            Grid.SetCellStyle(row - 1, col + 1, Grid.Styles("Modificato2"))
        End If
        If row < Grid.Rows.Count - 1 And col < Grid.Cols.Count - 1 Then
            Grid.SetCellStyle(row + 1, col + 1, Grid.Styles("Modificato2"))
        End If

        oldCol = col
        oldRow = row

    End Sub

    Private Sub BtnAdatta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdatta.Click
        Dim inizio, ultimo, unCicloSecondo As Date
        Dim inizioCommutazione As Date
        Dim secondiPerCiclo As Long
        Dim mWs1 As Double
        Dim numTent As Integer
        Dim mwsVal1 As Double
        Dim mwsVal2 As Double
        Dim stExCommu As Integer
        Dim stCor As Integer
        Dim rpm As Double
        Dim tps As Double

        inizio = Now()

        ' Measures the average of Iniettori(0).MsBenzina in state 0, switches to state 1, and
        ' measures again. The percentage difference is written into the map at the measured point,
        ' and the map is sent.
        PanelCorr.Visible = False
        PanelInfo.Visible = True
        secondiPerCiclo = 5
        ProgressAdatt.Minimum = 0
        ' Progress runs in seconds since the start: 5 x 2 + 10 + 10 = 30.
        ProgressAdatt.Maximum = secondiPerCiclo * 2 + 10 + 10

        ProgressAdatt.Value = 0


        stExCommu = FrmMain.elios.stStato

        ' If not already in state 0, the device is switched there first. The switch request is
        ' repeated while AttesaCommutazione stays set, for at most 5 s, and a timeout aborts with
        ' an error.
        If stExCommu <> 0 Then
            'Forzo la commutazione a rich (0)
            FrmMain.elios.StopTimer()
            System.Threading.Thread.Sleep(1000)
            FrmMain.elios.Commuta(0, False)

            inizioCommutazione = Now()
            Do While FrmMain.elios.AttesaCommutazione = True And DateDiff(DateInterval.Second, inizioCommutazione, Now) < 5

                FrmMain.elios.Commuta(0, False)
                System.Windows.Forms.Application.DoEvents()
                ProgressAdatt.Value = DateDiff(DateInterval.Second, inizio, Now)
            Loop

            FrmMain.elios.StarTimer()

            If FrmMain.elios.AttesaCommutazione = True Then
                MsgBox(CText("Errore Commutazione"), MsgBoxStyle.Critical)
                PanelInfo.Visible = False
                PanelCorr.Visible = True
                Exit Sub
            End If
        End If


        ultimo = Now()
        unCicloSecondo = Now()
        ' Settling wait of secondiPerCiclo seconds while the UI keeps pumping messages.
        Do While DateDiff(DateInterval.Second, ultimo, unCicloSecondo) < secondiPerCiclo

            unCicloSecondo = Now()
            System.Windows.Forms.Application.DoEvents()
            ProgressAdatt.Value = CInt(DateDiff(DateInterval.Second, inizio, Now))
        Loop

        'Misuro il tempo di iniezione medio
        mwsVal1 = 0
        ' Samples every 250 ms for 5 s, about 20 readings. The loop body always runs at least
        ' once, so numTent is never 0 at the division.
        numTent = 0
        ultimo = Now()
        unCicloSecondo = Now()
        Do While DateDiff(DateInterval.Second, ultimo, unCicloSecondo) < (secondiPerCiclo)

            unCicloSecondo = Now()
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(250)

            mwsVal1 += FrmMain.elios.Iniettori(0).MsBenzina
            numTent += 1
            ProgressAdatt.Value = CInt(DateDiff(DateInterval.Second, inizio, Now))

        Loop
        mWs1 = mwsVal1 / numTent

        ' The engine speed is taken once, after the first average, and later serves as the row
        ' coordinate.
        rpm = FrmMain.elios.stGiri

        FrmMain.elios.StopTimer()
        System.Threading.Thread.Sleep(1000)
        FrmMain.elios.Commuta(1, True)

        inizioCommutazione = Now()
        Do While FrmMain.elios.AttesaCommutazione = True And DateDiff(DateInterval.Second, inizioCommutazione, Now) < 5
            FrmMain.elios.Commuta(1, False)
            System.Windows.Forms.Application.DoEvents()
            ProgressAdatt.Value = DateDiff(DateInterval.Second, inizio, Now)
        Loop


        ' A failed switch to state 1 restarts the polling timer and aborts with the panels
        ' restored.
        If FrmMain.elios.AttesaCommutazione = True Then
            FrmMain.elios.StarTimer()
            MsgBox(CText("Errore Commutazione"), MsgBoxStyle.Critical)
            PanelInfo.Visible = False
            PanelCorr.Visible = True
            Exit Sub
        End If

        FrmMain.elios.StarTimer()

        ultimo = Now()
        unCicloSecondo = Now()

        Do While DateDiff(DateInterval.Second, ultimo, unCicloSecondo) < secondiPerCiclo
            unCicloSecondo = Now()
            System.Windows.Forms.Application.DoEvents()
            ProgressAdatt.Value = Min(DateDiff(DateInterval.Second, inizio, Now), ProgressAdatt.Maximum)
        Loop

        mwsVal2 = 0
        numTent = 0
        ultimo = Now()
        unCicloSecondo = Now()
        Do While DateDiff(DateInterval.Second, ultimo, unCicloSecondo) < secondiPerCiclo
            unCicloSecondo = Now()
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(250)
            mwsVal2 += FrmMain.elios.Iniettori(0).MsBenzina
            numTent += 1
            ProgressAdatt.Value = Min(DateDiff(DateInterval.Second, inizio, Now), ProgressAdatt.Maximum)
        Loop

        ' tps holds the second average injection time, which is later passed to SelectAreaMappa as
        ' the column coordinate.
        tps = mwsVal2 / numTent

        ' Percentage change from the first average to the second. For 4.0 and 4.4 this is 110 -
        ' 100 = 10; the conversion to Integer rounds halves to even.
        stCor = ((((tps / mWs1) * 100) - 100))
        stCor = CInt(stCor)
        ' Unless the device started in state 1, it is switched back to state 0 afterwards.
        If stExCommu <> 1 Then
            '...ripristino lo stato originale
            FrmMain.elios.StopTimer()
            System.Threading.Thread.Sleep(1000)
            FrmMain.elios.Commuta(0, False)

            inizioCommutazione = Now()
            Do While FrmMain.elios.AttesaCommutazione = True And DateDiff(DateInterval.Second, inizioCommutazione, Now) < secondiPerCiclo

                FrmMain.elios.Commuta(0, False)
                System.Windows.Forms.Application.DoEvents()
                ProgressAdatt.Value = Min(DateDiff(DateInterval.Second, inizio, Now), ProgressAdatt.Maximum)
            Loop
            FrmMain.elios.StarTimer()
        End If

        PanelInfo.Visible = False
        PanelCorr.Visible = True
        ' The correction goes through FrmMain.fMappa rather than Me, then the map is sent at once.
        FrmMain.fMappa.SelectAreaMappa(rpm, tps, stCor)
        Me.Cursor = Cursors.WaitCursor
        btInvia_Click(Nothing, Nothing)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Grid_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.Resize
        ' Only a flag; AggiornaDati applies the header width later.
        flagResized = True

    End Sub

    Private Sub btInvia_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub ResetMappa()
        ' Zeroes the stored map and reloads the grid; nothing reaches the device until the next
        ' send.
        PGAS.Mappa.AzzeraMappa()


        '------- Pone a zero tutta la mappa quindi viene inviata a zero
        CaricaGriglia(Grid, PGAS.Mappa.MapToString, False)
    End Sub

    Private Sub TrackBar1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TrackBar1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Shows the current time in LblIstantanea.
        LblIstantanea.Text = Now.ToString
        LblIstantanea.Refresh()

    End Sub
    Private Sub TrackBar1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    Private Sub TrackBar1_MouseCaptureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub PictureBox1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Resize
        ' Resize can fire during InitializeComponent, before New has created multislide, hence the
        ' Nothing check.
        If IsNothing(multislide) Then Exit Sub
        multislide.Redraw()
    End Sub

    Private Sub FrmMappa_RightToLeftChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.RightToLeftChanged

    End Sub

    Private Sub FrmMappa_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Redrawn once the form is shown; the timer starts here so VisRowCol always has a window
        ' handle to invoke on.
        multislide.Redraw()
        aTimer.Enabled = True

    End Sub

    Private Sub PictureBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        Dim TextBoxobj As Control
        Dim sText As String
        sText = ""
        Dim myTB As TextBox = Nothing
        TextBoxobj = Me.TextBox1.Parent
        Dim i As Integer
        ' Right click zeroes all fifteen sliders and boxes. Each box change raises
        ' TextBox1_TextChanged with _isMouseWheel off, which arms the auto-send in VisRowCol.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Ripristina tutto a zero
            For i = 0 To 14
                sText = "TextBox" + CStr(i + 1).ToString
                myTB = CType(TextBoxobj.Controls(sText), TextBox)
                myTB.Text = 0
                multislide.SetValue(i, 0)
                myTB.Refresh()

            Next


        Else

            ' Left click moves the slider under the pointer; NUMSLIDE then tells which one it was,
            ' and the matching box (index + 1) shows the value and takes focus.
            multislide.SetPosition(e.Location)
            Dim num As Integer
            num = multislide.NUMSLIDE

            sText = "TextBox" + CStr(num + 1).ToString
            myTB = CType(TextBoxobj.Controls(sText), TextBox)
            myTB.Text = multislide.Value(num).ToString
            myTB.Refresh()
            myTB.Focus()


        End If
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim TextBoxobj As Control
        Dim sText As String
        If Not e.Button = Windows.Forms.MouseButtons.None Then
            TextBoxobj = Me.TextBox1.Parent
            ' Dragging with any button held updates the slider under the pointer and its box,
            ' without moving focus.
            multislide.SetPosition(e.Location)

            Dim num As Integer
            num = multislide.NUMSLIDE

            sText = "TextBox" + CStr(num + 1).ToString
            Dim myTB As TextBox = CType(TextBoxobj.Controls(sText), TextBox)
            myTB.Text = multislide.Value(num).ToString
            myTB.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Copies all fifteen slider values into TextBox1..TextBox15; the callers set _isMouseWheel
    ''' around it so the boxes do not feed back into the slider.
    ''' </summary>
    Private Sub VisualizzaSliders()
        Dim TextBoxobj As Control
        Dim sText As String
        TextBoxobj = Me.TextBox1.Parent
        Dim i As Integer
        Dim myTB As TextBox

        For i = 0 To 14
            sText = "TextBox" + CStr(i + 1).ToString
            myTB = CType(TextBoxobj.Controls(sText), TextBox)
            myTB.Text = multislide.Value(i).ToString
            myTB.Refresh()

        Next


    End Sub

    Protected Overrides Sub OnMouseWheel(ByVal e As System.Windows.Forms.MouseEventArgs)
        _isMouseWheel = True

        ' Only exact notches of 120 or -120 are acted on; other deltas are ignored. On the first
        ' tab the wheel shifts the sliders by 10 through multislide; on the other tab it steps the
        ' selected grid cells.
        If e.Delta = 120 Then   ' Orario
            'Si sta modificando la tabella
            If TabControl1.SelectedIndex = 0 Then
                multislide.DecValue(10)
                VisualizzaSliders()
            Else
                DiminuisciVal()
            End If


        ElseIf e.Delta = -120 Then  'antiorario
            If TabControl1.SelectedIndex = 0 Then
                multislide.IncValue(10)
                VisualizzaSliders()
            Else
                AumentaVal()
            End If
        End If
        _isMouseWheel = False
    End Sub

    ''' <summary>
    ''' Signature that Me.Invoke needs to run VisRowCol on the UI thread.
    ''' </summary>
    Private Delegate Sub VisRowColDelegate(ByVal vRpm As Double, ByVal vTps As Double)


    Private Sub OnTimedEvent(ByVal source As Object, ByVal e As ElapsedEventArgs)
        Dim guiGirii As Integer
        Dim gtempobenzina As Integer
        ' The live values are rounded to whole numbers: GGiri becomes the row coordinate and
        ' GTempoBenzina the column coordinate in VisRowCol.
        guiGirii = CInt(Librearia.GGiri)
        gtempobenzina = CInt(Librearia.GTempoBenzina)


        VisRowCol(guiGirii, gtempobenzina)

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox9.KeyPress, TextBox8.KeyPress, TextBox7.KeyPress, TextBox6.KeyPress, TextBox5.KeyPress, TextBox4.KeyPress, TextBox3.KeyPress, TextBox2.KeyPress, TextBox15.KeyPress, TextBox14.KeyPress, TextBox13.KeyPress, TextBox12.KeyPress, TextBox11.KeyPress, TextBox10.KeyPress, TextBox1.KeyPress
        ' Allows digits, backspace, and "-" only while the box is empty; any other key is
        ' swallowed. The empty check ignores the caret position.
        Dim numero As String = CType(sender, TextBox).Text

        If (Char.IsDigit(e.KeyChar) Or e.KeyChar = "-" Or Asc(e.KeyChar) = 8) Then
            'se il carattere premuto è uno di quelli ammessi
            If e.KeyChar = "-" And numero.Length > 0 Then
                e.Handled = True
            End If

        Else
            'in tutti gli altri casi gestisce l'evento
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Gestore evento Text Changed di tutti i textbox associati al param
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox9.TextChanged, TextBox8.TextChanged, TextBox7.TextChanged, TextBox6.TextChanged, TextBox5.TextChanged, TextBox4.TextChanged, TextBox3.TextChanged, TextBox2.TextChanged, TextBox15.TextChanged, TextBox14.TextChanged, TextBox13.TextChanged, TextBox12.TextChanged, TextBox11.TextChanged, TextBox10.TextChanged, TextBox1.TextChanged
        ' The edit time is recorded before the _isMouseWheel check, so programmatic refreshes also
        ' restart the auto-send countdown.
        CntMod = 0
        FlagMod = True
        DateMod = Now

        If _isMouseWheel Then
            Exit Sub
        End If


        Dim tbName As String
        'ricavo n. parziale
        tbName = CType(sender, TextBox).Name
        Dim numSlider As Integer
        ' The slider index comes from the control name: "TextBox7" gives 6. Every box must keep
        ' the "TextBox<n>" naming.
        numSlider = Integer.Parse(tbName.Substring("TextBox".Length)) - 1

        Dim val As String

        val = CType(sender, TextBox).Text
        ' A lone "-" is a number still being typed and is left alone; an empty box counts as 0.
        If val = "-" Then
            'stringa vuota in corso di digitazione
            Exit Sub
        End If
        If val.Trim.Length = 0 Then val = "0"
        Dim myInt As Integer = 0

        ' Text that does not parse keeps the slider's current value instead.
        If Not Integer.TryParse(val, myInt) Then
            myInt = multislide.Value(numSlider)
        End If

        ' Out-of-range input is clamped. For example, 95 against a maximum of 80 stores 80 and
        ' rewrites the box, which raises this handler again with text that now matches.
        If myInt < multislide.Minimum Then
            myInt = multislide.Minimum
        End If

        If myInt > multislide.Maximum Then
            myInt = multislide.Maximum
        End If
        multislide.SetValue(numSlider, myInt)
        If myInt.ToString <> val Then
            'ripristino il valore corretto sul text box 
            CType(sender, TextBox).Text = myInt.ToString
        End If

        'disegno il multislider con il valore aggiornato
        multislide.ShowValues()
    End Sub
    ''' <summary>
    ''' Gestore evento KeyDown di tutti i textbox associati al parametro
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox9.KeyDown, TextBox8.KeyDown, TextBox7.KeyDown, TextBox6.KeyDown, TextBox5.KeyDown, TextBox4.KeyDown, TextBox3.KeyDown, TextBox2.KeyDown, TextBox15.KeyDown, TextBox14.KeyDown, TextBox13.KeyDown, TextBox12.KeyDown, TextBox11.KeyDown, TextBox10.KeyDown, TextBox1.KeyDown
        Dim TextBoxobj As Control
        Dim numero As String = CType(sender, TextBox).Text

        Dim numSlider As Integer
        ' Unlike the other box handlers, numSlider here is the one-based box number.
        numSlider = Integer.Parse(CType(sender, TextBox).Name.Substring("TextBox".Length))
        TextBoxobj = Me.TextBox1.Parent
        ' Enter or Down moves focus to the next box. NUMSLIDE is set to numSlider, which is the
        ' zero-based index of that next box; for example, from TextBox3 it becomes 3, the index of
        ' TextBox4.
        If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down) And numSlider < 15 Then
            ' freccia giu' o Return premuto e non sono all'ultimo
            Dim val = "TextBox" + (numSlider + 1).ToString
            Dim myTB = CType(TextBoxobj.Controls(val), TextBox)
            e.Handled = True
            myTB.Focus()
            multislide.NUMSLIDE = numSlider
            multislide.ShowValues()

        End If

        ' Up moves to the previous box; numSlider - 2 is its zero-based slider index.
        If e.KeyCode = Keys.Up And numSlider > 1 Then
            ' freccia su

            Dim val = "TextBox" + (numSlider - 1).ToString
            Dim myTB = CType(TextBoxobj.Controls(val), TextBox)
            e.Handled = True
            myTB.Focus()
            multislide.NUMSLIDE = numSlider - 2
            multislide.ShowValues()

        End If

        If e.KeyCode = Keys.Right Then
            ' Ctrl+Right steps every slider by 1 and refreshes all boxes under _isMouseWheel.
            ' Plain Right steps only this slider, and writing its box raises TextBox1_TextChanged.
            If e.Control Then
                _isMouseWheel = True
                multislide.IncValue(1)
                VisualizzaSliders()
                _isMouseWheel = False
            Else
                multislide.IncValue(numSlider - 1, 1)
                CType(sender, TextBox).Text = multislide.Value(numSlider - 1).ToString
            End If
            e.Handled = True
        End If


        ' Left mirrors Right, stepping down by 1.
        If e.KeyCode = Keys.Left Then
            If e.Control Then
                _isMouseWheel = True
                multislide.DecValue(1)
                VisualizzaSliders()
                _isMouseWheel = False
            Else
                multislide.DecValue(numSlider - 1, 1)
                CType(sender, TextBox).Text = multislide.Value(numSlider - 1).ToString
            End If
            e.Handled = True
        End If
    End Sub



    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    Private Sub FrmMappa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress


    End Sub

    Private Sub FrmMappa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Marks a Space press on btInvia so the click it triggers skips the send.
        If e.KeyCode = Keys.Space And btInvia.Focused Then
            _isEnterKey = True
        End If
    End Sub

    Private Sub TabControl1_TabIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.TabIndexChanged

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The adaptation button is hidden on the first tab, where TextBox1 takes focus.
        If TabControl1.SelectedIndex = 0 Then
            TextBox1.Focus()
            BtnAdatta.Visible = False
        Else
            BtnAdatta.Visible = True

        End If

    End Sub

    Private Sub TextBox1_Enter(sender As Object, e As EventArgs) Handles TextBox9.Enter, TextBox8.Enter, TextBox7.Enter, TextBox6.Enter, TextBox5.Enter, TextBox4.Enter, TextBox3.Enter, TextBox2.Enter, TextBox15.Enter, TextBox14.Enter, TextBox13.Enter, TextBox12.Enter, TextBox11.Enter, TextBox10.Enter, TextBox1.Enter
        Dim val As String
        Dim numSlider As Integer

        val = CType(sender, TextBox).Text
        ' Focusing a box selects its slider (zero-based, from the name) so the slider drawing
        ' highlights it.
        numSlider = Integer.Parse(CType(sender, TextBox).Name.Substring("TextBox".Length)) - 1

        Dim TextBoxobj As Control
        TextBoxobj = Me.TextBox1.Parent
        multislide.NUMSLIDE = numSlider

        'disegno il multislider con il valore aggiornato
        multislide.ShowValues()
    End Sub
End Class
