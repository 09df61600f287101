Partial Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정하십시오.  
    'Windows Form 디자이너에서는 코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHIERequest))
        Dim FlatScrollBarRenderer11 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer111 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ComboBoxCellType112 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType121 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim ComboBoxCellType123 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        CType(Me.sprAttachFile_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprAttachFile_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprAttachFile_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprAttachFile_Sheet1.RowHeader.Visible = False
        Me.sprAttachFile_Sheet1.Rows.Get(0).Height = 26.0!
        Me.sprAttachFile_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttachFile_Sheet1.Rows.Get(1).Height = 26.0!
        Me.sprAttachFile_Sheet1.Rows.Get(2).Height = 26.0!
        Me.sprAttachFile_Sheet1.Rows.Get(3).Height = 26.0!
        Me.sprAttachFile_Sheet1.Rows.Get(4).Height = 26.0!
        CType(Me.sprAttachFile_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprAttachFile_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprAttachFile_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprAttachFile_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttachFile_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.GroupBox3.Controls.Add(Me.tdbRvDate)
        Me.GroupBox3.Controls.Add(Me.lblRvDate)
        Me.GroupBox3.Controls.Add(Me.sprHospital)
        Me.GroupBox3.Controls.Add(Me.LabelX22)
        Me.GroupBox3.Controls.Add(Me.dtpYmd)
        Me.GroupBox3.Controls.Add(Me.txtAddress)
        Me.GroupBox3.Controls.Add(Me.txtSuname)
        Me.GroupBox3.Controls.Add(Me.txtLastNumber)
        Me.GroupBox3.Controls.Add(Me.LabelX18)
        Me.GroupBox3.Controls.Add(Me.txtSex)
        Me.GroupBox3.Controls.Add(Me.LabelX17)
        Me.GroupBox3.Controls.Add(Me.txtTel)
        Me.GroupBox3.Controls.Add(Me.LabelX16)
        Me.GroupBox3.Controls.Add(Me.txtChart)
        Me.GroupBox3.Controls.Add(Me.LabelX21)
        Me.GroupBox3.Controls.Add(Me.LabelX20)
        Me.GroupBox3.Controls.Add(Me.LabelX19)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(538, 148)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "기본정보"
        '
        'tdbRvDate
        '
        '
        '
        '
        Me.tdbRvDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.tdbRvDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tdbRvDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.tdbRvDate.IsPopupCalendarOpen = False
        Me.tdbRvDate.Location = New System.Drawing.Point(425, 61)
        '
        '
        '
        Me.tdbRvDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tdbRvDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.tdbRvDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.tdbRvDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.tdbRvDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.tdbRvDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.tdbRvDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.tdbRvDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.tdbRvDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.tdbRvDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tdbRvDate.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.tdbRvDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.tdbRvDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.tdbRvDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.tdbRvDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tdbRvDate.MonthCalendar.TodayButtonVisible = True
        Me.tdbRvDate.Name = "tdbRvDate"
        Me.tdbRvDate.Size = New System.Drawing.Size(101, 21)
        Me.tdbRvDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.tdbRvDate.TabIndex = 17
        Me.tdbRvDate.Visible = False
        '
        'lblRvDate
        '
        '
        '
        '
        Me.lblRvDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRvDate.Location = New System.Drawing.Point(367, 59)
        Me.lblRvDate.Name = "lblRvDate"
        Me.lblRvDate.Size = New System.Drawing.Size(55, 23)
        Me.lblRvDate.TabIndex = 16
        Me.lblRvDate.Text = "수신일자"
        Me.lblRvDate.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblRvDate.Visible = False
        '
        'sprHospital
        '
        Me.sprHospital.AccessibleDescription = "sprHospital, Sheet1, Row 0, Column 0"
        Me.sprHospital.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHospital.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer11.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer11.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer11.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprHospital.HorizontalScrollBar.Renderer = FlatScrollBarRenderer11
        Me.sprHospital.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprHospital.Location = New System.Drawing.Point(3, 84)
        Me.sprHospital.Name = "sprHospital"
        Me.sprHospital.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHospital_Sheet1})
        Me.sprHospital.Size = New System.Drawing.Size(533, 61)
        Me.sprHospital.TabIndex = 14
        Me.sprHospital.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHospital.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer111.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer111.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer111.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprHospital.VerticalScrollBar.Renderer = FlatScrollBarRenderer111
        Me.sprHospital.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprHospital_Sheet1
        '
        Me.sprHospital_Sheet1.Reset()
        Me.sprHospital_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHospital_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHospital_Sheet1.ColumnCount = 13
        Me.sprHospital_Sheet1.RowCount = 2
        Me.sprHospital_Sheet1.Cells.Get(0, 0).Value = "의뢰병원"
        Me.sprHospital_Sheet1.Cells.Get(1, 0).Value = "협진병원"
        Me.sprHospital_Sheet1.Cells.Get(1, 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        ComboBoxCellType112.AllowEditorVerticalAlign = True
        ComboBoxCellType112.ButtonAlign = FarPoint.Win.ButtonAlign.Left
        ComboBoxCellType112.ListWidth = 200
        Me.sprHospital_Sheet1.Cells.Get(1, 1).CellType = ComboBoxCellType112
        Me.sprHospital_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        ComboBoxCellType121.AllowEditorVerticalAlign = True
        ComboBoxCellType121.ButtonAlign = FarPoint.Win.ButtonAlign.Left
        ComboBoxCellType121.Editable = True
        ComboBoxCellType121.ListWidth = 100
        Me.sprHospital_Sheet1.Cells.Get(1, 2).CellType = ComboBoxCellType121
        Me.sprHospital_Sheet1.Cells.Get(1, 3).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprHospital_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprHospital_Sheet1.Cells.Get(1, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprHospital_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprHospital_Sheet1.Cells.Get(1, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprHospital_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprHospital_Sheet1.Cells.Get(1, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprHospital_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        ComboBoxCellType123.AllowEditorVerticalAlign = True
        ComboBoxCellType123.ButtonAlign = FarPoint.Win.ButtonAlign.Left
        ComboBoxCellType123.ListWidth = 300
        Me.sprHospital_Sheet1.Cells.Get(1, 10).CellType = ComboBoxCellType123
        Me.sprHospital_Sheet1.Cells.Get(1, 11).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.sprHospital_Sheet1.Cells.Get(1, 12).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        CType(Me.sprHospital_Sheet1.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        CType(Me.sprHospital_Sheet1.ColumnFooterSheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.ColumnFooterSheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.ColumnFooterSheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "구분"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병원이름"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "담당의사"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "병원주소"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "OID"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "요양기호"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "병원전화번호"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "병원우편번호"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "병원주소(기본)"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "병원주소(상세)"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "과목"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "과목명"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "면허번호"
        CType(Me.sprHospital_Sheet1.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprHospital_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(0).Label = "구분"
        Me.sprHospital_Sheet1.Columns.Get(0).Tag = "구분"
        Me.sprHospital_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(0).Width = 55.0!
        Me.sprHospital_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHospital_Sheet1.Columns.Get(1).Label = "병원이름"
        Me.sprHospital_Sheet1.Columns.Get(1).Tag = "병원이름"
        Me.sprHospital_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(1).Width = 126.0!
        Me.sprHospital_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHospital_Sheet1.Columns.Get(2).Label = "담당의사"
        Me.sprHospital_Sheet1.Columns.Get(2).Tag = "담당의사"
        Me.sprHospital_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(2).Width = 88.0!
        Me.sprHospital_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHospital_Sheet1.Columns.Get(3).Label = "병원주소"
        Me.sprHospital_Sheet1.Columns.Get(3).Tag = "병원주소"
        Me.sprHospital_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(3).Width = 210.0!
        Me.sprHospital_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHospital_Sheet1.Columns.Get(4).Label = "OID"
        Me.sprHospital_Sheet1.Columns.Get(4).Tag = "OID"
        Me.sprHospital_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(4).Width = 167.0!
        Me.sprHospital_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(5).Label = "요양기호"
        Me.sprHospital_Sheet1.Columns.Get(5).Tag = "요양기호"
        Me.sprHospital_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(5).Width = 65.0!
        Me.sprHospital_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(6).Label = "병원전화번호"
        Me.sprHospital_Sheet1.Columns.Get(6).Tag = "병원전화번호"
        Me.sprHospital_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(6).Width = 119.0!
        Me.sprHospital_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(7).Label = "병원우편번호"
        Me.sprHospital_Sheet1.Columns.Get(7).Tag = "병원우편번호"
        Me.sprHospital_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(7).Width = 80.0!
        Me.sprHospital_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHospital_Sheet1.Columns.Get(8).Label = "병원주소(기본)"
        Me.sprHospital_Sheet1.Columns.Get(8).Tag = "병원주소(기본)"
        Me.sprHospital_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(8).Width = 141.0!
        Me.sprHospital_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHospital_Sheet1.Columns.Get(9).Label = "병원주소(상세)"
        Me.sprHospital_Sheet1.Columns.Get(9).Tag = "병원주소(상세)"
        Me.sprHospital_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(9).Width = 154.0!
        Me.sprHospital_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHospital_Sheet1.Columns.Get(10).Label = "과목"
        Me.sprHospital_Sheet1.Columns.Get(10).Tag = "과목"
        Me.sprHospital_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(10).Width = 51.0!
        Me.sprHospital_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHospital_Sheet1.Columns.Get(11).Label = "과목명"
        Me.sprHospital_Sheet1.Columns.Get(11).Tag = "과목명"
        Me.sprHospital_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(11).Width = 147.0!
        Me.sprHospital_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(12).Label = "면허번호"
        Me.sprHospital_Sheet1.Columns.Get(12).Tag = "면허번호"
        Me.sprHospital_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(12).Width = 95.0!
        CType(Me.sprHospital_Sheet1.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        CType(Me.sprHospital_Sheet1.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        CType(Me.sprHospital_Sheet1.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprHospital_Sheet1.Protect = True
        Me.sprHospital_Sheet1.RowHeader.Columns.Default.Resizable = False
        CType(Me.sprHospital_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprHospital_Sheet1.RowHeader.Visible = False
        Me.sprHospital_Sheet1.Rows.Get(0).Height = 18.0!
        Me.sprHospital_Sheet1.Rows.Get(1).Height = 18.0!
        CType(Me.sprHospital_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprHospital_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprHospital_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX22
        '
        '
        '
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Location = New System.Drawing.Point(6, 59)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(55, 23)
        Me.LabelX22.TabIndex = 13
        Me.LabelX22.Text = "전송일자"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpYmd
        '
        '
        '
        '
        Me.dtpYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYmd.ButtonDropDown.Visible = True
        Me.dtpYmd.IsPopupCalendarOpen = False
        Me.dtpYmd.Location = New System.Drawing.Point(63, 59)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(115, 21)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dtpYmd.TabIndex = 12
        Me.dtpYmd.Value = New Date(2019, 5, 15, 0, 0, 0, 0)
        '
        'txtAddress
        '
        '
        '
        '
        Me.txtAddress.Border.Class = "TextBoxBorder"
        Me.txtAddress.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAddress.Location = New System.Drawing.Point(242, 38)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.PreventEnterBeep = True
        Me.txtAddress.Size = New System.Drawing.Size(284, 21)
        Me.txtAddress.TabIndex = 10
        Me.txtAddress.WordWrap = False
        '
        'txtSuname
        '
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(242, 17)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.Size = New System.Drawing.Size(95, 21)
        Me.txtSuname.TabIndex = 8
        '
        'txtLastNumber
        '
        '
        '
        '
        Me.txtLastNumber.Border.Class = "TextBoxBorder"
        Me.txtLastNumber.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLastNumber.Location = New System.Drawing.Point(242, 59)
        Me.txtLastNumber.Name = "txtLastNumber"
        Me.txtLastNumber.PreventEnterBeep = True
        Me.txtLastNumber.Size = New System.Drawing.Size(123, 21)
        Me.txtLastNumber.TabIndex = 6
        '
        'LabelX18
        '
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Location = New System.Drawing.Point(359, 17)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(63, 23)
        Me.LabelX18.TabIndex = 5
        Me.LabelX18.Text = "성별/생일"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSex
        '
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Location = New System.Drawing.Point(425, 17)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.Size = New System.Drawing.Size(101, 21)
        Me.txtSex.TabIndex = 4
        '
        'LabelX17
        '
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Location = New System.Drawing.Point(6, 38)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(55, 23)
        Me.LabelX17.TabIndex = 3
        Me.LabelX17.Text = "전화번호"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtTel
        '
        '
        '
        '
        Me.txtTel.Border.Class = "TextBoxBorder"
        Me.txtTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTel.Location = New System.Drawing.Point(63, 38)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.Size = New System.Drawing.Size(115, 21)
        Me.txtTel.TabIndex = 2
        '
        'LabelX16
        '
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Location = New System.Drawing.Point(6, 17)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(55, 23)
        Me.LabelX16.TabIndex = 1
        Me.LabelX16.Text = "차트번호"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(63, 17)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(115, 21)
        Me.txtChart.TabIndex = 0
        '
        'LabelX21
        '
        '
        '
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Location = New System.Drawing.Point(184, 38)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(55, 23)
        Me.LabelX21.TabIndex = 11
        Me.LabelX21.Text = "주소"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX20
        '
        '
        '
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Location = New System.Drawing.Point(184, 17)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(55, 23)
        Me.LabelX20.TabIndex = 9
        Me.LabelX20.Text = "수진자명"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX19
        '
        '
        '
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Location = New System.Drawing.Point(184, 59)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(55, 23)
        Me.LabelX19.TabIndex = 7
        Me.LabelX19.Text = "의뢰번호"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'OpenDlg
        '
        Me.OpenDlg.FileName = "OpenFileDialog1"
        '
        'frmHIERequest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1069, 791)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.pnlTop)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHIERequest"
        Me.Text = "진료정보교류사업"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlLeft02.ResumeLayout(False)
        CType(Me.tabSeek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSeek.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.sprSeek01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS.ResumeLayout(False)
        CType(Me.sprSeek01_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel4.ResumeLayout(False)
        CType(Me.sprSeek04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSeek04_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel5.ResumeLayout(False)
        CType(Me.sprSeek05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSeek05_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.sprSeek03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSeek03_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.sprSeek02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSeek02_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft01.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        Me.pnlRight02B.ResumeLayout(False)
        Me.pnlR2Mid.ResumeLayout(False)
        CType(Me.tabEtc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEtc.ResumeLayout(False)
        Me.SuperTabControlPanel7.ResumeLayout(False)
        Me.SuperTabControlPanel16.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.SuperTabControlPanel15.ResumeLayout(False)
        Me.pnlRV.ResumeLayout(False)
        CType(Me.tdbRDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel14.ResumeLayout(False)
        Me.SuperTabControlPanel13.ResumeLayout(False)
        CType(Me.sprAllergy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAllergy_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel12.ResumeLayout(False)
        CType(Me.sprOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOperation_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlR2Top.ResumeLayout(False)
        CType(Me.tabForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabForm.ResumeLayout(False)
        Me.SuperTabControlPanel6.ResumeLayout(False)
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel11.ResumeLayout(False)
        CType(Me.sprXray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprXray_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel10.ResumeLayout(False)
        CType(Me.sprLab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLab_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel9.ResumeLayout(False)
        CType(Me.sprJy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJy_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlR2Bottom.ResumeLayout(False)
        CType(Me.tabSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSelect.ResumeLayout(False)
        Me.SuperTabControlPanel8.ResumeLayout(False)
        Me.pnlR03Ba.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.SuperTabControlPanel17.ResumeLayout(False)
        CType(Me.sprImmunization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprImmunization_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel18.ResumeLayout(False)
        CType(Me.sprVitalSign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprVitalSign_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel19.ResumeLayout(False)
        Me.pnlR03Bd.ResumeLayout(False)
        Me.SuperTabControlPanel20.ResumeLayout(False)
        CType(Me.sprInfection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInfection_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight02A.ResumeLayout(False)
        Me.grpReading.ResumeLayout(False)
        CType(Me.sprReading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprReading_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight01.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.sprAttachFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttachFile_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.tdbRvDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHospital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHospital_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
