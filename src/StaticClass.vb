Imports System.Math
Imports System.Data.SqlClient


''' <summary>
''' Plots up to four lines per session; each session adds four entries to MainCollection under keys
''' "1".."4" plus SessionStart, so session two uses "5".."8".
''' </summary>
Public Class CGraph
	Private img As Image
	Private pic As PictureBox
	
	Private xPos As Integer
	Private yPos As Integer

	Private gWidth As Integer
	Private gHeight As Integer
	Private OldgWidth As Integer
	Private OldgHeight As Integer

	Private gPasso As Integer
	Private gMin As Integer
	Private gMax As Integer
	Private valoreMassimo As Single
	Private TextFont As Font
	Private ColorText As Brush
	Private NumVal As Integer
	Private BitShow As Integer
	Private StartIndex As Integer
	Private EndIndex As Integer

	'***** variabili per gestione sessioni
	Private MainCollection As New Collection			'collezione principale che contiene le 4 coll.
	Private SessionStart As Integer								'punto di partenza per la lettura del main collection
	Structure CLine
		Dim Valori As Collection
		Dim RPM As Collection
		Dim TInj As Collection
		Dim Colore As Color
	End Structure

	'***** variabili per il valore selezionato
	Structure GCoord
		Dim x1 As Integer
		Dim x2 As Integer
		Dim y1 As Integer
		Dim y2 As Integer
		Dim rpm As Long
		Dim tinj As Double
		Dim idsessione As Integer
		Dim numitem As Integer
	End Structure
	Private Coordinate As New Collection
	Private flEnabled As Boolean
	Private flStopped As Boolean

	Private UmString As String
	Private ColorUm As Brush
	Private Scale As Integer									'8 luglio 05
	Private ScaleFormat As String
	Private markedPoint As GCoord
	Private flagShowPoint As Boolean

	'***** auto range
	Private _autoreSize As Integer
	Private _cntValue As Integer


	Public Sub SetColorText(coltxt As Brush)
		ColorText = coltxt
	End Sub
	Public Sub SetUnimis(um As String, coltxt As Brush)
		UmString = um
		ColorUm = coltxt
	End Sub
	Public Sub SetColorBarre(Color1 As Color, Color2 As Color, Color3 As Color, Color4 As Color)
		Dim key As String

		Dim LineTemp As CLine
		key = CStr(1 + SessionStart)
		With LineTemp
			' CLine is a Structure, so Item returns a copy; the changed colour only sticks after
			' removing and re-adding the copy under the same key.
			LineTemp = CType(MainCollection.Item(key), CGraph.CLine)
			.Colore = Color1
			MainCollection.Remove(key)
			MainCollection.Add(LineTemp, key)
		End With

		key = CStr(2 + SessionStart)
		With LineTemp
			LineTemp = CType(MainCollection.Item(key), CGraph.CLine)
			.Colore = Color2
			MainCollection.Remove(key)
			MainCollection.Add(LineTemp, key)
		End With

		key = CStr(3 + SessionStart)
		With LineTemp
			LineTemp = CType(MainCollection.Item(key), CGraph.CLine)
			.Colore = Color3
			MainCollection.Remove(key)
			MainCollection.Add(LineTemp, key)
		End With

		key = CStr(4 + SessionStart)
		With LineTemp
			LineTemp = CType(MainCollection.Item(key), CGraph.CLine)
			.Colore = Color4
			MainCollection.Remove(key)
			MainCollection.Add(LineTemp, key)
		End With
	End Sub
	Public Sub SetNumStep(ByVal numstep As Integer)
		NumVal = numstep
	End Sub
	Public Sub SetShowLine(ByVal nbit As Integer)
		BitShow = nbit
	End Sub
	''' <summary>
	''' Never returns less than 1, even when every line is empty.
	''' </summary>
	Public Function GetValCount() As Integer
		Dim Index As Integer
		Dim LineTemp As CLine
		Dim Valore As Integer = 1

		For Index = 1 To MainCollection.Count
			LineTemp = CType(MainCollection.Item(Index), CGraph.CLine)
			If (LineTemp.Valori.Count > Valore) Then
				Valore = LineTemp.Valori.Count
			End If
		Next
		Return Valore
	End Function
	Public Sub SetStart(ByVal valore As Integer)
		Dim MaxCount As Integer

		If (valore < 1) Then Exit Sub
		MaxCount = GetValCount()
		StartIndex = valore
		' EndIndex is clamped to the longest line, so with 20 samples and NumVal 50 a start of 1
		' gives 20, not 51.
		EndIndex = StartIndex + NumVal
		If (EndIndex > MaxCount) Then EndIndex = MaxCount
	End Sub
	Public Function GetStart() As Integer
		Return StartIndex
	End Function
	Public Sub Reset()
		Dim LineTemp As New CLine
		Dim key As String

		MainCollection.Clear()
		LineTemp = New CLine
		SessionStart = 0
		For Index As Integer = 1 To 4
			LineTemp.Valori = New Collection
			LineTemp.Valori.Clear()
			LineTemp.Colore = Color.Red

			If (Index = 1) Then
				LineTemp.RPM = New Collection
				LineTemp.TInj = New Collection
			End If

			key = CStr(Index)
			MainCollection.Add(LineTemp, key)
		Next
	End Sub
	Public Sub StartSession()
		Dim LineTemp As New CLine
		Dim key As String

		LineTemp = New CLine
		SessionStart = SessionStart + 4
		For Index As Integer = 1 To 4
			LineTemp.Valori = New Collection
			LineTemp.Valori.Clear()
			LineTemp.Colore = Color.Red

			If (Index = 1) Then
				LineTemp.RPM = New Collection
				LineTemp.TInj = New Collection
			End If

			key = CStr(Index + SessionStart)
			MainCollection.Add(LineTemp, key)
		Next

		SetStart(1)
		flStopped = False
	End Sub
	Public Sub Setup(ByRef picIn As PictureBox, Optional ByVal min As Integer = -1, Optional ByVal max As Integer = -1, _
		Optional ByVal passo As Integer = -1, Optional ByVal x As Integer = -1, Optional ByVal y As Integer = -1, _
		Optional ByVal w As Integer = -1, Optional ByVal h As Integer = -1, Optional ByVal sc As Integer = 1, Optional ByVal scf As String = "", Optional ByVal showPoint As Boolean = False)
		Dim LineTemp As New CLine
		Dim key As String
		'Setup grafico
		img = CType(picIn.Image.Clone(), Image)
		pic = picIn
		xPos = x
		yPos = y
		gWidth = w
		gHeight = h
		gPasso = passo
		gMin = min
		gMax = max
		NumVal = 50
		ColorText = Brushes.Wheat
		BitShow = 255
		StartIndex = 1
		EndIndex = 1
		UmString = ""
		ColorUm = Brushes.Wheat
		TextFont = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Pixel)
		Scale = sc
		ScaleFormat = scf
		SessionStart = 0
		For Index As Integer = 1 To 4
			LineTemp.Valori = New Collection
			LineTemp.Valori.Clear()
			LineTemp.Colore = Color.Red

			If (Index = 1) Then
				LineTemp.RPM = New Collection
				LineTemp.TInj = New Collection
			End If

			key = CStr(Index)
			MainCollection.Add(LineTemp, key)
		Next

		' The old sizes keep -1 when the size was left to default, which is what lets Resize
		' follow the picture box on that axis only.
		OldgWidth = gWidth
		OldgHeight = gHeight
		If (xPos = -1) Then xPos = 0
		If (yPos = -1) Then yPos = 0
		If (gWidth = -1) Then gWidth = picIn.Width
		If (gHeight = -1) Then gHeight = picIn.Height
		If (gPasso = -1) Then gPasso = 5
		If (gMin = -1) Then gMin = 0
		If (gMax = -1) Then gMax = 100

		Redraw()
		pic.Refresh()
		flEnabled = False
		flStopped = False
		flagShowPoint = showPoint
		_autoreSize = 0
		_cntValue = 0
		valoreMassimo = 0
	End Sub

	Public Sub Resize(Optional ByVal w As Integer = -1, Optional ByVal h As Integer = -1)
		If (OldgWidth = -1) Then
			If (w < 0) Then
				gWidth = pic.Width
			Else
				gWidth = w
			End If
		End If
		If (OldgHeight = -1) Then
			If (h < 0) Then
				gHeight = pic.Height
			Else
				gHeight = h
			End If
		End If
		Redraw()
		pic.Refresh()
	End Sub

	Public Sub Redraw()
		Dim StepVal As Double
		Dim StepY As Integer
		Dim gr As Graphics
		Dim Index As Integer
		Dim TextSize As SizeF = New SizeF
		Dim Valore As Double
		Dim X As Integer
		Dim Y As Integer

		gr = Graphics.FromImage(pic.Image)
		gr.DrawImage(img, 0, 0)
		X = xPos + 30
		Y = yPos + gHeight - 5
		Using p As New Pen(Color.Gray, 1)
			gr.DrawLine(p, X, Y, X, yPos + 5)
		End Using
		Valore = gMin / Scale
		' Gridlines are evenly spaced in pixels. With Scale 1, integer division gives label steps
		' such as gMin 0, gMax 99, gPasso 5: 100 \ 5 = 20, so labels read 0, 20, 40, 60, 80.
		StepY = CInt((Y - yPos - 5) / gPasso)
		If (Scale = 1) Then
			StepVal = (gMax - gMin + 1) \ gPasso
		Else
			StepVal = (gMax - gMin + 1) / gPasso
			StepVal = StepVal / Scale
		End If
		For Index = 0 To gPasso - 1
			TextSize = gr.MeasureString(Format(Valore, ScaleFormat), TextFont)
			Using p As New Pen(Color.Gray, 1)
				gr.DrawLine(p, X, Y, gWidth + xPos - 5, Y)
			End Using
			gr.DrawString(Format(Valore, ScaleFormat), TextFont, ColorText, X - TextSize.Width, Y - 10)
			Y = Y - StepY
			Valore = Valore + StepVal
		Next
		gr.Dispose()
	End Sub
	Public Sub ShowValues()
		Dim LineTemp As CLine
		Dim ColIndex As Integer
		Dim BitMask As Integer
		Dim Index As Integer
		Dim valoreString As String
		Dim X1, Y1, X2, Y2 As Integer
		Dim StepX As Integer
		Dim StepY As Integer
		Dim OrigX, OrigY As Integer
		Dim LastIndex As Integer
		Dim GuiSize As SizeF
		Dim gr As Graphics

		If Not flEnabled Then Exit Sub
		If flStopped Then Exit Sub

		gr = Graphics.FromImage(pic.Image)
		' Redraw wipes the previous plot, and the hit boxes are rebuilt below for the samples now
		' visible.
		Redraw()
		Coordinate.Clear()
		For ColIndex = 1 To MainCollection.Count
			valoreString = CStr(ColIndex)
			LineTemp = CType(MainCollection.Item(valoreString), CGraph.CLine)
			BitMask = CInt(2 ^ ((ColIndex - 1) Mod 4))
			' At least two samples from StartIndex are needed to draw a segment.
			If ((LineTemp.Valori.Count > 0) And (BitShow And BitMask) And (StartIndex < LineTemp.Valori.Count)) Then
				OrigY = yPos + gHeight - 5
				OrigX = xPos + 30
				' NumVal must be above 1. With width 525 and NumVal 50: (525 - 35) / 49 = 10 px
				' per sample.
				StepX = CInt((gWidth - 5 - 30) / (NumVal - 1))
				StepY = gHeight - 10
				Index = StartIndex
				' Value to pixel height above the baseline. With gMin 0, gMax 100 and gHeight 210,
				' a value of 50 gives 50 * 200 / 100 + 2 = 102.
				Y1 = CInt((LineTemp.Valori(Index) - gMin) * (gHeight - 10) / (gMax - gMin) + 2)
				LastIndex = StartIndex + NumVal
				For Index = StartIndex + 1 To LastIndex
					If (Index <= LineTemp.Valori.Count) Then
						Y2 = CInt((LineTemp.Valori(Index) - gMin) * (gHeight - 10) / (gMax - gMin) + 2)
						X1 = OrigX + StepX * (Index - StartIndex + 1 - 2)
						X2 = OrigX + StepX * (Index - StartIndex + 1 - 1)
						' The starting point of the first segment drawn is recorded once, and
						' every segment end is recorded after it.
						If (Coordinate.Count = 0) Then AddCoords(Index - 1, ColIndex, X1, OrigY - Y1)
						AddCoords(Index, ColIndex, X2, OrigY - Y2)
						If Not flagShowPoint Then
							Using p As New Pen(LineTemp.Colore, 2)
								gr.DrawLine(p, X1, OrigY - Y1, X2, OrigY - Y2)
							End Using
						Else
							Using p As New Pen(LineTemp.Colore, 1)
								gr.DrawLine(p, X1, OrigY - Y1, X2, OrigY - Y2)
							End Using
							gr.FillEllipse(Brushes.Black, X2 - 2, OrigY - Y2 - 2, 4, 4)
						End If
						Y1 = Y2
					End If
				Next
			End If
		Next

		GuiSize = New SizeF
		GuiSize = gr.MeasureString(UmString, TextFont)
		gr.DrawString(UmString, TextFont, ColorUm, xPos + gWidth - GuiSize.Width, yPos)
		gr.Dispose()
		pic.Refresh()
	End Sub
	Public Sub SetValues(ByVal valore1 As Single, Optional ByVal valore2 As Single = 0, Optional ByVal valore3 As Single = 0, Optional ByVal valore4 As Single = 0, Optional rpm As Long = 0, Optional tinj As Double = 0.0)
		Dim key As String
		Dim LineTemp As CLine
		Dim X1 As Integer

		If Not flEnabled Then Exit Sub
		If flStopped Then Exit Sub

		key = CStr(1 + SessionStart)
		LineTemp = CType(MainCollection.Item(key), CGraph.CLine)
		If (LineTemp.Valori.Count = NumVal) Then
			LineTemp.Valori.Remove(1)
			LineTemp.RPM.Remove(1)
			LineTemp.TInj.Remove(1)
		End If
		' Valori is a reference, so adding through the copy updates the stored line without
		' re-adding it.
		LineTemp.Valori.Add(valore1)
		LineTemp.RPM.Add(rpm)
		LineTemp.TInj.Add(tinj)
		X1 = LineTemp.Valori.Count

		key = CStr(2 + SessionStart)
		LineTemp = CType(MainCollection.Item(key), CGraph.CLine)
		If (LineTemp.Valori.Count = NumVal) Then LineTemp.Valori.Remove(1)
		LineTemp.Valori.Add(valore2)

		key = CStr(3 + SessionStart)
		LineTemp = CType(MainCollection.Item(key), CGraph.CLine)
		If (LineTemp.Valori.Count = NumVal) Then LineTemp.Valori.Remove(1)
		LineTemp.Valori.Add(valore3)

		key = CStr(4 + SessionStart)
		LineTemp = CType(MainCollection.Item(key), CGraph.CLine)
		If (LineTemp.Valori.Count = NumVal) Then LineTemp.Valori.Remove(1)
		LineTemp.Valori.Add(valore4)

		' valoreMassimo only grows here; Setup is the only place that resets it.
		If (valore1 > valoreMassimo) Then valoreMassimo = valore1
		If (valore2 > valoreMassimo) Then valoreMassimo = valore2
		If (valore3 > valoreMassimo) Then valoreMassimo = valore3
		If (valore4 > valoreMassimo) Then valoreMassimo = valore4

		_cntValue = _cntValue + 1
		If (_autoreSize > 0 And _cntValue = _autoreSize And valoreMassimo > 0) Then
			' Every AutoResize samples, the top is set to the peak plus gPasso*2 percent. With a
			' peak of 80 and gPasso 5, gMax = 80 * 110 / 100 = 88.
			gMax = CInt(valoreMassimo * (100 + gPasso * 2) / 100)
			_cntValue = 0
		End If

		ShowValues()
	End Sub
	Private Sub AddCoords(ByVal index As Integer, ByVal sessione As Integer, ByVal x As Integer, ByVal y As Integer)
		Dim TempCoord As New GCoord
		Dim TempCh As New CLine
		Dim key As String
		Dim MainSession As Integer

		MainSession = (sessione - 1) \ 4
		MainSession = MainSession * 4 + 1
		' The hit box is 11 x 11 pixels centred on the plotted point.
		TempCoord.x1 = x - 5
		TempCoord.x2 = x + 5
		TempCoord.y1 = y - 5
		TempCoord.y2 = y + 5
		key = CStr(MainSession)
		TempCh = CType(MainCollection.Item(key), CGraph.CLine)
		TempCoord.rpm = CLng(TempCh.RPM(index))
		TempCoord.tinj = CDbl(TempCh.TInj(index))
		TempCoord.numitem = index
		TempCoord.idsessione = sessione
		Coordinate.Add(TempCoord)
	End Sub

	Public Sub ShowPoint(ByVal x As Integer, ByVal y As Integer, ByRef rpm As Long, ByRef tinj As Double)
		Dim temp As New GCoord

		' rpm stays -1 when no point is hit. When boxes overlap, the last match wins, whereas
		' ExistPoint and MarkPoint take the first.
		rpm = -1
		For Each item As GCoord In Coordinate
			If (x >= item.x1 And x <= item.x2 And y >= item.y1 And y <= item.y2) Then
				rpm = item.rpm
				tinj = item.tinj
			End If
		Next
	End Sub
	Public Function ExistPoint(ByVal x As Integer, ByVal y As Integer) As Boolean
		Dim temp As New GCoord

		For Each item As GCoord In Coordinate
			If (x >= item.x1 And x <= item.x2 And y >= item.y1 And y <= item.y2) Then
				Return True
			End If
		Next

		Return False
	End Function
	''' <summary>
	''' Uses markedPoint, so MarkPoint must run first. It writes the value for the clicked y, then
	''' copies it to every sample that falls in the same map cell.
	''' </summary>
	Public Sub ChangePoint(ByVal y As Integer, ByRef rpm As Long, ByRef tinj As Double, ByRef valMod As Integer)
		Dim LineTemp As CLine
		Dim ColMap As Integer
		Dim StepY As Single
		Dim key As String
		Dim Range As Single = gMax - gMin + 2
		Dim OldVal As Single
		Dim RowMap As Integer
		Dim NewVal As Integer
		Dim Index As Integer

		StepY = (gHeight - 10) / Range
		' With gMax 100, gMin 0 and gHeight 204, Range is 102, so y = 102 gives 100 - 51 = 49.
		NewVal = CInt(gMax - y * Range / gHeight)
		key = CStr(markedPoint.idsessione)
		LineTemp = CType(MainCollection.Item(key), CGraph.CLine)
		OldVal = CSng(LineTemp.Valori(markedPoint.numitem))
		rpm = markedPoint.rpm
		tinj = markedPoint.tinj
		valMod = CInt(OldVal - NewVal)
		' Adding before numitem and then removing the old value keeps the new value at that index.
		LineTemp.Valori.Add(CSng(NewVal), , markedPoint.numitem)
		LineTemp.Valori.Remove(markedPoint.numitem + 1)

		RowMap = My.Forms.FrmMain.fMappa.CalcRow(rpm)
		ColMap = My.Forms.FrmMain.fMappa.CalcCol(tinj)
		For Index = 1 To LineTemp.RPM.Count
			If (My.Forms.FrmMain.fMappa.CalcRow(CDbl(LineTemp.RPM(Index))) = RowMap And My.Forms.FrmMain.fMappa.CalcCol(CDbl(LineTemp.TInj(Index))) = ColMap) Then
				If Not (Index = markedPoint.numitem) Then
					OldVal = CSng(LineTemp.Valori(Index))
					rpm = markedPoint.rpm
					tinj = markedPoint.tinj
					' valMod ends as the difference for the last sample rewritten, while rpm and
					' tinj always come from markedPoint.
					valMod = CInt(OldVal - NewVal)
					LineTemp.Valori.Add(CSng(NewVal), , Index)
					LineTemp.Valori.Remove(Index + 1)
				End If
			End If
		Next

		ShowValues()
	End Sub
	Public Sub MarkPoint(ByVal x As Integer, ByVal y As Integer)
		Dim temp As New GCoord

		For Each item As GCoord In Coordinate
			' If no box is hit, markedPoint keeps its previous point.
			If (x >= item.x1 And x <= item.x2 And y >= item.y1 And y <= item.y2) Then
				markedPoint = item
				Exit Sub
			End If
		Next
	End Sub
	Public Sub SetEnabled(ByVal fl As Boolean)
		flEnabled = fl
	End Sub
	Public Sub SetStopped(ByVal fl As Boolean)
		flStopped = fl
	End Sub

	Public Property AutoResize() As Integer
		Get
			Return _autoreSize
		End Get
		Set(ByVal Value As Integer)
			_autoreSize = Value
		End Set
	End Property

End Class

Public Class CLed
	Private gr As Graphics
	Public Raggio As Single
	Private Centro As Point
	Private img As Image
	Private pic As PictureBox
	Private valore As Double
	Private colBarra As Color
	Public Min As Double
	Public Max As Double
	Public OffsetMin As Double
	Public OffSetMax As Double
	Public TextX As Single
	Public TextY As Single
	Public Unimis As String
	Public TextFont As Font
	Public SpessoreBarra As Single
	Private arrayLed(22) As TLed
	Public Scale As Single
	Public Formato As String

	Private Structure TLed
		Dim PosX As Single
		Dim PosY As Single
	End Structure

	Public Sub New()
		' Holds the top of each of the 23 bars; x runs from 66 to 198 in 6 px steps, and every bar
		' is drawn down to y 23.
		Dim ledY() As Integer = {22, 22, 21, 20, 19, 18, 18, 17, 16, 15, 14, 13, 12, 11, 10, 9, 8, 7, 6, 5, 5, 5, 5}

		Unimis = ""
		For Index As Integer = 0 To arrayLed.Length - 1
			arrayLed(Index).PosX = 66 + 6 * Index
			arrayLed(Index).PosY = ledY(Index)
		Next
	End Sub

	Public Sub SetVal(ByVal valore As Double)
		Dim grTmp As Graphics
		Dim Index As Integer
		Dim Angolo As Double

		If (valore > Max) Then valore = Max
		If (valore < Min) Then valore = Min
		Me.valore = valore
		grTmp = Graphics.FromImage(pic.Image)
		Angolo = (valore - Min) * (OffSetMax - OffsetMin) / (Max - Min)
		Angolo = Round(Angolo, 2) + OffsetMin - 180
		' Gives the number of bars to light. With Min 0, Max 100 and a value of 50, it is 11.5;
		' CInt(10.5) rounds to 10, so bars 0-10 are lit. Max lights all 23 and Min lights none.
		Angolo = 23 * (valore - Min) / (Max - Min)
		grTmp.DrawImage(img, 0, 0)
		For Index = 0 To CInt(Angolo - 1)
			Using p As New Pen(Color.Cyan, 4)
				grTmp.DrawLine(p, arrayLed(Index).PosX, arrayLed(Index).PosY, arrayLed(Index).PosX, 23)
			End Using
		Next
		' Scale divides only the text, not the bar count.
		grTmp.DrawString(Format(valore / Scale, Formato) & Unimis, TextFont, Brushes.Wheat, TextX, TextY)
		grTmp.Dispose()
		pic.Refresh()
	End Sub
	Private Sub display()
		Dim grTmp As Graphics = Graphics.FromImage(pic.Image)
		grTmp.DrawImage(img, 0, 0)
		pic.Refresh()
	End Sub
	Public Sub test(ByVal x As String, ByVal y As String, ByVal rag As String)
		Dim grTmp As Graphics = Graphics.FromImage(pic.Image)
		grTmp.DrawImage(img, 0, 0)
		grTmp.DrawLine(New Pen(Color.Blue, 2), CSng(Centro.X), CSng(Centro.Y), Centro.X + Raggio, Centro.Y + Raggio)
		pic.Refresh()
	End Sub
	Public Function GetVal() As Double
		Return valore
	End Function
End Class
