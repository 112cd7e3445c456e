' Draws a row of horizontal sliders and a numbered scale directly onto the PictureBox's image, and
' keeps one integer value per slider. The constructor draws the tracks and scale, then snapshots
' that picture into _img. ShowValues repaints from _img to erase the old thumbs before drawing the
' new ones, with the selected slider in red. SetPosition turns a mouse point into a slider index
' and a value. The PictureBox must already hold an Image.
Imports System.Drawing
Imports System.Windows.Forms

Public Class CMultiSlider


    Private _pic As PictureBox
    Private _numslide As Integer        'totale slide
    Private _minValue As Integer        'min valore slide
    Private _maxValue As Integer        'max valore slide
    Private _hSplit As Single           'altezza slider
    Private _wSplit As Single           'larghezza intervallo
    Private _gr As Graphics
    Private _imgorigin As Image     'img originale presa quando il control Ë caricato
    Private _img As Image           'img senza slide visualizzata ..si usa per cancellare al redraw
    Private _margintop As Single    'gap for numbers
    Private TextFont As Font

    Private _SETSlide As Integer    'slider selezionato
    Private _SLIDEValue() As Integer    'valori di ogni slide



    Public Sub New(ByVal pic As PictureBox, ByVal numSlide As Integer, ByVal minvalue As Integer, ByVal maxvalue As Integer)
        _pic = pic
        _numslide = numSlide
        _minValue = minvalue
        _maxValue = maxvalue

        _gr = Graphics.FromImage(_pic.Image)
        _imgorigin = _pic.Image.Clone
        _margintop = 20
        TextFont = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Pixel)
        ' ReDim takes an inclusive upper bound, so the array has numSlide+1 entries; every loop
        ' here only touches 0 to numSlide-1.
        ReDim _SLIDEValue(numSlide)

        setup()
    End Sub

    Private Sub setup()
        Dim i As Integer
        ' Each slider gets an equal band below the top margin, e.g. height 220, margin 20 and 4
        ' sliders give 50 px per band.
        _hSplit = (_pic.Height - _margintop) / _numslide
        ' Pixels per unit value, e.g. width 400 with range 0..99 gives 100 steps of 4 px.
        _wSplit = _pic.Width / (_maxValue - _minValue + 1)

        'linee separatrici
        For i = 0 To _numslide - 1
            Using p As New Pen(Color.Gray, 3)
                ' The track sits at the middle of its band: slider 1 with 50 px bands is at
                ' 50+25+20 = 95.
                _gr.DrawLine(p, New Point(0, _hSplit * i + _hSplit / 2 + _margintop), New Point(_pic.Width, _hSplit * i + _hSplit / 2 + _margintop))
            End Using
        Next

        'scrittura valori
        For i = _minValue To _maxValue Step 20
            Using p As New Pen(Color.DarkGray, 3)
                _gr.DrawLine(p, New Point((i - _minValue) * _wSplit, 0), New Point((i - _minValue) * _wSplit, 15))
            End Using

            Dim size As New SizeF()

            Dim brush As Brush = Brushes.Black
            size = _gr.MeasureString(i.ToString, TextFont)
            Dim xpos As Single = (i - _minValue) * _wSplit
            xpos -= size.Width / 2
            ' Labels are centered on their tick but pushed back inside the left and right edges.
            If xpos < 0 Then xpos = 0
            If xpos + size.Width > _pic.Width Then xpos = _pic.Width - size.Width
            Dim ypos As Single = 5
            _gr.DrawString(i.ToString, TextFont, brush, xpos, ypos)

        Next

        If _img IsNot Nothing Then _img.Dispose()
        ' Clean background without thumbs; ShowValues paints it first to erase the previous
        ' thumbs.
        _img = _pic.Image.Clone
    End Sub

    Public Sub SetPosition(ByVal currpos As Point)
        Dim pos As Single
        If currpos.Y < _margintop Then Exit Sub
        ' Y=120 with margin 20 and 50 px bands gives (100)\50 = slider 2; the result is then
        ' clamped to a valid index.
        _SETSlide = (currpos.Y - _margintop) \ _hSplit
        If _SETSlide >= _numslide Then _SETSlide = _numslide - 1
        If _SETSlide < 0 Then _SETSlide = 0
        If _SETSlide >= _numslide Then Exit Sub

        ' X=200 at 4 px per unit with min 0 gives 50; the value is clamped to the range and
        ' rounded when stored as Integer.
        pos = currpos.X / _wSplit
        pos += _minValue
        If pos < _minValue Then pos = _minValue
        If pos > _maxValue Then pos = _maxValue
        _SLIDEValue(_SETSlide) = pos

        ShowValues()

    End Sub
    Public Sub ShowValues()
        Dim i, x, y As Integer
        _gr.DrawImage(_img, 0, 0)
        For i = 0 To _numslide - 1
            ' The thumb is 10 px wide, so subtracting 5 centers it on the value; it starts a
            ' quarter into the band and is 20 px tall.
            x = _wSplit * (_SLIDEValue(i) - _minValue) - 5
            y = _hSplit * i + _hSplit / 4
            y = y + _margintop

            _gr.FillRectangle(IIf(i = _SETSlide, Brushes.Red, Brushes.White), New Rectangle(New Point(x, y), New Size(10, 20)))
            _gr.DrawRectangle(Pens.Gray, New Rectangle(New Point(x, y), New Size(10, 20)))
        Next
        ' Drawing goes to the image, so Refresh is needed to show it on screen.
        _pic.Refresh()
    End Sub

    ReadOnly Property HSPLIT() As Single
        Get
            Return _hSplit
        End Get
    End Property

    ''' <summary>
    ''' Gets and sets the selected slider index; setting it does not repaint.
    ''' </summary>
    Public Property NUMSLIDE() As Integer        'slider selezionato
        Get
            Return _SETSlide
        End Get
        Set(ByVal value As Integer)
            _SETSlide = value
        End Set
    End Property

    Public Function Value(ByVal slide As Integer) As Integer
        Return _SLIDEValue(slide)
    End Function

    ''' <summary>
    ''' No range check and no repaint; call ShowValues afterwards.
    ''' </summary>
    Public Sub SetValue(ByVal slide As Integer, ByVal valore As Integer)
        _SLIDEValue(slide) = valore

    End Sub
    Public Sub Redraw()
        _gr.DrawImage(_imgorigin, 0, 0)
        ' setup redraws the scale on the restored original and retakes _img; thumbs appear again
        ' only after ShowValues.
        setup()
    End Sub
    Public Sub DecValue(ByVal valore As Integer)
        Dim i As Integer
        For i = 0 To _numslide - 1
            ' All or nothing: if any slider would drop below the minimum, no slider changes.
            If _SLIDEValue(i) - valore < _minValue Then Exit Sub
        Next

        For i = 0 To _numslide - 1
            _SLIDEValue(i) -= valore
        Next
        Me.ShowValues()
    End Sub
    Public Sub DecValue(ByVal slider As Integer, ByVal valore As Integer)

        ' Leaves the value unchanged if the result would drop below the minimum.
        If _SLIDEValue(slider) - valore < _minValue Then Exit Sub

        _SLIDEValue(slider) -= valore

        Me.ShowValues()
    End Sub
    Public Sub IncValue(ByVal valore As Integer)
        Dim i As Integer
        For i = 0 To _numslide - 1
            ' All or nothing: if any slider would exceed the maximum, no slider changes.
            If _SLIDEValue(i) + valore > _maxValue Then Exit Sub
        Next

        For i = 0 To _numslide - 1
            _SLIDEValue(i) += valore
        Next
        Me.ShowValues()
    End Sub

    Public Sub IncValue(ByVal slider As Integer, ByVal valore As Integer)
        If _SLIDEValue(slider) + valore > _maxValue Then Exit Sub

        _SLIDEValue(slider) += valore
        Me.ShowValues()
    End Sub

    Public ReadOnly Property Minimum() As Integer
        Get
            Return _minValue
        End Get

    End Property

    Public ReadOnly Property Maximum() As Integer
        Get
            Return _maxValue
        End Get

    End Property
End Class
