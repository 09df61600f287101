<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHIEHospital
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHIEHospital))
        Me.pnlTop = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdSend = New DevComponents.DotNetBar.ButtonX()
        Me.chkER = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkIsHie = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtRegion = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbRegion = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cmdSeek = New DevComponents.DotNetBar.ButtonX()
        Me.txtHospitalName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbHospitalClass = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmbStrongPoint = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.pnlSpread = New DevComponents.DotNetBar.PanelEx()
        Me.sprHospital = New FarPoint.Win.Spread.FpSpread()
        Me.sprHospital_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlTop.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.pnlSpread.SuspendLayout()
        CType(Me.sprHospital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHospital_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnlTop.Controls.Add(Me.LabelX1)
        Me.pnlTop.Controls.Add(Me.PanelEx1)
        Me.pnlTop.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1008, 94)
        Me.pnlTop.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTop.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlTop.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlTop.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlTop.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlTop.Style.GradientAngle = 90
        Me.pnlTop.TabIndex = 0
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(21, 5)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(36, 23)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "조건"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.cmdSend)
        Me.PanelEx1.Controls.Add(Me.chkER)
        Me.PanelEx1.Controls.Add(Me.chkIsHie)
        Me.PanelEx1.Controls.Add(Me.txtRegion)
        Me.PanelEx1.Controls.Add(Me.cmbRegion)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.cmdSeek)
        Me.PanelEx1.Controls.Add(Me.txtHospitalName)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.cmbHospitalClass)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.cmbStrongPoint)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(12, 13)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(984, 68)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 5
        '
        'cmdSend
        '
        Me.cmdSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSend.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdSend.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.cmdSend.CustomColorName = "MyColors1"
        Me.cmdSend.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSend.Location = New System.Drawing.Point(891, 48)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(68, 30)
        Me.cmdSend.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSend.Symbol = ChrW(&HF045)
        Me.cmdSend.SymbolColor = System.Drawing.Color.White
        Me.cmdSend.TabIndex = 465
        Me.cmdSend.TabStop = False
        Me.cmdSend.Text = "전송"
        Me.cmdSend.TextColor = System.Drawing.Color.White
        Me.cmdSend.Visible = False
        '
        'chkER
        '
        Me.chkER.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkER.Location = New System.Drawing.Point(227, 35)
        Me.chkER.Name = "chkER"
        Me.chkER.Size = New System.Drawing.Size(164, 23)
        Me.chkER.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkER.TabIndex = 464
        Me.chkER.Text = "응급의료기관 조회"
        '
        'chkIsHie
        '
        Me.chkIsHie.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkIsHie.Location = New System.Drawing.Point(227, 14)
        Me.chkIsHie.Name = "chkIsHie"
        Me.chkIsHie.Size = New System.Drawing.Size(173, 23)
        Me.chkIsHie.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkIsHie.TabIndex = 463
        Me.chkIsHie.Text = "전체(미참여기관포함)조회"
        '
        'txtRegion
        '
        Me.txtRegion.Border.Class = "TextBoxBorder"
        Me.txtRegion.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRegion.Location = New System.Drawing.Point(601, 37)
        Me.txtRegion.Name = "txtRegion"
        Me.txtRegion.PreventEnterBeep = True
        Me.txtRegion.Size = New System.Drawing.Size(74, 21)
        Me.txtRegion.TabIndex = 462
        '
        'cmbRegion
        '
        Me.cmbRegion.DisplayMember = "Text"
        Me.cmbRegion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRegion.FormattingEnabled = True
        Me.cmbRegion.ItemHeight = 15
        Me.cmbRegion.Location = New System.Drawing.Point(496, 37)
        Me.cmbRegion.Name = "cmbRegion"
        Me.cmbRegion.Size = New System.Drawing.Size(99, 21)
        Me.cmbRegion.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbRegion.TabIndex = 461
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(433, 38)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(57, 23)
        Me.LabelX5.TabIndex = 460
        Me.LabelX5.Text = "지역"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmdSeek
        '
        Me.cmdSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeek.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.cmdSeek.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.cmdSeek.CustomColorName = "MyColors1"
        Me.cmdSeek.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSeek.Location = New System.Drawing.Point(681, 14)
        Me.cmdSeek.Name = "cmdSeek"
        Me.cmdSeek.Size = New System.Drawing.Size(68, 44)
        Me.cmdSeek.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSeek.Symbol = ChrW(&HF002)
        Me.cmdSeek.SymbolColor = System.Drawing.Color.White
        Me.cmdSeek.TabIndex = 459
        Me.cmdSeek.TabStop = False
        Me.cmdSeek.Text = "조회"
        Me.cmdSeek.TextColor = System.Drawing.Color.White
        '
        'txtHospitalName
        '
        Me.txtHospitalName.Border.Class = "TextBoxBorder"
        Me.txtHospitalName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHospitalName.Location = New System.Drawing.Point(793, 24)
        Me.txtHospitalName.Name = "txtHospitalName"
        Me.txtHospitalName.PreventEnterBeep = True
        Me.txtHospitalName.Size = New System.Drawing.Size(166, 21)
        Me.txtHospitalName.TabIndex = 6
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(755, 24)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(32, 23)
        Me.LabelX4.TabIndex = 5
        Me.LabelX4.Text = "검색"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbHospitalClass
        '
        Me.cmbHospitalClass.DisplayMember = "Text"
        Me.cmbHospitalClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHospitalClass.FormattingEnabled = True
        Me.cmbHospitalClass.ItemHeight = 15
        Me.cmbHospitalClass.Location = New System.Drawing.Point(496, 14)
        Me.cmbHospitalClass.Name = "cmbHospitalClass"
        Me.cmbHospitalClass.Size = New System.Drawing.Size(179, 21)
        Me.cmbHospitalClass.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbHospitalClass.TabIndex = 4
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(406, 16)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(84, 23)
        Me.LabelX3.TabIndex = 3
        Me.LabelX3.Text = "의료기관유형"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbStrongPoint
        '
        Me.cmbStrongPoint.DisplayMember = "Text"
        Me.cmbStrongPoint.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbStrongPoint.FormattingEnabled = True
        Me.cmbStrongPoint.ItemHeight = 15
        Me.cmbStrongPoint.Location = New System.Drawing.Point(50, 25)
        Me.cmbStrongPoint.Name = "cmbStrongPoint"
        Me.cmbStrongPoint.Size = New System.Drawing.Size(160, 21)
        Me.cmbStrongPoint.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbStrongPoint.TabIndex = 2
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(-1, 25)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(45, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "거점"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pnlSpread
        '
        Me.pnlSpread.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlSpread.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnlSpread.Controls.Add(Me.sprHospital)
        Me.pnlSpread.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSpread.Location = New System.Drawing.Point(0, 94)
        Me.pnlSpread.Name = "pnlSpread"
        Me.pnlSpread.Size = New System.Drawing.Size(1008, 427)
        Me.pnlSpread.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlSpread.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlSpread.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlSpread.Style.BorderColor.ColorSchemePart = CType(53, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlSpread.Style.ForeColor.ColorSchemePart = CType(54, DevComponents.DotNetBar.eColorSchemePart)
        Me.pnlSpread.Style.GradientAngle = 90
        Me.pnlSpread.TabIndex = 7
        '
        'sprHospital
        '
        Me.sprHospital.AccessibleDescription = ""
        Me.sprHospital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprHospital.Location = New System.Drawing.Point(0, 0)
        Me.sprHospital.Name = "sprHospital"
        Me.sprHospital.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHospital_Sheet1})
        Me.sprHospital.Size = New System.Drawing.Size(1008, 427)
        Me.sprHospital.TabIndex = 0
        '
        'sprHospital_Sheet1
        '
        Me.sprHospital_Sheet1.Reset()
        Me.sprHospital_Sheet1.SheetName = "Sheet1"
        Me.sprHospital_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHospital_Sheet1.ColumnCount = 14
        Me.sprHospital_Sheet1.RowCount = 0
        Me.sprHospital_Sheet1.ActiveColumnIndex = -1
        Me.sprHospital_Sheet1.ActiveRowIndex = -1
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "의료기관OID"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "요양기관기호"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "요양기관명칭"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "의료기관유형"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "진료정보교류참여여부"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "응급의료기관여부"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "전화번호"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "저장소OID"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "우편번호"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "주소"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "의료기관유형코드"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "거점의료기관OID"
        Me.sprHospital_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "거점의료기관명"
        Me.sprHospital_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.sprHospital_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprHospital_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(0).Label = "C"
        Me.sprHospital_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprHospital_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(0).Width = 18.0!
        Me.sprHospital_Sheet1.Columns.Get(1).Label = "의료기관OID"
        Me.sprHospital_Sheet1.Columns.Get(1).Tag = "의료기관OID"
        Me.sprHospital_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(1).Width = 140.0!
        Me.sprHospital_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(2).Label = "요양기관기호"
        Me.sprHospital_Sheet1.Columns.Get(2).Tag = "요양기관기호"
        Me.sprHospital_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(3).Label = "요양기관명칭"
        Me.sprHospital_Sheet1.Columns.Get(3).Tag = "요양기관명칭"
        Me.sprHospital_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(3).Width = 140.0!
        Me.sprHospital_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(4).Label = "의료기관유형"
        Me.sprHospital_Sheet1.Columns.Get(4).Tag = "의료기관유형"
        Me.sprHospital_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(5).Label = "진료정보교류참여여부"
        Me.sprHospital_Sheet1.Columns.Get(5).Tag = "진료정보교류참여여부"
        Me.sprHospital_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(5).Width = 79.0!
        Me.sprHospital_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(6).Label = "응급의료기관여부"
        Me.sprHospital_Sheet1.Columns.Get(6).Tag = "응급의료기관여부"
        Me.sprHospital_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(7).Label = "전화번호"
        Me.sprHospital_Sheet1.Columns.Get(7).Tag = "전화번호"
        Me.sprHospital_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(7).Width = 115.0!
        Me.sprHospital_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(8).Label = "저장소OID"
        Me.sprHospital_Sheet1.Columns.Get(8).Tag = "저장소OID"
        Me.sprHospital_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(8).Width = 140.0!
        Me.sprHospital_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(9).Label = "우편번호"
        Me.sprHospital_Sheet1.Columns.Get(9).Tag = "우편번호"
        Me.sprHospital_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprHospital_Sheet1.Columns.Get(10).Label = "주소"
        Me.sprHospital_Sheet1.Columns.Get(10).Tag = "주소"
        Me.sprHospital_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(10).Width = 200.0!
        Me.sprHospital_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(11).Label = "의료기관유형코드"
        Me.sprHospital_Sheet1.Columns.Get(11).Tag = "의료기관유형코드"
        Me.sprHospital_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(11).Width = 64.0!
        Me.sprHospital_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(12).Label = "거점의료기관OID"
        Me.sprHospital_Sheet1.Columns.Get(12).Tag = "거점의료기관OID"
        Me.sprHospital_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(12).Width = 140.0!
        Me.sprHospital_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(13).Label = "거점의료기관명"
        Me.sprHospital_Sheet1.Columns.Get(13).Tag = "거점의료기관명"
        Me.sprHospital_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHospital_Sheet1.Columns.Get(13).Width = 140.0!
        Me.sprHospital_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprHospital_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHospital_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmHIEHospital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 521)
        Me.Controls.Add(Me.pnlSpread)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHIEHospital"
        Me.Text = "의료기관조회"
        Me.pnlTop.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.pnlSpread.ResumeLayout(False)
        CType(Me.sprHospital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHospital_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkER As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkIsHie As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtRegion As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbRegion As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSeek As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtHospitalName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbHospitalClass As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbStrongPoint As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlSpread As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprHospital As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprHospital_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmdSend As DevComponents.DotNetBar.ButtonX
End Class
