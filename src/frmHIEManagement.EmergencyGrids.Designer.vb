Partial Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.sprVitalSign.Size = New System.Drawing.Size(776, 157)
        Me.sprVitalSign.TabIndex = 0
        '
        'sprVitalSign_Sheet1
        '
        Me.sprVitalSign_Sheet1.Reset()
        Me.sprVitalSign_Sheet1.SheetName = "Sheet1"
        Me.sprVitalSign_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprVitalSign_Sheet1.ColumnCount = 10
        Me.sprVitalSign_Sheet1.RowCount = 0
        Me.sprVitalSign_Sheet1.ActiveColumnIndex = -1
        Me.sprVitalSign_Sheet1.ActiveRowIndex = -1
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
        Me.sprVitalSign_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(0).Label = "측정일자"
        Me.sprVitalSign_Sheet1.Columns.Get(0).Tag = "측정일자"
        Me.sprVitalSign_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(0).Width = 82.0!
        Me.sprVitalSign_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(1).Label = "키"
        Me.sprVitalSign_Sheet1.Columns.Get(1).Tag = "키"
        Me.sprVitalSign_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(1).Width = 45.0!
        Me.sprVitalSign_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(2).Label = "몸무게"
        Me.sprVitalSign_Sheet1.Columns.Get(2).Tag = "몸무게"
        Me.sprVitalSign_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(2).Width = 43.0!
        Me.sprVitalSign_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(3).Label = "혈압(고)"
        Me.sprVitalSign_Sheet1.Columns.Get(3).Tag = "혈압(고)"
        Me.sprVitalSign_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(4).Label = "혈압(저)"
        Me.sprVitalSign_Sheet1.Columns.Get(4).Tag = "혈압(저)"
        Me.sprVitalSign_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(5).Label = "체온"
        Me.sprVitalSign_Sheet1.Columns.Get(5).Tag = "체온"
        Me.sprVitalSign_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(5).Width = 49.0!
        Me.sprVitalSign_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(6).Label = "처치 전/후 구별"
        Me.sprVitalSign_Sheet1.Columns.Get(6).Tag = "처치 전/후 구별"
        Me.sprVitalSign_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(6).Width = 129.0!
        Me.sprVitalSign_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(7).Label = "환자의식상태"
        Me.sprVitalSign_Sheet1.Columns.Get(7).Tag = "환자의식상태"
        Me.sprVitalSign_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(7).Width = 120.0!
        Me.sprVitalSign_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(8).Label = "심박수"
        Me.sprVitalSign_Sheet1.Columns.Get(8).Tag = "심박수"
        Me.sprVitalSign_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(8).Width = 46.0!
        Me.sprVitalSign_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVitalSign_Sheet1.Columns.Get(9).Label = "기타"
        Me.sprVitalSign_Sheet1.Columns.Get(9).Tag = "기타"
        Me.sprVitalSign_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVitalSign_Sheet1.Columns.Get(9).Width = 200.0!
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
        'tabEtc04
        '
        Me.tabEtc04.AttachedControl = Me.SuperTabControlPanel9
        Me.tabEtc04.GlobalItem = False
        Me.tabEtc04.Name = "tabEtc04"
        Me.tabEtc04.Text = "생체신호 및 상태"
        '
        'SuperTabControlPanel8
        '
        Me.SuperTabControlPanel8.Controls.Add(Me.sprImmunization)
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.Size = New System.Drawing.Size(776, 157)
        Me.SuperTabControlPanel8.TabIndex = 0
        Me.SuperTabControlPanel8.TabItem = Me.tabEtc03
        '
        'sprImmunization
        '
        Me.sprImmunization.AccessibleDescription = ""
        Me.sprImmunization.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprImmunization.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprImmunization.Location = New System.Drawing.Point(0, 0)
        Me.sprImmunization.Name = "sprImmunization"
        Me.sprImmunization.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprImmunization_Sheet1})
        Me.sprImmunization.Size = New System.Drawing.Size(776, 157)
        Me.sprImmunization.TabIndex = 78
        '
        'sprImmunization_Sheet1
        '
        Me.sprImmunization_Sheet1.Reset()
        Me.sprImmunization_Sheet1.SheetName = "Sheet1"
        Me.sprImmunization_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprImmunization_Sheet1.ColumnCount = 4
        Me.sprImmunization_Sheet1.RowCount = 0
        Me.sprImmunization_Sheet1.ActiveColumnIndex = -1
        Me.sprImmunization_Sheet1.ActiveRowIndex = -1
        Me.sprImmunization_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprImmunization_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprImmunization_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprImmunization_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprImmunization_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprImmunization_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "접종일자"
        Me.sprImmunization_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "예방접종명칭"
        Me.sprImmunization_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "백신명"
        Me.sprImmunization_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "접종차수"
        Me.sprImmunization_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprImmunization_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprImmunization_Sheet1.Columns.Get(0).Label = "접종일자"
        Me.sprImmunization_Sheet1.Columns.Get(0).Tag = "접종일자"
        Me.sprImmunization_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImmunization_Sheet1.Columns.Get(0).Width = 66.0!
        Me.sprImmunization_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImmunization_Sheet1.Columns.Get(1).Label = "예방접종명칭"
        Me.sprImmunization_Sheet1.Columns.Get(1).Tag = "예방접종명칭"
        Me.sprImmunization_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImmunization_Sheet1.Columns.Get(1).Width = 216.0!
        Me.sprImmunization_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprImmunization_Sheet1.Columns.Get(2).Label = "백신명"
        Me.sprImmunization_Sheet1.Columns.Get(2).Tag = "백신명"
        Me.sprImmunization_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImmunization_Sheet1.Columns.Get(2).Width = 162.0!
        Me.sprImmunization_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprImmunization_Sheet1.Columns.Get(3).Label = "접종차수"
        Me.sprImmunization_Sheet1.Columns.Get(3).Tag = "접종차수"
        Me.sprImmunization_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprImmunization_Sheet1.Columns.Get(3).Width = 72.0!
        Me.sprImmunization_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.DefaultStyle.Locked = False
        Me.sprImmunization_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprImmunization_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprImmunization_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprImmunization_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprImmunization_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprImmunization_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprImmunization_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprImmunization_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprImmunization_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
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
        'tabEtc03
        '
        Me.tabEtc03.AttachedControl = Me.SuperTabControlPanel8
        Me.tabEtc03.GlobalItem = False
        Me.tabEtc03.Name = "tabEtc03"
        Me.tabEtc03.Text = "예방접종내역"
        '
        'SuperTabControlPanel11
        '
        Me.SuperTabControlPanel11.Controls.Add(Me.sprAllergy)
        Me.SuperTabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel11.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel11.Name = "SuperTabControlPanel11"
        Me.SuperTabControlPanel11.Size = New System.Drawing.Size(776, 157)
        Me.SuperTabControlPanel11.TabIndex = 0
        Me.SuperTabControlPanel11.TabItem = Me.tabEtc02
        '
        'sprAllergy
        '
        Me.sprAllergy.AccessibleDescription = ""
        Me.sprAllergy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAllergy.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprAllergy.Location = New System.Drawing.Point(0, 0)
        Me.sprAllergy.Name = "sprAllergy"
        Me.sprAllergy.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAllergy_Sheet1})
        Me.sprAllergy.Size = New System.Drawing.Size(776, 157)
        Me.sprAllergy.TabIndex = 0
        '
        'sprAllergy_Sheet1
        '
        Me.sprAllergy_Sheet1.Reset()
        Me.sprAllergy_Sheet1.SheetName = "Sheet1"
        Me.sprAllergy_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAllergy_Sheet1.ColumnCount = 7
        Me.sprAllergy_Sheet1.RowCount = 0
        Me.sprAllergy_Sheet1.ActiveColumnIndex = -1
        Me.sprAllergy_Sheet1.ActiveRowIndex = -1
        Me.sprAllergy_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAllergy_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAllergy_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "등록일자"
        Me.sprAllergy_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "알러지요인"
        Me.sprAllergy_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "알러지명"
        Me.sprAllergy_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "반응"
        Me.sprAllergy_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "약품코드"
        Me.sprAllergy_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "약품명"
        Me.sprAllergy_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "의약품 부작용 증상"
        Me.sprAllergy_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAllergy_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(0).Label = "등록일자"
        Me.sprAllergy_Sheet1.Columns.Get(0).Tag = "등록일자"
        Me.sprAllergy_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(0).Width = 83.0!
        Me.sprAllergy_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(1).Label = "알러지요인"
        Me.sprAllergy_Sheet1.Columns.Get(1).Tag = "알러지요인"
        Me.sprAllergy_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(1).Width = 126.0!
        Me.sprAllergy_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(2).Label = "알러지명"
        Me.sprAllergy_Sheet1.Columns.Get(2).Tag = "알러지명"
        Me.sprAllergy_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(2).Width = 136.0!
        Me.sprAllergy_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(3).Label = "반응"
        Me.sprAllergy_Sheet1.Columns.Get(3).Tag = "반응"
        Me.sprAllergy_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(3).Width = 102.0!
        Me.sprAllergy_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(4).Label = "약품코드"
        Me.sprAllergy_Sheet1.Columns.Get(4).Tag = "약품코드"
        Me.sprAllergy_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(4).Width = 71.0!
        Me.sprAllergy_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(5).Label = "약품명"
        Me.sprAllergy_Sheet1.Columns.Get(5).Tag = "약품명"
        Me.sprAllergy_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(5).Width = 136.0!
        Me.sprAllergy_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(6).Label = "의약품 부작용 증상"
        Me.sprAllergy_Sheet1.Columns.Get(6).Tag = "의약품 부작용 증상"
        Me.sprAllergy_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(6).Width = 138.0!
        Me.sprAllergy_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.DefaultStyle.Locked = False
        Me.sprAllergy_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAllergy_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAllergy_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAllergy_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAllergy_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllergy_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAllergy_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabEtc02
        '
        Me.tabEtc02.AttachedControl = Me.SuperTabControlPanel11
        Me.tabEtc02.GlobalItem = False
        Me.tabEtc02.Name = "tabEtc02"
        Me.tabEtc02.Text = "알러지및부작용"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 399)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(782, 10)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 52
        '
        'grpER03
        '
        Me.grpER03.Controls.Add(Me.sprLaboratory)
        Me.grpER03.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpER03.Location = New System.Drawing.Point(0, 276)
        Me.grpER03.Name = "grpER03"
        Me.grpER03.Size = New System.Drawing.Size(782, 123)
        Me.grpER03.TabIndex = 48
        Me.grpER03.TabStop = False
        Me.grpER03.Text = "검사내역"
        '
        'sprLaboratory
        '
        Me.sprLaboratory.AccessibleDescription = "FpSpread3, Sheet1, Row 0, Column 0, "
        Me.sprLaboratory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprLaboratory.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprLaboratory.Location = New System.Drawing.Point(3, 17)
        Me.sprLaboratory.Name = "sprLaboratory"
        Me.sprLaboratory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprLaboratory_Sheet1})
        Me.sprLaboratory.Size = New System.Drawing.Size(776, 103)
        Me.sprLaboratory.TabIndex = 73
        '
        'sprLaboratory_Sheet1
        '
        Me.sprLaboratory_Sheet1.Reset()
        Me.sprLaboratory_Sheet1.SheetName = "Sheet1"
        Me.sprLaboratory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprLaboratory_Sheet1.ColumnCount = 8
        Me.sprLaboratory_Sheet1.RowCount = 0
        Me.sprLaboratory_Sheet1.ActiveColumnIndex = -1
        Me.sprLaboratory_Sheet1.ActiveRowIndex = -1
        Me.sprLaboratory_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprLaboratory_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLaboratory_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprLaboratory_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprLaboratory_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprLaboratory_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "검사일시"
        Me.sprLaboratory_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "구분"
        Me.sprLaboratory_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "검사항목명"
        Me.sprLaboratory_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "검사명"
        Me.sprLaboratory_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "검사결과"
        Me.sprLaboratory_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "참고치"
        Me.sprLaboratory_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "전산코드"
        Me.sprLaboratory_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "구분"
        Me.sprLaboratory_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprLaboratory_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(0).Label = "검사일시"
        Me.sprLaboratory_Sheet1.Columns.Get(0).Tag = "검사일시"
        Me.sprLaboratory_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(0).Width = 77.0!
        Me.sprLaboratory_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(1).Label = "구분"
        Me.sprLaboratory_Sheet1.Columns.Get(1).Tag = "구분01"
        Me.sprLaboratory_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprLaboratory_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(2).Label = "검사항목명"
        Me.sprLaboratory_Sheet1.Columns.Get(2).Tag = "검사항목명"
        Me.sprLaboratory_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(2).Width = 93.0!
        Me.sprLaboratory_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLaboratory_Sheet1.Columns.Get(3).Label = "검사명"
        Me.sprLaboratory_Sheet1.Columns.Get(3).Tag = "검사명"
        Me.sprLaboratory_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(3).Width = 138.0!
        Me.sprLaboratory_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLaboratory_Sheet1.Columns.Get(4).Label = "검사결과"
        Me.sprLaboratory_Sheet1.Columns.Get(4).Tag = "검사결과"
        Me.sprLaboratory_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(4).Width = 182.0!
        Me.sprLaboratory_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(5).Label = "참고치"
        Me.sprLaboratory_Sheet1.Columns.Get(5).Tag = "참고치"
        Me.sprLaboratory_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(5).Width = 86.0!
        Me.sprLaboratory_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(6).Label = "전산코드"
        Me.sprLaboratory_Sheet1.Columns.Get(6).Tag = "전산코드"
        Me.sprLaboratory_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(6).Width = 64.0!
        Me.sprLaboratory_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLaboratory_Sheet1.Columns.Get(7).Label = "구분"
        Me.sprLaboratory_Sheet1.Columns.Get(7).Tag = "구분02"
        Me.sprLaboratory_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLaboratory_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.DefaultStyle.Locked = False
        Me.sprLaboratory_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLaboratory_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprLaboratory_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprLaboratory_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprLaboratory_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLaboratory_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprLaboratory_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprLaboratory_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprLaboratory_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprLaboratory_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprLaboratory_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLaboratory_Sheet1.SheetCornerStyle.Locked = False
        Me.sprLaboratory_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLaboratory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 266)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(782, 10)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 52
        '
        'grpER02
        '
        Me.grpER02.Controls.Add(Me.sprMedication)
        Me.grpER02.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpER02.Location = New System.Drawing.Point(0, 143)
        Me.grpER02.Name = "grpER02"
        Me.grpER02.Size = New System.Drawing.Size(782, 123)
        Me.grpER02.TabIndex = 43
        Me.grpER02.TabStop = False
        Me.grpER02.Text = "약물처방내역"
        '
        'sprMedication
        '
        Me.sprMedication.AccessibleDescription = "FpSpread2, Sheet1, Row 0, Column 0, "
        Me.sprMedication.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprMedication.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprMedication.Location = New System.Drawing.Point(3, 17)
        Me.sprMedication.Name = "sprMedication"
        Me.sprMedication.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMedication_Sheet1})
        Me.sprMedication.Size = New System.Drawing.Size(776, 103)
        Me.sprMedication.TabIndex = 80
        '
        'sprMedication_Sheet1
        '
        Me.sprMedication_Sheet1.Reset()
        Me.sprMedication_Sheet1.SheetName = "Sheet1"
        Me.sprMedication_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprMedication_Sheet1.ColumnCount = 10
        Me.sprMedication_Sheet1.RowCount = 0
        Me.sprMedication_Sheet1.ActiveColumnIndex = -1
        Me.sprMedication_Sheet1.ActiveRowIndex = -1
        Me.sprMedication_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprMedication_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMedication_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprMedication_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprMedication_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일시"
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "처방약품명"
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "용량"
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "횟수"
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "투여기간"
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "용법"
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "전산코드"
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "성분코드"
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "성분명"
        Me.sprMedication_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "단위"
        Me.sprMedication_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprMedication_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(0).Label = "처방일시"
        Me.sprMedication_Sheet1.Columns.Get(0).Tag = "처방일시"
        Me.sprMedication_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprMedication_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMedication_Sheet1.Columns.Get(1).Label = "처방약품명"
        Me.sprMedication_Sheet1.Columns.Get(1).Tag = "처방약품명"
        Me.sprMedication_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(1).Width = 180.0!
        Me.sprMedication_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(2).Label = "용량"
        Me.sprMedication_Sheet1.Columns.Get(2).Tag = "용량"
        Me.sprMedication_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(3).Label = "횟수"
        Me.sprMedication_Sheet1.Columns.Get(3).Tag = "횟수"
        Me.sprMedication_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(3).Width = 34.0!
        Me.sprMedication_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(4).Label = "투여기간"
        Me.sprMedication_Sheet1.Columns.Get(4).Tag = "투여기간"
        Me.sprMedication_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprMedication_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(5).Label = "용법"
        Me.sprMedication_Sheet1.Columns.Get(5).Tag = "용법"
        Me.sprMedication_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(5).Width = 101.0!
        Me.sprMedication_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(6).Label = "전산코드"
        Me.sprMedication_Sheet1.Columns.Get(6).Tag = "전산코드"
        Me.sprMedication_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(7).Label = "성분코드"
        Me.sprMedication_Sheet1.Columns.Get(7).Tag = "성분코드"
        Me.sprMedication_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprMedication_Sheet1.Columns.Get(8).Label = "성분명"
        Me.sprMedication_Sheet1.Columns.Get(8).Tag = "성분명"
        Me.sprMedication_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(8).Width = 106.0!
        Me.sprMedication_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprMedication_Sheet1.Columns.Get(9).Label = "단위"
        Me.sprMedication_Sheet1.Columns.Get(9).Tag = "단위"
        Me.sprMedication_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.DefaultStyle.Locked = False
        Me.sprMedication_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMedication_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprMedication_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprMedication_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprMedication_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprMedication_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprMedication_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprMedication_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprMedication_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprMedication_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprMedication_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprMedication_Sheet1.SheetCornerStyle.Locked = False
        Me.sprMedication_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprMedication_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 133)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(782, 10)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 57
        '
        'grpER01
        '
        Me.grpER01.Controls.Add(Me.sprProblem)
        Me.grpER01.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpER01.Location = New System.Drawing.Point(0, 10)
        Me.grpER01.Name = "grpER01"
        Me.grpER01.Size = New System.Drawing.Size(782, 123)
        Me.grpER01.TabIndex = 34
        Me.grpER01.TabStop = False
        Me.grpER01.Text = "진단내역"
        '
        'sprProblem
        '
        Me.sprProblem.AccessibleDescription = "sprProblem, Sheet1"
        Me.sprProblem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprProblem.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprProblem.Location = New System.Drawing.Point(3, 17)
        Me.sprProblem.Name = "sprProblem"
        Me.sprProblem.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprProblem_Sheet1})
        Me.sprProblem.Size = New System.Drawing.Size(776, 103)
        Me.sprProblem.TabIndex = 73
        '
        'sprProblem_Sheet1
        '
        Me.sprProblem_Sheet1.Reset()
        Me.sprProblem_Sheet1.SheetName = "Sheet1"
        Me.sprProblem_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProblem_Sheet1.ColumnCount = 3
        Me.sprProblem_Sheet1.RowCount = 0
        Me.sprProblem_Sheet1.ActiveColumnIndex = -1
        Me.sprProblem_Sheet1.ActiveRowIndex = -1
        Me.sprProblem_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProblem_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProblem_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprProblem_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprProblem_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProblem_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
    End Sub

End Class
