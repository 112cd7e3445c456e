' Stand-in for ComponentOne's C1FlexGrid grid control, written from the callers in src/
' (FrmMappa, FrmLavoro, FrmMarche, Librearia, TMap, FrmMain.Menus) and not from the maker's code.
' Only the members those callers use exist. It is a working grid: it paints each cell's text,
' image, alignment and style colour with row 0 and column 0 as grey fixed headers, selects a cell
' with a click and a range with a drag or Shift+arrows, moves with the arrow keys, edits a single
' cell in a TextBox when a key is typed, and scrolls when the cells do not fit.
'
' Layout strings. The designers pass strings from the forms' .resx files to
' CellStyleCollection(String) (assigned to the grid's Styles) and to the last argument of
' ColumnCollection(...) (assigned to the grid's Cols). Both use the same plain format:
'   entries separated by tabs or line breaks, each entry   Name{Key:Value;Key:Value;}
'   Spaces around names, keys and values are ignored, key names ignore case, and an empty
'   string means no entries. A malformed entry throws a FormatException naming it.
' Styles: Name is the style name; the one key is BackColor, whose value is a colour name
'   (White, Yellow, Silver, LightGreen, ...) or #RRGGBB or #AARRGGBB.
'   e.g. "Normal{BackColor:White;}<TAB>Focus{BackColor:Yellow;}"
'   A style called Normal, when present, colours every cell that has no style of its own.
' Cols: Name is the column index (0 = the header column); keys Width (pixels) and TextAlign
'   (a TextAlignEnum member name). Columns not listed keep the constructor's default width.
'   e.g. "0{Width:30;}<TAB>1{Width:60;TextAlign:CenterCenter;}"

Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace C1.Win.C1FlexGrid.Util.BaseControls

    Public Enum BorderStyleEnum
        None
        FixedSingle
    End Enum

End Namespace

Namespace C1.Win.C1FlexGrid

    Public Enum TextAlignEnum
        LeftCenter
        CenterTop
        CenterCenter
    End Enum

    Public Enum ImageAlignEnum
        LeftCenter
        CenterCenter
    End Enum

    ''' <summary>Row highlights whole rows; CellRange (the default) the dragged rectangle.</summary>
    Public Enum SelectionModeEnum
        CellRange
        Row
    End Enum

    ''' <summary>The stand-in neither drags nor sorts, so None is the only setting.</summary>
    Public Enum AllowDraggingEnum
        None
    End Enum

    Public Enum AllowSortingEnum
        None
    End Enum

    Public Enum FocusRectEnum
        Solid
        None
    End Enum

    Public Enum HighLightEnum
        Always
        Never
    End Enum

    <Flags>
    Public Enum TreeStyleFlags
        None = 0
    End Enum

    ''' <summary>Outline settings the designers set; the stand-in draws no outline tree.</summary>
    Public Class GridTree
        Public Property LineColor As Color
        Public Property LineStyle As DashStyle
        Public Property Style As TreeStyleFlags
    End Class

    ''' <summary>
    ''' Carries only the typed key in this stub, whereas the library's KeyPressEditEventArgs also
    ''' names the cell being edited through its Row and Col properties.
    ''' </summary>
    Public Class KeyPressEditEventArgs
        Inherits KeyPressEventArgs
        Public Sub New(keyChar As Char)
            MyBase.New(keyChar)
        End Sub
    End Class

    ''' <summary>Cancel = True keeps the editor open and the cell unchanged.</summary>
    Public Class ValidateEditEventArgs
        Inherits CancelEventArgs
    End Class

