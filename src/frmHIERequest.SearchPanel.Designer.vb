Partial Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim ScrollBarRendererBase1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ScrollBarRendererBase2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        '
        'sprSeek05
        '
        Me.sprSeek05.AccessibleDescription = "sprSeek05, Sheet1, Row 0, Column 0, "
        Me.sprSeek05.ContextMenuStrip = Me.CMS
        Me.sprSeek05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSeek05.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSeek05.Location = New System.Drawing.Point(0, 0)
        Me.sprSeek05.Name = "sprSeek05"
        Me.sprSeek05.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSeek05_Sheet1})
        Me.sprSeek05.Size = New System.Drawing.Size(503, 473)
        Me.sprSeek05.TabIndex = 0
        '
        'sprSeek05_Sheet1
        '
        Me.sprSeek05_Sheet1.Reset()
        Me.sprSeek05_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSeek05_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSeek05_Sheet1.ColumnCount = 6
        Me.sprSeek05_Sheet1.RowCount = 0
        Me.sprSeek05_Sheet1.ActiveColumnIndex = -1
        Me.sprSeek05_Sheet1.ActiveRowIndex = -1
        Me.sprSeek05_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSeek05_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSeek05_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "촬영일시"
        Me.sprSeek05_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "판독일시"
        Me.sprSeek05_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "검사명"
        Me.sprSeek05_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "판독내용"
        Me.sprSeek05_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "판독의성명"
        Me.sprSeek05_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검사코드"
        Me.sprSeek05_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSeek05_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek05_Sheet1.Columns.Get(0).Label = "촬영일시"
        Me.sprSeek05_Sheet1.Columns.Get(0).Tag = "촬영일시"
        Me.sprSeek05_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek05_Sheet1.Columns.Get(0).Width = 77.0!
        Me.sprSeek05_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek05_Sheet1.Columns.Get(1).Label = "판독일시"
        Me.sprSeek05_Sheet1.Columns.Get(1).Tag = "판독일시"
        Me.sprSeek05_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek05_Sheet1.Columns.Get(1).Width = 86.0!
        Me.sprSeek05_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek05_Sheet1.Columns.Get(2).Label = "검사명"
        Me.sprSeek05_Sheet1.Columns.Get(2).Tag = "검사명"
        Me.sprSeek05_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek05_Sheet1.Columns.Get(2).Width = 118.0!
        Me.sprSeek05_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek05_Sheet1.Columns.Get(3).Label = "판독내용"
        Me.sprSeek05_Sheet1.Columns.Get(3).Tag = "판독내용"
        Me.sprSeek05_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek05_Sheet1.Columns.Get(3).Width = 244.0!
        Me.sprSeek05_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek05_Sheet1.Columns.Get(4).Label = "판독의성명"
        Me.sprSeek05_Sheet1.Columns.Get(4).Tag = "판독의성명"
        Me.sprSeek05_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek05_Sheet1.Columns.Get(4).Width = 84.0!
        Me.sprSeek05_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek05_Sheet1.Columns.Get(5).Label = "검사코드"
        Me.sprSeek05_Sheet1.Columns.Get(5).Tag = "검사코드"
        Me.sprSeek05_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek05_Sheet1.Columns.Get(5).Width = 71.0!
        Me.sprSeek05_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.DefaultStyle.Locked = False
        Me.sprSeek05_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSeek05_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSeek05_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprSeek05_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSeek05_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSeek05_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSeek05_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek05_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSeek05_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek05_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'STI_Left05
        '
        Me.STI_Left05.AttachedControl = Me.SuperTabControlPanel5
        Me.STI_Left05.GlobalItem = False
        Me.STI_Left05.Name = "STI_Left05"
        Me.STI_Left05.Text = "판독기록"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.sprSeek03)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(503, 473)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.STI_Left03
        '
        'sprSeek03
        '
        Me.sprSeek03.AccessibleDescription = "sprSeek03, Sheet1, Row 0, Column 0, "
        Me.sprSeek03.ContextMenuStrip = Me.CMS
        Me.sprSeek03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSeek03.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSeek03.Location = New System.Drawing.Point(0, 0)
        Me.sprSeek03.Name = "sprSeek03"
        Me.sprSeek03.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSeek03_Sheet1})
        Me.sprSeek03.Size = New System.Drawing.Size(503, 473)
        Me.sprSeek03.TabIndex = 0
        '
        'sprSeek03_Sheet1
        '
        Me.sprSeek03_Sheet1.Reset()
        Me.sprSeek03_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSeek03_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSeek03_Sheet1.ColumnCount = 9
        Me.sprSeek03_Sheet1.RowCount = 0
        Me.sprSeek03_Sheet1.ActiveColumnIndex = -1
        Me.sprSeek03_Sheet1.ActiveRowIndex = -1
        Me.sprSeek03_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSeek03_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSeek03_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "검사코드"
        Me.sprSeek03_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "구분"
        Me.sprSeek03_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "검사항목명"
        Me.sprSeek03_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "검사명"
        Me.sprSeek03_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "검사결과"
        Me.sprSeek03_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "참고치"
        Me.sprSeek03_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "검사일자"
        Me.sprSeek03_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "구분"
        Me.sprSeek03_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "전산코드"
        Me.sprSeek03_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSeek03_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(0).Label = "검사코드"
        Me.sprSeek03_Sheet1.Columns.Get(0).Tag = "검사코드"
        Me.sprSeek03_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprSeek03_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(1).Label = "구분"
        Me.sprSeek03_Sheet1.Columns.Get(1).Tag = "구분01"
        Me.sprSeek03_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(1).Width = 32.0!
        Me.sprSeek03_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek03_Sheet1.Columns.Get(2).Label = "검사항목명"
        Me.sprSeek03_Sheet1.Columns.Get(2).Tag = "검사항목명"
        Me.sprSeek03_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(2).Width = 90.0!
        Me.sprSeek03_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek03_Sheet1.Columns.Get(3).Label = "검사명"
        Me.sprSeek03_Sheet1.Columns.Get(3).Tag = "검사명"
        Me.sprSeek03_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(3).Width = 92.0!
        Me.sprSeek03_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek03_Sheet1.Columns.Get(4).Label = "검사결과"
        Me.sprSeek03_Sheet1.Columns.Get(4).Tag = "검사결과"
        Me.sprSeek03_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(4).Width = 138.0!
        Me.sprSeek03_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(5).Label = "참고치"
        Me.sprSeek03_Sheet1.Columns.Get(5).Tag = "참고치"
        Me.sprSeek03_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprSeek03_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(6).Label = "검사일자"
        Me.sprSeek03_Sheet1.Columns.Get(6).Tag = "검사일자"
        Me.sprSeek03_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(6).Width = 86.0!
        Me.sprSeek03_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(7).Label = "구분"
        Me.sprSeek03_Sheet1.Columns.Get(7).Tag = "구분02"
        Me.sprSeek03_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(7).Width = 36.0!
        Me.sprSeek03_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(8).Label = "전산코드"
        Me.sprSeek03_Sheet1.Columns.Get(8).Tag = "전산코드"
        Me.sprSeek03_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.Columns.Get(8).Width = 82.0!
        Me.sprSeek03_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.DefaultStyle.Locked = False
        Me.sprSeek03_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSeek03_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSeek03_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprSeek03_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSeek03_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSeek03_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSeek03_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek03_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSeek03_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek03_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'STI_Left03
        '
        Me.STI_Left03.AttachedControl = Me.SuperTabControlPanel3
        Me.STI_Left03.GlobalItem = False
        Me.STI_Left03.Name = "STI_Left03"
        Me.STI_Left03.Text = "검사결과"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.sprSeek02)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(503, 473)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.STI_Left02
        '
        'sprSeek02
        '
        Me.sprSeek02.AccessibleDescription = "sprSeek02, Sheet1, Row 0, Column 0, "
        Me.sprSeek02.ContextMenuStrip = Me.CMS
        Me.sprSeek02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSeek02.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSeek02.Location = New System.Drawing.Point(0, 0)
        Me.sprSeek02.Name = "sprSeek02"
        Me.sprSeek02.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSeek02_Sheet1})
        Me.sprSeek02.Size = New System.Drawing.Size(503, 473)
        Me.sprSeek02.TabIndex = 0
        '
        'sprSeek02_Sheet1
        '
        Me.sprSeek02_Sheet1.Reset()
        Me.sprSeek02_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSeek02_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSeek02_Sheet1.ColumnCount = 11
        Me.sprSeek02_Sheet1.RowCount = 0
        Me.sprSeek02_Sheet1.ActiveColumnIndex = -1
        Me.sprSeek02_Sheet1.ActiveRowIndex = -1
        Me.sprSeek02_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSeek02_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방코드"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "처방약품명"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "용량"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "횟수"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "투여기간"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "용법"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "처방일자"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "전산코드"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "성분코드"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "성분명"
        Me.sprSeek02_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "단위"
        Me.sprSeek02_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSeek02_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(0).Label = "처방코드"
        Me.sprSeek02_Sheet1.Columns.Get(0).Tag = "처방코드"
        Me.sprSeek02_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(0).Width = 76.0!
        Me.sprSeek02_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek02_Sheet1.Columns.Get(1).Label = "처방약품명"
        Me.sprSeek02_Sheet1.Columns.Get(1).Tag = "처방약품명"
        Me.sprSeek02_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(1).Width = 148.0!
        Me.sprSeek02_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(2).Label = "용량"
        Me.sprSeek02_Sheet1.Columns.Get(2).Tag = "용량"
        Me.sprSeek02_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(2).Width = 69.0!
        Me.sprSeek02_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(3).Label = "횟수"
        Me.sprSeek02_Sheet1.Columns.Get(3).Tag = "횟수"
        Me.sprSeek02_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(3).Width = 33.0!
        Me.sprSeek02_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(4).Label = "투여기간"
        Me.sprSeek02_Sheet1.Columns.Get(4).Tag = "투여기간"
        Me.sprSeek02_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprSeek02_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(5).Label = "용법"
        Me.sprSeek02_Sheet1.Columns.Get(5).Tag = "용법"
        Me.sprSeek02_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(5).Width = 91.0!
        Me.sprSeek02_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(6).Label = "처방일자"
        Me.sprSeek02_Sheet1.Columns.Get(6).Tag = "처방일자"
        Me.sprSeek02_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(6).Width = 92.0!
        Me.sprSeek02_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(7).Label = "전산코드"
        Me.sprSeek02_Sheet1.Columns.Get(7).Tag = "전산코드"
        Me.sprSeek02_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(7).Width = 74.0!
        Me.sprSeek02_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(8).Label = "성분코드"
        Me.sprSeek02_Sheet1.Columns.Get(8).Tag = "성분코드"
        Me.sprSeek02_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(8).Width = 74.0!
        Me.sprSeek02_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(9).Label = "성분명"
        Me.sprSeek02_Sheet1.Columns.Get(9).Tag = "성분명"
        Me.sprSeek02_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(9).Width = 71.0!
        Me.sprSeek02_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(10).Label = "단위"
        Me.sprSeek02_Sheet1.Columns.Get(10).Tag = "단위"
        Me.sprSeek02_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.Columns.Get(10).Width = 73.0!
        Me.sprSeek02_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.DefaultStyle.Locked = False
        Me.sprSeek02_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSeek02_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSeek02_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprSeek02_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSeek02_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSeek02_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSeek02_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek02_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSeek02_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek02_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'STI_Left02
        '
        Me.STI_Left02.AttachedControl = Me.SuperTabControlPanel2
        Me.STI_Left02.GlobalItem = False
        Me.STI_Left02.Name = "STI_Left02"
        Me.STI_Left02.Text = "약물처방내역"
        '
        'pnlLeft01
        '
        Me.pnlLeft01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLeft01.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnlLeft01.Controls.Add(Me.PanelEx1)
        Me.pnlLeft01.Controls.Add(Me.PanelEx2)
        Me.pnlLeft01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLeft01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLeft01.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft01.Name = "pnlLeft01"
        Me.pnlLeft01.Size = New System.Drawing.Size(503, 240)
        Me.pnlLeft01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLeft01.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlLeft01.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlLeft01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLeft01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLeft01.Style.GradientAngle = 90
        Me.pnlLeft01.TabIndex = 8
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.sprList)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 40)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(503, 200)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 16
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0, "
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        ScrollBarRendererBase1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        ScrollBarRendererBase1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ScrollBarRendererBase1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        ScrollBarRendererBase1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = ScrollBarRendererBase1
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(503, 200)
        Me.sprList.TabIndex = 0
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        ScrollBarRendererBase2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        ScrollBarRendererBase2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ScrollBarRendererBase2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        ScrollBarRendererBase2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = ScrollBarRendererBase2
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 10
        Me.sprList_Sheet1.RowCount = 10
        Me.sprList_Sheet1.Cells.Get(0, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(0, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(0, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(0, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(0, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(0, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(0, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(0, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(0, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(0, 9).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(1, 9).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(2, 9).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(3, 9).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(4, 9).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(5, 9).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(6, 9).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(7, 9).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(8, 9).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 0).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 1).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 2).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 3).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 4).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 5).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 6).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 7).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 8).Value = ""
        Me.sprList_Sheet1.Cells.Get(9, 9).Value = ""
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "진료일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "주치의"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Auto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "외/입"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "사업"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "유형"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "유형"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(2).CellType = TextCellType2
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 77.0!
        Me.sprList_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "성"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "성"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 27.0!
        Me.sprList_Sheet1.Columns.Get(4).CellType = TextCellType3
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(5).CellType = TextCellType3
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "진료일자"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "진료일자"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 84.0!
        Me.sprList_Sheet1.Columns.Get(6).CellType = TextCellType4
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(6).Label = "주치의"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "주치의"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 97.0!
        Me.sprList_Sheet1.Columns.Get(7).CellType = TextCellType3
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "Auto"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "Auto"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).CellType = TextCellType3
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Label = "외/입"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "외/입"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 48.0!
        Me.sprList_Sheet1.Columns.Get(9).CellType = TextCellType3
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Label = "사업"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "사업"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 41.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Get(0).Width = 26.0!
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx2.Controls.Add(Me.cmdSeek)
        Me.PanelEx2.Controls.Add(Me.optTerm2)
        Me.PanelEx2.Controls.Add(Me.optTerm1)
        Me.PanelEx2.Controls.Add(Me.optTerm0)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.dtpEymd)
        Me.PanelEx2.Controls.Add(Me.dtpSymd)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(503, 40)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 12
        '
        'cmdSeek
        '
        Me.cmdSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeek.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSeek.CustomColorName = "MyColors1"
        Me.cmdSeek.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSeek.Location = New System.Drawing.Point(444, 6)
        Me.cmdSeek.Name = "cmdSeek"
        Me.cmdSeek.Size = New System.Drawing.Size(50, 28)
        Me.cmdSeek.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSeek.SymbolColor = System.Drawing.Color.Yellow
        Me.cmdSeek.TabIndex = 467
        Me.cmdSeek.TabStop = False
        Me.cmdSeek.Text = "조회"
        Me.cmdSeek.TextColor = System.Drawing.Color.White
        '
        'optTerm2
        '
        Me.optTerm2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optTerm2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTerm2.Location = New System.Drawing.Point(387, 9)
        Me.optTerm2.Name = "optTerm2"
        Me.optTerm2.Size = New System.Drawing.Size(54, 23)
        Me.optTerm2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.optTerm2.TabIndex = 5
        Me.optTerm2.Text = "6개월"
        '
        'optTerm1
        '
        Me.optTerm1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optTerm1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTerm1.Location = New System.Drawing.Point(333, 9)
        Me.optTerm1.Name = "optTerm1"
    End Sub

End Class
