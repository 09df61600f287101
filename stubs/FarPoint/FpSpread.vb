' Stand-in for FarPoint Spread's control (FarPoint.Win.Spread.FpSpread): it hosts a DataGridView
' (Controls(0), in virtual mode) that mirrors the active sheet - its visible columns with their header
' labels, its rows, cell types, colours and active cell - and turns what a user does on that grid into
' the Spread events:
' CellClick, CellDoubleClick (RowHeader when the row header is hit), ButtonClicked on a button cell,
' ComboDropDown / ComboCloseUp around a combo cell's list, KeyDown. A click on a check cell ticks or
' unticks it; edits, picks and text typed into an editable combo go back into the sheet's cells.
Imports CT = FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Public Class SheetViewCollection
        Private ReadOnly owner As FpSpread
        Friend ReadOnly List As New List(Of SheetView)

        Friend Sub New(owner As FpSpread)
            Me.owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Sub Add(sheet As SheetView)
            List.Add(sheet)
            owner.Attach(sheet)
        End Sub

        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets : Add(s) : Next
        End Sub
    End Class

    Public Class FpSpread
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private WithEvents grid As New DataGridView()
        Private WithEvents editor As ComboBox
        Private initCount, active As Integer, syncing, clicking As Boolean, arrowCell As New Point(-1, -1)
        Private _hPolicy, _vPolicy As ScrollBarPolicy
        Public ReadOnly Property Sheets As SheetViewCollection
        Public ReadOnly Property HorizontalScrollBar As New SpreadScrollBar()
        Public ReadOnly Property VerticalScrollBar As New SpreadScrollBar()
        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboDropDown As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboCloseUp As EventHandler(Of EditorNotifyEventArgs)

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            grid.Dock = DockStyle.Fill
            grid.VirtualMode = True
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False
            grid.AllowUserToResizeRows = False
            grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            grid.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
            grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            grid.RowHeadersWidth = 40
            grid.BackgroundColor = Color.White
            Controls.Add(grid)
        End Sub

        Public Property ActiveSheet As SheetView
            Get
                Return If(active < Sheets.Count, Sheets(active), Nothing)
            End Get
            Set(v As SheetView)
                active = Math.Max(0, Sheets.List.IndexOf(v)) : Rebuild()
            End Set
        End Property

        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _hPolicy
            End Get
            Set(v As ScrollBarPolicy)
                _hPolicy = v : SetScrollBars()
            End Set
        End Property

        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _vPolicy
            End Get
            Set(v As ScrollBarPolicy)
                _vPolicy = v : SetScrollBars()
            End Set
        End Property

        Private Sub SetScrollBars()
            grid.ScrollBars = CType(If(_hPolicy = ScrollBarPolicy.Never, 0, 1) Or If(_vPolicy = ScrollBarPolicy.Never, 0, 2), ScrollBars)
        End Sub

        ' Designer call; the grid scrolls as a whole.
        Public Sub SetViewportLeftColumn(rowViewportIndex As Integer, columnViewportIndex As Integer, column As Integer)
        End Sub

        ' Scrolls the grid so that row is shown.
        Public Sub ShowRow(rowViewportIndex As Integer, row As Integer, position As VerticalPosition)
            If row >= 0 AndAlso row < grid.Rows.Count AndAlso Not grid.Rows(row).Displayed Then grid.FirstDisplayedScrollingRowIndex = row
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            grid.ContextMenuStrip = ContextMenuStrip
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            initCount += 1
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
            If initCount = 0 Then Rebuild()
        End Sub

        Friend Sub Attach(sheet As SheetView)
            AddHandler sheet.Changed, AddressOf SheetChanged
            SheetChanged(sheet, SheetView.AllChanged, -1)
        End Sub

        ' A sheet's change notice: the grid follows it when the sheet is the one shown.
        Private Sub SheetChanged(sheet As SheetView, row As Integer, column As Integer)
            If row = SheetView.Shown AndAlso ActiveSheet IsNot Nothing AndAlso Not ActiveSheet.Visible Then
                active = Math.Max(0, Sheets.List.FindIndex(Function(s) s.Visible))
                Rebuild()
            End If
            If syncing OrElse initCount > 0 OrElse sheet IsNot ActiveSheet Then Return
            Select Case row
                Case SheetView.AllChanged : Rebuild()
                Case SheetView.RowsMoved : FillRows()
                Case SheetView.RowsAtEnd : SyncRowCount()
                Case SheetView.ActiveMoved : SyncActive()
                Case SheetView.Shown
                Case Else
                    If row >= grid.Rows.Count Then Return
                    If column < 0 Then ApplyRow(row) Else ApplyCell(row, column)
            End Select
        End Sub

        ' Columns, headers and rows anew from the active sheet.
        Private Sub Rebuild()
            If initCount > 0 Then Return
            Dim s = ActiveSheet
            syncing = True
            grid.Rows.Clear() : grid.Columns.Clear()
            If s IsNot Nothing Then
                grid.ColumnHeadersVisible = s.ColumnHeader.Visible
                grid.RowHeadersVisible = s.RowHeader.Visible AndAlso s.RowHeader.ColumnCount > 0
                grid.ColumnHeadersHeight = Math.Max(4, Enumerable.Range(0, s.ColumnHeader.RowCount).Sum(Function(r) s.ColumnHeader.RowHeight(r)))
                Dim rowMode = s.OperationMode = OperationMode.RowMode OrElse s.SelectionUnit = Model.SelectionUnit.Row
                grid.SelectionMode = If(rowMode, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
                For Each c In s.ColList
                    Dim gc As New DataGridViewTextBoxColumn With {.HeaderText = String.Join(vbLf, s.HeaderTexts(c.Index)),
                        .Width = Math.Max(5, CInt(c.Width)), .Visible = c.Visible, .ReadOnly = s.Protect AndAlso c.Locked, .SortMode = DataGridViewColumnSortMode.NotSortable}
                    gc.DefaultCellStyle.Alignment = Align(c.HorizontalAlignment, c.VerticalAlignment)
                    grid.Columns.Add(gc)
                Next
            End If
            syncing = False
            FillRows()
        End Sub

        Private Sub FillRows()
            syncing = True
            grid.Rows.Clear()
            syncing = False
            SyncRowCount()
        End Sub

        ' Adds or drops grid rows at the end to match the sheet's row count.
        Private Sub SyncRowCount()
            Dim s = ActiveSheet, was = grid.Rows.Count
            If s Is Nothing OrElse grid.Columns.Count = 0 Then Return
            syncing = True
            If s.RowCount = 0 Then
                grid.Rows.Clear()
            ElseIf s.RowCount > was Then
                grid.Rows.Add(s.RowCount - was)
            End If
            Do While grid.Rows.Count > s.RowCount : grid.Rows.RemoveAt(grid.Rows.Count - 1) : Loop
            syncing = False
            For r = was To s.RowCount - 1 : ApplyRow(r) : Next
            ' An active cell outside the rows follows the grid's (its first cell once there are rows).
            If s.ActiveRowIndex >= 0 AndAlso s.ActiveRowIndex < s.RowCount Then
                SyncActive()
            ElseIf grid.CurrentCell IsNot Nothing Then
                s.SetActiveFromGrid(grid.CurrentCell.RowIndex, grid.CurrentCell.ColumnIndex)
            End If
        End Sub

        Private Sub ApplyRow(r As Integer)
            Dim rw = ActiveSheet.RowList(r), gr = grid.Rows(r)
            gr.HeaderCell.Value = CStr(r + 1)
            If rw.Height > 0 Then gr.Height = Math.Max(2, CInt(rw.Height))
            gr.DefaultCellStyle.BackColor = rw.BackColor
            For c = 0 To grid.Columns.Count - 1 : ApplyCell(r, c) : Next
        End Sub

        ' Fits one grid cell to its sheet cell: the grid cell kind for the cell type, combo items, colours,
        ' alignment, whether it can be edited. The values themselves the grid asks for (CellValueNeeded).
        Private Sub ApplyCell(r As Integer, c As Integer)
            Dim s = ActiveSheet, cell As Cell = Nothing, col = s.ColList(c)
            s.RowList(r).Items.TryGetValue(c, cell)
            Dim t = If(cell IsNot Nothing, cell.Shown, If(col.CellType, CT.BaseCellType.Plain))
            Dim gc = grid.Rows(r).Cells(c)
            If gc.IsInEditMode OrElse (cell Is Nothing AndAlso col.CellType Is Nothing AndAlso TypeOf gc Is DataGridViewTextBoxCell) Then Return
            syncing = True
            Try
                If gc.GetType() IsNot t.NewGridCell().GetType() Then
                    gc = t.NewGridCell()
                    Dim cells = grid.Rows(r).Cells
                    cells(c) = gc
                    If cells.Count > grid.Columns.Count Then cells.RemoveAt(c + 1) ' Mono's setter inserts
                End If
                Dim combo = TryCast(gc, DataGridViewComboBoxCell)
                If combo IsNot Nothing Then SetComboItems(combo, CType(t, CT.ComboBoxCellType), t.ToGrid(If(cell Is Nothing, Nothing, cell.Value)))
                If TypeOf gc Is DataGridViewCheckBoxCell OrElse (cell IsNot Nothing AndAlso cell.Locked AndAlso s.Protect) Then gc.ReadOnly = True
                If cell IsNot Nothing Then
                    If gc.HasStyle OrElse Not cell.ForeColor.IsEmpty OrElse Not cell.BackColor.IsEmpty Then gc.Style.ForeColor = cell.ForeColor : gc.Style.BackColor = cell.BackColor
                    If cell.HorizontalAlignment <> CellHorizontalAlignment.General OrElse cell.VerticalAlignment <> CellVerticalAlignment.General Then
                        gc.Style.Alignment = Align(If(cell.HorizontalAlignment = CellHorizontalAlignment.General, col.HorizontalAlignment, cell.HorizontalAlignment),
                                                   If(cell.VerticalAlignment = CellVerticalAlignment.General, col.VerticalAlignment, cell.VerticalAlignment))
                    End If
                End If
            Finally
                syncing = False
            End Try
            grid.Invalidate()
        End Sub

        ' With Protect on, a locked column or cell can't be edited.
        Private Function IsLocked(r As Integer, c As Integer) As Boolean
            Dim s = ActiveSheet, cell As Cell = Nothing
            s.RowList(r).Items.TryGetValue(c, cell)
            Return s.Protect AndAlso (s.ColList(c).Locked OrElse (cell IsNot Nothing AndAlso cell.Locked))
        End Function

        ' The combo's items, plus the cell's own text when that is not one of them.
        Private Shared Sub SetComboItems(gc As DataGridViewComboBoxCell, t As CT.ComboBoxCellType, shown As Object)
            Dim items = t.ShownItems().ToList()
            If shown IsNot Nothing AndAlso Not items.Contains(shown) Then items.Add(shown)
            gc.Items.Clear()
            gc.Items.AddRange(items.ToArray())
        End Sub

        Private Shared Function Align(h As CellHorizontalAlignment, v As CellVerticalAlignment) As DataGridViewContentAlignment
            Dim hi = If(h = CellHorizontalAlignment.Center, 1, If(h = CellHorizontalAlignment.Right, 2, 0))
            Dim vi = If(v = CellVerticalAlignment.Top, 0, If(v = CellVerticalAlignment.Bottom, 2, 1))
            Return CType(1 << (vi * 4 + hi), DataGridViewContentAlignment)
        End Function

        ' Moves the grid's current cell to the sheet's active cell (none when the row is out of range).
        Private Sub SyncActive()
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            Dim r = s.ActiveRowIndex, c = s.ActiveColumnIndex
            If c < 0 OrElse c >= grid.Columns.Count OrElse Not grid.Columns(c).Visible Then
                c = If(grid.Columns.GetFirstColumn(DataGridViewElementStates.Visible)?.Index, -1)
            End If
            Dim want = If(r >= 0 AndAlso r < grid.Rows.Count AndAlso c >= 0, grid(c, r), Nothing)
            If want Is grid.CurrentCell Then Return
            syncing = True
            Try
                grid.CurrentCell = want
            Finally
                syncing = False
            End Try
        End Sub

        '----- what the user does on the grid -----

        Private Sub grid_CurrentCellChanged(sender As Object, e As EventArgs) Handles grid.CurrentCellChanged
            If syncing OrElse grid.CurrentCell Is Nothing OrElse ActiveSheet Is Nothing Then Return
            ActiveSheet.SetActiveFromGrid(grid.CurrentCell.RowIndex, grid.CurrentCell.ColumnIndex)
        End Sub

        ' A click makes the cell active and raises CellClick; on a button cell also ButtonClicked, on a
        ' check cell it ticks or unticks, on a combo cell's drop-down button it opens the list.
        Private Sub grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid.CellClick
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse ActiveSheet Is Nothing Then Return
            Dim s = ActiveSheet
            s.SetActiveFromGrid(e.RowIndex, e.ColumnIndex)
            RaiseEvent CellClick(Me, New CellClickEventArgs(e.RowIndex, e.ColumnIndex))
            If e.RowIndex >= s.RowCount Then Return
            Dim t = s.Cells(e.RowIndex, e.ColumnIndex).Shown
            If TypeOf t Is CT.ButtonCellType Then RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(e.RowIndex, e.ColumnIndex))
            If TypeOf t Is CT.CheckBoxCellType AndAlso Not IsLocked(e.RowIndex, e.ColumnIndex) Then
                Dim cell = s.Cells(e.RowIndex, e.ColumnIndex)
                cell.Value = Not CBool(t.ToGrid(cell.Value))
            End If
            If TypeOf t Is CT.ComboBoxCellType AndAlso Not grid(e.ColumnIndex, e.RowIndex).ReadOnly AndAlso arrowCell = New Point(e.ColumnIndex, e.RowIndex) Then
                grid.CurrentCell = grid(e.ColumnIndex, e.RowIndex)
                If grid.BeginEdit(True) AndAlso editor IsNot Nothing AndAlso editor.Visible Then editor.DroppedDown = True
            End If
        End Sub

        ' A click on the current cell starts no typing there, nor a combo's list off its drop-down button (the
        ' grid's own would take the second click of a double-click); typing or F2 still does.
        Private Sub grid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles grid.CellBeginEdit
            Dim gc = grid(e.ColumnIndex, e.RowIndex)
            e.Cancel = clicking AndAlso (TypeOf gc Is DataGridViewTextBoxCell OrElse (TypeOf gc Is DataGridViewComboBoxCell AndAlso arrowCell <> New Point(e.ColumnIndex, e.RowIndex)))
        End Sub

        ' The cell whose drop-down button, at its right edge, the mouse went down on (-1, -1 when none).
        Private Sub grid_MouseDown(sender As Object, e As MouseEventArgs) Handles grid.MouseDown
            clicking = True
            Dim hit = grid.HitTest(e.X, e.Y), b = grid.GetCellDisplayRectangle(hit.ColumnIndex, hit.RowIndex, False)
            arrowCell = If(hit.Type = DataGridViewHitTestType.Cell AndAlso e.X >= b.Right - SystemInformation.VerticalScrollBarWidth, New Point(hit.ColumnIndex, hit.RowIndex), New Point(-1, -1))
        End Sub

        Private Sub grid_MouseUp(sender As Object, e As MouseEventArgs) Handles grid.MouseUp
            clicking = False
        End Sub

        Private Sub grid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid.CellDoubleClick
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse ActiveSheet Is Nothing Then Return
            ActiveSheet.SetActiveFromGrid(e.RowIndex, e.ColumnIndex)
            RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(e.RowIndex, e.ColumnIndex))
        End Sub

        ' The row header's clicks, found from where the mouse is.
        Private Sub grid_MouseClick(sender As Object, e As MouseEventArgs) Handles grid.MouseClick
            Dim r = RowHeaderAt(e)
            If r >= 0 Then RaiseEvent CellClick(Me, New CellClickEventArgs(r, -1, True))
        End Sub

        Private Sub grid_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles grid.MouseDoubleClick
            Dim r = RowHeaderAt(e)
            If r >= 0 Then RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(r, -1, True))
        End Sub

        Private Function RowHeaderAt(e As MouseEventArgs) As Integer
            Dim hit = grid.HitTest(e.X, e.Y)
            If hit.Type <> DataGridViewHitTestType.RowHeader OrElse hit.RowIndex < 0 OrElse ActiveSheet Is Nothing Then Return -1
            ActiveSheet.SetActiveFromGrid(hit.RowIndex, ActiveSheet.ActiveColumnIndex)
            Return hit.RowIndex
        End Function

        Private Sub grid_KeyDown(sender As Object, e As KeyEventArgs) Handles grid.KeyDown
            OnKeyDown(e)
        End Sub

        ' The grid asks the sheet for each value it shows (it runs in virtual mode) ...
        Private Sub grid_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles grid.CellValueNeeded
            Dim s = ActiveSheet, cell As Cell = Nothing
            If s Is Nothing OrElse e.RowIndex >= s.RowCount OrElse e.ColumnIndex >= s.ColumnCount Then Return
            If s.RowList(e.RowIndex).Items.TryGetValue(e.ColumnIndex, cell) Then
                e.Value = cell.Shown.ToGrid(cell.Value)
            Else
                e.Value = If(s.ColList(e.ColumnIndex).CellType, CT.BaseCellType.Plain).ToGrid(Nothing)
            End If
        End Sub

        ' ... and an edit or pick on the grid goes into the sheet's cell.
        Private Sub grid_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles grid.CellValuePushed
            If ActiveSheet Is Nothing OrElse e.RowIndex >= ActiveSheet.RowCount Then Return
            Dim cell = ActiveSheet.Cells(e.RowIndex, e.ColumnIndex)
            cell.Value = cell.Shown.FromGrid(e.Value)
        End Sub

        Private Sub grid_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grid.DataError
            e.ThrowException = False
        End Sub

        Private Sub grid_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles grid.EditingControlShowing
            editor = TryCast(e.Control, ComboBox)
            Dim t = TryCast(ActiveSheet.Cells(grid.CurrentCell.RowIndex, grid.CurrentCell.ColumnIndex).Shown, CT.ComboBoxCellType)
            If editor IsNot Nothing AndAlso t IsNot Nothing Then editor.DropDownWidth = Math.Max(editor.Width, t.ListWidth)
            If editor IsNot Nothing Then editor.DropDownStyle = If(t IsNot Nothing AndAlso t.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            If editor IsNot Nothing Then editor.SelectAll()
        End Sub

        ' Text typed into an editable combo becomes one of the grid cell's items, so that it goes into the sheet's cell.
        Private Sub grid_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles grid.CellValidating
            Dim gc = TryCast(grid(e.ColumnIndex, e.RowIndex), DataGridViewComboBoxCell)
            If gc Is Nothing OrElse editor Is Nothing OrElse editor.DropDownStyle <> ComboBoxStyle.DropDown OrElse Not grid.IsCurrentCellInEditMode Then Return
            If Not gc.Items.Contains(editor.Text) Then gc.Items.Add(editor.Text)
        End Sub

        ' Opening a combo's list raises ComboDropDown; the list then shows the items the cell has after it.
        Private Sub editor_DropDown(sender As Object, e As EventArgs) Handles editor.DropDown
            Dim r = grid.CurrentCell.RowIndex, c = grid.CurrentCell.ColumnIndex
            RaiseEvent ComboDropDown(Me, New EditorNotifyEventArgs(r, c))
            Dim t = TryCast(ActiveSheet.Cells(r, c).Shown, CT.ComboBoxCellType)
            If t Is Nothing Then Return
            Dim items = t.ShownItems()
            If items.SequenceEqual(editor.Items.Cast(Of Object)()) Then Return
            Dim picked = editor.SelectedItem
            SetComboItems(CType(grid.CurrentCell, DataGridViewComboBoxCell), t, picked)
            editor.Items.Clear()
            editor.Items.AddRange(items)
            editor.SelectedItem = picked
        End Sub

        ' Closing the list puts the picked item into the cell and raises ComboCloseUp.
        Private Sub editor_DropDownClosed(sender As Object, e As EventArgs) Handles editor.DropDownClosed
            If grid.CurrentCell Is Nothing OrElse Not grid.IsCurrentCellInEditMode Then Return
            Dim r = grid.CurrentCell.RowIndex, c = grid.CurrentCell.ColumnIndex, cell = ActiveSheet.Cells(r, c)
            If editor.SelectedIndex >= 0 Then
                cell.Value = cell.Shown.FromGrid(editor.SelectedItem)
                grid.EndEdit()
            End If
            RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(r, c))
        End Sub
    End Class
End Namespace
