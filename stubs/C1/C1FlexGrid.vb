' Stand-in for ComponentOne's C1.Win.C1FlexGrid, which no registry serves: a small grid control
' that keeps rows, columns, cell values and styles, paints them, prints them, lets a cell be typed
' into, and raises the events that the program handles. Only the types and members that the
' program calls. Row and column indexes count the fixed (header) ones, as the program expects.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace C1.Win.C1FlexGrid

    Public Enum AllowDraggingEnum
        None
        Columns
        Rows
        Both
    End Enum

    Public Enum AllowResizingEnum
        None
        Columns
        Rows
        Both
    End Enum

    Public Enum AllowSortingEnum
        None
        [Default]
    End Enum

    Public Enum AllowMergingEnum
        None
        Free
    End Enum

    Public Enum ClipboardCopyModeEnum
        [Default]
        DataOnly
    End Enum

    <Flags>
    Public Enum EditFlags
        None = 0
        AutoGo = 1
        AllowDelete = 2
        EditSelectionOnCtrlA = 4
        CopyContentHighlightText = 8
        [Default] = AutoGo
    End Enum

    Public Enum FocusRectEnum
        None
        Light
        Solid
    End Enum

    ''' <summary>Where the current cell goes after Enter or Tab.</summary>
    Public Enum KeyActionEnum
        None
        MoveDown
        MoveAcross
    End Enum

    Public Enum SelectionModeEnum
        [Default]
        Cell
        Row
    End Enum

    Public Enum DrawModeEnum
        Normal
        OwnerDraw
    End Enum

    Public Enum TextAlignEnum
        LeftCenter
        CenterCenter
        RightCenter
    End Enum

    <Flags>
    Public Enum PrintGridFlags
        None = 0
        FitToPageWidth = 1
        ExtendLastCol = 2
        ShowPreviewDialog = 4
        ShowPrintDialog = 8
    End Enum

    Public Class CellStyle
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property TextAlign As TextAlignEnum = TextAlignEnum.LeftCenter
    End Class

    Public Class CellStyleCollection
        Private ReadOnly _styles As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New()
            For Each n As String In {"Normal", "Fixed", "Highlight", "EmptyArea"}
                Add(n)
            Next
            Normal.BackColor = SystemColors.Window
            Normal.ForeColor = SystemColors.WindowText
            Fixed.BackColor = SystemColors.Control
            Fixed.ForeColor = SystemColors.ControlText
            Highlight.BackColor = SystemColors.Highlight
            Highlight.ForeColor = SystemColors.HighlightText
            EmptyArea.BackColor = SystemColors.AppWorkspace
        End Sub

        ''' <summary>A new style, or the one that has this name already.</summary>
        Public Function Add(ByVal name As String) As CellStyle
            Dim s As CellStyle = Nothing
            If Not _styles.TryGetValue(name, s) Then
                s = New CellStyle()
                _styles(name) = s
            End If
            Return s
        End Function

        ''' <summary>Nothing where no style has this name.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As CellStyle
            Get
                Dim s As CellStyle = Nothing
                _styles.TryGetValue(name, s)
                Return s
            End Get
        End Property

        Friend ReadOnly Property Normal As CellStyle
            Get
                Return Item("Normal")
            End Get
        End Property

        Friend ReadOnly Property Fixed As CellStyle
            Get
                Return Item("Fixed")
            End Get
        End Property

        Friend ReadOnly Property Highlight As CellStyle
            Get
                Return Item("Highlight")
            End Get
        End Property

        Public ReadOnly Property EmptyArea As CellStyle
            Get
                Return Item("EmptyArea")
            End Get
        End Property
    End Class

    ''' <summary>A block of cells from (r1, c1) to (r2, c2).</summary>
    Public Class CellRange
        Public r1 As Integer
        Public c1 As Integer
        Public r2 As Integer
        Public c2 As Integer

        Public Sub New(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
            Me.r1 = r1 : Me.c1 = c1 : Me.r2 = r2 : Me.c2 = c2
        End Sub
    End Class

    Public Class Row
        Friend ReadOnly Values As New Dictionary(Of Integer, Object)
        Friend ReadOnly Styles As New Dictionary(Of Integer, CellStyle)
        Public Property Style As CellStyle
        Public Property AllowEditing As Boolean = True
        Public Property AllowMerging As Boolean
        ''' <summary>-1 for the collection's DefaultSize.</summary>
        Public Property Height As Integer = -1
    End Class

    Public Class Column
        Private ReadOnly _grid As C1FlexGrid
        Public Property Width As Integer = -1

        Friend Sub New(ByVal grid As C1FlexGrid)
            _grid = grid
        End Sub

        ''' <summary>The text of this column's cell in the first fixed row.</summary>
        Public Property Caption As String
            Get
                If _grid.Rows.Fixed = 0 Then Return ""
                Return CStr(_grid(0, _grid.Cols.IndexOf(Me)))
            End Get
            Set(ByVal value As String)
                If _grid.Rows.Fixed > 0 Then _grid(0, _grid.Cols.IndexOf(Me)) = value
            End Set
        End Property
    End Class

    Public Class RowCollection
        Private ReadOnly _grid As C1FlexGrid
        Friend ReadOnly List As New List(Of Row)
        Private _fixed As Integer = 1
        Public Property DefaultSize As Integer = 20
        ''' <summary>The tallest a row may be made; 0 for no limit.</summary>
        Public Property MaxSize As Integer

        Friend Sub New(ByVal grid As C1FlexGrid)
            _grid = grid
        End Sub

        Public Property Count As Integer
            Get
                Return List.Count
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException("Count")
                While List.Count < value
                    List.Add(New Row())
                End While
                If List.Count > value Then List.RemoveRange(value, List.Count - value)
                _grid.Changed()
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(ByVal value As Integer)
                _fixed = value
                If Count < value Then Count = value
                _grid.Changed()
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return List(index)
            End Get
        End Property

        ''' <summary>Adds count empty rows at the end and returns the last one.</summary>
        Public Function Add(Optional ByVal count As Integer = 1) As Row
            Dim r As Row = Nothing
            For i As Integer = 1 To count
                r = New Row()
                List.Add(r)
            Next
            _grid.Changed()
            Return r
        End Function

        Public Function Insert(ByVal index As Integer) As Row
            Dim r As New Row()
            List.Insert(index, r)
            _grid.Changed()
            Return r
        End Function

        Friend Sub Remove(ByVal index As Integer)
            List.RemoveAt(index)
            _grid.Changed()
        End Sub

        Public Sub RemoveRange(ByVal index As Integer, ByVal count As Integer)
            List.RemoveRange(index, count)
            _grid.Changed()
        End Sub
    End Class

    Public Class ColumnCollection
        Private ReadOnly _grid As C1FlexGrid
        Private ReadOnly _list As New List(Of Column)
        Private _fixed As Integer = 1
        Friend Property DefaultSize As Integer = 75
        ''' <summary>The widest a column may be made; 0 for no limit.</summary>
        Public Property MaxSize As Integer

        Friend Sub New(ByVal grid As C1FlexGrid)
            _grid = grid
        End Sub

        Public Property Count As Integer
            Get
                Return _list.Count
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException("Count")
                While _list.Count < value
                    _list.Add(New Column(_grid))
                End While
                If _list.Count > value Then
                    For Each r As Row In _grid.Rows.List
                        For c As Integer = value To _list.Count - 1
                            r.Values.Remove(c)
                            r.Styles.Remove(c)
                        Next
                    Next
                    _list.RemoveRange(value, _list.Count - value)
                End If
                _grid.Changed()
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(ByVal value As Integer)
                _fixed = value
                If Count < value Then Count = value
                _grid.Changed()
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return _list(index)
            End Get
        End Property

        Friend Function IndexOf(ByVal col As Column) As Integer
            Return _list.IndexOf(col)
        End Function
    End Class

    Public Class RowColEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer

        Public Sub New(ByVal row As Integer, ByVal col As Integer)
            Me.Row = row
            Me.Col = col
        End Sub
    End Class

    Public Class RangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldRange As CellRange
        Public ReadOnly Property NewRange As CellRange

        Public Sub New(ByVal oldRange As CellRange, ByVal newRange As CellRange)
            Me.OldRange = oldRange
            Me.NewRange = newRange
        End Sub
    End Class

    Public Class OwnerDrawCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        ''' <summary>The style that the cell is painted with; a handler may change it.</summary>
        Public Property Style As CellStyle

        Public Sub New(ByVal row As Integer, ByVal col As Integer, ByVal style As CellStyle)
            Me.Row = row
            Me.Col = col
            Me.Style = style
        End Sub
    End Class

    Public Class GridPrinter
        Public ReadOnly Property PrintDocument As PrintDocument = New PrintDocument()
    End Class

    Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Private _row As Integer = -1
        Private _col As Integer = -1
        Private _topRow As Integer
        Private _updating As Integer
        Private _mouseRow As Integer = -1
        Private _mouseCol As Integer = -1
        Private _editor As TextBox
        Private _editing As Boolean
        Private _printRow As Integer
        Private _printHeader As String = ""
        Private _printFooter As String = ""
        Private _printFit As Boolean
        Private _columnInfo As String = ""

        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Cols As ColumnCollection
        Public ReadOnly Property Styles As CellStyleCollection = New CellStyleCollection()
        Public ReadOnly Property PrintParameters As GridPrinter = New GridPrinter()

        Public Property AllowEditing As Boolean = True
        ''' <summary>
        ''' AllowAddNew and the settings after it through ClipboardCopyMode are only stored in this
        ''' stub, unlike C1FlexGrid: there is no new-row line, columns cannot be dragged or resized
        ''' with the mouse, clicking a header does not sort, cells never merge, no clipboard keys
        ''' are handled, no cell button is drawn, and the border is not painted.
        ''' </summary>
        Public Property AllowAddNew As Boolean
        Public Property AllowDragging As AllowDraggingEnum = AllowDraggingEnum.Columns
        Public Property AllowResizing As AllowResizingEnum = AllowResizingEnum.Columns
        Public Property AllowSorting As AllowSortingEnum = AllowSortingEnum.Default
        Public Property AllowMerging As AllowMergingEnum = AllowMergingEnum.None
        Public Property AutoClipboard As Boolean
        Public Property BorderStyle As Util.BaseControls.BorderStyleEnum = Util.BaseControls.BorderStyleEnum.Fixed3D
        Public Property CellButtonImage As Image
        Public Property ClipboardCopyMode As ClipboardCopyModeEnum

        ''' <summary>The designer's column layout. Text that starts with "count,fixed," (two whole
        ''' numbers) sets Cols.Count and Cols.Fixed; the rest is kept as it is given.</summary>
        Public Property ColumnInfo As String
            Get
                Return _columnInfo
            End Get
            Set(ByVal value As String)
                _columnInfo = value
                Dim parts() As String = If(value, "").Split(","c)
                Dim count, fixed As Integer
                ' Only the first two numbers are applied. C1FlexGrid also applies the per-column
                ' settings that the rest of this text holds, such as widths and captions, but here
                ' they are stored and ignored.
                If parts.Length >= 2 AndAlso Integer.TryParse(parts(0), count) AndAlso Integer.TryParse(parts(1), fixed) Then
                    Cols.Count = count
                    Cols.Fixed = fixed
                End If
            End Set
        End Property

        ''' <summary>The designer's serialized styles; kept as they are given.</summary>
        Public Property StyleInfo As String = ""
        Public Property DrawMode As DrawModeEnum = DrawModeEnum.Normal
        ''' <summary>
        ''' EditOptions and FocusRect are also only stored in this stub. No focus rectangle is
        ''' drawn, and the editing options do not change how the editor behaves.
        ''' </summary>
        Public Property EditOptions As EditFlags = EditFlags.Default
        Public Property FocusRect As FocusRectEnum = FocusRectEnum.Light
        Public Property KeyActionEnter As KeyActionEnum = KeyActionEnum.MoveDown
        Public Property KeyActionTab As KeyActionEnum = KeyActionEnum.MoveAcross
        Public Property SelectionMode As SelectionModeEnum = SelectionModeEnum.Default

        Public Event BeforeSelChange As EventHandler(Of RangeEventArgs)
        Public Event AfterSelChange As EventHandler(Of RangeEventArgs)
        Public Event EnterCell As EventHandler
        Public Event RowValidated As EventHandler(Of RowColEventArgs)
        Public Event BeforeEdit As EventHandler(Of RowColEventArgs)
        Public Event StartEdit As EventHandler(Of RowColEventArgs)
        Public Event MouseEnterCell As EventHandler(Of RowColEventArgs)
        Public Event MouseLeaveCell As EventHandler(Of RowColEventArgs)
        Public Event OwnerDrawCell As EventHandler(Of OwnerDrawCellEventArgs)

        Public Sub New()
            Rows = New RowCollection(Me)
            Cols = New ColumnCollection(Me)
            Rows.Count = 50
            Cols.Count = 10
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.Selectable, True)
            AddHandler PrintParameters.PrintDocument.BeginPrint, Sub() _printRow = Rows.Fixed
            AddHandler PrintParameters.PrintDocument.PrintPage, AddressOf PrintPage
        End Sub

#Region "Cells"

        ''' <summary>The value of a cell; Nothing for an empty one.</summary>
        Default Public Property Item(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Dim v As Object = Nothing
                CheckCell(row, col).Values.TryGetValue(col, v)
                Return v
            End Get
            Set(ByVal value As Object)
                CheckCell(row, col).Values(col) = value
                Changed()
            End Set
        End Property

        Public Function GetData(ByVal row As Integer, ByVal col As Integer) As Object
            Return Item(row, col)
        End Function

        Private Function CheckCell(ByVal row As Integer, ByVal col As Integer) As Row
            If col < 0 OrElse col >= Cols.Count Then Throw New IndexOutOfRangeException("Column index " & col & " is out of range.")
            If row < 0 OrElse row >= Rows.Count Then Throw New IndexOutOfRangeException("Row index " & row & " is out of range.")
            Return Rows(row)
        End Function

        ''' <summary>Sets the cell's style by name; an unknown name clears it.</summary>
        Public Sub SetCellStyle(ByVal row As Integer, ByVal col As Integer, ByVal styleName As String)
            CheckCell(row, col).Styles(col) = Styles(styleName)
            Changed()
        End Sub

        ''' <summary>Adds a row at the end, or at index, filled from the tab-separated text.</summary>
        Public Sub AddItem(ByVal item As String, Optional ByVal index As Integer = -1)
            Dim r As Row = If(index < 0, Rows.Add(), Rows.Insert(index))
            Dim parts() As String = item.Split(ControlChars.Tab)
            For c As Integer = 0 To Math.Min(parts.Length, Cols.Count) - 1
                If parts(c) <> "" Then r.Values(c) = parts(c)
            Next
        End Sub

        Public Sub RemoveItem(ByVal index As Integer)
            Rows.Remove(index)
        End Sub

#End Region

#Region "Selection"

        ''' <summary>The current row; -1 for none.</summary>
        Public Property Row As Integer
            Get
                Return _row
            End Get
            Set(ByVal value As Integer)
                [Select](value, If(_col < 0, Cols.Fixed, _col))
            End Set
        End Property

        ''' <summary>The current column; -1 for none.</summary>
        Public Property Col As Integer
            Get
                Return _col
            End Get
            Set(ByVal value As Integer)
                [Select](If(_row < 0, Rows.Fixed, _row), value)
            End Set
        End Property

        ''' <summary>
        ''' RowSel and ColSel always equal Row and Col, because this stub keeps only a single
        ''' current cell. In C1FlexGrid they mark the far corner of a selected range, which this
        ''' stub cannot represent.
        ''' </summary>
        Public ReadOnly Property RowSel As Integer
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property ColSel As Integer
            Get
                Return _col
            End Get
        End Property

        Private ReadOnly Property Selection As CellRange
            Get
                Return New CellRange(_row, _col, _row, _col)
            End Get
        End Property

        ''' <summary>Makes (row, col) the current cell. Raises BeforeSelChange, RowValidated when
        ''' the row changes, EnterCell and AfterSelChange.</summary>
        Public Overloads Sub [Select](ByVal row As Integer, ByVal col As Integer)
            If row = _row AndAlso col = _col Then Return
            If row >= Rows.Count OrElse col >= Cols.Count Then Throw New IndexOutOfRangeException("Cell (" & row & ", " & col & ") is out of range.")
            FinishEditing()
            Dim e As New RangeEventArgs(Selection, New CellRange(row, col, row, col))
            RaiseEvent BeforeSelChange(Me, e)
            Dim oldRow As Integer = _row, oldCol As Integer = _col
            _row = row
            _col = col
            If oldRow <> row AndAlso oldRow >= 0 AndAlso oldRow < Rows.Count Then RaiseEvent RowValidated(Me, New RowColEventArgs(oldRow, oldCol))
            If row >= 0 Then ShowCell(row, Math.Max(col, 0))
            RaiseEvent EnterCell(Me, EventArgs.Empty)
            RaiseEvent AfterSelChange(Me, New RangeEventArgs(e.OldRange, Selection))
            Changed()
        End Sub

        ''' <summary>The first scrollable row shown.</summary>
        Public Property TopRow As Integer
            Get
                Return Math.Max(Rows.Fixed, Math.Min(_topRow, Rows.Count - 1))
            End Get
            Set(ByVal value As Integer)
                _topRow = Math.Max(Rows.Fixed, Math.Min(value, Rows.Count - 1))
                Changed()
            End Set
        End Property

        ''' <summary>Select with the flag that brings the cell into view, which Select does anyway.</summary>
        Public Overloads Sub [Select](ByVal row As Integer, ByVal col As Integer, ByVal show As Boolean)
            ' The show argument is ignored, so passing False still scrolls the row into view. In
            ' C1FlexGrid, only True scrolls.
            [Select](row, col)
        End Sub

        ''' <summary>Scrolls so that the row is shown.</summary>
        Public Sub ShowCell(ByVal row As Integer, ByVal col As Integer)
            ' The col argument is never read. The stub has no horizontal scrolling, so only TopRow
            ' moves. C1FlexGrid also scrolls columns to bring the cell into view.
            If row < Rows.Fixed Then Return
            If row < TopRow Then
                TopRow = row
            ElseIf RowTop(row) + RowHeight(row) > ClientSize.Height Then
                ' The lowest top row that still shows the whole row.
                Dim room As Integer = ClientSize.Height - RowTop(TopRow) - RowHeight(row)
                Dim top As Integer = row
                While top - 1 >= Rows.Fixed AndAlso room - RowHeight(top - 1) >= 0
                    room -= RowHeight(top - 1)
                    top -= 1
                End While
                TopRow = top
            End If
        End Sub

#End Region

#Region "Editing"

        ''' <summary>Ends the current edit, keeping what was typed.</summary>
        Public Sub FinishEditing()
            If Not _editing Then Return
            _editing = False
            If _editor IsNot Nothing AndAlso _editor.Visible Then
                _editor.Visible = False
                Item(_row, _col) = _editor.Text
                Focus()
            End If
        End Sub

        Private Sub CancelEditing()
            _editing = False
            If _editor IsNot Nothing Then _editor.Visible = False
            Focus()
        End Sub

        Private Function CanEdit(ByVal row As Integer, ByVal col As Integer) As Boolean
            Return AllowEditing AndAlso row >= Rows.Fixed AndAlso col >= Cols.Fixed AndAlso row < Rows.Count AndAlso col < Cols.Count _
                AndAlso Rows(row).AllowEditing
        End Function

        ''' <summary>Opens the editor on the current cell, after BeforeEdit and StartEdit; a StartEdit
        ''' handler that calls FinishEditing keeps it closed.</summary>
        Private Sub StartEditing(ByVal text As String)
            If Not CanEdit(_row, _col) Then Return
            Dim e As New RowColEventArgs(_row, _col)
            RaiseEvent BeforeEdit(Me, e)
            _editing = True
            RaiseEvent StartEdit(Me, e)
            If Not _editing Then Return
            If _editor Is Nothing Then
                _editor = New TextBox With {.BorderStyle = System.Windows.Forms.BorderStyle.None, .Visible = False}
                AddHandler _editor.KeyDown, AddressOf EditorKeyDown
                AddHandler _editor.LostFocus, Sub() FinishEditing()
                Controls.Add(_editor)
            End If
            _editor.Bounds = CellBounds(_row, _col)
            _editor.Font = Font
            _editor.Text = text
            _editor.Visible = True
            _editor.Focus()
            _editor.SelectionStart = _editor.TextLength
        End Sub

        Private Sub EditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Escape Then
                CancelEditing()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab Then
                FinishEditing()
                MoveBy(If(e.KeyCode = Keys.Enter, KeyActionEnter, KeyActionTab))
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        Private Sub MoveBy(ByVal action As KeyActionEnum)
            If _row < 0 Then Return
            Select Case action
                Case KeyActionEnum.MoveDown
                    If _row + 1 < Rows.Count Then [Select](_row + 1, _col)
                Case KeyActionEnum.MoveAcross
                    If _col + 1 < Cols.Count Then
                        [Select](_row, _col + 1)
                    ElseIf _row + 1 < Rows.Count Then
                        [Select](_row + 1, Cols.Fixed)
                    End If
            End Select
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter, Keys.Tab
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse _row < 0 Then Return
            Select Case e.KeyCode
                Case Keys.Up : If _row > Rows.Fixed Then [Select](_row - 1, _col)
                Case Keys.Down : If _row + 1 < Rows.Count Then [Select](_row + 1, _col)
                Case Keys.Left : If _col > Cols.Fixed Then [Select](_row, _col - 1)
                Case Keys.Right : If _col + 1 < Cols.Count Then [Select](_row, _col + 1)
                Case Keys.Enter : MoveBy(KeyActionEnter)
                Case Keys.Tab : MoveBy(KeyActionTab)
                Case Keys.F2 : StartEditing(CStr(Item(_row, _col)))
                Case Else : Return
            End Select
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse _row < 0 OrElse Char.IsControl(e.KeyChar) Then Return
            StartEditing(e.KeyChar)
            e.Handled = True
        End Sub

#End Region

#Region "Painting and mouse"

        Public Sub BeginUpdate()
            _updating += 1
        End Sub

        Public Sub EndUpdate()
            If _updating > 0 Then _updating -= 1
            Changed()
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        ''' <summary>Keeps the current cell inside the grid, and repaints.</summary>
        Friend Sub Changed()
            If _row >= Rows.Count OrElse _col >= Cols.Count OrElse _row < 0 OrElse _col < 0 Then
                _row = If(Rows.Count > Rows.Fixed AndAlso Cols.Count > Cols.Fixed, Math.Max(Rows.Fixed, Math.Min(_row, Rows.Count - 1)), -1)
                _col = If(_row < 0, -1, Math.Max(Cols.Fixed, Math.Min(_col, Cols.Count - 1)))
            End If
            If _updating = 0 Then Invalidate()
        End Sub

        Private Function RowHeight(ByVal row As Integer) As Integer
            Dim h As Integer = Rows(row).Height
            If h < 0 Then h = Rows.DefaultSize
            If Rows.MaxSize > 0 Then h = Math.Min(h, Rows.MaxSize)
            Return h
        End Function

        Private Function ColWidth(ByVal col As Integer) As Integer
            Dim w As Integer = Cols(col).Width
            If w < 0 Then w = Cols.DefaultSize
            If Cols.MaxSize > 0 Then w = Math.Min(w, Cols.MaxSize)
            Return w
        End Function

        ''' <summary>Top of a row on screen: fixed rows first, then the rows from TopRow.</summary>
        Private Function RowTop(ByVal row As Integer) As Integer
            Dim y As Integer = 0
            For r As Integer = 0 To Math.Min(row, Rows.Fixed) - 1
                y += RowHeight(r)
            Next
            If row < Rows.Fixed Then Return y
            If row < TopRow Then Return -1
            For r As Integer = TopRow To row - 1
                y += RowHeight(r)
            Next
            Return y
        End Function

        Private Function ColLeft(ByVal col As Integer) As Integer
            Dim x As Integer = 0
            For c As Integer = 0 To col - 1
                x += ColWidth(c)
            Next
            Return x
        End Function

        Private Function CellBounds(ByVal row As Integer, ByVal col As Integer) As Rectangle
            Return New Rectangle(ColLeft(col), RowTop(row), ColWidth(col), RowHeight(row))
        End Function

        ''' <summary>The style a cell is painted with: its own, its row's, then Fixed,
        ''' Highlight for the current cell, or Normal.</summary>
        Private Function CellStyleOf(ByVal row As Integer, ByVal col As Integer) As CellStyle
            Dim s As CellStyle = Nothing
            If Rows(row).Styles.TryGetValue(col, s) AndAlso s IsNot Nothing Then Return s
            If Rows(row).Style IsNot Nothing Then Return Rows(row).Style
            If row < Rows.Fixed OrElse col < Cols.Fixed Then Return Styles.Fixed
            ' SelectionMode Row only changes which cells get the Highlight style. A click still
            ' selects one cell, and RowSel and ColSel do not span the row as they do in
            ' C1FlexGrid.
            If row = _row AndAlso (col = _col OrElse SelectionMode = SelectionModeEnum.Row) Then Return Styles.Highlight
            Return Styles.Normal
        End Function

        Private Sub DrawCells(ByVal g As Graphics, ByVal rowsToDraw As IEnumerable(Of Integer), ByVal origin As Point, ByVal owner As Boolean)
            Dim y As Integer = origin.Y
            For Each r As Integer In rowsToDraw
                Dim h As Integer = RowHeight(r)
                Dim x As Integer = origin.X
                For c As Integer = 0 To Cols.Count - 1
                    Dim w As Integer = ColWidth(c)
                    If w > 0 AndAlso h > 0 Then
                        Dim bounds As New Rectangle(x, y, w, h)
                        Dim style As CellStyle = CellStyleOf(r, c)
                        If owner AndAlso DrawMode = DrawModeEnum.OwnerDraw Then
                            ' The arguments carry only the row, the column and the style. A
                            ' handler cannot draw the cell itself or change its text or bounds, as
                            ' it can in C1FlexGrid, where the event also supplies Graphics,
                            ' Bounds, Text and Handled.
                            Dim e As New OwnerDrawCellEventArgs(r, c, style)
                            RaiseEvent OwnerDrawCell(Me, e)
                            If e.Style IsNot Nothing Then style = e.Style
                        End If
                        Dim back As Color = If(style.BackColor.IsEmpty, Styles.Normal.BackColor, style.BackColor)
                        Dim fore As Color = If(style.ForeColor.IsEmpty, Styles.Normal.ForeColor, style.ForeColor)
                        Using b As New SolidBrush(back)
                            g.FillRectangle(b, bounds)
                        End Using
                        g.DrawRectangle(SystemPens.ControlDark, bounds)
                        Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
                        If style.TextAlign = TextAlignEnum.CenterCenter Then flags = flags Or TextFormatFlags.HorizontalCenter
                        If style.TextAlign = TextAlignEnum.RightCenter Then flags = flags Or TextFormatFlags.Right
                        TextRenderer.DrawText(g, CStr(Item(r, c)), Font, bounds, fore, flags)
                    End If
                    x += w
                Next
                y += h
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' No scroll bars are painted. Columns never scroll, so any column past the right edge
            ' cannot be brought into view. Rows move only through TopRow, ShowCell and the mouse
            ' wheel.
            e.Graphics.Clear(If(Styles.EmptyArea.BackColor.IsEmpty, SystemColors.AppWorkspace, Styles.EmptyArea.BackColor))
            DrawCells(e.Graphics, ShownRows(), Point.Empty, True)
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>The rows on screen, top to bottom: the fixed ones, then from TopRow.</summary>
        Private Function ShownRows() As List(Of Integer)
            Dim shown As New List(Of Integer)
            Dim y As Integer = 0
            For r As Integer = 0 To Math.Min(Rows.Fixed, Rows.Count) - 1
                shown.Add(r)
                y += RowHeight(r)
            Next
            Dim r2 As Integer = TopRow
            While r2 < Rows.Count AndAlso y < ClientSize.Height
                shown.Add(r2)
                y += RowHeight(r2)
                r2 += 1
            End While
            Return shown
        End Function

        Private Function HitTest(ByVal p As Point, ByRef row As Integer, ByRef col As Integer) As Boolean
            row = -1 : col = -1
            Dim y As Integer = 0
            For Each r As Integer In ShownRows()
                If p.Y >= y AndAlso p.Y < y + RowHeight(r) Then row = r : Exit For
                y += RowHeight(r)
            Next
            For c As Integer = 0 To Cols.Count - 1
                Dim left As Integer = ColLeft(c)
                If p.X >= left AndAlso p.X < left + ColWidth(c) Then col = c : Exit For
            Next
            Return row >= 0 AndAlso col >= 0
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            Dim r, c As Integer
            If HitTest(e.Location, r, c) AndAlso r >= Rows.Fixed AndAlso c >= Cols.Fixed Then [Select](r, c)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            Dim r, c As Integer
            HitTest(e.Location, r, c)
            SetMouseCell(r, c)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            SetMouseCell(-1, -1)
            MyBase.OnMouseLeave(e)
        End Sub

        Private Sub SetMouseCell(ByVal r As Integer, ByVal c As Integer)
            If r = _mouseRow AndAlso c = _mouseCol Then Return
            If _mouseRow >= 0 AndAlso _mouseCol >= 0 Then RaiseEvent MouseLeaveCell(Me, New RowColEventArgs(_mouseRow, _mouseCol))
            _mouseRow = r : _mouseCol = c
            If r >= 0 AndAlso c >= 0 Then RaiseEvent MouseEnterCell(Me, New RowColEventArgs(r, c))
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            TopRow = TopRow - Math.Sign(e.Delta) * 3
            MyBase.OnMouseWheel(e)
        End Sub

#End Region

#Region "Printing"

        ''' <summary>Prints the grid through PrintParameters.PrintDocument, with a header and footer
        ''' line on each page.</summary>
        Public Function PrintGrid(ByVal docName As String, ByVal flags As PrintGridFlags, ByVal header As String, ByVal footer As String) As Boolean
            ' The header and footer are each drawn as a single left-aligned line. Tab-separated
            ' sections and page-number placeholders, which C1FlexGrid's PrintGrid lays out, are
            ' printed as literal text here. ExtendLastCol has no effect.
            Dim doc As PrintDocument = PrintParameters.PrintDocument
            doc.DocumentName = docName
            _printHeader = header
            _printFooter = footer
            _printFit = (flags And PrintGridFlags.FitToPageWidth) <> 0
            If (flags And PrintGridFlags.ShowPreviewDialog) <> 0 Then
                Using d As New PrintPreviewDialog With {.Document = doc}
                    d.ShowDialog()
                End Using
            ElseIf (flags And PrintGridFlags.ShowPrintDialog) <> 0 Then
                Using d As New PrintDialog With {.Document = doc}
                    If d.ShowDialog() <> DialogResult.OK Then Return False
                    doc.Print()
                End Using
            Else
                doc.Print()
            End If
            Return True
        End Function

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim g As Graphics = e.Graphics
            Dim area As Rectangle = e.MarginBounds
            Dim lineHeight As Integer = Font.Height
            TextRenderer.DrawText(g, _printHeader, Font, New Rectangle(area.Left, area.Top - lineHeight - 4, area.Width, lineHeight), Color.Black, TextFormatFlags.Left)
            TextRenderer.DrawText(g, _printFooter, Font, New Rectangle(area.Left, area.Bottom + 4, area.Width, lineHeight), Color.Black, TextFormatFlags.Left)
            Dim width As Integer = ColLeft(Cols.Count)
            Dim state = g.Save()
            Dim scale As Single = If(_printFit AndAlso width > area.Width, CSng(area.Width / width), 1.0F)
            g.TranslateTransform(area.Left, area.Top)
            g.ScaleTransform(scale, scale)
            Dim page As New List(Of Integer)
            Dim used As Integer = 0
            For r As Integer = 0 To Rows.Fixed - 1
                page.Add(r)
                used += RowHeight(r)
            Next
            While _printRow < Rows.Count AndAlso (used + RowHeight(_printRow)) * scale <= area.Height
                page.Add(_printRow)
                used += RowHeight(_printRow)
                _printRow += 1
            End While
            DrawCells(g, page, Point.Empty, False)
            g.Restore(state)
            e.HasMorePages = _printRow < Rows.Count AndAlso page.Count > Rows.Fixed
        End Sub

#End Region

    End Class

End Namespace

Namespace C1.Win.C1FlexGrid.Util.BaseControls

    Public Enum BorderStyleEnum
        None
        FixedSingle
        Fixed3D
        Light3D
    End Enum

End Namespace
