' Stand-in for FarPoint Spread's sheet model (FarPoint.Win.Spread.SheetView with its cells, columns, rows
' and header areas): the data the forms write and read. A sheet tells the FpSpread showing it what changed.
Imports CT = FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ' What a cell and a column both carry: a cell type and alignments; a change tells the sheet.
    Public MustInherit Class StyledPart
        Protected _type As CT.BaseCellType
        Private _h As CellHorizontalAlignment, _v As CellVerticalAlignment

        Public Property CellType As CT.BaseCellType
            Get
                Return _type
            End Get
            Set(v As CT.BaseCellType)
                _type = v : Changed()
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return _h
            End Get
            Set(v As CellHorizontalAlignment)
                _h = v : Changed()
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return _v
            End Get
            Set(v As CellVerticalAlignment)
                _v = v : Changed()
            End Set
        End Property

        Protected MustOverride Sub Changed()
    End Class

    Public Class Cell
        Inherits StyledPart
        Friend Sheet As SheetView     ' Nothing for a cell outside the sheet
        Friend Owner As Row           ' Nothing for a header cell
        Friend Col As Integer
        Private _value As Object, _fore, _back As Color
        Public Property Tag As Object
        Public Property Locked As Boolean
        Public Property ColumnSpan As Integer = 1
        Public Property RowSpan As Integer = 1

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                _value = v : Changed()
            End Set
        End Property

        Public Property Text As String
            Get
                Return Shown.Format(_value)
            End Get
            Set(v As String)
                Value = v
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(v As Color)
                _fore = v : Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(v As Color)
                _back = v : Changed()
            End Set
        End Property

        ' The cell type in force: the cell's own, else its column's, else plain text.
        Friend ReadOnly Property Shown As CT.BaseCellType
            Get
                If _type IsNot Nothing Then Return _type
                If Owner IsNot Nothing AndAlso Col < Sheet.ColList.Count AndAlso Sheet.ColList(Col).CellType IsNot Nothing Then Return Sheet.ColList(Col).CellType
                Return CT.BaseCellType.Plain
            End Get
        End Property

        Protected Overrides Sub Changed()
            If Sheet IsNot Nothing Then Sheet.Notify(If(Owner Is Nothing, SheetView.AllChanged, Owner.Pos), Col)
        End Sub
    End Class

    Public Class Row
        Friend Sheet As SheetView, Pos As Integer
        Friend ReadOnly Items As New Dictionary(Of Integer, Cell)
        Private _back As Color
        Public Property Height As Single
        Public Property VerticalAlignment As CellVerticalAlignment

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(v As Color)
                _back = v
                If Sheet IsNot Nothing Then Sheet.Notify(Pos, -1)
            End Set
        End Property
    End Class

    Public Class Column
        Inherits StyledPart
        Friend Sheet As SheetView, Pos As Integer
        Private _w As Single = 60, _vis As Boolean = True, _locked As Boolean
        Public Property Tag As Object
        Public Property Resizable As Boolean = True

        Public ReadOnly Property Index As Integer
            Get
                Return Pos
            End Get
        End Property

        ' The header text of the column's last header row.
        Public Property Label As String
            Get
                Dim l = Sheet.HeaderTexts(Pos)
                Return If(l.Count = 0, "", l(l.Count - 1))
            End Get
            Set(v As String)
                Sheet.ColumnHeader.Cells(Sheet.ColumnHeader.RowCount - 1, Pos).Value = v
            End Set
        End Property

        Public Property Width As Single
            Get
                Return _w
            End Get
            Set(v As Single)
                _w = v : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _vis
            End Get
            Set(v As Boolean)
                _vis = v : Changed()
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return _locked
            End Get
            Set(v As Boolean)
                _locked = v : Changed()
            End Set
        End Property

        Protected Overrides Sub Changed()
            If Sheet IsNot Nothing Then Sheet.Notify(SheetView.AllChanged, Pos)
        End Sub
    End Class

    Public Class CellCollection
        Private ReadOnly find As Func(Of Integer, Integer, Cell)

        Friend Sub New(find As Func(Of Integer, Integer, Cell))
            Me.find = find
        End Sub

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return find(row, column)
            End Get
        End Property

        Public Function [Get](row As Integer, column As Integer) As Cell
            Return find(row, column)
        End Function
    End Class

    Public Class ColumnCollection
        Friend ReadOnly List As List(Of Column)
        ''' <summary>
        ''' In this stub the default column belongs to no sheet, so a width, cell type or alignment
        ''' set on it changes no other column and raises no change notice; in Spread, settings on
        ''' Columns.Default apply to the sheet's columns.
        ''' </summary>
        Public Property [Default] As New Column()

        Friend Sub New(list As List(Of Column))
            Me.List = list
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return List(index)
            End Get
        End Property

        ' The first column whose Tag is the given text; Nothing when none is.
        Default Public ReadOnly Property Item(tag As String) As Column
            Get
                Return List.FirstOrDefault(Function(c) Equals(c.Tag, tag))
            End Get
        End Property

        Public Function [Get](index As Integer) As Column
            Return List(index)
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
    End Class

    Public Class RowCollection
        Private ReadOnly list As List(Of Row), sheet As SheetView

        Friend Sub New(list As List(Of Row), sheet As SheetView)
            Me.list = list : Me.sheet = sheet
        End Sub

        ' A row past the end is a loose one: what is set on it is kept nowhere.
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return If(index >= 0 AndAlso index < list.Count, list(index), New Row())
            End Get
        End Property

        Public Function [Get](index As Integer) As Row
            Return Item(index)
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        ' Drops every data row.
        Public Sub Clear()
            sheet.RowCount = 0
        End Sub
    End Class

    ' A header or footer area of a sheet (ColumnHeader, RowHeader, ColumnFooter, FilterBar).
    Public Class SheetArea
        Private ReadOnly sheet As SheetView, ownColumns As List(Of Column)
        Friend ReadOnly HeadCells As New Dictionary(Of Long, Cell)
        Private ReadOnly headRows As New List(Of Row)
        Private _visible As Boolean = True
        Public ReadOnly Property Cells As CellCollection
        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Columns As ColumnCollection
        Public Property DefaultStyle As New StyleInfo()

        ' The column header shares the sheet's columns; the other areas keep their own.
        Friend Sub New(sheet As SheetView, sharesColumns As Boolean)
            Me.sheet = sheet
            If Not sharesColumns Then ownColumns = New List(Of Column) From {New Column()}
            Columns = New ColumnCollection(If(ownColumns, sheet.ColList))
            Rows = New RowCollection(headRows, sheet)
            headRows.Add(New Row())
            Cells = New CellCollection(AddressOf CellAt)
        End Sub

        Private Function CellAt(r As Integer, c As Integer) As Cell
            Dim key = CLng(r) * 65536 + c, cell As Cell = Nothing
            If Not HeadCells.TryGetValue(key, cell) Then
                cell = New Cell With {.Sheet = sheet, .Col = c}
                HeadCells(key) = cell
            End If
            Return cell
        End Function

        ' The header cell whose span covers (r, c), when it has text.
        Friend Function TextAt(r As Integer, c As Integer) As String
            For Each kv In HeadCells
                Dim r0 = CInt(kv.Key \ 65536), c0 = CInt(kv.Key Mod 65536), t = kv.Value.Text
                If t <> "" AndAlso r >= r0 AndAlso r < r0 + Math.Max(1, kv.Value.RowSpan) AndAlso c >= c0 AndAlso c < c0 + Math.Max(1, kv.Value.ColumnSpan) Then Return t
            Next
            Return ""
        End Function

        Friend Function RowHeight(r As Integer) As Integer
            Return If(headRows(r).Height > 0, CInt(headRows(r).Height), 20)
        End Function

        Public Property RowCount As Integer
            Get
                Return headRows.Count
            End Get
            Set(v As Integer)
                Do While headRows.Count < v : headRows.Add(New Row()) : Loop
                If headRows.Count > v Then headRows.RemoveRange(v, headRows.Count - v)
                sheet.Notify(SheetView.AllChanged, -1)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return Columns.Count
            End Get
            Set(v As Integer)
                If ownColumns Is Nothing Then sheet.ColumnCount = v : Return
                Do While ownColumns.Count < v : ownColumns.Add(New Column()) : Loop
                If ownColumns.Count > v Then ownColumns.RemoveRange(v, ownColumns.Count - v)
                sheet.Notify(SheetView.AllChanged, -1)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v : sheet.Notify(SheetView.AllChanged, -1)
            End Set
        End Property
    End Class

    Public Class SheetView
        Implements System.ComponentModel.ISupportInitialize

        ' What a change notice names instead of a row: rows added or dropped at the end, rows reordered,
        ' anything else about the layout, the active cell, the sheet shown or hidden.
        Friend Const RowsAtEnd = -1, RowsMoved = -5, AllChanged = -2, ActiveMoved = -3, Shown = -4
        Friend Event Changed(sheet As SheetView, row As Integer, column As Integer)
        Friend ReadOnly RowList As New List(Of Row), ColList As New List(Of Column)
        Private initCount, _ar, _ac As Integer
        Private _visible As Boolean = True, _protect As Boolean = True, _mode As OperationMode
        Private _colHeader, _rowHeader, _footer, _filter As SheetArea
        Public Property SheetName As String
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property SelectionUnit As Model.SelectionUnit
        Public Property DefaultStyle As StyleInfo
        Public Property SheetCornerStyle As StyleInfo
        Public Property ColumnFooterSheetCornerStyle As StyleInfo
        Public Property FilterBarHeaderStyle As StyleInfo
        Public ReadOnly Property Cells As CellCollection
        Public ReadOnly Property Columns As ColumnCollection
        Public ReadOnly Property Rows As RowCollection

        Public Sub New()
            Cells = New CellCollection(AddressOf CellAt)
            Columns = New ColumnCollection(ColList)
            Rows = New RowCollection(RowList, Me)
            Reset()
        End Sub

        ' Back to an empty sheet with no rows and columns.
        Public Sub Reset()
            RowList.Clear() : ColList.Clear()
            _colHeader = New SheetArea(Me, True) : _rowHeader = New SheetArea(Me, False)
            _footer = New SheetArea(Me, False) : _filter = New SheetArea(Me, False)
            DefaultStyle = New StyleInfo() : SheetCornerStyle = New StyleInfo()
            ColumnFooterSheetCornerStyle = New StyleInfo() : FilterBarHeaderStyle = New StyleInfo()
            _ar = 0 : _ac = 0 : _protect = True : _mode = OperationMode.Normal
            Notify(AllChanged, -1)
        End Sub

        Public ReadOnly Property ColumnHeader As SheetArea
            Get
                Return _colHeader
            End Get
        End Property

        Public ReadOnly Property RowHeader As SheetArea
            Get
                Return _rowHeader
            End Get
        End Property

        Public ReadOnly Property ColumnFooter As SheetArea
            Get
                Return _footer
            End Get
        End Property

        Public ReadOnly Property FilterBar As SheetArea
            Get
                Return _filter
            End Get
        End Property

        Friend Sub Notify(row As Integer, column As Integer)
            If initCount = 0 Then RaiseEvent Changed(Me, row, column)
        End Sub

        ' A cell outside the rows and columns is a loose one: what is set on it is kept nowhere.
        Private Function CellAt(r As Integer, c As Integer) As Cell
            If r < 0 OrElse r >= RowList.Count OrElse c < 0 OrElse c >= ColList.Count Then Return New Cell()
            Dim cell As Cell = Nothing
            If Not RowList(r).Items.TryGetValue(c, cell) Then
                cell = New Cell With {.Sheet = Me, .Owner = RowList(r), .Col = c}
                RowList(r).Items(c) = cell
            End If
            Return cell
        End Function

        Public Property RowCount As Integer
            Get
                Return RowList.Count
            End Get
            Set(v As Integer)
                v = Math.Max(0, v)
                Do While RowList.Count < v : RowList.Add(New Row With {.Sheet = Me, .Pos = RowList.Count}) : Loop
                If RowList.Count > v Then RowList.RemoveRange(v, RowList.Count - v)
                Notify(RowsAtEnd, -1)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return ColList.Count
            End Get
            Set(v As Integer)
                Do While ColList.Count < v : ColList.Add(New Column With {.Sheet = Me, .Pos = ColList.Count}) : Loop
                If ColList.Count > v Then
                    ColList.RemoveRange(v, ColList.Count - v)
                    For Each rw In RowList
                        For Each k In rw.Items.Keys.Where(Function(x) x >= v).ToList() : rw.Items.Remove(k) : Next
                    Next
                End If
                Notify(AllChanged, -1)
            End Set
        End Property

        Public Property ActiveRowIndex As Integer
            Get
                Return _ar
            End Get
            Set(v As Integer)
                _ar = v : Notify(ActiveMoved, -1)
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return _ac
            End Get
            Set(v As Integer)
                _ac = v : Notify(ActiveMoved, -1)
            End Set
        End Property

        ' The grid's own cell moves set the active cell without sending it back.
        Friend Sub SetActiveFromGrid(r As Integer, c As Integer)
            _ar = r : _ac = c
        End Sub

        Public Sub SetActiveCell(row As Integer, column As Integer)
            _ar = row : _ac = column : Notify(ActiveMoved, -1)
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v : RaiseEvent Changed(Me, Shown, -1)
            End Set
        End Property

        ' With Protect on, locked columns and cells can't be edited.
        Public Property Protect As Boolean
            Get
                Return _protect
            End Get
            Set(v As Boolean)
                _protect = v : Notify(AllChanged, -1)
            End Set
        End Property

        Public Property OperationMode As OperationMode
            Get
                Return _mode
            End Get
            Set(v As OperationMode)
                _mode = v : Notify(AllChanged, -1)
            End Set
        End Property

        ' The texts of a column's header rows, top to bottom, spans included, repeats dropped.
        Friend Function HeaderTexts(c As Integer) As List(Of String)
            Dim l As New List(Of String)
            For r = 0 To _colHeader.RowCount - 1
                Dim t = _colHeader.TextAt(r, c)
                If t <> "" AndAlso (l.Count = 0 OrElse l(l.Count - 1) <> t) Then l.Add(t)
            Next
            Return l
        End Function

        ' The first cell after startCell (from the top left when Nothing), row by row, whose Tag is tag.
        Public Function GetCellFromTag(startCell As Cell, tag As String) As Cell
            Dim passed = startCell Is Nothing, cell As Cell = Nothing
            For Each rw In RowList
                For c = 0 To ColList.Count - 1
                    If Not rw.Items.TryGetValue(c, cell) Then Continue For
                    If passed AndAlso Equals(cell.Tag, tag) Then Return cell
                    If cell Is startCell Then passed = True
                Next
            Next
            Return Nothing
        End Function

        ' The last row holding a value (Nothing and "" count as empty); -1 when there is none.
        Public Function GetLastNonEmptyRow(flag As NonEmptyItemFlag) As Integer
            ' The flag argument is ignored here and only cell values are checked; in Spread the
            ' flag chooses which kind of item counts as making a row non-empty.
            For r = RowList.Count - 1 To 0 Step -1
                If RowList(r).Items.Values.Any(Function(c) c.Value IsNot Nothing AndAlso Not IsDBNull(c.Value) AndAlso Not "".Equals(c.Value)) Then Return r
            Next
            Return -1
        End Function

        ' Orders the rows by one column's values (a stable sort; empty values first when ascending).
        Public Sub SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean)
            ' The showIndicator argument is ignored here, and no sort indicator is ever drawn in
            ' the column header; in Spread a true value shows the sort indicator on the sorted
            ' column.
            Dim keyOf = Function(rw As Row) As Object
                            Dim c As Cell = Nothing
                            Return If(rw.Items.TryGetValue(column, c), c.Value, Nothing)
                        End Function
            Dim order = RowList.Select(Function(rw, i) New With {rw, i, .k = keyOf(rw)}).ToList()
            order.Sort(Function(a, b)
                           Dim d = CompareValues(a.k, b.k) * If(ascending, 1, -1)
                           Return If(d <> 0, d, a.i.CompareTo(b.i))
                       End Function)
            RowList.Clear()
            RowList.AddRange(order.Select(Function(x) x.rw))
            Renumber()
        End Sub

        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim aEmpty = a Is Nothing OrElse IsDBNull(a), bEmpty = b Is Nothing OrElse IsDBNull(b)
            If aEmpty OrElse bEmpty Then Return If(aEmpty, If(bEmpty, 0, -1), 1)
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
        End Function

        ' Removes count rows from row on; rows out of range are left alone.
        Public Sub RemoveRows(row As Integer, count As Integer)
            count = Math.Min(count, RowList.Count - row)
            If row < 0 OrElse count <= 0 Then Return
            RowList.RemoveRange(row, count)
            Renumber()
        End Sub

        Private Sub Renumber()
            For i = 0 To RowList.Count - 1 : RowList(i).Pos = i : Next
            Notify(RowsMoved, -1)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            initCount += 1
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
            Notify(AllChanged, -1)
        End Sub
    End Class
End Namespace