#Region "Styles"

    ''' <summary>
    ''' Holds only BackColor in this stub, whereas the library's CellStyle also carries fore colour,
    ''' font, alignment, borders and more; a layout string that sets any other key is rejected by
    ''' the constructor above rather than applied.
    ''' </summary>
    Public Class CellStyle
        Friend Sub New()
        End Sub

        ''' <summary>Color.Empty (the default) leaves the cell's ordinary colour.</summary>
        Public Property BackColor As Color
    End Class

    Public Class CellStyleCollection
        Private ReadOnly _styles As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>Reads the layout string described at the top of this file.</summary>
        Public Sub New(layout As String)
            For Each entry As LayoutEntry In LayoutEntry.Parse(layout)
                Dim style As CellStyle = Add(entry.Name)
                For Each pair As KeyValuePair(Of String, String) In entry.Values
                    If String.Equals(pair.Key, "BackColor", StringComparison.OrdinalIgnoreCase) Then
                        style.BackColor = LayoutEntry.ParseColor(pair.Value)
                    Else
                        Throw New FormatException("Unknown style key '" & pair.Key & "' in style " & entry.Name)
                    End If
                Next
            Next
        End Sub

        ''' <summary>Returns the style of that name, creating it if there is none yet.</summary>
        Public Function Add(name As String) As CellStyle
            Dim style As CellStyle = Nothing
            If Not _styles.TryGetValue(name, style) Then
                style = New CellStyle()
                _styles.Add(name, style)
            End If
            Return style
        End Function

        ''' <summary>Nothing when no style has that name.</summary>
        Default Public ReadOnly Property Item(name As String) As CellStyle
            Get
                Dim style As CellStyle = Nothing
                _styles.TryGetValue(name, style)
                Return style
            End Get
        End Property
    End Class

    ''' <summary>One Name{Key:Value;...} entry of a layout string.</summary>
    Friend Class LayoutEntry
        Public Name As String
        Public ReadOnly Values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Shared Function Parse(text As String) As List(Of LayoutEntry)
            Dim list As New List(Of LayoutEntry)
            If text Is Nothing Then Return list
            Dim separators() As Char = {ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}
            For Each part As String In text.Split(separators, StringSplitOptions.RemoveEmptyEntries)
                part = part.Trim()
                If part = "" Then Continue For
                Dim open As Integer = part.IndexOf("{"c)
                Dim close As Integer = part.LastIndexOf("}"c)
                If open < 1 OrElse close < open Then Throw New FormatException("Grid layout entry is not Name{Key:Value;}: " & part)
                Dim entry As New LayoutEntry With {.Name = part.Substring(0, open).Trim()}
                For Each pair As String In part.Substring(open + 1, close - open - 1).Split(";"c)
                    If pair.Trim() = "" Then Continue For
                    Dim colon As Integer = pair.IndexOf(":"c)
                    If colon < 1 Then Throw New FormatException("Grid layout pair is not Key:Value: " & pair)
                    entry.Values(pair.Substring(0, colon).Trim()) = pair.Substring(colon + 1).Trim()
                Next
                list.Add(entry)
            Next
            Return list
        End Function

        ''' <summary>A colour name, #RRGGBB or #AARRGGBB.</summary>
        Public Shared Function ParseColor(text As String) As Color
            If text.StartsWith("#") AndAlso (text.Length = 7 OrElse text.Length = 9) Then
                Dim value As Integer = Convert.ToInt32(text.Substring(1), 16)
                Return If(text.Length = 7, Color.FromArgb(255, Color.FromArgb(value)), Color.FromArgb(value))
            End If
            Dim known As KnownColor
            If [Enum].TryParse(text, True, known) AndAlso [Enum].IsDefined(GetType(KnownColor), known) AndAlso Not IsNumeric(text) Then
                Return Color.FromKnownColor(known)
            End If
            Throw New FormatException("Unknown colour: " & text)
        End Function
    End Class

#End Region

