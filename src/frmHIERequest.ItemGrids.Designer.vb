Partial Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()

        sprSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSk_Sheet1.Columns.Get(0).Label = "진단일자"
        sprSk_Sheet1.Columns.Get(0).Tag = "진단일자"
        sprSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSk_Sheet1.Columns.Get(0).Width = 90.0!
        sprSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprSk_Sheet1.Columns.Get(1).Label = "상병코드"
        sprSk_Sheet1.Columns.Get(1).Tag = "상병코드"
        sprSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSk_Sheet1.Columns.Get(1).Width = 69.0!
        sprSk_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        sprSk_Sheet1.Columns.Get(2).Label = "한글상병명"
        sprSk_Sheet1.Columns.Get(2).Tag = "한글상병명"
        sprSk_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSk_Sheet1.Columns.Get(2).Width = 291.0!
        sprSk_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        sprSk_Sheet1.Columns.Get(3).Label = "영문상병명"
        sprSk_Sheet1.Columns.Get(3).Tag = "영문상병명"
        sprSk_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSk_Sheet1.Columns.Get(3).Width = 302.0!
        sprSk_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        sprSk_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        sprSk_Sheet1.DefaultStyle.Locked = False
        sprSk_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        sprSk_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        sprSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        sprSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        sprSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        sprSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprSk_Sheet1.FilterBarHeaderStyle.Locked = False
        sprSk_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        sprSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        sprSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        sprSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        sprSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        sprSk_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        sprSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        sprSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        sprSk_Sheet1.SheetCornerStyle.Locked = False
        sprSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'STI_RA01
        STI_RA01.AttachedControl = SuperTabControlPanel6
        STI_RA01.GlobalItem = False
        STI_RA01.Name = "STI_RA01"
        STI_RA01.Tag = "STI_RA01"
        STI_RA01.Text = "진단내역"
        'SuperTabControlPanel11
        SuperTabControlPanel11.Controls.Add(Me.sprXray)
        SuperTabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel11.Location = New System.Drawing.Point(0, 28)
        SuperTabControlPanel11.Name = "SuperTabControlPanel11"
        SuperTabControlPanel11.Size = New System.Drawing.Size(566, 117)
        SuperTabControlPanel11.TabIndex = 0
        SuperTabControlPanel11.TabItem = STI_RA04
        'sprXray
        Me.sprXray.AccessibleDescription = "sprXray, Sheet1, Row 0, Column 0, "
        Me.sprXray.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprXray.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprXray.Location = New System.Drawing.Point(0, 0)
        Me.sprXray.Name = "sprXray"
        Me.sprXray.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprXray_Sheet1})
        Me.sprXray.Size = New System.Drawing.Size(566, 117)
        Me.sprXray.TabIndex = 1
        'sprXray_Sheet1
        Me.sprXray_Sheet1.Reset()
        Me.sprXray_Sheet1.SheetName = "Sheet1"
        Me.sprXray_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1

        Me.sprXray_Sheet1.ColumnCount = 9
        Me.sprXray_Sheet1.RowCount = 0
        Me.sprXray_Sheet1.ActiveColumnIndex = -1
        Me.sprXray_Sheet1.ActiveRowIndex = -1
        Me.sprXray_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprXray_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprXray_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprXray_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprXray_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprXray_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "검사일시"
        Me.sprXray_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "검사명"
        Me.sprXray_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "검사결과"
        Me.sprXray_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "업로드"
        Me.sprXray_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "AccessionNumber"
        Me.sprXray_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "전산코드"
        Me.sprXray_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "PACSUrl"
        Me.sprXray_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "판독일자"
        Me.sprXray_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "판독의사"
        Me.sprXray_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprXray_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(0).Label = "검사일시"
        Me.sprXray_Sheet1.Columns.Get(0).Tag = "검사일시"
        Me.sprXray_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(0).Width = 72.0!
        Me.sprXray_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXray_Sheet1.Columns.Get(1).Label = "검사명"
        Me.sprXray_Sheet1.Columns.Get(1).Tag = "검사명"
        Me.sprXray_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprXray_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXray_Sheet1.Columns.Get(2).Label = "검사결과"
        Me.sprXray_Sheet1.Columns.Get(2).Tag = "검사결과"
        Me.sprXray_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(2).Width = 220.0!
        Me.sprXray_Sheet1.Columns.Get(3).CellType = CheckBoxCellType1
        Me.sprXray_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(3).Label = "업로드"
        Me.sprXray_Sheet1.Columns.Get(3).Tag = "업로드"
        Me.sprXray_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprXray_Sheet1.Columns.Get(3).Width = 49.0!
        Me.sprXray_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXray_Sheet1.Columns.Get(4).Label = "AccessionNumber"
        Me.sprXray_Sheet1.Columns.Get(4).Tag = "AccessionNumber"
        Me.sprXray_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(4).Width = 122.0!
        Me.sprXray_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(5).Label = "전산코드"
        Me.sprXray_Sheet1.Columns.Get(5).Tag = "전산코드"
        Me.sprXray_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(5).Width = 71.0!
        Me.sprXray_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXray_Sheet1.Columns.Get(6).Label = "PACSUrl"
        Me.sprXray_Sheet1.Columns.Get(6).Tag = "PACSUrl"
        Me.sprXray_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(6).Width = 112.0!
        Me.sprXray_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(7).Label = "판독일자"
        Me.sprXray_Sheet1.Columns.Get(7).Tag = "판독일자"
        Me.sprXray_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(7).Width = 92.0!
        Me.sprXray_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(8).Label = "판독의사"
        Me.sprXray_Sheet1.Columns.Get(8).Tag = "판독의사"
        Me.sprXray_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXray_Sheet1.Columns.Get(8).Width = 75.0!
        Me.sprXray_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.DefaultStyle.Locked = False
        Me.sprXray_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprXray_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprXray_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprXray_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprXray_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprXray_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprXray_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprXray_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprXray_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXray_Sheet1.SheetCornerStyle.Locked = False
        Me.sprXray_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXray_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'STI_RA04
        STI_RA04.AttachedControl = SuperTabControlPanel11
        STI_RA04.GlobalItem = False
        STI_RA04.Name = "STI_RA04"
        STI_RA04.Tag = "STI_RA04"
        STI_RA04.Text = "방사선결과"
        'SuperTabControlPanel10
        SuperTabControlPanel10.Controls.Add(Me.sprLab)
        SuperTabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel10.Location = New System.Drawing.Point(0, 28)
        SuperTabControlPanel10.Name = "SuperTabControlPanel10"
        SuperTabControlPanel10.Size = New System.Drawing.Size(566, 117)
        SuperTabControlPanel10.TabIndex = 0
        SuperTabControlPanel10.TabItem = STI_RA03
        'sprLab
        Me.sprLab.AccessibleDescription = "sprLab, Sheet1, Row 0, Column 0, "
        Me.sprLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprLab.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprLab.Location = New System.Drawing.Point(0, 0)
        Me.sprLab.Name = "sprLab"
        Me.sprLab.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprLab_Sheet1})
        Me.sprLab.Size = New System.Drawing.Size(566, 117)
        Me.sprLab.TabIndex = 1
        'sprLab_Sheet1
        Me.sprLab_Sheet1.Reset()
        Me.sprLab_Sheet1.SheetName = "Sheet1"
        Me.sprLab_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1

        Me.sprLab_Sheet1.ColumnCount = 8
        Me.sprLab_Sheet1.RowCount = 0
        Me.sprLab_Sheet1.ActiveColumnIndex = -1
        Me.sprLab_Sheet1.ActiveRowIndex = -1
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "검사일시"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "구분"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "검사항목명"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "검사명"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "검사결과"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "참고치"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "전산코드"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "구분"
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(0).Label = "검사일시"
        Me.sprLab_Sheet1.Columns.Get(0).Tag = "검사일시"
        Me.sprLab_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprLab_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(1).Label = "구분"
        Me.sprLab_Sheet1.Columns.Get(1).Tag = "구분"
        Me.sprLab_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(1).Width = 32.0!
        Me.sprLab_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet1.Columns.Get(2).Label = "검사항목명"
        Me.sprLab_Sheet1.Columns.Get(2).Tag = "검사항목명"
        Me.sprLab_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(2).Width = 90.0!
        Me.sprLab_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet1.Columns.Get(3).Label = "검사명"
        Me.sprLab_Sheet1.Columns.Get(3).Tag = "검사명"
        Me.sprLab_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(3).Width = 92.0!
        Me.sprLab_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet1.Columns.Get(4).Label = "검사결과"
        Me.sprLab_Sheet1.Columns.Get(4).Tag = "검사결과"
        Me.sprLab_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(4).Width = 180.0!
        Me.sprLab_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(5).Label = "참고치"
        Me.sprLab_Sheet1.Columns.Get(5).Tag = "참고치"
        Me.sprLab_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(5).Width = 100.0!
        Me.sprLab_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(6).Label = "전산코드"
        Me.sprLab_Sheet1.Columns.Get(6).Tag = "전산코드"
        Me.sprLab_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(6).Width = 92.0!
        Me.sprLab_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(7).Label = "구분"
        Me.sprLab_Sheet1.Columns.Get(7).Tag = "구분02"
        Me.sprLab_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(7).Width = 54.0!
        Me.sprLab_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprLab_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprLab_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprLab_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.SheetCornerStyle.Locked = False
        Me.sprLab_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1

        'STI_RA03
        STI_RA03.AttachedControl = SuperTabControlPanel10
        STI_RA03.GlobalItem = False
        STI_RA03.Name = "STI_RA03"
        STI_RA03.Tag = "STI_RA03"
        STI_RA03.Text = "검사결과"
        'SuperTabControlPanel9
        SuperTabControlPanel9.Controls.Add(Me.sprJy)
        SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        SuperTabControlPanel9.Location = New System.Drawing.Point(0, 28)
        SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        SuperTabControlPanel9.Size = New System.Drawing.Size(566, 117)
        SuperTabControlPanel9.TabIndex = 0
        SuperTabControlPanel9.TabItem = STI_RA02
        'sprJy
        Me.sprJy.AccessibleDescription = "sprJy, Sheet1, Row 0, Column 0, "
        Me.sprJy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJy.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprJy.Location = New System.Drawing.Point(0, 0)
        Me.sprJy.Name = "sprJy"
        Me.sprJy.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJy_Sheet1})
        Me.sprJy.Size = New System.Drawing.Size(566, 117)
        Me.sprJy.TabIndex = 1
        'sprJy_Sheet1
        Me.sprJy_Sheet1.Reset()
        Me.sprJy_Sheet1.SheetName = "Sheet1"
        Me.sprJy_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1

        Me.sprJy_Sheet1.ColumnCount = 10
        Me.sprJy_Sheet1.RowCount = 0
        Me.sprJy_Sheet1.ActiveColumnIndex = -1
        Me.sprJy_Sheet1.ActiveRowIndex = -1
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일시"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "처방약품명"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "용량"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "횟수"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "투여기간"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "용법"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "전산코드"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "성분코드"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "성분명"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "단위"
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJy_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(0).Label = "처방일시"
        Me.sprJy_Sheet1.Columns.Get(0).Tag = "처방일시"
        Me.sprJy_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(0).Width = 76.0!
        Me.sprJy_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJy_Sheet1.Columns.Get(1).Label = "처방약품명"
        Me.sprJy_Sheet1.Columns.Get(1).Tag = "처방약품명"
        Me.sprJy_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(1).Width = 148.0!
        Me.sprJy_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(2).Label = "용량"
        Me.sprJy_Sheet1.Columns.Get(2).Tag = "용량"
        Me.sprJy_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(2).Width = 69.0!
        Me.sprJy_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(3).Label = "횟수"
        Me.sprJy_Sheet1.Columns.Get(3).Tag = "횟수"
        Me.sprJy_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(3).Width = 33.0!
        Me.sprJy_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(4).Label = "투여기간"
        Me.sprJy_Sheet1.Columns.Get(4).Tag = "투여기간"
        Me.sprJy_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprJy_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(5).Label = "용법"
        Me.sprJy_Sheet1.Columns.Get(5).Tag = "용법"
        Me.sprJy_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(5).Width = 91.0!
        Me.sprJy_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(6).Label = "전산코드"
        Me.sprJy_Sheet1.Columns.Get(6).Tag = "전산코드"
        Me.sprJy_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(6).Width = 74.0!
        Me.sprJy_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(7).Label = "성분코드"
        Me.sprJy_Sheet1.Columns.Get(7).Tag = "성분코드"
        Me.sprJy_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(7).Width = 74.0!
        Me.sprJy_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(8).Label = "성분명"
        Me.sprJy_Sheet1.Columns.Get(8).Tag = "성분명"
        Me.sprJy_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(8).Width = 71.0!
        Me.sprJy_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(9).Label = "단위"
        Me.sprJy_Sheet1.Columns.Get(9).Tag = "단위"
        Me.sprJy_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(9).Width = 73.0!
        Me.sprJy_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.DefaultStyle.Locked = False
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJy_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJy_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprJy_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJy_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprJy_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJy_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJy_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'STI_RA02
        STI_RA02.AttachedControl = SuperTabControlPanel9
        STI_RA02.GlobalItem = False
        STI_RA02.Name = "STI_RA02"
        STI_RA02.Tag = "STI_RA02"
        STI_RA02.Text = "약물처방내역"
        'pnlR2Bottom
        Me.pnlR2Bottom.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlR2Bottom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlR2Bottom.Controls.Add(Me.tabSelect)
        Me.pnlR2Bottom.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlR2Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlR2Bottom.Location = New System.Drawing.Point(0, 277)
        Me.pnlR2Bottom.Name = "pnlR2Bottom"
        Me.pnlR2Bottom.Size = New System.Drawing.Size(566, 224)
        Me.pnlR2Bottom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlR2Bottom.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlR2Bottom.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlR2Bottom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlR2Bottom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlR2Bottom.Style.GradientAngle = 90
        Me.pnlR2Bottom.TabIndex = 32
        'tabSelect
        Me.tabSelect.ControlBox.CloseBox.Name = ""
        Me.tabSelect.ControlBox.MenuBox.Name = ""
        Me.tabSelect.ControlBox.Name = ""
        Me.tabSelect.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabSelect.ControlBox.MenuBox, Me.tabSelect.ControlBox.CloseBox})
        Me.tabSelect.Controls.Add(Me.SuperTabControlPanel8)
        Me.tabSelect.Controls.Add(Me.SuperTabControlPanel17)
        Me.tabSelect.Controls.Add(Me.SuperTabControlPanel18)
        Me.tabSelect.Controls.Add(Me.SuperTabControlPanel19)
        Me.tabSelect.Controls.Add(Me.SuperTabControlPanel20)
        Me.tabSelect.Location = New System.Drawing.Point(0, 0)
        Me.tabSelect.Name = "tabSelect"
        Me.tabSelect.ReorderTabsEnabled = True
        Me.tabSelect.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabSelect.SelectedTabIndex = 0
        Me.tabSelect.Size = New System.Drawing.Size(566, 224)
        Me.tabSelect.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabSelect.TabIndex = 0
        Me.tabSelect.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.STI_RC01, Me.STI_RC02, Me.STI_RC03, Me.STI_RC04, Me.STI_RC05})
        Me.tabSelect.Text = "SuperTabControl4"
        'SuperTabControlPanel8
        Me.SuperTabControlPanel8.Controls.Add(Me.pnlR03Ba)
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.Size = New System.Drawing.Size(566, 196)
        Me.SuperTabControlPanel8.TabIndex = 1
        Me.SuperTabControlPanel8.TabItem = Me.STI_RC01
        'pnlR03Ba
        Me.pnlR03Ba.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlR03Ba.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlR03Ba.Controls.Add(Me.lblNonClinicalReason)
        Me.pnlR03Ba.Controls.Add(Me.lblClinicalReason)
        Me.pnlR03Ba.Controls.Add(Me.lblStatus)
        Me.pnlR03Ba.Controls.Add(Me.txtNonClinicalReason)
        Me.pnlR03Ba.Controls.Add(Me.txtClinicalReason)
        Me.pnlR03Ba.Controls.Add(Me.cmbNonClinicalReason)
        Me.pnlR03Ba.Controls.Add(Me.cmbClinicalReason)
        Me.pnlR03Ba.Controls.Add(Me.cmbStatus)
        Me.pnlR03Ba.Controls.Add(Me.Panel2)
        Me.pnlR03Ba.Controls.Add(Me.Panel1)
        Me.pnlR03Ba.Controls.Add(Me.LabelX8)
        Me.pnlR03Ba.Controls.Add(Me.LabelX7)
        Me.pnlR03Ba.Controls.Add(Me.LabelX6)
        Me.pnlR03Ba.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlR03Ba.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlR03Ba.Location = New System.Drawing.Point(0, 0)
        Me.pnlR03Ba.Name = "pnlR03Ba"
        Me.pnlR03Ba.Size = New System.Drawing.Size(566, 196)
        Me.pnlR03Ba.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlR03Ba.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlR03Ba.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlR03Ba.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlR03Ba.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlR03Ba.Style.GradientAngle = 90
        Me.pnlR03Ba.TabIndex = 20
        'lblNonClinicalReason
        Me.lblNonClinicalReason.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNonClinicalReason.Location = New System.Drawing.Point(14, 162)
        Me.lblNonClinicalReason.Name = "lblNonClinicalReason"
        Me.lblNonClinicalReason.Size = New System.Drawing.Size(108, 23)
        Me.lblNonClinicalReason.TabIndex = 16
        Me.lblNonClinicalReason.Text = "비임상적의뢰사유"
        Me.lblNonClinicalReason.TextAlignment = System.Drawing.StringAlignment.Far
        'lblClinicalReason
        Me.lblClinicalReason.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblClinicalReason.Location = New System.Drawing.Point(14, 138)
        Me.lblClinicalReason.Name = "lblClinicalReason"
        Me.lblClinicalReason.Size = New System.Drawing.Size(108, 23)
        Me.lblClinicalReason.TabIndex = 15
        Me.lblClinicalReason.Text = "임상적의뢰사유"
        Me.lblClinicalReason.TextAlignment = System.Drawing.StringAlignment.Far
        'lblStatus
        Me.lblStatus.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblStatus.Location = New System.Drawing.Point(14, 114)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(108, 23)
        Me.lblStatus.TabIndex = 14
        Me.lblStatus.Text = "의뢰상태"
        Me.lblStatus.TextAlignment = System.Drawing.StringAlignment.Far
        'txtNonClinicalReason
        Me.txtNonClinicalReason.Border.Class = "TextBoxBorder"
        Me.txtNonClinicalReason.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNonClinicalReason.Enabled = False
        Me.txtNonClinicalReason.Location = New System.Drawing.Point(332, 162)
        Me.txtNonClinicalReason.Name = "txtNonClinicalReason"
        Me.txtNonClinicalReason.PreventEnterBeep = True
        Me.txtNonClinicalReason.Size = New System.Drawing.Size(218, 21)
        Me.txtNonClinicalReason.TabIndex = 13
        'txtClinicalReason
        Me.txtClinicalReason.Border.Class = "TextBoxBorder"
        Me.txtClinicalReason.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtClinicalReason.Enabled = False
        Me.txtClinicalReason.Location = New System.Drawing.Point(332, 138)
        Me.txtClinicalReason.Name = "txtClinicalReason"
        Me.txtClinicalReason.PreventEnterBeep = True
        Me.txtClinicalReason.Size = New System.Drawing.Size(218, 21)
        Me.txtClinicalReason.TabIndex = 12
        Me.txtClinicalReason.Visible = False
        'cmbNonClinicalReason
        Me.cmbNonClinicalReason.DisplayMember = "Text"
        Me.cmbNonClinicalReason.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbNonClinicalReason.FormattingEnabled = True
        Me.cmbNonClinicalReason.ItemHeight = 15
        Me.cmbNonClinicalReason.Location = New System.Drawing.Point(128, 162)
        Me.cmbNonClinicalReason.Name = "cmbNonClinicalReason"
        Me.cmbNonClinicalReason.Size = New System.Drawing.Size(198, 21)
        Me.cmbNonClinicalReason.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbNonClinicalReason.TabIndex = 11
        'cmbClinicalReason
        Me.cmbClinicalReason.DisplayMember = "Text"
        Me.cmbClinicalReason.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbClinicalReason.FormattingEnabled = True
        Me.cmbClinicalReason.ItemHeight = 15
        Me.cmbClinicalReason.Location = New System.Drawing.Point(128, 138)
        Me.cmbClinicalReason.Name = "cmbClinicalReason"
        Me.cmbClinicalReason.Size = New System.Drawing.Size(198, 21)
        Me.cmbClinicalReason.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbClinicalReason.TabIndex = 10
        'cmbStatus
        Me.cmbStatus.DisplayMember = "Text"
        Me.cmbStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.ItemHeight = 15
        Me.cmbStatus.Location = New System.Drawing.Point(128, 114)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(422, 21)
        Me.cmbStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbStatus.TabIndex = 9
        'Panel2
        Me.Panel2.Controls.Add(Me.chkHira2Y)
        Me.Panel2.Controls.Add(Me.chkHira2N)
        Me.Panel2.Location = New System.Drawing.Point(450, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(111, 34)
        Me.Panel2.TabIndex = 8
        'chkHira2Y
        Me.chkHira2Y.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHira2Y.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkHira2Y.Location = New System.Drawing.Point(6, 5)
        Me.chkHira2Y.Name = "chkHira2Y"
        Me.chkHira2Y.Size = New System.Drawing.Size(37, 23)
        Me.chkHira2Y.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkHira2Y.TabIndex = 3
        Me.chkHira2Y.Text = "예"
        'chkHira2N
        Me.chkHira2N.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHira2N.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkHira2N.Location = New System.Drawing.Point(44, 5)
        Me.chkHira2N.Name = "chkHira2N"
        Me.chkHira2N.Size = New System.Drawing.Size(65, 23)
        Me.chkHira2N.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkHira2N.TabIndex = 5
        Me.chkHira2N.Text = "아니오"
        'Panel1
        Me.Panel1.Controls.Add(Me.chkHira1Y)
        Me.Panel1.Controls.Add(Me.chkHira1N)
        Me.Panel1.Location = New System.Drawing.Point(450, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(111, 34)
        Me.Panel1.TabIndex = 7
        'chkHira1Y
        Me.chkHira1Y.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHira1Y.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkHira1Y.Location = New System.Drawing.Point(6, 5)
        Me.chkHira1Y.Name = "chkHira1Y"
        Me.chkHira1Y.Size = New System.Drawing.Size(37, 23)
        Me.chkHira1Y.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkHira1Y.TabIndex = 3
        Me.chkHira1Y.Text = "예"
        'chkHira1N
        Me.chkHira1N.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHira1N.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkHira1N.Location = New System.Drawing.Point(44, 5)
        Me.chkHira1N.Name = "chkHira1N"
        Me.chkHira1N.Size = New System.Drawing.Size(65, 23)
        Me.chkHira1N.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkHira1N.TabIndex = 5
        Me.chkHira1N.Text = "아니오"
        'LabelX8
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.LabelX8.Location = New System.Drawing.Point(6, 73)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(453, 35)
        Me.LabelX8.TabIndex = 2
        Me.LabelX8.Text = "진료의뢰/회송 수가 청구 건에 대한 증빙자료로 본 진료의뢰/회송소를 건강보험 심사" & _
    "평가원으로 전송하는 것에 동의 하십니까?"
        Me.LabelX8.WordWrap = True
        'LabelX7
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.LabelX7.Location = New System.Drawing.Point(6, 37)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(453, 35)
        Me.LabelX7.TabIndex = 1
        Me.LabelX7.Text = "환자(또는 환자보호자)에게 건강보험 심사평가원 진료의뢰/회송 시범사업에 대한 개" & _
    "인정보 제공 동의를 받으셨습니까?"
        Me.LabelX7.WordWrap = True
        'LabelX6
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(47, 12)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(458, 23)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "※ 심평원 진료의뢰/회송 시범사업의 심사평가 자료로 활용됩니다."
        'STI_RC01
        Me.STI_RC01.AttachedControl = Me.SuperTabControlPanel8
        Me.STI_RC01.GlobalItem = False
        Me.STI_RC01.Name = "STI_RC01"
        Me.STI_RC01.Text = "의뢰정보"
        'SuperTabControlPanel17
        Me.SuperTabControlPanel17.Controls.Add(Me.sprImmunization)
        Me.SuperTabControlPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel17.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel17.Name = "SuperTabControlPanel17"
        Me.SuperTabControlPanel17.Size = New System.Drawing.Size(566, 196)
        Me.SuperTabControlPanel17.TabIndex = 0
        Me.SuperTabControlPanel17.TabItem = Me.STI_RC02
        'sprImmunization
        Me.sprImmunization.AccessibleDescription = "sprImmunization, Sheet1, Row 0, Column 0, "
        Me.sprImmunization.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprImmunization.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
    End Sub

End Class
