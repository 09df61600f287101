Partial Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Windows Form 디자이너에서 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim CellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CellType4 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim CellType5 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CellType6 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim CellType7 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CellType8 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CellType9 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim CellType10 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CellType12 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Me.sprImmunization.Location = New System.Drawing.Point(0, 0)
        Me.sprImmunization.Name = "sprImmunization"
        Me.sprImmunization.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprImmunization_Sheet1})
        Me.sprImmunization.Size = New System.Drawing.Size(566, 196)
        Me.sprImmunization.TabIndex = 0
        '
        'sprImmunization_Sheet1
        '
        Me.sprImmunization_Sheet1.Reset()
        Me.sprImmunization_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprImmunization_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprImmunization_Sheet1.ColumnCount = 4
        Me.sprImmunization_Sheet1.RowCount = 10
        Me.sprImmunization_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprImmunization_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprImmunization_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "접종일자"
        Me.sprImmunization_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "예방접종명칭"
        Me.sprImmunization_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "백신명"
        Me.sprImmunization_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "접종차수"
        Me.sprImmunization_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        CellType3.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        CellType3.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        CellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        CellType3.TimeDefault = New Date(2025, 5, 8, 15, 35, 15, 0)
        Me.sprImmunization_Sheet1.Columns.Get(0).CellType = CellType3
        Me.sprImmunization_Sheet1.Columns.Get(0).Label = "접종일자"
        Me.sprImmunization_Sheet1.Columns.Get(0).Tag = "접종일자"
        Me.sprImmunization_Sheet1.Columns.Get(0).Width = 75.0!
        CellType4.AllowEditorVerticalAlign = True
        CellType4.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        CellType4.Items = New String() {"", "H01750893 결핵", "H00750835 B형감염", "H00472471 디프테리아", "H01686188 파상풍", "H01322615 백일해", "H03097211 폴리오", "H03097223 B형 헤모필루스 인플루엔자", "H03097236 폐렴구균", "H01022607 홍역", "H01087766 유행성이하선염", "H01521153 풍진", "H01793162 수두", "H00748988 A형감염", "H00900412 일본뇌염", "H00778855 사람유두종바이러스", "H00833213 인플루엔자", "H01760077 장티푸스", "H03097249 신증후군출혈열", "H01520088 로타바이러스", "H03097251 수막구균", "H00757655 대상포진"}
        Me.sprImmunization_Sheet1.Columns.Get(1).CellType = CellType4
        Me.sprImmunization_Sheet1.Columns.Get(1).Label = "예방접종명칭"
        Me.sprImmunization_Sheet1.Columns.Get(1).Tag = "예방접종명칭"
        Me.sprImmunization_Sheet1.Columns.Get(1).Width = 196.0!
        Me.sprImmunization_Sheet1.Columns.Get(2).Label = "백신명"
        Me.sprImmunization_Sheet1.Columns.Get(2).Tag = "백신명"
        Me.sprImmunization_Sheet1.Columns.Get(2).Width = 157.0!
        Me.sprImmunization_Sheet1.Columns.Get(3).Label = "접종차수"
        Me.sprImmunization_Sheet1.Columns.Get(3).Tag = "접종차수"
        Me.sprImmunization_Sheet1.Columns.Get(3).Width = 61.0!
        Me.sprImmunization_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.DefaultStyle.Locked = False
        Me.sprImmunization_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprImmunization_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprImmunization_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprImmunization_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprImmunization_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.SheetCornerStyle.Locked = False
        Me.sprImmunization_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImmunization_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'STI_RC02
        '
        Me.STI_RC02.AttachedControl = Me.SuperTabControlPanel17
        Me.STI_RC02.GlobalItem = False
        Me.STI_RC02.Name = "STI_RC02"
        Me.STI_RC02.Text = "예방접종내역"
        '
        'SuperTabControlPanel18
        '
        Me.SuperTabControlPanel18.Controls.Add(Me.sprVitalSign)
        Me.SuperTabControlPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel18.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel18.Name = "SuperTabControlPanel18"
        Me.SuperTabControlPanel18.Size = New System.Drawing.Size(566, 196)
        Me.SuperTabControlPanel18.TabIndex = 0
        Me.SuperTabControlPanel18.TabItem = Me.STI_RC03
        '
        'sprVitalSign
        '
        Me.sprVitalSign.AccessibleDescription = "sprVitalSign, Sheet1, Row 0, Column 0, "
        Me.sprVitalSign.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprVitalSign.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprVitalSign.Location = New System.Drawing.Point(0, 0)
        Me.sprVitalSign.Name = "sprVitalSign"
        Me.sprVitalSign.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprVitalSign_Sheet1})
        Me.sprVitalSign.Size = New System.Drawing.Size(566, 196)
        Me.sprVitalSign.TabIndex = 0
        '
        'sprVitalSign_Sheet1
        '
        Me.sprVitalSign_Sheet1.Reset()
        Me.sprVitalSign_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprVitalSign_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprVitalSign_Sheet1.ColumnCount = 10
        Me.sprVitalSign_Sheet1.RowCount = 100
        Me.sprVitalSign_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprVitalSign_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "측정일자"
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "키"
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "몸무게"
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "혈압(고)"
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "혈압(저)"
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "체온"
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "처치 전/후 구별"
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "환자의식상태"
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "심박수"
        Me.sprVitalSign_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "기타"
        Me.sprVitalSign_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        CellType5.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        CellType5.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        CellType5.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        CellType5.TimeDefault = New Date(2025, 5, 8, 15, 35, 31, 0)
        Me.sprVitalSign_Sheet1.Columns.Get(0).CellType = CellType5
        Me.sprVitalSign_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(0).Label = "측정일자"
        Me.sprVitalSign_Sheet1.Columns.Get(0).Tag = "측정일자"
        Me.sprVitalSign_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(0).Width = 88.0!
        Me.sprVitalSign_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(1).Label = "키"
        Me.sprVitalSign_Sheet1.Columns.Get(1).Tag = "키"
        Me.sprVitalSign_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(1).Width = 48.0!
        Me.sprVitalSign_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(2).Label = "몸무게"
        Me.sprVitalSign_Sheet1.Columns.Get(2).Tag = "몸무게"
        Me.sprVitalSign_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(2).Width = 44.0!
        Me.sprVitalSign_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(3).Label = "혈압(고)"
        Me.sprVitalSign_Sheet1.Columns.Get(3).Tag = "혈압(고)"
        Me.sprVitalSign_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(3).Width = 56.0!
        Me.sprVitalSign_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(4).Label = "혈압(저)"
        Me.sprVitalSign_Sheet1.Columns.Get(4).Tag = "혈압(저)"
        Me.sprVitalSign_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(4).Width = 56.0!
        Me.sprVitalSign_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(5).Label = "체온"
        Me.sprVitalSign_Sheet1.Columns.Get(5).Tag = "체온"
        Me.sprVitalSign_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(5).Width = 52.0!
        CellType6.AllowEditorVerticalAlign = True
        CellType6.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        CellType6.Items = New String() {"", "1. PreProcedure", "2. PostPrecedure"}
        Me.sprVitalSign_Sheet1.Columns.Get(6).CellType = CellType6
        Me.sprVitalSign_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(6).Label = "처치 전/후 구별"
        Me.sprVitalSign_Sheet1.Columns.Get(6).Tag = "구별"
        Me.sprVitalSign_Sheet1.Columns.Get(6).Width = 119.0!
        Me.sprVitalSign_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(7).Label = "환자의식상태"
        Me.sprVitalSign_Sheet1.Columns.Get(7).Tag = "환자의식상태"
        Me.sprVitalSign_Sheet1.Columns.Get(7).Width = 98.0!
        Me.sprVitalSign_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(8).Label = "심박수"
        Me.sprVitalSign_Sheet1.Columns.Get(8).Tag = "심박수"
        Me.sprVitalSign_Sheet1.Columns.Get(8).Width = 47.0!
        Me.sprVitalSign_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprVitalSign_Sheet1.Columns.Get(9).Label = "기타"
        Me.sprVitalSign_Sheet1.Columns.Get(9).Tag = "기타"
        Me.sprVitalSign_Sheet1.Columns.Get(9).Width = 141.0!
        Me.sprVitalSign_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.DefaultStyle.Locked = False
        Me.sprVitalSign_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprVitalSign_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprVitalSign_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprVitalSign_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprVitalSign_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVitalSign_Sheet1.SheetCornerStyle.Locked = False
        Me.sprVitalSign_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'STI_RC03
        '
        Me.STI_RC03.AttachedControl = Me.SuperTabControlPanel18
        Me.STI_RC03.GlobalItem = False
        Me.STI_RC03.Name = "STI_RC03"
        Me.STI_RC03.Text = "생체신호 및 상태"
        '
        'SuperTabControlPanel19
        '
        Me.SuperTabControlPanel19.Controls.Add(Me.pnlR03Bd)
        Me.SuperTabControlPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel19.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel19.Name = "SuperTabControlPanel19"
        Me.SuperTabControlPanel19.Size = New System.Drawing.Size(566, 196)
        Me.SuperTabControlPanel19.TabIndex = 0
        Me.SuperTabControlPanel19.TabItem = Me.STI_RC04
        '
        'pnlR03Bd
        '
        Me.pnlR03Bd.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlR03Bd.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlR03Bd.Controls.Add(Me.LabelX15)
        Me.pnlR03Bd.Controls.Add(Me.cmbOverDrinking)
        Me.pnlR03Bd.Controls.Add(Me.LabelX14)
        Me.pnlR03Bd.Controls.Add(Me.cmbAlcoholConsumption)
        Me.pnlR03Bd.Controls.Add(Me.LabelX13)
        Me.pnlR03Bd.Controls.Add(Me.cmbFrequency)
        Me.pnlR03Bd.Controls.Add(Me.LabelX12)
        Me.pnlR03Bd.Controls.Add(Me.cmbSmokingStatus)
        Me.pnlR03Bd.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlR03Bd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlR03Bd.Location = New System.Drawing.Point(0, 0)
        Me.pnlR03Bd.Name = "pnlR03Bd"
        Me.pnlR03Bd.Size = New System.Drawing.Size(566, 196)
        '
        '
        '
        Me.pnlR03Bd.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlR03Bd.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.pnlR03Bd.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlR03Bd.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlR03Bd.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlR03Bd.Style.GradientAngle = 90
        Me.pnlR03Bd.TabIndex = 24
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(21, 128)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(130, 23)
        Me.LabelX15.TabIndex = 23
        Me.LabelX15.Text = "음주상태(과음빈도)"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbOverDrinking
        '
        Me.cmbOverDrinking.DisplayMember = "Text"
        Me.cmbOverDrinking.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOverDrinking.FormattingEnabled = True
        Me.cmbOverDrinking.ItemHeight = 15
        Me.cmbOverDrinking.Location = New System.Drawing.Point(169, 130)
        Me.cmbOverDrinking.Name = "cmbOverDrinking"
        Me.cmbOverDrinking.Size = New System.Drawing.Size(232, 21)
        Me.cmbOverDrinking.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbOverDrinking.TabIndex = 22
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(21, 99)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(130, 23)
        Me.LabelX14.TabIndex = 21
        Me.LabelX14.Text = "음주상태(음주량)"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbAlcoholConsumption
        '
        Me.cmbAlcoholConsumption.DisplayMember = "Text"
        Me.cmbAlcoholConsumption.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAlcoholConsumption.FormattingEnabled = True
        Me.cmbAlcoholConsumption.ItemHeight = 15
        Me.cmbAlcoholConsumption.Location = New System.Drawing.Point(169, 101)
        Me.cmbAlcoholConsumption.Name = "cmbAlcoholConsumption"
        Me.cmbAlcoholConsumption.Size = New System.Drawing.Size(232, 21)
        Me.cmbAlcoholConsumption.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbAlcoholConsumption.TabIndex = 20
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(21, 70)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(130, 23)
        Me.LabelX13.TabIndex = 19
        Me.LabelX13.Text = "음주상태(음주빈도)"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbFrequency
        '
        Me.cmbFrequency.DisplayMember = "Text"
        Me.cmbFrequency.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFrequency.FormattingEnabled = True
        Me.cmbFrequency.ItemHeight = 15
        Me.cmbFrequency.Location = New System.Drawing.Point(169, 72)
        Me.cmbFrequency.Name = "cmbFrequency"
        Me.cmbFrequency.Size = New System.Drawing.Size(232, 21)
        Me.cmbFrequency.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbFrequency.TabIndex = 18
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(21, 41)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(130, 23)
        Me.LabelX12.TabIndex = 17
        Me.LabelX12.Text = "흡연상태"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbSmokingStatus
        '
        Me.cmbSmokingStatus.DisplayMember = "Text"
        Me.cmbSmokingStatus.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSmokingStatus.FormattingEnabled = True
        Me.cmbSmokingStatus.ItemHeight = 15
        Me.cmbSmokingStatus.Location = New System.Drawing.Point(169, 43)
        Me.cmbSmokingStatus.Name = "cmbSmokingStatus"
        Me.cmbSmokingStatus.Size = New System.Drawing.Size(232, 21)
        Me.cmbSmokingStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbSmokingStatus.TabIndex = 16
        '
        'STI_RC04
        '
        Me.STI_RC04.AttachedControl = Me.SuperTabControlPanel19
        Me.STI_RC04.GlobalItem = False
        Me.STI_RC04.Name = "STI_RC04"
        Me.STI_RC04.Text = "흡연/음주상태"
        '
        'SuperTabControlPanel20
        '
        Me.SuperTabControlPanel20.Controls.Add(Me.sprInfection)
        Me.SuperTabControlPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel20.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel20.Name = "SuperTabControlPanel20"
        Me.SuperTabControlPanel20.Size = New System.Drawing.Size(566, 196)
        Me.SuperTabControlPanel20.TabIndex = 0
        Me.SuperTabControlPanel20.TabItem = Me.STI_RC05
        '
        'sprInfection
        '
        Me.sprInfection.AccessibleDescription = "sprInfection, Sheet1, Row 0, Column 0, "
        Me.sprInfection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInfection.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprInfection.Location = New System.Drawing.Point(0, 0)
        Me.sprInfection.Name = "sprInfection"
        Me.sprInfection.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInfection_Sheet1})
        Me.sprInfection.Size = New System.Drawing.Size(566, 196)
        Me.sprInfection.TabIndex = 0
        '
        'sprInfection_Sheet1
        '
        Me.sprInfection_Sheet1.Reset()
        Me.sprInfection_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprInfection_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInfection_Sheet1.ColumnCount = 8
        Me.sprInfection_Sheet1.RowCount = 1
        Me.sprInfection_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprInfection_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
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
        CellType7.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        CellType7.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        CellType7.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        CellType7.TimeDefault = New Date(2025, 5, 8, 15, 35, 48, 0)
        Me.sprInfection_Sheet1.Columns.Get(0).CellType = CellType7
        Me.sprInfection_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(0).Label = "발병일자"
        Me.sprInfection_Sheet1.Columns.Get(0).Tag = "발병일자"
        Me.sprInfection_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(0).Width = 76.0!
        CellType8.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        CellType8.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        CellType8.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        CellType8.TimeDefault = New Date(2025, 5, 8, 15, 35, 48, 0)
        Me.sprInfection_Sheet1.Columns.Get(1).CellType = CellType8
        Me.sprInfection_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(1).Label = "진단일자"
        Me.sprInfection_Sheet1.Columns.Get(1).Tag = "진단일자"
        Me.sprInfection_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(1).Width = 78.0!
        CellType9.AllowEditorVerticalAlign = True
        CellType9.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        CellType9.Items = New String() {"", "H00295821 콜레라", "H01760077 장티푸스", "H01278849 파라티푸스", "H03097264 세균성이질", "H03097277 장출혈성대장균감염증", "H03097280 A형감염", "H00472471 디프테리아", "H01322615 백일해", "H01686188 파상풍", "H01022607 홍역", "H01087766 유행성이하선염", "H01521153 풍진", "H03097211 폴리오", "H03097306 B형감염", "H03097319 급성 B형감염", "H03097321 산모 B형감염", "H03097334 주산기 B형감염", "H00900412 일본뇌염", "H01793162 수두", "H03097223 B형헤모필루스인플루엔자", "H03097236 폐렴구균", "H00991963 말라리아", "H01750893 결핵", "H00730025 한센병", "H01535857 성홍열", "H03097362 수막구균성수막염", "H03097375 레지오넬라증", "H03097388 비브리오패혈증", "H00554831 발진티푸스", "H01088996 발진열", "H03097391 쯔쯔가무시증", "H00943569 렙토스피라증", "H00215361 브루셀라증", "H03097404 탄저", "H03097417 공수병", "H03097249 신증후군출혈열", "H03097432 1기매독", "H03097445 2기매독", "H03097458 선천성매독", "H03097461 크로이츠펠트-야콥병(CJD) 및 변종 크로이츠페트-야콥병", "H03097473 후천성면역결핍증(AIDS)", "H01343191 페스트", "H01848017 황열", "H00445313 뎅기열", "H03097486 바이러스성출혈열", "H01582407 두창", "H03097499 보툴리눔독소증", "H03097502 중증급성호흡기증후군", "H03097515 동물인플루엔자인체감염증", "H03097528 신종인플루엔자", "H03097531 야토병", "H01432681 큐열", "H03097543 웨스트나일열", "H03097556 신종감염병증후군", "H03097569 라임병", "H01705188 진드기매개뇌염", "H03097571 유비저", "H03097584 치쿤구니야열", "H02349787 중증열성혈소판감소증후군", "H02905483 중동호흡기증후군", "H03097597 리슈마니아증", "H03097601 바베시아증", "H03097613 크립토스포리디움증", "H01537176 주혈흡충증", "H03097626 지카바이러스 감염증"}
        Me.sprInfection_Sheet1.Columns.Get(2).CellType = CellType9
        Me.sprInfection_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfection_Sheet1.Columns.Get(2).Label = "감염병명"
        Me.sprInfection_Sheet1.Columns.Get(2).Tag = "감염병명"
        Me.sprInfection_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(2).Width = 137.0!
        CellType10.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        CellType10.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        CellType10.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        CellType10.TimeDefault = New Date(2025, 5, 8, 16, 11, 58, 0)
        Me.sprInfection_Sheet1.Columns.Get(3).CellType = CellType10
        Me.sprInfection_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(3).Label = "신고일"
        Me.sprInfection_Sheet1.Columns.Get(3).Tag = "신고일"
        Me.sprInfection_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprInfection_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(4).Label = "환자분류"
        Me.sprInfection_Sheet1.Columns.Get(4).Tag = "환자분류"
        Me.sprInfection_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(4).Width = 90.0!
        Me.sprInfection_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfection_Sheet1.Columns.Get(5).Label = "확진검사결과"
        Me.sprInfection_Sheet1.Columns.Get(5).Tag = "확진검사결과"
        Me.sprInfection_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(5).Width = 144.0!
        Me.sprInfection_Sheet1.Columns.Get(6).CellType = CellType11
        Me.sprInfection_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(6).Label = "입원여부"
        Me.sprInfection_Sheet1.Columns.Get(6).Tag = "입원여부"
        Me.sprInfection_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(6).Width = 55.0!
        Me.sprInfection_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfection_Sheet1.Columns.Get(7).Label = "추정감염지역"
        Me.sprInfection_Sheet1.Columns.Get(7).Tag = "추정감염지역"
        Me.sprInfection_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfection_Sheet1.Columns.Get(7).Width = 148.0!
        Me.sprInfection_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.DefaultStyle.Locked = False
        Me.sprInfection_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprInfection_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInfection_Sheet1.FilterBarHeaderStyle.Locked = False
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
        'STI_RC05
        '
        Me.STI_RC05.AttachedControl = Me.SuperTabControlPanel20
        Me.STI_RC05.GlobalItem = False
        Me.STI_RC05.Name = "STI_RC05"
        Me.STI_RC05.Text = "법정 전염성 감염병"
        '
        'pnlRight02A
        '
        Me.pnlRight02A.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRight02A.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlRight02A.Controls.Add(Me.grpReading)
        Me.pnlRight02A.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRight02A.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight02A.Location = New System.Drawing.Point(0, 240)
        Me.pnlRight02A.Name = "pnlRight02A"
        Me.pnlRight02A.Size = New System.Drawing.Size(566, 501)
        '
        '
        '
        Me.pnlRight02A.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRight02A.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.pnlRight02A.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlRight02A.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlRight02A.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlRight02A.Style.GradientAngle = 90
        Me.pnlRight02A.TabIndex = 27
        '
        'grpReading
        '
        Me.grpReading.Controls.Add(Me.sprReading)
        Me.grpReading.Location = New System.Drawing.Point(0, 3)
        Me.grpReading.Name = "grpReading"
        Me.grpReading.Size = New System.Drawing.Size(564, 358)
        Me.grpReading.TabIndex = 0
        Me.grpReading.TabStop = False
        Me.grpReading.Text = "영상판독정보"
        '
        'sprReading
        '
        Me.sprReading.AccessibleDescription = "sprReading, Sheet1, Row 0, Column 0, "
        Me.sprReading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprReading.Location = New System.Drawing.Point(3, 17)
        Me.sprReading.Name = "sprReading"
        Me.sprReading.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprReading_Sheet1})
        Me.sprReading.Size = New System.Drawing.Size(558, 338)
        Me.sprReading.TabIndex = 0
        '
        'sprReading_Sheet1
        '
        Me.sprReading_Sheet1.Reset()
        Me.sprReading_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprReading_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprReading_Sheet1.ColumnCount = 10
        Me.sprReading_Sheet1.RowCount = 1
        Me.sprReading_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprReading_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "촬영일시"
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "판독일시"
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "검사명"
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "판독내용"
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "판독의성명"
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검사코드"
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "이미지Url"
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Study Instance UID"
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Series Instance UID"
        Me.sprReading_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "SOP Instance UID"
        Me.sprReading_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprReading_Sheet1.Columns.Get(0).Label = "촬영일시"
        Me.sprReading_Sheet1.Columns.Get(0).Tag = "촬영일시"
        Me.sprReading_Sheet1.Columns.Get(0).Width = 81.0!
        Me.sprReading_Sheet1.Columns.Get(1).Label = "판독일시"
        Me.sprReading_Sheet1.Columns.Get(1).Tag = "판독일시"
        Me.sprReading_Sheet1.Columns.Get(1).Width = 92.0!
        Me.sprReading_Sheet1.Columns.Get(2).Label = "검사명"
        Me.sprReading_Sheet1.Columns.Get(2).Tag = "검사명"
        Me.sprReading_Sheet1.Columns.Get(2).Width = 133.0!
        Me.sprReading_Sheet1.Columns.Get(3).Label = "판독내용"
        Me.sprReading_Sheet1.Columns.Get(3).Tag = "판독내용"
        Me.sprReading_Sheet1.Columns.Get(3).Width = 268.0!
        Me.sprReading_Sheet1.Columns.Get(4).Label = "판독의성명"
        Me.sprReading_Sheet1.Columns.Get(4).Tag = "판독의성명"
        Me.sprReading_Sheet1.Columns.Get(4).Width = 81.0!
        Me.sprReading_Sheet1.Columns.Get(5).Label = "검사코드"
        Me.sprReading_Sheet1.Columns.Get(5).Tag = "검사코드"
        Me.sprReading_Sheet1.Columns.Get(5).Width = 78.0!
        Me.sprReading_Sheet1.Columns.Get(6).Label = "이미지Url"
        Me.sprReading_Sheet1.Columns.Get(6).Tag = "이미지Url"
        Me.sprReading_Sheet1.Columns.Get(6).Width = 109.0!
        Me.sprReading_Sheet1.Columns.Get(7).Label = "Study Instance UID"
        Me.sprReading_Sheet1.Columns.Get(7).Tag = "Study Instance UID"
        Me.sprReading_Sheet1.Columns.Get(7).Width = 122.0!
        Me.sprReading_Sheet1.Columns.Get(8).Label = "Series Instance UID"
        Me.sprReading_Sheet1.Columns.Get(8).Tag = "Series Instance UID"
        Me.sprReading_Sheet1.Columns.Get(8).Width = 127.0!
        Me.sprReading_Sheet1.Columns.Get(9).Label = "SOP Instance UID"
        Me.sprReading_Sheet1.Columns.Get(9).Tag = "SOP Instance UID"
        Me.sprReading_Sheet1.Columns.Get(9).Width = 119.0!
        Me.sprReading_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.DefaultStyle.Locked = False
        Me.sprReading_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprReading_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprReading_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprReading_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprReading_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprReading_Sheet1.SheetCornerStyle.Locked = False
        Me.sprReading_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprReading_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlRight01
        '
        Me.pnlRight01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRight01.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlRight01.Controls.Add(Me.GroupBox4)
        Me.pnlRight01.Controls.Add(Me.GroupBox3)
        Me.pnlRight01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRight01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRight01.Location = New System.Drawing.Point(0, 0)
        Me.pnlRight01.Name = "pnlRight01"
        Me.pnlRight01.Size = New System.Drawing.Size(566, 240)
        '
        '
        '
        Me.pnlRight01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRight01.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.pnlRight01.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlRight01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlRight01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlRight01.Style.GradientAngle = 90
        Me.pnlRight01.TabIndex = 16
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.sprAttachFile)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 156)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(539, 80)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "첨부파일"
        '
        'sprAttachFile
        '
        Me.sprAttachFile.AccessibleDescription = "FpSpread3, Sheet1, Row 0, Column 0, "
        Me.sprAttachFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAttachFile.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprAttachFile.Location = New System.Drawing.Point(3, 17)
        Me.sprAttachFile.Name = "sprAttachFile"
        Me.sprAttachFile.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttachFile_Sheet1})
        Me.sprAttachFile.Size = New System.Drawing.Size(533, 60)
        Me.sprAttachFile.TabIndex = 0
        '
        'sprAttachFile_Sheet1
        '
        Me.sprAttachFile_Sheet1.Reset()
        Me.sprAttachFile_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprAttachFile_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttachFile_Sheet1.ColumnCount = 2
        Me.sprAttachFile_Sheet1.RowCount = 5
        Me.sprAttachFile_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAttachFile_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAttachFile_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAttachFile_Sheet1.ColumnHeader.Visible = False
        Me.sprAttachFile_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttachFile_Sheet1.Columns.Get(0).Width = 473.0!
        CellType12.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        Me.sprAttachFile_Sheet1.Columns.Get(1).CellType = CellType12
        Me.sprAttachFile_Sheet1.Columns.Get(1).Width = 32.0!
        Me.sprAttachFile_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.DefaultStyle.Locked = False
        Me.sprAttachFile_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAttachFile_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAttachFile_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAttachFile_Sheet1.RowHeader.Columns.Default.Resizable = False
    End Sub

End Class