#Region "Rows and columns"

    ''' <summary>What a row and a column share: a size (-1 = the collection's default) and a text alignment.</summary>
    Public MustInherit Class RowCol
        Friend Parent As RowColCollection
        Friend SizeValue As Integer = -1
        Friend AlignValue As TextAlignEnum?

        Friend Property Size As Integer
            Get
                Return If(SizeValue >= 0, SizeValue, Parent.DefaultItemSize)
            End Get
            Set(value As Integer)
                SizeValue = value
                Parent.LayoutChanged()
            End Set
        End Property

        Public Property TextAlign As TextAlignEnum
            Get
                Return If(AlignValue, TextAlignEnum.LeftCenter)
            End Get
            Set(value As TextAlignEnum)
                AlignValue = value
                Parent.LayoutChanged()
            End Set
        End Property
    End Class

    Public Class Row
        Inherits RowCol

        Public Property Height As Integer
            Get
                Return Size
            End Get
            Set(value As Integer)
                Size = value
            End Set
        End Property

        Public Property ImageAlign As ImageAlignEnum
    End Class

    Public Class Column
        Inherits RowCol

        Public Property Width As Integer
            Get
                Return Size
            End Get
            Set(value As Integer)
                Size = value
            End Set
        End Property
    End Class

    ''' <summary>The first Fixed items are headers: grey, never selected or scrolled.</summary>
    Public MustInherit Class RowColCollection
        Friend ReadOnly Items As New List(Of RowCol)
        Friend Grid As C1FlexGrid
        Friend Fixed As Integer
        Friend DefaultSize As Integer = -1

        Protected MustOverride Function NewItem() As RowCol

        Public Property Count As Integer
            Get
                Return Items.Count
            End Get
            Set(value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException("Count")
                If value < Items.Count Then Items.RemoveRange(value, Items.Count - value)
                While Items.Count < value
                    Dim item As RowCol = NewItem()
                    item.Parent = Me
                    Items.Add(item)
                End While
                If Grid IsNot Nothing Then Grid.CountChanged()
            End Set
        End Property

        ''' <summary>Rows without a DefaultSize follow the grid's font.</summary>
        Friend ReadOnly Property DefaultItemSize As Integer
            Get
                Return If(DefaultSize >= 0, DefaultSize, If(Grid Is Nothing, 20, Grid.Font.Height + 6))
            End Get
        End Property

        Friend Function SizeOf(index As Integer) As Integer
            Return Math.Max(Items(index).Size, 0)
        End Function

        Friend Sub LayoutChanged()
            If Grid IsNot Nothing Then Grid.LayoutChanged()
        End Sub
    End Class

    Public Class RowCollection
        Inherits RowColCollection

        Friend Sub New(count As Integer, fixed As Integer)
            Me.Fixed = fixed
            Me.Count = count
        End Sub

        Protected Overrides Function NewItem() As RowCol
            Return New Row()
        End Function

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return DirectCast(Items(index), Row)
            End Get
        End Property
    End Class

    Public Class ColumnCollection
        Inherits RowColCollection

        ''' <summary>
        ''' count columns of which the first fixedCount are headers, defaultWidth pixels wide unless
        ''' layout (format at the top of this file) says otherwise. The designers always pass 0 for
        ''' the three middle arguments; nothing in src/ shows what they mean, so they are ignored.
        ''' </summary>
        Public Sub New(count As Integer, fixedCount As Integer, unused1 As Integer, unused2 As Integer,
                       unused3 As Integer, defaultWidth As Integer, layout As String)
            Fixed = fixedCount
            DefaultSize = defaultWidth
            Me.Count = count
            For Each entry As LayoutEntry In LayoutEntry.Parse(layout)
                Dim index As Integer
                If Not Integer.TryParse(entry.Name, index) OrElse index < 0 OrElse index >= count Then
                    Throw New FormatException("Column layout names no column 0.." & (count - 1) & ": " & entry.Name)
                End If
                For Each pair As KeyValuePair(Of String, String) In entry.Values
                    Select Case pair.Key.ToLowerInvariant()
                        Case "width" : Items(index).SizeValue = Integer.Parse(pair.Value)
                        Case "textalign" : Items(index).AlignValue = DirectCast([Enum].Parse(GetType(TextAlignEnum), pair.Value, True), TextAlignEnum)
                        Case Else : Throw New FormatException("Unknown column key '" & pair.Key & "' in column " & entry.Name)
                    End Select
                Next
            Next
        End Sub

        Protected Overrides Function NewItem() As RowCol
            Return New Column()
        End Function

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return DirectCast(Items(index), Column)
            End Get
        End Property
    End Class

#End Region

    Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Public Event RowColChange As EventHandler
        Public Event SelChange As EventHandler
        ''' <summary>Each key typed into the open editor; Handled = True drops it.</summary>
        Public Event KeyPressEdit As EventHandler(Of KeyPressEditEventArgs)
        ''' <summary>Before the editor's text is written to its cell (Enter, or focus leaving it).</summary>
        Public Event ValidateEdit As EventHandler(Of ValidateEditEventArgs)

        Private Class Cell
            Public Value As Object
            Public Style As CellStyle
            Public Image As Image
        End Class

        Private Structure Span
            Public Index As Integer
            Public Pos As Integer
            Public Size As Integer
            Public Whole As Boolean
        End Structure

        ''' <summary>A TextBox that keeps Enter and Escape from the form's accept/cancel buttons.</summary>
        Private Class GridEditor
            Inherits TextBox
            Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
                Dim key As Keys = keyData And Keys.KeyCode
                Return key = Keys.Enter OrElse key = Keys.Escape OrElse MyBase.IsInputKey(keyData)
            End Function
        End Class

        Private Const KeyBase As Long = 1048576
        Private ReadOnly _cells As New Dictionary(Of Long, Cell)
        Private ReadOnly _vs As New VScrollBar()
        Private ReadOnly _hs As New HScrollBar()
        Private _vOn, _hOn As Boolean
        Private _rows As RowCollection
        Private _cols As ColumnCollection
        Private _styles As New CellStyleCollection("")
        Private _row, _col, _rowSel, _colSel As Integer
        Private _editor As GridEditor
        Private _editRow, _editCol As Integer
        Private _finishing, _refocusing, _dragging, _initializing As Boolean

        ''' <summary>50 rows and 10 columns of 80 pixels, one of each fixed, until told otherwise.</summary>
        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            _rows = New RowCollection(50, 1) With {.Grid = Me}
            _cols = New ColumnCollection(10, 1, 0, 0, 0, 80, "") With {.Grid = Me}
            _row = 1 : _col = 1 : _rowSel = 1 : _colSel = 1
            _vs.Visible = False
            _hs.Visible = False
            AddHandler _vs.ValueChanged, AddressOf ScrollChanged
            AddHandler _hs.ValueChanged, AddressOf ScrollChanged
            Controls.Add(_vs)
            Controls.Add(_hs)
        End Sub

#Region "Properties"

        Public ReadOnly Property Rows As RowCollection
            Get
                Return _rows
            End Get
        End Property

        Public Property Cols As ColumnCollection
            Get
                Return _cols
            End Get
            Set(value As ColumnCollection)
                _cols.Grid = Nothing
                _cols = value
                _cols.Grid = Me
                CountChanged()
            End Set
        End Property

        Public Property Styles As CellStyleCollection
            Get
                Return _styles
            End Get
            Set(value As CellStyleCollection)
                _styles = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Tree As New GridTree()
        Public Property AllowEditing As Boolean = True
        ''' <summary>
        ''' Starts at None here, the only member this stub defines, whereas the library's grid
        ''' starts with column dragging allowed.
        ''' </summary>
        Public Property AllowDragging As AllowDraggingEnum
        ''' <summary>
        ''' Starts at None here, whereas the library's grid sorts on a single column by default.
        ''' </summary>
        Public Property AllowSorting As AllowSortingEnum

        Public Property SelectionMode As SelectionModeEnum = SelectionModeEnum.CellRange
        Public Property FocusRect As FocusRectEnum = FocusRectEnum.Solid
        Public Property HighLight As HighLightEnum = HighLightEnum.Always
        Public Property BorderStyle As Util.BaseControls.BorderStyleEnum = Util.BaseControls.BorderStyleEnum.FixedSingle
        Public Property ScrollBars As System.Windows.Forms.ScrollBars = System.Windows.Forms.ScrollBars.Both

        ''' <summary>The open cell editor, or Nothing.</summary>
        Public ReadOnly Property Editor As Control
            Get
                Return _editor
            End Get
        End Property

        ''' <summary>The cursor row. Setting it also collapses RowSel onto it.</summary>
        Public Property Row As Integer
            Get
                Return _row
            End Get
            Set(value As Integer)
                CheckIndex(value, _rows, "Row")
                SetSelection(value, _col, value, _colSel)
            End Set
        End Property

        ''' <summary>The cursor column. Setting it also collapses ColSel onto it.</summary>
        Public Property Col As Integer
            Get
                Return _col
            End Get
            Set(value As Integer)
                CheckIndex(value, _cols, "Col")
                SetSelection(_row, value, _rowSel, value)
            End Set
        End Property

        ''' <summary>The selection's row opposite Row; it may be above or below it.</summary>
        Public Property RowSel As Integer
            Get
                Return _rowSel
            End Get
            Set(value As Integer)
                CheckIndex(value, _rows, "RowSel")
                SetSelection(_row, _col, value, _colSel)
            End Set
        End Property

        Public Property ColSel As Integer
            Get
                Return _colSel
            End Get
            Set(value As Integer)
                CheckIndex(value, _cols, "ColSel")
                SetSelection(_row, _col, _rowSel, value)
            End Set
        End Property

        Default Public Property Item(row As Integer, col As Integer) As Object
            Get
                CheckCell(row, col)
                Dim cell As Cell = Nothing
                Return If(_cells.TryGetValue(Key(row, col), cell), cell.Value, Nothing)
            End Get
            Set(value As Object)
                GetCell(row, col).Value = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Nothing gives the cell back its ordinary colour.</summary>
        Public Sub SetCellStyle(row As Integer, col As Integer, style As CellStyle)
            GetCell(row, col).Style = style
            Invalidate()
        End Sub

        ''' <summary>The image is drawn at the row's ImageAlign, shrunk if larger than the cell.</summary>
        Public Sub SetCellImage(row As Integer, col As Integer, image As Image)
            GetCell(row, col).Image = image
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            LayoutChanged()
        End Sub

#End Region

#Region "Cells and selection"

        Private Shared Function Key(row As Integer, col As Integer) As Long
            Return row * KeyBase + col
        End Function

        Private Shared Sub CheckIndex(value As Integer, items As RowColCollection, name As String)
            If value < -1 OrElse value >= items.Count Then Throw New ArgumentOutOfRangeException(name, value, "Outside the grid")
        End Sub

        Private Sub CheckCell(row As Integer, col As Integer)
            If row < 0 OrElse row >= _rows.Count OrElse col < 0 OrElse col >= _cols.Count Then
                Throw New IndexOutOfRangeException("Cell (" & row & ", " & col & ") is outside the grid")
            End If
        End Sub

        Private Function GetCell(row As Integer, col As Integer) As Cell
            CheckCell(row, col)
            Dim cell As Cell = Nothing
            If Not _cells.TryGetValue(Key(row, col), cell) Then
                cell = New Cell()
                _cells.Add(Key(row, col), cell)
            End If
            Return cell
        End Function

        ''' <summary>Moves the selection and raises RowColChange and SelChange for what changed.</summary>
        Private Sub SetSelection(row As Integer, col As Integer, rowSel As Integer, colSel As Integer)
            Dim cursorMoved As Boolean = row <> _row OrElse col <> _col
            If Not cursorMoved AndAlso rowSel = _rowSel AndAlso colSel = _colSel Then Return
            _row = row : _col = col : _rowSel = rowSel : _colSel = colSel
            Invalidate()
            If cursorMoved Then RaiseEvent RowColChange(Me, EventArgs.Empty)
            RaiseEvent SelChange(Me, EventArgs.Empty)
        End Sub

        ''' <summary>After a Count change: drops cells now outside and pulls the selection inside.</summary>
        Friend Sub CountChanged()
            For Each k As Long In New List(Of Long)(_cells.Keys)
                If k \ KeyBase >= _rows.Count OrElse k Mod KeyBase >= _cols.Count Then _cells.Remove(k)
            Next
            _row = Math.Min(_row, _rows.Count - 1) : _rowSel = Math.Min(_rowSel, _rows.Count - 1)
            _col = Math.Min(_col, _cols.Count - 1) : _colSel = Math.Min(_colSel, _cols.Count - 1)
            If _editor IsNot Nothing AndAlso (_editRow >= _rows.Count OrElse _editCol >= _cols.Count) Then CloseEditor(False)
            LayoutChanged()
        End Sub

        Private Function IsScrollable(row As Integer, col As Integer) As Boolean
            Return row >= _rows.Fixed AndAlso row < _rows.Count AndAlso col >= _cols.Fixed AndAlso col < _cols.Count
        End Function

        Private Function IsHighlighted(row As Integer, col As Integer) As Boolean
            If HighLight = HighLightEnum.Never Then Return False
            Dim inRows As Boolean = row >= Math.Min(_row, _rowSel) AndAlso row <= Math.Max(_row, _rowSel)
            If SelectionMode = SelectionModeEnum.Row Then Return inRows
            If row = _row AndAlso col = _col Then Return False
            Return inRows AndAlso col >= Math.Min(_col, _colSel) AndAlso col <= Math.Max(_col, _colSel)
        End Function

#End Region

#Region "Layout and scrolling"

        Private Function BorderWidth() As Integer
            Return If(BorderStyle = Util.BaseControls.BorderStyleEnum.FixedSingle, 1, 0)
        End Function

        Private Function RowSpans() As List(Of Span)
            Return Spans(_rows, If(_vOn, _vs.Value, 0), ClientSize.Height - BorderWidth() - If(_hOn, _hs.Height, 0))
        End Function

        Private Function ColSpans() As List(Of Span)
            Return Spans(_cols, If(_hOn, _hs.Value, 0), ClientSize.Width - BorderWidth() - If(_vOn, _vs.Width, 0))
        End Function

        ''' <summary>The fixed items, then the scrollable ones past the first scrolled ones, that start before limit.</summary>
        Private Function Spans(items As RowColCollection, scrolled As Integer, limit As Integer) As List(Of Span)
            Dim list As New List(Of Span)
            Dim pos As Integer = BorderWidth()
            For i As Integer = 0 To items.Count - 1
                If i >= items.Fixed AndAlso i < items.Fixed + scrolled Then Continue For
                If pos >= limit Then Exit For
                Dim size As Integer = items.SizeOf(i)
                If size > 0 Then list.Add(New Span With {.Index = i, .Pos = pos, .Size = size, .Whole = pos + size <= limit})
                pos += size
            Next
            Return list
        End Function

        ''' <summary>The item under v; with clamp, the nearest scrollable visible item instead of -1.</summary>
        Private Shared Function HitIndex(list As List(Of Span), v As Integer, fixedCount As Integer, clamp As Boolean) As Integer
            Dim nearest As Integer = -1
            For Each s As Span In list
                If v >= s.Pos AndAlso v < s.Pos + s.Size Then
                    If Not clamp OrElse s.Index >= fixedCount Then Return s.Index
                End If
                If s.Index >= fixedCount AndAlso (nearest < 0 OrElse v >= s.Pos) Then nearest = s.Index
            Next
            Return If(clamp, nearest, -1)
        End Function

        Private Function CellRect(row As Integer, col As Integer) As Rectangle
            For Each r As Span In RowSpans()
                If r.Index <> row Then Continue For
                For Each c As Span In ColSpans()
                    If c.Index = col Then Return New Rectangle(c.Pos, r.Pos, c.Size, r.Size)
                Next
            Next
            Return Rectangle.Empty
        End Function

        Friend Sub LayoutChanged()
            If _initializing Then Return
            UpdateScrollBars()
            PlaceEditor()
            Invalidate()
        End Sub

        Private Sub UpdateScrollBars()
            Dim b As Integer = BorderWidth()
            Dim w As Integer = ClientSize.Width - 2 * b
            Dim h As Integer = ClientSize.Height - 2 * b
            Dim needV, needH As Boolean
            For pass As Integer = 1 To 2
                needV = (ScrollBars And System.Windows.Forms.ScrollBars.Vertical) <> 0 AndAlso TotalSize(_rows, 0) > h - If(needH, _hs.Height, 0)
                needH = (ScrollBars And System.Windows.Forms.ScrollBars.Horizontal) <> 0 AndAlso TotalSize(_cols, 0) > w - If(needV, _vs.Width, 0)
            Next
            _vOn = needV : _hOn = needH
            ConfigureBar(_vs, _rows, needV, h - If(needH, _hs.Height, 0))
            ConfigureBar(_hs, _cols, needH, w - If(needV, _vs.Width, 0))
            _vs.SetBounds(ClientSize.Width - b - _vs.Width, b, _vs.Width, h - If(needH, _hs.Height, 0))
            _hs.SetBounds(b, ClientSize.Height - b - _hs.Height, w - If(needV, _vs.Width, 0), _hs.Height)
        End Sub

        Private Shared Function TotalSize(items As RowColCollection, fromIndex As Integer) As Integer
            Dim total As Integer = 0
            For i As Integer = fromIndex To items.Count - 1
                total += items.SizeOf(i)
            Next
            Return total
        End Function

        ''' <summary>The bar counts scrollable items; its largest value leaves the last ones in view.</summary>
        Private Shared Sub ConfigureBar(bar As ScrollBar, items As RowColCollection, needed As Boolean, room As Integer)
            If Not needed Then
                bar.Value = 0
                bar.Visible = False
                Return
            End If
            room -= TotalSize(items, 0) - TotalSize(items, items.Fixed)
            Dim fit, used As Integer
            For i As Integer = items.Count - 1 To items.Fixed Step -1
                used += items.SizeOf(i)
                If used > room Then Exit For
                fit += 1
            Next
            Dim scrollable As Integer = Math.Max(items.Count - items.Fixed, 1)
            fit = Math.Max(Math.Min(fit, scrollable), 1)
            bar.Minimum = 0
            bar.Maximum = scrollable - 1
            bar.LargeChange = fit
            bar.SmallChange = 1
            bar.Value = Math.Min(bar.Value, scrollable - fit)
            bar.Visible = True
        End Sub

        Private Shared Function MaxValue(bar As ScrollBar) As Integer
            Return bar.Maximum - bar.LargeChange + 1
        End Function

        ''' <summary>Scrolls until the cell is wholly in view (as far as the bars allow).</summary>
        Private Sub EnsureVisible(row As Integer, col As Integer)
            If _vOn AndAlso row >= _rows.Fixed Then
                _vs.Value = Math.Min(_vs.Value, row - _rows.Fixed)
                While _vs.Value < MaxValue(_vs) AndAlso Not RowSpans().Exists(Function(s) s.Index = row AndAlso s.Whole)
                    _vs.Value += 1
                End While
            End If
            If _hOn AndAlso col >= _cols.Fixed Then
                _hs.Value = Math.Min(_hs.Value, col - _cols.Fixed)
                While _hs.Value < MaxValue(_hs) AndAlso Not ColSpans().Exists(Function(s) s.Index = col AndAlso s.Whole)
                    _hs.Value += 1
                End While
            End If
        End Sub

        Private Sub ScrollChanged(sender As Object, e As EventArgs)
            PlaceEditor()
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutChanged()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            If _editor IsNot Nothing Then _editor.Font = Font
            LayoutChanged()
        End Sub

#End Region

#Region "Painting"

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim columns As List(Of Span) = ColSpans()
            For Each r As Span In RowSpans()
                For Each c As Span In columns
                    PaintCell(g, r.Index, c.Index, New Rectangle(c.Pos, r.Pos, c.Size, r.Size))
                Next
            Next
            If BorderWidth() > 0 Then ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintCell(g As Graphics, row As Integer, col As Integer, rect As Rectangle)
            Dim cell As Cell = Nothing
            _cells.TryGetValue(Key(row, col), cell)
            Dim isFixed As Boolean = Not IsScrollable(row, col)
            Dim back As Color = BackColor
            Dim fore As Color = ForeColor
            ' Normal is the only named style this stub reads, so a Focus or Highlight style given
            ' in the layout string has no effect here; the library paints the cursor cell with its
            ' Focus style and the selected range with its Highlight style instead of the fixed
            ' system colours used below.
            Dim normal As CellStyle = _styles("Normal")
            If isFixed Then
                back = SystemColors.Control
                fore = SystemColors.ControlText
            ElseIf IsHighlighted(row, col) Then
                back = SystemColors.Highlight
                fore = SystemColors.HighlightText
            ElseIf cell IsNot Nothing AndAlso cell.Style IsNot Nothing AndAlso Not cell.Style.BackColor.IsEmpty Then
                back = cell.Style.BackColor
            ElseIf normal IsNot Nothing AndAlso Not normal.BackColor.IsEmpty Then
                back = normal.BackColor
            End If
            Using brush As New SolidBrush(back)
                g.FillRectangle(brush, rect)
            End Using

            Dim inner As Rectangle = Rectangle.Inflate(rect, -2, -1)
            If cell IsNot Nothing AndAlso cell.Image IsNot Nothing Then
                Dim img As Image = cell.Image
                Dim scale As Double = Math.Min(1.0, Math.Min(inner.Width / img.Width, inner.Height / img.Height))
                Dim w As Integer = CInt(img.Width * scale)
                Dim h As Integer = CInt(img.Height * scale)
                Dim x As Integer = If(_rows(row).ImageAlign = ImageAlignEnum.CenterCenter, inner.X + (inner.Width - w) \ 2, inner.X)
                If w > 0 AndAlso h > 0 Then g.DrawImage(img, x, inner.Y + (inner.Height - h) \ 2, w, h)
            End If
            If cell IsNot Nothing AndAlso cell.Value IsNot Nothing Then
                Dim align As TextAlignEnum = If(_rows(row).AlignValue, If(_cols(col).AlignValue, TextAlignEnum.LeftCenter))
                Dim flags As TextFormatFlags = TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine
                Select Case align
                    Case TextAlignEnum.CenterTop : flags = flags Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.Top
                    Case TextAlignEnum.CenterCenter : flags = flags Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
                    Case Else : flags = flags Or TextFormatFlags.Left Or TextFormatFlags.VerticalCenter
                End Select
                TextRenderer.DrawText(g, Convert.ToString(cell.Value), Font, inner, fore, flags)
            End If

            Using pen As New Pen(If(isFixed, SystemColors.ControlDark, SystemColors.ControlLight))
                g.DrawLine(pen, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
                g.DrawLine(pen, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
            End Using
            If row = _row AndAlso col = _col AndAlso Not isFixed AndAlso FocusRect <> FocusRectEnum.None Then
                Using pen As New Pen(SystemColors.Highlight, 2)
                    g.DrawRectangle(pen, rect.X + 1, rect.Y + 1, rect.Width - 3, rect.Height - 3)
                End Using
            End If
        End Sub

#End Region

#Region "Mouse and keyboard"

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            ' A click elsewhere first closes the editor; a refused value keeps it open instead.
            If _editor IsNot Nothing AndAlso (_refocusing OrElse Not FinishEdit()) Then Return
            Focus()
            If e.Button = MouseButtons.Left Then
                Dim r As Integer = HitIndex(RowSpans(), e.Y, _rows.Fixed, False)
                Dim c As Integer = HitIndex(ColSpans(), e.X, _cols.Fixed, False)
                If IsScrollable(r, c) Then
                    If (ModifierKeys And Keys.Shift) <> 0 AndAlso IsScrollable(_row, _col) Then
                        SetSelection(_row, _col, r, c)
                    Else
                        SetSelection(r, c, r, c)
                    End If
                    _dragging = True
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If _dragging AndAlso (e.Button And MouseButtons.Left) <> 0 Then
                Dim r As Integer = HitIndex(RowSpans(), e.Y, _rows.Fixed, True)
                Dim c As Integer = HitIndex(ColSpans(), e.X, _cols.Fixed, True)
                If r >= 0 AndAlso c >= 0 Then SetSelection(_row, _col, r, c)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _dragging = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            If _vOn Then _vs.Value = Math.Max(0, Math.Min(MaxValue(_vs), _vs.Value - Math.Sign(e.Delta) * 3))
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right : Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>KeyDown handlers run first; unhandled arrows move the cursor (Shift: RowSel/ColSel).</summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            Dim dr, dc As Integer
            Select Case e.KeyCode
                Case Keys.Up : dr = -1
                Case Keys.Down : dr = 1
                Case Keys.Left : dc = -1
                Case Keys.Right : dc = 1
                Case Else : Return
            End Select
            e.Handled = True
            If _rows.Count <= _rows.Fixed OrElse _cols.Count <= _cols.Fixed Then Return
            Dim fromRow As Integer = If(e.Shift, _rowSel, _row)
            Dim fromCol As Integer = If(e.Shift, _colSel, _col)
            Dim r As Integer = Math.Max(_rows.Fixed, Math.Min(_rows.Count - 1, fromRow + dr))
            Dim c As Integer = Math.Max(_cols.Fixed, Math.Min(_cols.Count - 1, fromCol + dc))
            If e.Shift AndAlso IsScrollable(_row, _col) Then
                SetSelection(_row, _col, r, c)
            Else
                SetSelection(r, c, r, c)
            End If
            EnsureVisible(r, c)
        End Sub

        ''' <summary>
        ''' KeyPress handlers always run. An unhandled printable key on a single editable cell then
        ''' opens the editor; with a range selected the key stays with the handlers.
        ''' </summary>
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse Not AllowEditing Then Return
            If _row <> _rowSel OrElse _col <> _colSel OrElse Not IsScrollable(_row, _col) Then Return
            e.Handled = True
            StartEdit(e.KeyChar)
        End Sub

#End Region

#Region "Editor"

        ''' <summary>Opens the editor on the cursor cell with the typed key, unless KeyPressEdit drops the key.</summary>
        Private Sub StartEdit(firstKey As Char)
            _editRow = _row
            _editCol = _col
            EnsureVisible(_row, _col)
            _editor = New GridEditor With {.BorderStyle = System.Windows.Forms.BorderStyle.None, .Font = Font}
            Dim args As New KeyPressEditEventArgs(firstKey)
            RaiseEvent KeyPressEdit(Me, args)
            If args.Handled Then
                _editor.Dispose()
                _editor = Nothing
                Return
            End If
            _editor.Text = firstKey
            AddHandler _editor.KeyDown, AddressOf EditorKeyDown
            AddHandler _editor.KeyPress, AddressOf EditorKeyPress
            AddHandler _editor.Leave, AddressOf EditorLeave
            PlaceEditor()
            Controls.Add(_editor)
            _editor.Focus()
            _editor.SelectionStart = _editor.Text.Length
        End Sub

        Private Sub PlaceEditor()
            If _editor Is Nothing Then Return
            Dim rect As Rectangle = CellRect(_editRow, _editCol)
            If rect.IsEmpty Then Return
            Dim h As Integer = _editor.PreferredHeight
            _editor.SetBounds(rect.X + 2, rect.Y + Math.Max(0, (rect.Height - h) \ 2), Math.Max(rect.Width - 4, 1), h)
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            If sender IsNot _editor Then Return
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Dim args As New KeyPressEditEventArgs(ControlChars.Cr)
                    RaiseEvent KeyPressEdit(Me, args)
                    If Not args.Handled Then FinishEdit()
                Case Keys.Escape
                    e.Handled = True
                    e.SuppressKeyPress = True
                    CloseEditor(True)
            End Select
        End Sub

        Private Sub EditorKeyPress(sender As Object, e As KeyPressEventArgs)
            If sender IsNot _editor Then Return
            ' Enter and Escape were dealt with in EditorKeyDown.
            If e.KeyChar = ControlChars.Cr OrElse e.KeyChar = ChrW(27) Then
                e.Handled = True
                Return
            End If
            Dim args As New KeyPressEditEventArgs(e.KeyChar)
            RaiseEvent KeyPressEdit(Me, args)
            e.Handled = args.Handled
        End Sub

        Private Sub EditorLeave(sender As Object, e As EventArgs)
            If sender IsNot _editor OrElse _finishing Then Return
            If Not FinishEdit() Then
                _refocusing = True
                BeginInvoke(New MethodInvoker(AddressOf RefocusEditor))
            End If
        End Sub

        Private Sub RefocusEditor()
            _refocusing = False
            If _editor IsNot Nothing Then _editor.Focus()
        End Sub

        ''' <summary>Raises ValidateEdit; unless cancelled, writes the text to the edited cell and closes.</summary>
        Private Function FinishEdit() As Boolean
            If _editor Is Nothing Then Return True
            If _finishing Then Return False
            _finishing = True
            Try
                Dim args As New ValidateEditEventArgs()
                RaiseEvent ValidateEdit(Me, args)
                If args.Cancel OrElse _editor Is Nothing Then Return False
                Dim text As String = _editor.Text
                Dim r As Integer = _editRow
                Dim c As Integer = _editCol
                CloseEditor(_editor.Focused)
                Me(r, c) = text
                Return True
            Finally
                _finishing = False
            End Try
        End Function

        Private Sub CloseEditor(refocus As Boolean)
            Dim ed As GridEditor = _editor
            If ed Is Nothing Then Return
            _editor = Nothing
            If refocus Then Focus()
            Controls.Remove(ed)
            ed.Dispose()
        End Sub

#End Region

    End Class

End Namespace
