Partial Public Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.ForeColor = System.Drawing.SystemColors.Info
        Me.LabelX5.Location = New System.Drawing.Point(-7, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(62, 23)
        Me.LabelX5.TabIndex = 470
        Me.LabelX5.Text = "차트번호"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblClassCode
        '
        Me.lblClassCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblClassCode.ForeColor = System.Drawing.SystemColors.Info
        Me.lblClassCode.Location = New System.Drawing.Point(622, 15)
        Me.lblClassCode.Name = "lblClassCode"
        Me.lblClassCode.Size = New System.Drawing.Size(33, 23)
        Me.lblClassCode.TabIndex = 471
        Me.lblClassCode.Text = "서식"
        Me.lblClassCode.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.ForeColor = System.Drawing.SystemColors.Info
        Me.LabelX10.Location = New System.Drawing.Point(853, 15)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(33, 23)
        Me.LabelX10.TabIndex = 481
        Me.LabelX10.Text = "기간"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkAll
        '
        Me.chkAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAll.Checked = True
        Me.chkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAll.CheckValue = "Y"
        Me.chkAll.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkAll.Location = New System.Drawing.Point(8, 15)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(52, 23)
        Me.chkAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAll.TabIndex = 46
        Me.chkAll.Text = "전체"
        Me.chkAll.TextColor = System.Drawing.Color.PeachPuff
        '
        'pnlLeftB
        '
        Me.pnlLeftB.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLeftB.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlLeftB.Controls.Add(Me.pnlLeft02)
        Me.pnlLeftB.Controls.Add(Me.pnlLeft01)
        Me.pnlLeftB.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLeftB.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeftB.Location = New System.Drawing.Point(0, 100)
        Me.pnlLeftB.Name = "pnlLeftB"
        Me.pnlLeftB.Size = New System.Drawing.Size(503, 701)
        Me.pnlLeftB.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLeftB.Style.BackColor1.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlLeftB.Style.BackColor2.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlLeftB.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLeftB.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLeftB.Style.GradientAngle = 90
        Me.pnlLeftB.TabIndex = 25
        '
        'pnlLeft02
        '
        Me.pnlLeft02.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLeft02.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlLeft02.Controls.Add(Me.sprPatList)
        Me.pnlLeft02.Controls.Add(Me.pnlTextBar)
        Me.pnlLeft02.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLeft02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLeft02.Location = New System.Drawing.Point(0, 481)
        Me.pnlLeft02.Name = "pnlLeft02"
        Me.pnlLeft02.Size = New System.Drawing.Size(503, 220)
        Me.pnlLeft02.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLeft02.Style.BackColor1.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlLeft02.Style.BackColor2.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlLeft02.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLeft02.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLeft02.Style.GradientAngle = 90
        Me.pnlLeft02.TabIndex = 37
        '
        'sprPatList
        '
        Me.sprPatList.AccessibleDescription = "sprPatList, Sheet1, Row 0, Column 0, "
        Me.sprPatList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprPatList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprPatList.Location = New System.Drawing.Point(0, 27)
        Me.sprPatList.Name = "sprPatList"
        Me.sprPatList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPatList_Sheet1})
        Me.sprPatList.Size = New System.Drawing.Size(503, 193)
        Me.sprPatList.TabIndex = 46
        '
        'sprPatList_Sheet1
        '
        Me.sprPatList_Sheet1.Reset()
        Me.sprPatList_Sheet1.SheetName = "Sheet1"
        Me.sprPatList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPatList_Sheet1.ColumnCount = 9
        Me.sprPatList_Sheet1.RowCount = 0
        Me.sprPatList_Sheet1.ActiveColumnIndex = -1
        Me.sprPatList_Sheet1.ActiveRowIndex = -1
        Me.sprPatList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPatList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPatList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "작성의료기관"
        Me.sprPatList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "작성의사"
        Me.sprPatList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "문서생성일시"
        Me.sprPatList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "문서명"
        Me.sprPatList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "의료기관OID"
        Me.sprPatList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "저장소OID"
        Me.sprPatList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "문서UniqueID"
        Me.sprPatList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "서식코드"
        Me.sprPatList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "mpiID"
        Me.sprPatList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPatList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPatList_Sheet1.Columns.Get(0).Label = "작성의료기관"
        Me.sprPatList_Sheet1.Columns.Get(0).Tag = "작성의료기관"
        Me.sprPatList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(0).Width = 117.0!
        Me.sprPatList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPatList_Sheet1.Columns.Get(1).Label = "작성의사"
        Me.sprPatList_Sheet1.Columns.Get(1).Tag = "작성의사"
        Me.sprPatList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(1).Width = 66.0!
        Me.sprPatList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(2).Label = "문서생성일시"
        Me.sprPatList_Sheet1.Columns.Get(2).Tag = "문서생성일시"
        Me.sprPatList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(2).Width = 161.0!
        Me.sprPatList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPatList_Sheet1.Columns.Get(3).Label = "문서명"
        Me.sprPatList_Sheet1.Columns.Get(3).Tag = "문서명"
        Me.sprPatList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(3).Width = 129.0!
        Me.sprPatList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(4).Label = "의료기관OID"
        Me.sprPatList_Sheet1.Columns.Get(4).Tag = "의료기관OID"
        Me.sprPatList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(4).Visible = False
        Me.sprPatList_Sheet1.Columns.Get(4).Width = 182.0!
        Me.sprPatList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(5).Label = "저장소OID"
        Me.sprPatList_Sheet1.Columns.Get(5).Tag = "저장소OID"
        Me.sprPatList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(5).Visible = False
        Me.sprPatList_Sheet1.Columns.Get(5).Width = 170.0!
        Me.sprPatList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(6).Label = "문서UniqueID"
        Me.sprPatList_Sheet1.Columns.Get(6).Tag = "문서UniqueID"
        Me.sprPatList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(6).Visible = False
        Me.sprPatList_Sheet1.Columns.Get(6).Width = 155.0!
        Me.sprPatList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(7).Label = "서식코드"
        Me.sprPatList_Sheet1.Columns.Get(7).Tag = "서식코드"
        Me.sprPatList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPatList_Sheet1.Columns.Get(7).Visible = False
        Me.sprPatList_Sheet1.Columns.Get(7).Width = 78.0!
        Me.sprPatList_Sheet1.Columns.Get(8).Label = "mpiID"
        Me.sprPatList_Sheet1.Columns.Get(8).Tag = "mpiID"
        Me.sprPatList_Sheet1.Columns.Get(8).Visible = False
        Me.sprPatList_Sheet1.Columns.Get(8).Width = 120.0!
        Me.sprPatList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.DefaultStyle.Locked = False
        Me.sprPatList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPatList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPatList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPatList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPatList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprPatList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPatList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPatList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPatList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlTextBar
        '
        Me.pnlTextBar.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTextBar.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlTextBar.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTextBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTextBar.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlTextBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlTextBar.Name = "pnlTextBar"
        Me.pnlTextBar.Size = New System.Drawing.Size(503, 27)
        Me.pnlTextBar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTextBar.Style.BackColor1.Color = System.Drawing.Color.SteelBlue
        Me.pnlTextBar.Style.BackColor2.Color = System.Drawing.Color.SteelBlue
        Me.pnlTextBar.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTextBar.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlTextBar.Style.GradientAngle = 90
        Me.pnlTextBar.TabIndex = 45
        Me.pnlTextBar.Text = "환자별 과거 내역"
        '
        'pnlLeft01
        '
        Me.pnlLeft01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLeft01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlLeft01.Controls.Add(Me.tabHie)
        Me.pnlLeft01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLeft01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLeft01.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft01.Name = "pnlLeft01"
        Me.pnlLeft01.Size = New System.Drawing.Size(503, 481)
        Me.pnlLeft01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLeft01.Style.BackColor1.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlLeft01.Style.BackColor2.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlLeft01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLeft01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLeft01.Style.GradientAngle = 90
        Me.pnlLeft01.TabIndex = 29
        '
        'tabHie
        '
        Me.tabHie.ControlBox.CloseBox.Name = ""
        Me.tabHie.ControlBox.MenuBox.Name = ""
        Me.tabHie.ControlBox.Name = ""
        Me.tabHie.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabHie.ControlBox.MenuBox, Me.tabHie.ControlBox.CloseBox})
        Me.tabHie.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabHie.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabHie.Controls.Add(Me.SuperTabControlPanel4)
        Me.tabHie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHie.Location = New System.Drawing.Point(0, 0)
        Me.tabHie.Name = "tabHie"
        Me.tabHie.ReorderTabsEnabled = True
        Me.tabHie.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabHie.SelectedTabIndex = 0
        Me.tabHie.Size = New System.Drawing.Size(503, 481)
        Me.tabHie.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabHie.TabIndex = 0
        Me.tabHie.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabHie01, Me.tabHie02, Me.tabHie03})
        Me.tabHie.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.sprList01)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(503, 453)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tabHie01
        '
        'sprList01
        '
        Me.sprList01.AccessibleDescription = "FpSpread2, Sheet1, Row 0, Column 0, "
        Me.sprList01.ContextMenuStrip = Me.sprList01Right
        Me.sprList01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList01.Location = New System.Drawing.Point(0, 0)
        Me.sprList01.Name = "sprList01"
        Me.sprList01.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList01_Sheet1})
        Me.sprList01.Size = New System.Drawing.Size(503, 453)
        Me.sprList01.TabIndex = 2
        Me.sprList01.SetViewportLeftColumn(0, 0, 2)
        '
        'sprList01Right
        '
        Me.sprList01Right.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.문서취소ToolStripMenuItem})
        Me.sprList01Right.Name = "sprList01Right"
        Me.sprList01Right.Size = New System.Drawing.Size(123, 26)
        '
        '문서취소ToolStripMenuItem
        '
        Me.문서취소ToolStripMenuItem.Name = "문서취소ToolStripMenuItem"
        Me.문서취소ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.문서취소ToolStripMenuItem.Text = "문서취소"
        '
        'sprList01_Sheet1
        '
        Me.sprList01_Sheet1.Reset()
        Me.sprList01_Sheet1.SheetName = "Sheet1"
        Me.sprList01_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList01_Sheet1.ColumnCount = 28
        Me.sprList01_Sheet1.ColumnHeader.RowCount = 2
        Me.sprList01_Sheet1.RowCount = 0
        Me.sprList01_Sheet1.ActiveColumnIndex = -1
        Me.sprList01_Sheet1.ActiveRowIndex = -1
        Me.sprList01_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList01_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList01_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList01_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprList01_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 0).Tag = "ID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "ID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 1).Tag = "의뢰서ID01"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "의뢰서ID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 2).Tag = "수진자명"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 3).Tag = "mpiID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "mpiID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 4).Tag = "문서유형"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "문서유형"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 5).Tag = "저장소OID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "저장소OID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 6).Tag = "문서조회여부"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "문서조회여부"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 7).Tag = "문서취소여부"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "문서취소여부"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 8).Tag = "태스크유형"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "태스크유형"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 9).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 9).Tag = "태스크상태"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "태스크상태"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 10).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 10).Tag = "심평원전송"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "심평원전송"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 11).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 11).Tag = "등록일시"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "등록일시"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 12).Tag = "문서ID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "문서ID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 13).ColumnSpan = 5
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "송신기관정보"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 18).ColumnSpan = 5
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 18).Tag = "수신기관정보"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "수신기관정보"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 23).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 23).Tag = "첨부파일"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "첨부파일"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 24).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 24).Tag = "문서종류"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "문서종류"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 25).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 25).Tag = "taskValue"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "taskValue"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 26).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 26).Tag = "taskStatus"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "taskStatus"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 27).RowSpan = 2
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 27).Tag = "의뢰서ID02"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "의뢰서ID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(0, 27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = "ID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 13).Tag = "OID01"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "OID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 14).Tag = "요양기관명칭01"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "요양기관명칭"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 15).Tag = "의료진명01"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "의료진명"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 16).Tag = "의료진ID01"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "의료진ID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 17).Tag = "진료과01"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "진료과"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 18).Tag = "OID02"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "OID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 19).Tag = "요양기관명칭02"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 19).Value = "요양기관명칭"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 20).Tag = "의료진명02"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 20).Value = "의료진명"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 21).Tag = "의료진ID02"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 21).Value = "의료진ID"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 22).Tag = "진료과02"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 22).Value = "진료과"
        Me.sprList01_Sheet1.ColumnHeader.Cells.Get(1, 22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList01_Sheet1.ColumnHeader.Rows.Get(0).Height = 19.0!
        Me.sprList01_Sheet1.ColumnHeader.Rows.Get(1).Height = 22.0!
        Me.sprList01_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(0).Label = "ID"
        Me.sprList01_Sheet1.Columns.Get(0).Tag = "ID"
        Me.sprList01_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(0).Visible = False
        Me.sprList01_Sheet1.Columns.Get(0).Width = 71.0!
        Me.sprList01_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(1).Tag = "의뢰서ID01"
        Me.sprList01_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(1).Visible = False
        Me.sprList01_Sheet1.Columns.Get(1).Width = 72.0!
        Me.sprList01_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList01_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprList01_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(3).Tag = "mpiID"
        Me.sprList01_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(3).Visible = False
        Me.sprList01_Sheet1.Columns.Get(3).Width = 107.0!
        Me.sprList01_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(4).Tag = "문서유형"
        Me.sprList01_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(4).Width = 101.0!
        Me.sprList01_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(5).Tag = "저장소OID"
        Me.sprList01_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(5).Visible = False
        Me.sprList01_Sheet1.Columns.Get(5).Width = 106.0!
        Me.sprList01_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(6).Tag = "문서조회여부"
        Me.sprList01_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(6).Width = 56.0!
        Me.sprList01_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(7).Tag = "문서취소여부"
        Me.sprList01_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(7).Width = 56.0!
        Me.sprList01_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(8).Tag = "태스크유형"
        Me.sprList01_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprList01_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(9).Tag = "태스크상태"
        Me.sprList01_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(9).Width = 73.0!
        Me.sprList01_Sheet1.Columns.Get(10).Tag = "심평원전송"
        Me.sprList01_Sheet1.Columns.Get(10).Width = 53.0!
        Me.sprList01_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(11).Tag = "등록일시"
        Me.sprList01_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(11).Width = 136.0!
        Me.sprList01_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(12).Tag = "문서ID"
        Me.sprList01_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(12).Visible = False
        Me.sprList01_Sheet1.Columns.Get(12).Width = 101.0!
        Me.sprList01_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(13).Label = "OID"
        Me.sprList01_Sheet1.Columns.Get(13).Tag = "OID01"
        Me.sprList01_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(13).Visible = False
        Me.sprList01_Sheet1.Columns.Get(13).Width = 76.0!
        Me.sprList01_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList01_Sheet1.Columns.Get(14).Label = "요양기관명칭"
        Me.sprList01_Sheet1.Columns.Get(14).Tag = "요양기관명칭01"
        Me.sprList01_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(14).Width = 97.0!
        Me.sprList01_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList01_Sheet1.Columns.Get(15).Label = "의료진명"
        Me.sprList01_Sheet1.Columns.Get(15).Tag = "의료진명01"
        Me.sprList01_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(15).Width = 78.0!
        Me.sprList01_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(16).Label = "의료진ID"
        Me.sprList01_Sheet1.Columns.Get(16).Tag = "의료진ID01"
        Me.sprList01_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(16).Width = 77.0!
        Me.sprList01_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList01_Sheet1.Columns.Get(17).Label = "진료과"
        Me.sprList01_Sheet1.Columns.Get(17).Tag = "진료과01"
        Me.sprList01_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(17).Width = 108.0!
        Me.sprList01_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(18).Label = "OID"
        Me.sprList01_Sheet1.Columns.Get(18).Tag = "OID02"
        Me.sprList01_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(18).Visible = False
        Me.sprList01_Sheet1.Columns.Get(18).Width = 81.0!
        Me.sprList01_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList01_Sheet1.Columns.Get(19).Label = "요양기관명칭"
        Me.sprList01_Sheet1.Columns.Get(19).Tag = "요양기관명칭02"
        Me.sprList01_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(19).Width = 97.0!
        Me.sprList01_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList01_Sheet1.Columns.Get(20).Label = "의료진명"
        Me.sprList01_Sheet1.Columns.Get(20).Tag = "의료진명02"
        Me.sprList01_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(20).Width = 77.0!
        Me.sprList01_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(21).Label = "의료진ID"
        Me.sprList01_Sheet1.Columns.Get(21).Tag = "의료진ID02"
        Me.sprList01_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(21).Width = 80.0!
        Me.sprList01_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList01_Sheet1.Columns.Get(22).Label = "진료과"
        Me.sprList01_Sheet1.Columns.Get(22).Tag = "진료과02"
        Me.sprList01_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(22).Width = 109.0!
        Me.sprList01_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList01_Sheet1.Columns.Get(23).Tag = "첨부파일"
        Me.sprList01_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(23).Visible = False
        Me.sprList01_Sheet1.Columns.Get(23).Width = 128.0!
        Me.sprList01_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(24).Tag = "문서종류"
        Me.sprList01_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(24).Visible = False
        Me.sprList01_Sheet1.Columns.Get(24).Width = 80.0!
        Me.sprList01_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(25).Tag = "taskValue"
        Me.sprList01_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(25).Visible = False
        Me.sprList01_Sheet1.Columns.Get(25).Width = 98.0!
        Me.sprList01_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(26).Tag = "taskStatus"
        Me.sprList01_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(26).Visible = False
        Me.sprList01_Sheet1.Columns.Get(26).Width = 99.0!
        Me.sprList01_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList01_Sheet1.Columns.Get(27).Tag = "의뢰서ID02"
        Me.sprList01_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.Columns.Get(27).Width = 235.0!
        Me.sprList01_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.DefaultStyle.Locked = False
        Me.sprList01_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList01_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList01_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList01_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprList01_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList01_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList01_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList01_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList01_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList01_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList01_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList01_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabHie01
        '
        Me.tabHie01.AttachedControl = Me.SuperTabControlPanel1
        Me.tabHie01.GlobalItem = False
        Me.tabHie01.Name = "tabHie01"
        Me.tabHie01.Text = "송신문서"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.sprList02)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(503, 453)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.tabHie02
        '
        'sprList02
        '
        Me.sprList02.AccessibleDescription = "sprList02, Sheet1, Row 0, Column 0, "
        Me.sprList02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList02.Location = New System.Drawing.Point(0, 0)
        Me.sprList02.Name = "sprList02"
        Me.sprList02.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList02_Sheet1})
        Me.sprList02.Size = New System.Drawing.Size(503, 453)
        Me.sprList02.TabIndex = 3
        Me.sprList02.SetViewportLeftColumn(0, 0, 2)
        '
        'sprList02_Sheet1
        '
        Me.sprList02_Sheet1.Reset()
        Me.sprList02_Sheet1.SheetName = "Sheet1"
        Me.sprList02_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList02_Sheet1.ColumnCount = 28
        Me.sprList02_Sheet1.ColumnHeader.RowCount = 2
        Me.sprList02_Sheet1.RowCount = 0
        Me.sprList02_Sheet1.ActiveColumnIndex = -1
        Me.sprList02_Sheet1.ActiveRowIndex = -1
        Me.sprList02_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList02_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList02_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList02_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList02_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList02_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList02_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList02_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprList02_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList02_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList02_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList02_Sheet1.ColumnHeader.Cells.Get(0, 0).Tag = "ID"
        Me.sprList02_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "ID"
        Me.sprList02_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList02_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList02_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
    End Sub

End Class
