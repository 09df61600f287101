Partial Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정하십시오.  
    'Windows Form 디자이너를 사용하여 수정하십시오.  코드 편집기를 사용하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHIEManagement))
        Dim ImageCellType1 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType
        Dim ImageCellType2 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType
        Dim ButtonCellType2 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType
        '
        'TabControl1
        '
        TabControl1.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        TabControl1.SelectedTabIndex = 0
        TabControl1.Size = New System.Drawing.Size(782, 132)
        TabControl1.TabIndex = 50
        TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        TabControl1.Tabs.Add(TabItem1)
        TabControl1.Tabs.Add(TabItem2)
        TabControl1.Text = "첨부파일"
        '
        'TabControlPanel1
        '
        TabControlPanel1.Controls.Add(Me.sprPACS)
        TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        TabControlPanel1.Name = "TabControlPanel1"
        TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        TabControlPanel1.Size = New System.Drawing.Size(782, 106)
        TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabControlPanel1.Style.GradientAngle = 90
        TabControlPanel1.TabIndex = 1
        TabControlPanel1.TabItem = TabItem1
        '
        'sprPACS
        '
        Me.sprPACS.AccessibleDescription = "sprPACS, Sheet1, Row 0, Column 0, "
        Me.sprPACS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprPACS.Location = New System.Drawing.Point(1, 1)
        Me.sprPACS.Name = "sprPACS"
        Me.sprPACS.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPACS_Sheet1})
        Me.sprPACS.Size = New System.Drawing.Size(780, 104)
        Me.sprPACS.TabIndex = 0
        '
        'sprPACS_Sheet1
        '
        Me.sprPACS_Sheet1.Reset()
        Me.sprPACS_Sheet1.SheetName = "Sheet1"
        Me.sprPACS_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPACS_Sheet1.ColumnCount = 15
        Me.sprPACS_Sheet1.RowCount = 100
        Me.sprPACS_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPACS_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "검사일시"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "종류"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "검사명"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "검사결과"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "PACS"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "업로드"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "예약다운로드"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Web PACS URL"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Accession Number"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "KOS UID"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "의료기관 OID"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "PACS index"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "mpiID"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "HIE_FETCH_NO"
        Me.sprPACS_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "TR_YN"
        Me.sprPACS_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPACS_Sheet1.ColumnHeader.Rows.Get(0).Height = 29.0!
        Me.sprPACS_Sheet1.Columns.Get(0).Label = "검사일시"
        Me.sprPACS_Sheet1.Columns.Get(0).Tag = "검사일시"
        Me.sprPACS_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(0).Width = 71.0!
        Me.sprPACS_Sheet1.Columns.Get(1).Label = "종류"
        Me.sprPACS_Sheet1.Columns.Get(1).Tag = "종류"
        Me.sprPACS_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(1).Width = 71.0!
        Me.sprPACS_Sheet1.Columns.Get(2).Label = "검사명"
        Me.sprPACS_Sheet1.Columns.Get(2).Tag = "검사명"
        Me.sprPACS_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(2).Width = 170.0!
        Me.sprPACS_Sheet1.Columns.Get(3).Label = "검사결과"
        Me.sprPACS_Sheet1.Columns.Get(3).Tag = "검사결과"
        Me.sprPACS_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(3).Width = 338.0!
        ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType1.Picture = CType(resources.GetObject("ButtonCellType1.Picture"), System.Drawing.Image)
        ButtonCellType1.PictureDown = CType(resources.GetObject("ButtonCellType1.PictureDown"), System.Drawing.Image)
        Me.sprPACS_Sheet1.Columns.Get(4).CellType = ButtonCellType1
        Me.sprPACS_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(4).Label = "PACS"
        Me.sprPACS_Sheet1.Columns.Get(4).Tag = "PACS"
        Me.sprPACS_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(4).Width = 49.0!
        ImageCellType1.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType1.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType1.TransparencyTolerance = 0
        Me.sprPACS_Sheet1.Columns.Get(5).CellType = ImageCellType1
        Me.sprPACS_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(5).Label = "업로드"
        Me.sprPACS_Sheet1.Columns.Get(5).Tag = "업로드"
        Me.sprPACS_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ImageCellType2.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType2.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType2.TransparencyTolerance = 0
        Me.sprPACS_Sheet1.Columns.Get(6).CellType = ImageCellType2
        Me.sprPACS_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(6).Label = "예약다운로드"
        Me.sprPACS_Sheet1.Columns.Get(6).Tag = "예약다운로드"
        Me.sprPACS_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(7).Label = "Web PACS URL"
        Me.sprPACS_Sheet1.Columns.Get(7).Tag = "WPU"
        Me.sprPACS_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(7).Width = 199.0!
        Me.sprPACS_Sheet1.Columns.Get(8).Label = "Accession Number"
        Me.sprPACS_Sheet1.Columns.Get(8).Tag = "AN"
        Me.sprPACS_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(8).Width = 220.0!
        Me.sprPACS_Sheet1.Columns.Get(9).Label = "KOS UID"
        Me.sprPACS_Sheet1.Columns.Get(9).Tag = "KU"
        Me.sprPACS_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(9).Width = 156.0!
        Me.sprPACS_Sheet1.Columns.Get(10).Label = "의료기관 OID"
        Me.sprPACS_Sheet1.Columns.Get(10).Tag = "의료기관OID"
        Me.sprPACS_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(10).Width = 134.0!
        Me.sprPACS_Sheet1.Columns.Get(11).Label = "PACS index"
        Me.sprPACS_Sheet1.Columns.Get(11).Tag = "PACSindex"
        Me.sprPACS_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(11).Width = 102.0!
        Me.sprPACS_Sheet1.Columns.Get(12).Label = "mpiID"
        Me.sprPACS_Sheet1.Columns.Get(12).Tag = "mpiID"
        Me.sprPACS_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(12).Width = 82.0!
        Me.sprPACS_Sheet1.Columns.Get(13).Label = "HIE_FETCH_NO"
        Me.sprPACS_Sheet1.Columns.Get(13).Tag = "HFN"
        Me.sprPACS_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(13).Width = 81.0!
        Me.sprPACS_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPACS_Sheet1.Columns.Get(14).Label = "TR_YN"
        Me.sprPACS_Sheet1.Columns.Get(14).Tag = "TR_YN"
        Me.sprPACS_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.DefaultStyle.Locked = False
        Me.sprPACS_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPACS_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPACS_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPACS_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPACS_Sheet1.RowHeader.Visible = False
        Me.sprPACS_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPACS_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPACS_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPACS_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem1
        '
        TabItem1.AttachedControl = TabControlPanel1
        TabItem1.Name = "TabItem1"
        TabItem1.Text = "PACS 영상 목록"
        '
        'TabControlPanel2
        '
        TabControlPanel2.Controls.Add(Me.sprAttachFile)
        TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        TabControlPanel2.Name = "TabControlPanel2"
        TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        TabControlPanel2.Size = New System.Drawing.Size(782, 106)
        TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabControlPanel2.Style.GradientAngle = 90
        TabControlPanel2.TabIndex = 5
        TabControlPanel2.TabItem = TabItem2
        '
        'sprAttachFile
        '
        Me.sprAttachFile.AccessibleDescription = "sprAttachFile, Sheet1, Row 0, Column 0, "
        Me.sprAttachFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAttachFile.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprAttachFile.Location = New System.Drawing.Point(1, 1)
        Me.sprAttachFile.Name = "sprAttachFile"
        Me.sprAttachFile.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttachFile_Sheet1})
        Me.sprAttachFile.Size = New System.Drawing.Size(780, 104)
        Me.sprAttachFile.TabIndex = 50
        '
        'sprAttachFile_Sheet1
        '
        Me.sprAttachFile_Sheet1.Reset()
        Me.sprAttachFile_Sheet1.SheetName = "Sheet1"
        Me.sprAttachFile_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttachFile_Sheet1.ColumnCount = 6
        Me.sprAttachFile_Sheet1.RowCount = 0
        Me.sprAttachFile_Sheet1.RowHeader.ColumnCount = 0
        Me.sprAttachFile_Sheet1.ActiveColumnIndex = -1
        Me.sprAttachFile_Sheet1.ActiveRowIndex = -1
        Me.sprAttachFile_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttachFile_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAttachFile_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprAttachFile_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttachFile_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttachFile_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAttachFile_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprAttachFile_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttachFile_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 3
        Me.sprAttachFile_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "첨부파일"
        Me.sprAttachFile_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "UniqueID"
        Me.sprAttachFile_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "repositoryUniqueID"
        Me.sprAttachFile_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "파일저장"
        Me.sprAttachFile_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttachFile_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAttachFile_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprAttachFile_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttachFile_Sheet1.Columns.Get(0).Label = "첨부파일"
        Me.sprAttachFile_Sheet1.Columns.Get(0).Tag = "첨부파일"
        Me.sprAttachFile_Sheet1.Columns.Get(0).Width = 460.0!
        Me.sprAttachFile_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprAttachFile_Sheet1.Columns.Get(2).Width = 147.0!
        Me.sprAttachFile_Sheet1.Columns.Get(3).Label = "UniqueID"
        Me.sprAttachFile_Sheet1.Columns.Get(3).Tag = "UniqueID"
        Me.sprAttachFile_Sheet1.Columns.Get(3).Visible = False
        Me.sprAttachFile_Sheet1.Columns.Get(3).Width = 0.0!
        Me.sprAttachFile_Sheet1.Columns.Get(4).Label = "repositoryUniqueID"
        Me.sprAttachFile_Sheet1.Columns.Get(4).Tag = "repositoryUniqueID"
        Me.sprAttachFile_Sheet1.Columns.Get(4).Visible = False
        Me.sprAttachFile_Sheet1.Columns.Get(4).Width = 0.0!
        ButtonCellType2.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType2.Text = "저장"
        Me.sprAttachFile_Sheet1.Columns.Get(5).CellType = ButtonCellType2
        Me.sprAttachFile_Sheet1.Columns.Get(5).Label = "파일저장"
        Me.sprAttachFile_Sheet1.Columns.Get(5).Tag = "파일저장"
        Me.sprAttachFile_Sheet1.Columns.Get(5).Width = 74.0!
        Me.sprAttachFile_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttachFile_Sheet1.DefaultStyle.Locked = False
        Me.sprAttachFile_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAttachFile_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttachFile_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttachFile_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAttachFile_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprAttachFile_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttachFile_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttachFile_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAttachFile_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprAttachFile_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttachFile_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttachFile_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttachFile_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAttachFile_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprAttachFile_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttachFile_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAttachFile_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAttachFile_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprAttachFile_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAttachFile_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem2
        '
        TabItem2.AttachedControl = TabControlPanel2
        TabItem2.Name = "TabItem2"
        TabItem2.Text = "첨부파일"
        '
        'pnlRight01
        '
        Me.pnlRight01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRight01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlRight01.Controls.Add(Me.WebBrowser1)
        Me.pnlRight01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRight01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRight01.Location = New System.Drawing.Point(0, 0)
        Me.pnlRight01.Name = "pnlRight01"
        Me.pnlRight01.Size = New System.Drawing.Size(782, 569)
        Me.pnlRight01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRight01.Style.BackColor1.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlRight01.Style.BackColor2.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlRight01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlRight01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlRight01.Style.GradientAngle = 90
        Me.pnlRight01.TabIndex = 37
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(782, 569)
        Me.WebBrowser1.TabIndex = 1
        '
        'pnlRightB01
        '
        Me.pnlRightB01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRightB01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlRightB01.Controls.Add(Me.grpER05)
        Me.pnlRightB01.Controls.Add(Me.PanelEx4)
        Me.pnlRightB01.Controls.Add(Me.grpER04)
        Me.pnlRightB01.Controls.Add(Me.PanelEx3)
        Me.pnlRightB01.Controls.Add(Me.grpER03)
        Me.pnlRightB01.Controls.Add(Me.PanelEx2)
        Me.pnlRightB01.Controls.Add(Me.grpER02)
        Me.pnlRightB01.Controls.Add(Me.PanelEx1)
        Me.pnlRightB01.Controls.Add(Me.grpER01)
        Me.pnlRightB01.Controls.Add(Me.PR_bar)
        Me.pnlRightB01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRightB01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRightB01.Location = New System.Drawing.Point(0, 0)
        Me.pnlRightB01.Name = "pnlRightB01"
        Me.pnlRightB01.Size = New System.Drawing.Size(782, 701)
        Me.pnlRightB01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRightB01.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlRightB01.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlRightB01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlRightB01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlRightB01.Style.GradientAngle = 90
        Me.pnlRightB01.TabIndex = 77
        '
        'grpER05
        '
        Me.grpER05.Controls.Add(Me.txtAssessment)
        Me.grpER05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpER05.Location = New System.Drawing.Point(0, 624)
        Me.grpER05.Name = "grpER05"
        Me.grpER05.Size = New System.Drawing.Size(782, 77)
        Me.grpER05.TabIndex = 58
        Me.grpER05.TabStop = False
        Me.grpER05.Text = "소견 및 주의사항"
        '
        'txtAssessment
        '
        '
        '
        '
        Me.txtAssessment.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtAssessment.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAssessment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAssessment.Location = New System.Drawing.Point(3, 17)
        Me.txtAssessment.Name = "txtAssessment"
        Me.txtAssessment.Rtf = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset" &
    "129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Msftedit 5.41.21.2510;}\viewkind4\uc1\pard\lang1042\f0\fs" &
    "18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtAssessment.Size = New System.Drawing.Size(776, 57)
        Me.txtAssessment.TabIndex = 0
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(0, 614)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(782, 10)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 57
        '
        'grpER04
        '
        Me.grpER04.Controls.Add(Me.tabEtc)
        Me.grpER04.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpER04.Location = New System.Drawing.Point(0, 409)
        Me.grpER04.Name = "grpER04"
        Me.grpER04.Size = New System.Drawing.Size(782, 205)
        Me.grpER04.TabIndex = 53
        Me.grpER04.TabStop = False
        '
        'tabEtc
        '
        '
        '
        '
        Me.tabEtc.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabEtc.ControlBox.MenuBox.Name = ""
        Me.tabEtc.ControlBox.Name = ""
        Me.tabEtc.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabEtc.ControlBox.MenuBox, Me.tabEtc.ControlBox.CloseBox})
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel3)
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel10)
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel9)
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel8)
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel11)
        Me.tabEtc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabEtc.Location = New System.Drawing.Point(3, 17)
        Me.tabEtc.Name = "tabEtc"
        Me.tabEtc.ReorderTabsEnabled = True
        Me.tabEtc.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabEtc.SelectedTabIndex = 0
        Me.tabEtc.Size = New System.Drawing.Size(776, 185)
        Me.tabEtc.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabEtc.TabIndex = 73
        Me.tabEtc.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabEtc01, Me.tabEtc02, Me.tabEtc03, Me.tabEtc04, Me.tabEtc05})
        Me.tabEtc.Text = "SuperTabControl2"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.sprProcedure)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(776, 157)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.tabEtc01
        '
        'sprProcedure
        '
        Me.sprProcedure.AccessibleDescription = ""
        Me.sprProcedure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprProcedure.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprProcedure.Location = New System.Drawing.Point(0, 0)
        Me.sprProcedure.Name = "sprProcedure"
        Me.sprProcedure.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprProcedure_Sheet1})
        Me.sprProcedure.Size = New System.Drawing.Size(776, 157)
        Me.sprProcedure.TabIndex = 77
        '
        'sprProcedure_Sheet1
        '
        Me.sprProcedure_Sheet1.Reset()
        Me.sprProcedure_Sheet1.SheetName = "Sheet1"
        Me.sprProcedure_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProcedure_Sheet1.ColumnCount = 6
        Me.sprProcedure_Sheet1.RowCount = 0
        Me.sprProcedure_Sheet1.ActiveColumnIndex = -1
        Me.sprProcedure_Sheet1.ActiveRowIndex = -1
        Me.sprProcedure_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProcedure_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProcedure_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprProcedure_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprProcedure_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProcedure_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "수술일자"
        Me.sprProcedure_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수술코드"
        Me.sprProcedure_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수술명"
        Me.sprProcedure_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수술후진단명"
        Me.sprProcedure_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "마취종류"
        Me.sprProcedure_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "응급처치사항"
        Me.sprProcedure_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProcedure_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(0).Label = "수술일자"
        Me.sprProcedure_Sheet1.Columns.Get(0).Tag = "수술일자"
        Me.sprProcedure_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprProcedure_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(1).Label = "수술코드"
        Me.sprProcedure_Sheet1.Columns.Get(1).Tag = "수술코드"
        Me.sprProcedure_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(1).Width = 83.0!
        Me.sprProcedure_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProcedure_Sheet1.Columns.Get(2).Label = "수술명"
        Me.sprProcedure_Sheet1.Columns.Get(2).Tag = "수술명"
        Me.sprProcedure_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(2).Width = 208.0!
        Me.sprProcedure_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProcedure_Sheet1.Columns.Get(3).Label = "수술후진단명"
        Me.sprProcedure_Sheet1.Columns.Get(3).Tag = "수술후진단명"
        Me.sprProcedure_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(3).Width = 190.0!
        Me.sprProcedure_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(4).Label = "마취종류"
        Me.sprProcedure_Sheet1.Columns.Get(4).Tag = "마취종류"
        Me.sprProcedure_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(4).Width = 85.0!
        Me.sprProcedure_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(5).Label = "응급처치사항"
        Me.sprProcedure_Sheet1.Columns.Get(5).Tag = "응급처치사항"
        Me.sprProcedure_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProcedure_Sheet1.Columns.Get(5).Width = 102.0!
        Me.sprProcedure_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.DefaultStyle.Locked = False
        Me.sprProcedure_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProcedure_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprProcedure_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprProcedure_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProcedure_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProcedure_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprProcedure_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprProcedure_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProcedure_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprProcedure_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprProcedure_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProcedure_Sheet1.SheetCornerStyle.Locked = False
        Me.sprProcedure_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProcedure_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabEtc01
        '
        Me.tabEtc01.AttachedControl = Me.SuperTabControlPanel3
        Me.tabEtc01.GlobalItem = False
        Me.tabEtc01.Name = "tabEtc01"
        Me.tabEtc01.Text = "수술내역"
        '
        'SuperTabControlPanel10
        '
        Me.SuperTabControlPanel10.Controls.Add(Me.sprInfection)
        Me.SuperTabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel10.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel10.Name = "SuperTabControlPanel10"
        Me.SuperTabControlPanel10.Size = New System.Drawing.Size(776, 157)
        Me.SuperTabControlPanel10.TabIndex = 0
        Me.SuperTabControlPanel10.TabItem = Me.tabEtc05
        '
        'sprInfection
        '
        Me.sprInfection.AccessibleDescription = ""
        Me.sprInfection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInfection.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprInfection.Location = New System.Drawing.Point(0, 0)
        Me.sprInfection.Name = "sprInfection"
        Me.sprInfection.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInfection_Sheet1})
        Me.sprInfection.Size = New System.Drawing.Size(776, 157)
        Me.sprInfection.TabIndex = 1
        '
        'sprInfection_Sheet1
        '
        Me.sprInfection_Sheet1.Reset()
        Me.sprInfection_Sheet1.SheetName = "Sheet1"
        Me.sprInfection_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInfection_Sheet1.ColumnCount = 8
        Me.sprInfection_Sheet1.RowCount = 0
        Me.sprInfection_Sheet1.ActiveColumnIndex = -1
        Me.sprInfection_Sheet1.ActiveRowIndex = -1
        Me.sprInfection_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprInfection_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfection_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprInfection_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprInfection_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfection_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "발병일자"
        Me.sprInfection_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "진단일자"
        Me.sprInfection_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "감염병명"
        Me.sprInfection_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "신고일"
        Me.sprInfection_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "환자분류"
        Me.sprInfection_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "확진검사결과"
        Me.sprInfection_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "입원여부"
        Me.sprInfection_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "추정감염지역"
        Me.sprInfection_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprInfection_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(0).Label = "발병일자"
        Me.sprInfection_Sheet1.Columns.Get(0).Tag = "발병일자"
        Me.sprInfection_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(0).Width = 73.0!
        Me.sprInfection_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(1).Label = "진단일자"
        Me.sprInfection_Sheet1.Columns.Get(1).Tag = "진단일자"
        Me.sprInfection_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(1).Width = 77.0!
        Me.sprInfection_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfection_Sheet1.Columns.Get(2).Label = "감염병명"
        Me.sprInfection_Sheet1.Columns.Get(2).Tag = "감염병명"
        Me.sprInfection_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(2).Width = 152.0!
        Me.sprInfection_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(3).Label = "신고일"
        Me.sprInfection_Sheet1.Columns.Get(3).Tag = "신고일"
        Me.sprInfection_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(3).Width = 78.0!
        Me.sprInfection_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(4).Label = "환자분류"
        Me.sprInfection_Sheet1.Columns.Get(4).Tag = "환자분류"
        Me.sprInfection_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(4).Width = 100.0!
        Me.sprInfection_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(5).Label = "확진검사결과"
        Me.sprInfection_Sheet1.Columns.Get(5).Tag = "확진검사결과"
        Me.sprInfection_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(5).Width = 126.0!
        Me.sprInfection_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(6).Label = "입원여부"
        Me.sprInfection_Sheet1.Columns.Get(6).Tag = "입원여부"
        Me.sprInfection_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(6).Width = 66.0!
        Me.sprInfection_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfection_Sheet1.Columns.Get(7).Label = "추정감염지역"
        Me.sprInfection_Sheet1.Columns.Get(7).Tag = "추정감염지역"
        Me.sprInfection_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(7).Width = 157.0!
        Me.sprInfection_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.DefaultStyle.Locked = False
        Me.sprInfection_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfection_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprInfection_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprInfection_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfection_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfection_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprInfection_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprInfection_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfection_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprInfection_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprInfection_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.SheetCornerStyle.Locked = False
        Me.sprInfection_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabEtc05
        '
        Me.tabEtc05.AttachedControl = Me.SuperTabControlPanel10
        Me.tabEtc05.GlobalItem = False
        Me.tabEtc05.Name = "tabEtc05"
        Me.tabEtc05.Text = "법정감염병"
        '
        'SuperTabControlPanel9
        '
        Me.SuperTabControlPanel9.Controls.Add(Me.sprVitalSign)
        Me.SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel9.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        Me.SuperTabControlPanel9.Size = New System.Drawing.Size(776, 157)
        Me.SuperTabControlPanel9.TabIndex = 0
        Me.SuperTabControlPanel9.TabItem = Me.tabEtc04
        '
        'sprVitalSign
        '
        Me.sprVitalSign.AccessibleDescription = ""
        Me.sprVitalSign.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprVitalSign.Location = New System.Drawing.Point(0, 0)
        Me.sprVitalSign.Name = "sprVitalSign"
        Me.sprVitalSign.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprVitalSign_Sheet1})
    
    End Sub

End Class
