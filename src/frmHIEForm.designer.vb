Partial Class frmHIEForm
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Me.pnl_spread = New DevComponents.DotNetBar.PanelEx()
        Me.sprForm = New FarPoint.Win.Spread.FpSpread()
        Me.sprForm_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprForm_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.pnl_RBack = New DevComponents.DotNetBar.PanelEx()
        Me.pnl_R01 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbSign = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmdPad = New DevComponents.DotNetBar.ButtonX()
        Me.cmdInfo = New DevComponents.DotNetBar.ButtonX()
        Me.cmdButton = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.pnlSMS = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtPhone01 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPhone02 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPhone03 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdSend = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.pnlMouseSign = New DevComponents.DotNetBar.PanelEx()
        Me.imgSign = New System.Windows.Forms.PictureBox()
        Me.cmdSign = New DevComponents.DotNetBar.ButtonX()
        Me.pnl_R02 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbRelation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.cmbRoleType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblgd = New DevComponents.DotNetBar.LabelX()
        Me.pnlGdBack = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtGuardianName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtGuardianTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtGuardianBirth = New System.Windows.Forms.MaskedTextBox()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cmbGuardianRelation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtGuardianAddress = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnlchback = New DevComponents.DotNetBar.PanelEx()
        Me.lblch = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.cmbPolicyType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblWithdrawalReason = New DevComponents.DotNetBar.LabelX()
        Me.txtWithdrawalReason = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnlchbackback02 = New DevComponents.DotNetBar.PanelEx()
        Me.lblpnlchbackback02 = New DevComponents.DotNetBar.LabelX()
        Me.btnHPsearch = New DevComponents.DotNetBar.ButtonX()
        Me.sprHospital = New FarPoint.Win.Spread.FpSpread()
        Me.sprHospital_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txtReasonForInstitution = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.sprKwamok = New FarPoint.Win.Spread.FpSpread()
        Me.sprKwamok_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtReasonForDept = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnl_spread.SuspendLayout()
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprForm_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_RBack.SuspendLayout()
        Me.pnl_R01.SuspendLayout()
        Me.pnlSMS.SuspendLayout()
        Me.pnlMouseSign.SuspendLayout()
        CType(Me.imgSign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_R02.SuspendLayout()
        Me.pnlGdBack.SuspendLayout()
        Me.pnlchback.SuspendLayout()
        Me.pnlchbackback02.SuspendLayout()
        CType(Me.sprHospital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHospital_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprKwamok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprKwamok_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_spread
        '
        Me.pnl_spread.Controls.Add(Me.sprForm)
        Me.pnl_spread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_spread.Location = New System.Drawing.Point(0, 0)
        Me.pnl_spread.Name = "pnl_spread"
        Me.pnl_spread.Size = New System.Drawing.Size(500, 620)
        Me.pnl_spread.TabIndex = 0
        '
        'sprForm
        '
        Me.sprForm.AccessibleDescription = ""
        Me.sprForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprForm.Location = New System.Drawing.Point(0, 0)
        Me.sprForm.Name = "sprForm"
        Me.sprForm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprForm_Sheet1, Me.sprForm_Sheet2})
        Me.sprForm.Size = New System.Drawing.Size(500, 620)
        Me.sprForm.TabIndex = 0
        '
        'sprForm_Sheet1 : 동의서 (선택 칸은 "동의하지 않음", True면 전송 불가)
        '
        Me.sprForm_Sheet1.Reset()
        Me.sprForm_Sheet1.SheetName = "동의서"
        Me.sprForm_Sheet1.ColumnCount = 2
        Me.sprForm_Sheet1.Protect = True
        Me.sprForm_Sheet1.RowCount = 12
        Me.sprForm_Sheet1.RowHeader.Visible = False
        Me.sprForm_Sheet1.Columns.Get(0).Label = "항목"
        Me.sprForm_Sheet1.Columns.Get(0).Locked = True
        Me.sprForm_Sheet1.Columns.Get(0).Width = 260.0!
        Me.sprForm_Sheet1.Columns.Get(1).Label = "내용"
        Me.sprForm_Sheet1.Columns.Get(1).Width = 220.0!
        Me.sprForm_Sheet1.Cells.Get(0, 0).Value = "수진자 성명"
        Me.sprForm_Sheet1.Cells.Get(0, 1).Tag = "수진자명"
        Me.sprForm_Sheet1.Cells.Get(1, 0).Value = "수진자 연락처"
        Me.sprForm_Sheet1.Cells.Get(1, 1).Tag = "수진자연락처"
        Me.sprForm_Sheet1.Cells.Get(2, 0).Value = "수진자 생년월일"
        Me.sprForm_Sheet1.Cells.Get(2, 1).Tag = "수진자주민등록번호"
        Me.sprForm_Sheet1.Cells.Get(3, 0).Value = "수진자 주소"
        Me.sprForm_Sheet1.Cells.Get(3, 1).Tag = "수진자주소"
        Me.sprForm_Sheet1.Cells.Get(4, 0).Value = "개인정보 수집.이용 : 동의하지 않음"
        Me.sprForm_Sheet1.Cells.Get(4, 1).CellType = CheckBoxCellType1
        Me.sprForm_Sheet1.Cells.Get(4, 1).Tag = "개인정보선택"
        Me.sprForm_Sheet1.Cells.Get(4, 1).Value = False
        Me.sprForm_Sheet1.Cells.Get(5, 0).Value = "고유식별정보 수집.이용 : 동의하지 않음"
        Me.sprForm_Sheet1.Cells.Get(5, 1).CellType = CheckBoxCellType1
        Me.sprForm_Sheet1.Cells.Get(5, 1).Tag = "고유정보선택"
        Me.sprForm_Sheet1.Cells.Get(5, 1).Value = False
        Me.sprForm_Sheet1.Cells.Get(6, 0).Value = "민감(진료)정보 수집.이용 : 동의하지 않음"
        Me.sprForm_Sheet1.Cells.Get(6, 1).CellType = CheckBoxCellType1
        Me.sprForm_Sheet1.Cells.Get(6, 1).Tag = "민감정보선택"
        Me.sprForm_Sheet1.Cells.Get(6, 1).Value = False
        Me.sprForm_Sheet1.Cells.Get(7, 0).Value = "개인정보,고유식별정보,민감정보 제공 : 동의하지 않음"
        Me.sprForm_Sheet1.Cells.Get(7, 1).CellType = CheckBoxCellType1
        Me.sprForm_Sheet1.Cells.Get(7, 1).Tag = "전체선택"
        Me.sprForm_Sheet1.Cells.Get(7, 1).Value = False
        Me.sprForm_Sheet1.Cells.Get(8, 0).Value = "작성년도"
        Me.sprForm_Sheet1.Cells.Get(8, 1).Tag = "작성년도"
        Me.sprForm_Sheet1.Cells.Get(9, 0).Value = "작성월"
        Me.sprForm_Sheet1.Cells.Get(9, 1).Tag = "작성월"
        Me.sprForm_Sheet1.Cells.Get(10, 0).Value = "작성일"
        Me.sprForm_Sheet1.Cells.Get(10, 1).Tag = "작성일"
        Me.sprForm_Sheet1.Cells.Get(11, 0).Value = "동의자 성명"
        Me.sprForm_Sheet1.Cells.Get(11, 1).Tag = "동의자성명"
        '
        'sprForm_Sheet2 : 철회서
        '
        Me.sprForm_Sheet2.Reset()
        Me.sprForm_Sheet2.SheetName = "철회서"
        Me.sprForm_Sheet2.ColumnCount = 2
        Me.sprForm_Sheet2.Protect = True
        Me.sprForm_Sheet2.RowCount = 17
        Me.sprForm_Sheet2.RowHeader.Visible = False
        Me.sprForm_Sheet2.Columns.Get(0).Label = "항목"
        Me.sprForm_Sheet2.Columns.Get(0).Locked = True
        Me.sprForm_Sheet2.Columns.Get(0).Width = 260.0!
        Me.sprForm_Sheet2.Columns.Get(1).Label = "내용"
        Me.sprForm_Sheet2.Columns.Get(1).Width = 220.0!
        Me.sprForm_Sheet2.Cells.Get(0, 0).Value = "접수일"
        Me.sprForm_Sheet2.Cells.Get(0, 1).Tag = "접수일"
        Me.sprForm_Sheet2.Cells.Get(1, 0).Value = "접수기관"
        Me.sprForm_Sheet2.Cells.Get(1, 1).Tag = "접수기관"
        Me.sprForm_Sheet2.Cells.Get(2, 0).Value = "수진자 성명"
        Me.sprForm_Sheet2.Cells.Get(2, 1).Tag = "수진자명"
        Me.sprForm_Sheet2.Cells.Get(3, 0).Value = "수진자 연락처"
        Me.sprForm_Sheet2.Cells.Get(3, 1).Tag = "수진자연락처"
        Me.sprForm_Sheet2.Cells.Get(4, 0).Value = "수진자 생년월일"
        Me.sprForm_Sheet2.Cells.Get(4, 1).Tag = "수진자주민등록번호"
        Me.sprForm_Sheet2.Cells.Get(5, 0).Value = "수진자 주소"
        Me.sprForm_Sheet2.Cells.Get(5, 1).Tag = "수진자주소"
        Me.sprForm_Sheet2.Cells.Get(6, 0).Value = "전체 철회"
        Me.sprForm_Sheet2.Cells.Get(6, 1).CellType = CheckBoxCellType2
        Me.sprForm_Sheet2.Cells.Get(6, 1).Tag = "전체선택"
        Me.sprForm_Sheet2.Cells.Get(6, 1).Value = False
        Me.sprForm_Sheet2.Cells.Get(7, 0).Value = "부분 철회 : 의료기관"
        Me.sprForm_Sheet2.Cells.Get(7, 1).CellType = CheckBoxCellType2
        Me.sprForm_Sheet2.Cells.Get(7, 1).Tag = "부분의료기관선택"
        Me.sprForm_Sheet2.Cells.Get(7, 1).Value = False
        Me.sprForm_Sheet2.Cells.Get(8, 0).Value = "철회 의료기관"
        Me.sprForm_Sheet2.Cells.Get(8, 1).Tag = "의료기관명칭"
        Me.sprForm_Sheet2.Cells.Get(9, 0).Value = "부분 철회 : 진료과"
        Me.sprForm_Sheet2.Cells.Get(9, 1).CellType = CheckBoxCellType2
        Me.sprForm_Sheet2.Cells.Get(9, 1).Tag = "부분진료과선택"
        Me.sprForm_Sheet2.Cells.Get(9, 1).Value = False
        Me.sprForm_Sheet2.Cells.Get(10, 0).Value = "철회 진료과"
        Me.sprForm_Sheet2.Cells.Get(10, 1).Tag = "진료과명"
        Me.sprForm_Sheet2.Cells.Get(11, 0).Value = "작성년도"
        Me.sprForm_Sheet2.Cells.Get(11, 1).Tag = "작성년도"
        Me.sprForm_Sheet2.Cells.Get(12, 0).Value = "작성월"
        Me.sprForm_Sheet2.Cells.Get(12, 1).Tag = "작성월"
        Me.sprForm_Sheet2.Cells.Get(13, 0).Value = "작성일"
        Me.sprForm_Sheet2.Cells.Get(13, 1).Tag = "작성일"
        Me.sprForm_Sheet2.Cells.Get(14, 0).Value = "동의자 성명"
        Me.sprForm_Sheet2.Cells.Get(14, 1).Tag = "동의자성명"
        Me.sprForm_Sheet2.Cells.Get(15, 0).Value = "동의자 연락처"
        Me.sprForm_Sheet2.Cells.Get(15, 1).Tag = "동의자연락처"
        Me.sprForm_Sheet2.Cells.Get(16, 0).Value = "동의자 관계"
        Me.sprForm_Sheet2.Cells.Get(16, 1).Tag = "동의자관계"
        '
        'pnl_RBack
        '
        Me.pnl_RBack.Controls.Add(Me.pnl_R02)
        Me.pnl_RBack.Controls.Add(Me.pnl_R01)
        Me.pnl_RBack.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnl_RBack.Location = New System.Drawing.Point(840, 0)
        Me.pnl_RBack.Name = "pnl_RBack"
        Me.pnl_RBack.Size = New System.Drawing.Size(360, 620)
        Me.pnl_RBack.TabIndex = 2
        '
        'pnl_R01 : 서명방법, 버튼 (온라인동의/마우스서명일 때 높이 186)
        '
        Me.pnl_R01.Controls.Add(Me.cmbSign)
        Me.pnl_R01.Controls.Add(Me.cmdPad)
        Me.pnl_R01.Controls.Add(Me.cmdInfo)
        Me.pnl_R01.Controls.Add(Me.cmdButton)
        Me.pnl_R01.Controls.Add(Me.cmdExit)
        Me.pnl_R01.Controls.Add(Me.pnlSMS)
        Me.pnl_R01.Controls.Add(Me.pnlMouseSign)
        Me.pnl_R01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_R01.Location = New System.Drawing.Point(0, 0)
        Me.pnl_R01.Name = "pnl_R01"
        Me.pnl_R01.Size = New System.Drawing.Size(360, 68)
        Me.pnl_R01.TabIndex = 0
        '
        'cmbSign
        '
        Me.cmbSign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSign.Location = New System.Drawing.Point(8, 8)
        Me.cmbSign.Name = "cmbSign"
        Me.cmbSign.Size = New System.Drawing.Size(150, 21)
        Me.cmbSign.TabIndex = 0
        '
        'cmdPad
        '
        Me.cmdPad.Location = New System.Drawing.Point(165, 5)
        Me.cmdPad.Name = "cmdPad"
        Me.cmdPad.Size = New System.Drawing.Size(110, 26)
        Me.cmdPad.TabIndex = 1
        Me.cmdPad.Text = "서명패드 설정"
        '
        'cmdInfo
        '
        Me.cmdInfo.Location = New System.Drawing.Point(165, 5)
        Me.cmdInfo.Name = "cmdInfo"
        Me.cmdInfo.Size = New System.Drawing.Size(110, 26)
        Me.cmdInfo.TabIndex = 2
        Me.cmdInfo.Text = "출력"
        Me.cmdInfo.Visible = False
        '
        'cmdButton
        '
        Me.cmdButton.Location = New System.Drawing.Point(8, 36)
        Me.cmdButton.Name = "cmdButton"
        Me.cmdButton.Size = New System.Drawing.Size(100, 26)
        Me.cmdButton.TabIndex = 3
        Me.cmdButton.Text = "동의"
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(114, 36)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(100, 26)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "닫기"
        '
        'pnlSMS : 온라인동의 문자전송
        '
        Me.pnlSMS.Controls.Add(Me.LabelX1)
        Me.pnlSMS.Controls.Add(Me.txtPhone01)
        Me.pnlSMS.Controls.Add(Me.txtPhone02)
        Me.pnlSMS.Controls.Add(Me.txtPhone03)
        Me.pnlSMS.Controls.Add(Me.cmdSend)
        Me.pnlSMS.Controls.Add(Me.cmdCancel)
        Me.pnlSMS.Location = New System.Drawing.Point(0, 68)
        Me.pnlSMS.Name = "pnlSMS"
        Me.pnlSMS.Size = New System.Drawing.Size(360, 115)
        Me.pnlSMS.TabIndex = 5
        Me.pnlSMS.Visible = False
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(8, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(200, 21)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "휴대폰 번호"
        '
        'txtPhone01
        '
        Me.txtPhone01.Location = New System.Drawing.Point(8, 34)
        Me.txtPhone01.Name = "txtPhone01"
        Me.txtPhone01.Size = New System.Drawing.Size(45, 21)
        Me.txtPhone01.TabIndex = 1
        '
        'txtPhone02
        '
        Me.txtPhone02.Location = New System.Drawing.Point(58, 34)
        Me.txtPhone02.Name = "txtPhone02"
        Me.txtPhone02.Size = New System.Drawing.Size(55, 21)
        Me.txtPhone02.TabIndex = 2
        '
        'txtPhone03
        '
        Me.txtPhone03.Location = New System.Drawing.Point(118, 34)
        Me.txtPhone03.Name = "txtPhone03"
        Me.txtPhone03.Size = New System.Drawing.Size(55, 21)
        Me.txtPhone03.TabIndex = 3
        '
        'cmdSend
        '
        Me.cmdSend.Location = New System.Drawing.Point(180, 32)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(80, 26)
        Me.cmdSend.TabIndex = 4
        Me.cmdSend.Text = "문자전송"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(266, 32)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 26)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "지우기"
        '
        'pnlMouseSign : 마우스서명
        '
        Me.pnlMouseSign.Controls.Add(Me.imgSign)
        Me.pnlMouseSign.Controls.Add(Me.cmdSign)
        Me.pnlMouseSign.Location = New System.Drawing.Point(0, 68)
        Me.pnlMouseSign.Name = "pnlMouseSign"
        Me.pnlMouseSign.Size = New System.Drawing.Size(360, 100)
        Me.pnlMouseSign.TabIndex = 6
        Me.pnlMouseSign.Visible = False
        '
        'imgSign
        '
        Me.imgSign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgSign.Location = New System.Drawing.Point(8, 5)
        Me.imgSign.Name = "imgSign"
        Me.imgSign.Size = New System.Drawing.Size(250, 85)
        Me.imgSign.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgSign.TabIndex = 0
        Me.imgSign.TabStop = False
        '
        'cmdSign
        '
        Me.cmdSign.Location = New System.Drawing.Point(266, 5)
        Me.cmdSign.Name = "cmdSign"
        Me.cmdSign.Size = New System.Drawing.Size(80, 26)
        Me.cmdSign.TabIndex = 1
        Me.cmdSign.Text = "서명"
        '
        'pnl_R02 : 동의정보, 보호자(법정대리인)
        '
        Me.pnl_R02.Controls.Add(Me.LabelX2)
        Me.pnl_R02.Controls.Add(Me.dtpYmd)
        Me.pnl_R02.Controls.Add(Me.LabelX3)
        Me.pnl_R02.Controls.Add(Me.txtSuname)
        Me.pnl_R02.Controls.Add(Me.LabelX4)
        Me.pnl_R02.Controls.Add(Me.cmbRelation)
        Me.pnl_R02.Controls.Add(Me.LabelX15)
        Me.pnl_R02.Controls.Add(Me.cmbRoleType)
        Me.pnl_R02.Controls.Add(Me.lblgd)
        Me.pnl_R02.Controls.Add(Me.pnlGdBack)
        Me.pnl_R02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_R02.Location = New System.Drawing.Point(0, 68)
        Me.pnl_R02.Name = "pnl_R02"
        Me.pnl_R02.Size = New System.Drawing.Size(360, 552)
        Me.pnl_R02.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(8, 8)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(90, 21)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "작성일"
        '
        'dtpYmd
        '
        Me.dtpYmd.Location = New System.Drawing.Point(100, 8)
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(140, 21)
        Me.dtpYmd.TabIndex = 1
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(8, 36)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(90, 21)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "수진자"
        '
        'txtSuname
        '
        Me.txtSuname.Location = New System.Drawing.Point(100, 36)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.Size = New System.Drawing.Size(140, 21)
        Me.txtSuname.TabIndex = 3
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(8, 64)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(90, 21)
        Me.LabelX4.TabIndex = 4
        Me.LabelX4.Text = "환자와의 관계"
        '
        'cmbRelation
        '
        Me.cmbRelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRelation.Location = New System.Drawing.Point(100, 64)
        Me.cmbRelation.Name = "cmbRelation"
        Me.cmbRelation.Size = New System.Drawing.Size(245, 21)
        Me.cmbRelation.TabIndex = 5
        '
        'LabelX15
        '
        Me.LabelX15.Location = New System.Drawing.Point(8, 92)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(90, 21)
        Me.LabelX15.TabIndex = 6
        Me.LabelX15.Text = "대리인 유형"
        '
        'cmbRoleType
        '
        Me.cmbRoleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRoleType.Location = New System.Drawing.Point(100, 92)
        Me.cmbRoleType.Name = "cmbRoleType"
        Me.cmbRoleType.Size = New System.Drawing.Size(245, 21)
        Me.cmbRoleType.TabIndex = 7
        '
        'lblgd
        '
        Me.lblgd.Location = New System.Drawing.Point(8, 124)
        Me.lblgd.Name = "lblgd"
        Me.lblgd.Size = New System.Drawing.Size(337, 21)
        Me.lblgd.TabIndex = 8
        Me.lblgd.Text = "법정대리인(보호자) 정보"
        '
        'pnlGdBack
        '
        Me.pnlGdBack.Controls.Add(Me.LabelX5)
        Me.pnlGdBack.Controls.Add(Me.txtGuardianName)
        Me.pnlGdBack.Controls.Add(Me.LabelX6)
        Me.pnlGdBack.Controls.Add(Me.txtGuardianTel)
        Me.pnlGdBack.Controls.Add(Me.LabelX13)
        Me.pnlGdBack.Controls.Add(Me.txtGuardianBirth)
        Me.pnlGdBack.Controls.Add(Me.LabelX7)
        Me.pnlGdBack.Controls.Add(Me.cmbGuardianRelation)
        Me.pnlGdBack.Controls.Add(Me.LabelX8)
        Me.pnlGdBack.Controls.Add(Me.txtGuardianAddress)
        Me.pnlGdBack.Location = New System.Drawing.Point(0, 148)
        Me.pnlGdBack.Name = "pnlGdBack"
        Me.pnlGdBack.Size = New System.Drawing.Size(360, 145)
        Me.pnlGdBack.TabIndex = 9
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(8, 5)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(90, 21)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "성명"
        '
        'txtGuardianName
        '
        Me.txtGuardianName.Location = New System.Drawing.Point(100, 5)
        Me.txtGuardianName.Name = "txtGuardianName"
        Me.txtGuardianName.Size = New System.Drawing.Size(140, 21)
        Me.txtGuardianName.TabIndex = 1
        '
        'LabelX6
        '
        Me.LabelX6.Location = New System.Drawing.Point(8, 33)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(90, 21)
        Me.LabelX6.TabIndex = 2
        Me.LabelX6.Text = "전화번호"
        '
        'txtGuardianTel
        '
        Me.txtGuardianTel.Location = New System.Drawing.Point(100, 33)
        Me.txtGuardianTel.Name = "txtGuardianTel"
        Me.txtGuardianTel.Size = New System.Drawing.Size(140, 21)
        Me.txtGuardianTel.TabIndex = 3
        '
        'LabelX13
        '
        Me.LabelX13.Location = New System.Drawing.Point(8, 61)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(90, 21)
        Me.LabelX13.TabIndex = 4
        Me.LabelX13.Text = "생년월일"
        '
        'txtGuardianBirth
        '
        Me.txtGuardianBirth.Location = New System.Drawing.Point(100, 61)
        Me.txtGuardianBirth.Mask = "0000-00-00"
        Me.txtGuardianBirth.Name = "txtGuardianBirth"
        Me.txtGuardianBirth.Size = New System.Drawing.Size(100, 21)
        Me.txtGuardianBirth.TabIndex = 5
        '
        'LabelX7
        '
        Me.LabelX7.Location = New System.Drawing.Point(8, 89)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(90, 21)
        Me.LabelX7.TabIndex = 6
        Me.LabelX7.Text = "환자와의 관계"
        '
        'cmbGuardianRelation
        '
        Me.cmbGuardianRelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGuardianRelation.Location = New System.Drawing.Point(100, 89)
        Me.cmbGuardianRelation.Name = "cmbGuardianRelation"
        Me.cmbGuardianRelation.Size = New System.Drawing.Size(140, 21)
        Me.cmbGuardianRelation.TabIndex = 7
        '
        'LabelX8
        '
        Me.LabelX8.Location = New System.Drawing.Point(8, 117)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(90, 21)
        Me.LabelX8.TabIndex = 8
        Me.LabelX8.Text = "주소"
        '
        'txtGuardianAddress
        '
        Me.txtGuardianAddress.Location = New System.Drawing.Point(100, 117)
        Me.txtGuardianAddress.Name = "txtGuardianAddress"
        Me.txtGuardianAddress.Size = New System.Drawing.Size(245, 21)
        Me.txtGuardianAddress.TabIndex = 9
        '
        'pnlchback : 동의철회 (철회서일 때만 보임)
        '
        Me.pnlchback.Controls.Add(Me.lblch)
        Me.pnlchback.Controls.Add(Me.LabelX9)
        Me.pnlchback.Controls.Add(Me.cmbPolicyType)
        Me.pnlchback.Controls.Add(Me.lblWithdrawalReason)
        Me.pnlchback.Controls.Add(Me.txtWithdrawalReason)
        Me.pnlchback.Controls.Add(Me.pnlchbackback02)
        Me.pnlchback.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlchback.Location = New System.Drawing.Point(500, 0)
        Me.pnlchback.Name = "pnlchback"
        Me.pnlchback.Size = New System.Drawing.Size(340, 620)
        Me.pnlchback.TabIndex = 1
        '
        'lblch
        '
        Me.lblch.Location = New System.Drawing.Point(8, 8)
        Me.lblch.Name = "lblch"
        Me.lblch.Size = New System.Drawing.Size(322, 21)
        Me.lblch.TabIndex = 0
        Me.lblch.Text = "동의철회 정보"
        '
        'LabelX9
        '
        Me.LabelX9.Location = New System.Drawing.Point(8, 36)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(90, 21)
        Me.LabelX9.TabIndex = 1
        Me.LabelX9.Text = "철회정책"
        '
        'cmbPolicyType
        '
        Me.cmbPolicyType.Location = New System.Drawing.Point(100, 36)
        Me.cmbPolicyType.Name = "cmbPolicyType"
        Me.cmbPolicyType.Size = New System.Drawing.Size(230, 21)
        Me.cmbPolicyType.TabIndex = 2
        '
        'lblWithdrawalReason
        '
        Me.lblWithdrawalReason.Location = New System.Drawing.Point(8, 64)
        Me.lblWithdrawalReason.Name = "lblWithdrawalReason"
        Me.lblWithdrawalReason.Size = New System.Drawing.Size(322, 21)
        Me.lblWithdrawalReason.TabIndex = 3
        Me.lblWithdrawalReason.Text = "전체 동의철회 사유"
        '
        'txtWithdrawalReason
        '
        Me.txtWithdrawalReason.Location = New System.Drawing.Point(8, 88)
        Me.txtWithdrawalReason.Multiline = True
        Me.txtWithdrawalReason.Name = "txtWithdrawalReason"
        Me.txtWithdrawalReason.Size = New System.Drawing.Size(322, 80)
        Me.txtWithdrawalReason.TabIndex = 4
        '
        'pnlchbackback02 : 부분철회 (의료기관, 진료과)
        '
        Me.pnlchbackback02.Controls.Add(Me.lblpnlchbackback02)
        Me.pnlchbackback02.Controls.Add(Me.btnHPsearch)
        Me.pnlchbackback02.Controls.Add(Me.sprHospital)
        Me.pnlchbackback02.Controls.Add(Me.LabelX11)
        Me.pnlchbackback02.Controls.Add(Me.txtReasonForInstitution)
        Me.pnlchbackback02.Controls.Add(Me.LabelX10)
        Me.pnlchbackback02.Controls.Add(Me.sprKwamok)
        Me.pnlchbackback02.Controls.Add(Me.LabelX12)
        Me.pnlchbackback02.Controls.Add(Me.txtReasonForDept)
        Me.pnlchbackback02.Location = New System.Drawing.Point(0, 64)
        Me.pnlchbackback02.Name = "pnlchbackback02"
        Me.pnlchbackback02.Size = New System.Drawing.Size(340, 525)
        Me.pnlchbackback02.TabIndex = 5
        Me.pnlchbackback02.Visible = False
        '
        'lblpnlchbackback02
        '
        Me.lblpnlchbackback02.Location = New System.Drawing.Point(8, 4)
        Me.lblpnlchbackback02.Name = "lblpnlchbackback02"
        Me.lblpnlchbackback02.Size = New System.Drawing.Size(230, 21)
        Me.lblpnlchbackback02.TabIndex = 0
        Me.lblpnlchbackback02.Text = "동의철회 의료기관"
        '
        'btnHPsearch
        '
        Me.btnHPsearch.Location = New System.Drawing.Point(250, 2)
        Me.btnHPsearch.Name = "btnHPsearch"
        Me.btnHPsearch.Size = New System.Drawing.Size(80, 24)
        Me.btnHPsearch.TabIndex = 1
        Me.btnHPsearch.Text = "기관검색"
        '
        'sprHospital
        '
        Me.sprHospital.AccessibleDescription = ""
        Me.sprHospital.Location = New System.Drawing.Point(8, 30)
        Me.sprHospital.Name = "sprHospital"
        Me.sprHospital.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHospital_Sheet1})
        Me.sprHospital.Size = New System.Drawing.Size(322, 150)
        Me.sprHospital.TabIndex = 2
        '
        'sprHospital_Sheet1
        '
        Me.sprHospital_Sheet1.Reset()
        Me.sprHospital_Sheet1.SheetName = "Sheet1"
        Me.sprHospital_Sheet1.ColumnCount = 2
        Me.sprHospital_Sheet1.RowCount = 0
        Me.sprHospital_Sheet1.Columns.Get(0).Label = "병원이름"
        Me.sprHospital_Sheet1.Columns.Get(0).Tag = "병원이름"
        Me.sprHospital_Sheet1.Columns.Get(0).Width = 170.0!
        Me.sprHospital_Sheet1.Columns.Get(1).Label = "OID"
        Me.sprHospital_Sheet1.Columns.Get(1).Tag = "OID"
        Me.sprHospital_Sheet1.Columns.Get(1).Width = 110.0!
        '
        'LabelX11
        '
        Me.LabelX11.Location = New System.Drawing.Point(8, 186)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(322, 21)
        Me.LabelX11.TabIndex = 3
        Me.LabelX11.Text = "의료기관 동의철회 사유"
        '
        'txtReasonForInstitution
        '
        Me.txtReasonForInstitution.Location = New System.Drawing.Point(8, 210)
        Me.txtReasonForInstitution.Name = "txtReasonForInstitution"
        Me.txtReasonForInstitution.Size = New System.Drawing.Size(322, 21)
        Me.txtReasonForInstitution.TabIndex = 4
        '
        'LabelX10
        '
        Me.LabelX10.Location = New System.Drawing.Point(8, 240)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(322, 21)
        Me.LabelX10.TabIndex = 5
        Me.LabelX10.Text = "동의철회 진료과목"
        '
        'sprKwamok
        '
        Me.sprKwamok.AccessibleDescription = ""
        Me.sprKwamok.Location = New System.Drawing.Point(8, 264)
        Me.sprKwamok.Name = "sprKwamok"
        Me.sprKwamok.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprKwamok_Sheet1})
        Me.sprKwamok.Size = New System.Drawing.Size(322, 200)
        Me.sprKwamok.TabIndex = 6
        '
        'sprKwamok_Sheet1 : 0열 진료과 콤보(코드 4자리 + 과목명), 1열 과목명 (최대 25행)
        '
        Me.sprKwamok_Sheet1.Reset()
        Me.sprKwamok_Sheet1.SheetName = "Sheet1"
        Me.sprKwamok_Sheet1.ColumnCount = 2
        Me.sprKwamok_Sheet1.Protect = True
        Me.sprKwamok_Sheet1.RowCount = 25
        Me.sprKwamok_Sheet1.Columns.Get(0).CellType = ComboBoxCellType1
        Me.sprKwamok_Sheet1.Columns.Get(0).Label = "진료과목"
        Me.sprKwamok_Sheet1.Columns.Get(0).Width = 140.0!
        Me.sprKwamok_Sheet1.Columns.Get(1).Label = "과목명"
        Me.sprKwamok_Sheet1.Columns.Get(1).Locked = True
        Me.sprKwamok_Sheet1.Columns.Get(1).Width = 105.0!
        '
        'LabelX12
        '
        Me.LabelX12.Location = New System.Drawing.Point(8, 470)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(322, 21)
        Me.LabelX12.TabIndex = 7
        Me.LabelX12.Text = "진료과목 동의철회 사유"
        '
        'txtReasonForDept
        '
        Me.txtReasonForDept.Location = New System.Drawing.Point(8, 494)
        Me.txtReasonForDept.Name = "txtReasonForDept"
        Me.txtReasonForDept.Size = New System.Drawing.Size(322, 21)
        Me.txtReasonForDept.TabIndex = 8
        '
        'frmHIEForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 620)
        Me.Controls.Add(Me.pnl_spread)
        Me.Controls.Add(Me.pnlchback)
        Me.Controls.Add(Me.pnl_RBack)
        Me.Name = "frmHIEForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "동의서 작성"
        Me.pnl_spread.ResumeLayout(False)
        CType(Me.sprForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprForm_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_RBack.ResumeLayout(False)
        Me.pnl_R01.ResumeLayout(False)
        Me.pnlSMS.ResumeLayout(False)
        Me.pnlMouseSign.ResumeLayout(False)
        CType(Me.imgSign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_R02.ResumeLayout(False)
        Me.pnlGdBack.ResumeLayout(False)
        Me.pnlchback.ResumeLayout(False)
        Me.pnlchbackback02.ResumeLayout(False)
        CType(Me.sprHospital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHospital_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprKwamok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprKwamok_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents pnl_RBack As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnl_R01 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnl_R02 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnl_spread As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlSMS As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtPhone03 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdSend As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtPhone02 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPhone01 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdPad As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbSign As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdInfo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlMouseSign As DevComponents.DotNetBar.PanelEx
    Friend WithEvents imgSign As System.Windows.Forms.PictureBox
    Friend WithEvents cmdSignClear As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSign As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprForm As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprForm_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlinfoBack As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblgd As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlGdBack As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmbGuardianRelation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGuardianTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtGuardianName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGuardianAddress As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbRelation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents pnlchback As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlchbackback02 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprKwamok As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprKwamok_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx11 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtReasonForDept As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblpnlchbackback02 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprHospital_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnHPsearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtReasonForInstitution As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWithdrawalReason As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblWithdrawalReason As DevComponents.DotNetBar.LabelX
End Class
