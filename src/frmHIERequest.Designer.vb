Partial Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlTop = New DevComponents.DotNetBar.PanelEx()
        Me.chk상종구조전환사업 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnNotice = New DevComponents.DotNetBar.ButtonX()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.chkAuto = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblTitleX2 = New DevComponents.DotNetBar.LabelX()
        Me.lblTitleX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdButton = New DevComponents.DotNetBar.ButtonX()
        Me.pnlLeft = New DevComponents.DotNetBar.PanelEx()
        Me.pnlLeft02 = New DevComponents.DotNetBar.PanelEx()
        Me.tabSeek = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprSeek01 = New FarPoint.Win.Spread.FpSpread()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.전체이동ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택이동ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.모든내역이동ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprSeek01_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_Left01 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprSeek04 = New FarPoint.Win.Spread.FpSpread()
        Me.sprSeek04_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_Left04 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprSeek05 = New FarPoint.Win.Spread.FpSpread()
        Me.sprSeek05_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_Left05 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprSeek03 = New FarPoint.Win.Spread.FpSpread()
        Me.sprSeek03_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_Left03 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprSeek02 = New FarPoint.Win.Spread.FpSpread()
        Me.sprSeek02_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_Left02 = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlLeft01 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdSeek = New DevComponents.DotNetBar.ButtonX()
        Me.optTerm2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optTerm1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optTerm0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.pnlRight = New DevComponents.DotNetBar.PanelEx()
        Me.pnlRight02B = New DevComponents.DotNetBar.PanelEx()
        Me.pnlR2Mid = New DevComponents.DotNetBar.PanelEx()
        Me.tabEtc = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.txtReason = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.STI_RB01 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel16 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtAssessment = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtOpinion = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.STI_RB06 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel15 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlRV = New DevComponents.DotNetBar.PanelEx()
        Me.txtRReason = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.tdbRDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.STI_RB05 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel14 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.txtHistory = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.STI_RB04 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel13 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprAllergy = New FarPoint.Win.Spread.FpSpread()
        Me.sprAllergy_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_RB03 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel12 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprOperation = New FarPoint.Win.Spread.FpSpread()
        Me.sprOperation_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_RB02 = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlR2Top = New DevComponents.DotNetBar.PanelEx()
        Me.tabForm = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_RA01 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprXray = New FarPoint.Win.Spread.FpSpread()
        Me.sprXray_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_RA04 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprLab = New FarPoint.Win.Spread.FpSpread()
        Me.sprLab_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_RA03 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprJy = New FarPoint.Win.Spread.FpSpread()
        Me.sprJy_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_RA02 = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlR2Bottom = New DevComponents.DotNetBar.PanelEx()
        Me.tabSelect = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlR03Ba = New DevComponents.DotNetBar.PanelEx()
        Me.lblNonClinicalReason = New DevComponents.DotNetBar.LabelX()
        Me.lblClinicalReason = New DevComponents.DotNetBar.LabelX()
        Me.lblStatus = New DevComponents.DotNetBar.LabelX()
        Me.txtNonClinicalReason = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtClinicalReason = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbNonClinicalReason = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbClinicalReason = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbStatus = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkHira2Y = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkHira2N = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkHira1Y = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkHira1N = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.STI_RC01 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel17 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprImmunization = New FarPoint.Win.Spread.FpSpread()
        Me.sprImmunization_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_RC02 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel18 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprVitalSign = New FarPoint.Win.Spread.FpSpread()
        Me.sprVitalSign_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_RC03 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel19 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlR03Bd = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.cmbOverDrinking = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.cmbAlcoholConsumption = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.cmbFrequency = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSmokingStatus = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.STI_RC04 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel20 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprInfection = New FarPoint.Win.Spread.FpSpread()
        Me.sprInfection_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.STI_RC05 = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlRight02A = New DevComponents.DotNetBar.PanelEx()
        Me.grpReading = New System.Windows.Forms.GroupBox()
        Me.sprReading = New FarPoint.Win.Spread.FpSpread()
        Me.sprReading_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlRight01 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.sprAttachFile = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttachFile_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.tdbRvDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblRvDate = New DevComponents.DotNetBar.LabelX()
        Me.sprHospital = New FarPoint.Win.Spread.FpSpread()
        Me.sprHospital_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtAddress = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtLastNumber = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.OpenDlg = New System.Windows.Forms.OpenFileDialog()
        Me.pnlTop.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.pnlLeft02.SuspendLayout()
        CType(Me.tabSeek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSeek.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.sprSeek01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS.SuspendLayout()
        CType(Me.sprSeek01_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel4.SuspendLayout()
        CType(Me.sprSeek04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSeek04_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel5.SuspendLayout()
        CType(Me.sprSeek05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSeek05_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.sprSeek03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSeek03_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.sprSeek02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSeek02_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft01.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        Me.pnlRight02B.SuspendLayout()
        Me.pnlR2Mid.SuspendLayout()
        CType(Me.tabEtc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEtc.SuspendLayout()
        Me.SuperTabControlPanel7.SuspendLayout()
        Me.SuperTabControlPanel16.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuperTabControlPanel15.SuspendLayout()
        Me.pnlRV.SuspendLayout()
        CType(Me.tdbRDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel14.SuspendLayout()
        Me.SuperTabControlPanel13.SuspendLayout()
        CType(Me.sprAllergy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAllergy_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel12.SuspendLayout()
        CType(Me.sprOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOperation_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlR2Top.SuspendLayout()
        CType(Me.tabForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabForm.SuspendLayout()
        Me.SuperTabControlPanel6.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel11.SuspendLayout()
        CType(Me.sprXray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprXray_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel10.SuspendLayout()
        CType(Me.sprLab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLab_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel9.SuspendLayout()
        CType(Me.sprJy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJy_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlR2Bottom.SuspendLayout()
        CType(Me.tabSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSelect.SuspendLayout()
        Me.SuperTabControlPanel8.SuspendLayout()
        Me.pnlR03Ba.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuperTabControlPanel17.SuspendLayout()
        CType(Me.sprImmunization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprImmunization_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel18.SuspendLayout()
        CType(Me.sprVitalSign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprVitalSign_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel19.SuspendLayout()
        Me.pnlR03Bd.SuspendLayout()
        Me.SuperTabControlPanel20.SuspendLayout()
        CType(Me.sprInfection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInfection_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight02A.SuspendLayout()
        Me.grpReading.SuspendLayout()
        CType(Me.sprReading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprReading_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight01.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.sprAttachFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttachFile_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.tdbRvDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHospital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHospital_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'pnlTop
        Me.pnlTop.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.pnlTop.Controls.Add(Me.chk상종구조전환사업)
        Me.pnlTop.Controls.Add(Me.btnNotice)
        Me.pnlTop.Controls.Add(Me.lblTitle)
        Me.pnlTop.Controls.Add(Me.chkAuto)
        Me.pnlTop.Controls.Add(Me.lblTitleX2)
        Me.pnlTop.Controls.Add(Me.lblTitleX1)
        Me.pnlTop.Controls.Add(Me.cmdExit)
        Me.pnlTop.Controls.Add(Me.cmdCancel)
        Me.pnlTop.Controls.Add(Me.cmdButton)
        Me.pnlTop.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1069, 50)
        Me.pnlTop.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTop.Style.BackColor1.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlTop.Style.BackColor2.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlTop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTop.Style.GradientAngle = 90
        Me.pnlTop.TabIndex = 0
        'chk상종구조전환사업
        Me.chk상종구조전환사업.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk상종구조전환사업.Location = New System.Drawing.Point(503, 23)
        Me.chk상종구조전환사업.Name = "chk상종구조전환사업"
        Me.chk상종구조전환사업.Size = New System.Drawing.Size(186, 21)
        Me.chk상종구조전환사업.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chk상종구조전환사업.TabIndex = 469
        Me.chk상종구조전환사업.Text = "상급종합 구조전환 지원사업"
        Me.chk상종구조전환사업.TextColor = System.Drawing.Color.Blue
        Me.chk상종구조전환사업.Visible = False
        'btnNotice
        Me.btnNotice.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNotice.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnNotice.ColorTable = DevComponents.DotNetBar.eButtonColor.ChromeTabText
        Me.btnNotice.CustomColorName = "MyColors1"
        Me.btnNotice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnNotice.Location = New System.Drawing.Point(698, 10)
        Me.btnNotice.Name = "btnNotice"
        Me.btnNotice.Size = New System.Drawing.Size(118, 32)
        Me.btnNotice.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnNotice.Symbol = ChrW(&HF0EB)
        Me.btnNotice.SymbolColor = System.Drawing.Color.Orange
        Me.btnNotice.TabIndex = 468
        Me.btnNotice.TabStop = False
        Me.btnNotice.Text = "공지사항알림"
        Me.btnNotice.TextColor = System.Drawing.Color.White
        'lblTitle
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Font = New System.Drawing.Font("굴림", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(7, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(148, 34)
        Me.lblTitle.TabIndex = 467
        Me.lblTitle.Text = "진료의뢰서"
        'chkAuto
        Me.chkAuto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAuto.Checked = True
        Me.chkAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAuto.CheckValue = "Y"
        Me.chkAuto.Location = New System.Drawing.Point(503, 3)
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Size = New System.Drawing.Size(139, 21)
        Me.chkAuto.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkAuto.TabIndex = 466
        Me.chkAuto.Text = "진료요약지 자동생성"
        Me.chkAuto.TextColor = System.Drawing.Color.Blue
        'lblTitleX2
        Me.lblTitleX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitleX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitleX2.ForeColor = System.Drawing.Color.Blue
        Me.lblTitleX2.Location = New System.Drawing.Point(376, 14)
        Me.lblTitleX2.Name = "lblTitleX2"
        Me.lblTitleX2.Size = New System.Drawing.Size(117, 23)
        Me.lblTitleX2.Symbol = ChrW(&HF098)
        Me.lblTitleX2.TabIndex = 465
        Me.lblTitleX2.Text = "1666-7598"
        'lblTitleX1
        Me.lblTitleX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitleX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitleX1.Location = New System.Drawing.Point(230, 15)
        Me.lblTitleX1.Name = "lblTitleX1"
        Me.lblTitleX1.Size = New System.Drawing.Size(148, 23)
        Me.lblTitleX1.TabIndex = 464
        Me.lblTitleX1.Text = "진료정보교류사업 콜센터"
        'cmdExit
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.ChromeTabText
        Me.cmdExit.CustomColorName = "MyColors1"
        Me.cmdExit.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(987, 10)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(77, 32)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.TabIndex = 463
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "종료"
        Me.cmdExit.TextColor = System.Drawing.Color.White
        'cmdCancel
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.ChromeTabText
        Me.cmdCancel.CustomColorName = "MyColors1"
        Me.cmdCancel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(907, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 32)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdCancel.Symbol = ChrW(&HF00D)
        Me.cmdCancel.SymbolColor = System.Drawing.Color.White
        Me.cmdCancel.TabIndex = 462
        Me.cmdCancel.TabStop = False
        Me.cmdCancel.Text = "취소"
        Me.cmdCancel.TextColor = System.Drawing.Color.White
        'cmdButton
        Me.cmdButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdButton.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdButton.ColorTable = DevComponents.DotNetBar.eButtonColor.ChromeTabText
        Me.cmdButton.CustomColorName = "MyColors1"
        Me.cmdButton.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdButton.Location = New System.Drawing.Point(827, 10)
        Me.cmdButton.Name = "cmdButton"
        Me.cmdButton.Size = New System.Drawing.Size(77, 32)
        Me.cmdButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdButton.Symbol = ChrW(&HF064)
        Me.cmdButton.SymbolColor = System.Drawing.Color.Yellow
        Me.cmdButton.TabIndex = 461
        Me.cmdButton.TabStop = False
        Me.cmdButton.Text = "전송"
        Me.cmdButton.TextColor = System.Drawing.Color.White
        'pnlLeft
        Me.pnlLeft.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLeft.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.pnlLeft.Controls.Add(Me.pnlLeft02)
        Me.pnlLeft.Controls.Add(Me.pnlLeft01)
        Me.pnlLeft.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 50)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(503, 741)
        Me.pnlLeft.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLeft.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.pnlLeft.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlLeft.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLeft.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLeft.Style.GradientAngle = 90
        Me.pnlLeft.TabIndex = 7
        'pnlLeft02
        Me.pnlLeft02.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLeft02.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.pnlLeft02.Controls.Add(Me.tabSeek)
        Me.pnlLeft02.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLeft02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLeft02.Location = New System.Drawing.Point(0, 240)
        Me.pnlLeft02.Name = "pnlLeft02"
        Me.pnlLeft02.Size = New System.Drawing.Size(503, 501)
        Me.pnlLeft02.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLeft02.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.pnlLeft02.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlLeft02.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLeft02.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLeft02.Style.GradientAngle = 90
        Me.pnlLeft02.TabIndex = 12
        'tabSeek
        Me.tabSeek.ControlBox.CloseBox.Name = ""
        Me.tabSeek.ControlBox.MenuBox.Name = ""
        Me.tabSeek.ControlBox.Name = ""
        Me.tabSeek.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabSeek.ControlBox.MenuBox, Me.tabSeek.ControlBox.CloseBox})
        Me.tabSeek.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabSeek.Controls.Add(Me.SuperTabControlPanel4)
        Me.tabSeek.Controls.Add(Me.SuperTabControlPanel5)
        Me.tabSeek.Controls.Add(Me.SuperTabControlPanel3)
        Me.tabSeek.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabSeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabSeek.Location = New System.Drawing.Point(0, 0)
        Me.tabSeek.Name = "tabSeek"
        Me.tabSeek.ReorderTabsEnabled = True
        Me.tabSeek.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabSeek.SelectedTabIndex = 4
        Me.tabSeek.Size = New System.Drawing.Size(503, 501)
        Me.tabSeek.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabSeek.TabIndex = 0
        Me.tabSeek.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.STI_Left01, Me.STI_Left02, Me.STI_Left03, Me.STI_Left04, Me.STI_Left05})
        'SuperTabControlPanel1
        Me.SuperTabControlPanel1.Controls.Add(Me.sprSeek01)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(503, 473)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.STI_Left01
        'sprSeek01
        Me.sprSeek01.AccessibleDescription = "sprSeek01, Sheet1, Row 0, Column 0, "
        Me.sprSeek01.ContextMenuStrip = Me.CMS
        Me.sprSeek01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSeek01.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSeek01.Location = New System.Drawing.Point(0, 0)
        Me.sprSeek01.Name = "sprSeek01"
        Me.sprSeek01.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSeek01_Sheet1})
        Me.sprSeek01.Size = New System.Drawing.Size(503, 473)
        Me.sprSeek01.TabIndex = 0
        'CMS
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.전체이동ToolStripMenuItem, Me.선택이동ToolStripMenuItem, Me.ToolStripSeparator1, Me.모든내역이동ToolStripMenuItem})
        Me.CMS.Name = "CMS"
        Me.CMS.Size = New System.Drawing.Size(147, 76)
        '전체이동ToolStripMenuItem
        Me.전체이동ToolStripMenuItem.Name = "전체이동ToolStripMenuItem"
        Me.전체이동ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.전체이동ToolStripMenuItem.Text = "전체이동"
        '선택이동ToolStripMenuItem
        Me.선택이동ToolStripMenuItem.Name = "선택이동ToolStripMenuItem"
        Me.선택이동ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.선택이동ToolStripMenuItem.Text = "선택이동"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        '모든내역이동ToolStripMenuItem
        Me.모든내역이동ToolStripMenuItem.Name = "모든내역이동ToolStripMenuItem"
        Me.모든내역이동ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.모든내역이동ToolStripMenuItem.Text = "모든내역이동"
        'sprSeek01_Sheet1
        Me.sprSeek01_Sheet1.Reset()
        Me.sprSeek01_Sheet1.SheetName = "Sheet1"
        Me.sprSeek01_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '데이터 모델의 초기 크기 설정'
        Me.sprSeek01_Sheet1.ColumnCount = 4
        Me.sprSeek01_Sheet1.RowCount = 0
        Me.sprSeek01_Sheet1.ActiveColumnIndex = -1
        Me.sprSeek01_Sheet1.ActiveRowIndex = -1
        Me.sprSeek01_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSeek01_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        '데이터 모델의 제목 설정'
        Me.sprSeek01_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "진단일자"
        Me.sprSeek01_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "상병코드"
        Me.sprSeek01_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "한글상병명"
        Me.sprSeek01_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "영문상병명"
        Me.sprSeek01_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        '열의 초기 설정  '
        Me.sprSeek01_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek01_Sheet1.Columns.Get(0).Label = "진단일자"
        Me.sprSeek01_Sheet1.Columns.Get(0).Tag = "진단일자"
        Me.sprSeek01_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek01_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprSeek01_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek01_Sheet1.Columns.Get(1).Label = "상병코드"
        Me.sprSeek01_Sheet1.Columns.Get(1).Tag = "상병코드"
        Me.sprSeek01_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek01_Sheet1.Columns.Get(1).Width = 69.0!
        Me.sprSeek01_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek01_Sheet1.Columns.Get(2).Label = "한글상병명"
        Me.sprSeek01_Sheet1.Columns.Get(2).Tag = "한글상병명"
        Me.sprSeek01_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek01_Sheet1.Columns.Get(2).Width = 291.0!
        Me.sprSeek01_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek01_Sheet1.Columns.Get(3).Label = "영문상병명"
        Me.sprSeek01_Sheet1.Columns.Get(3).Tag = "영문상병명"
        Me.sprSeek01_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek01_Sheet1.Columns.Get(3).Width = 302.0!
        '데이터 모델의 초기 설정  '
        Me.sprSeek01_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.DefaultStyle.Locked = False
        Me.sprSeek01_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSeek01_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSeek01_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprSeek01_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSeek01_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSeek01_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSeek01_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek01_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSeek01_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek01_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'STI_Left01
        Me.STI_Left01.AttachedControl = Me.SuperTabControlPanel1
        Me.STI_Left01.GlobalItem = False
        Me.STI_Left01.Name = "STI_Left01"
        Me.STI_Left01.Text = "진단내역"
        'SuperTabControlPanel4
        Me.SuperTabControlPanel4.Controls.Add(Me.sprSeek04)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(503, 473)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.STI_Left04
        'sprSeek04
        Me.sprSeek04.AccessibleDescription = "sprSeek04, Sheet1, Row 0, Column 0, "
        Me.sprSeek04.ContextMenuStrip = Me.CMS
        Me.sprSeek04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSeek04.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSeek04.Location = New System.Drawing.Point(0, 0)
        Me.sprSeek04.Name = "sprSeek04"
        Me.sprSeek04.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSeek04_Sheet1})
        Me.sprSeek04.Size = New System.Drawing.Size(503, 473)
        Me.sprSeek04.TabIndex = 0
        'sprSeek04_Sheet1
        Me.sprSeek04_Sheet1.Reset()
        Me.sprSeek04_Sheet1.SheetName = "Sheet1"
        Me.sprSeek04_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '데이터 모델의 초기 크기 설정'
        Me.sprSeek04_Sheet1.ColumnCount = 10
        Me.sprSeek04_Sheet1.RowCount = 0
        Me.sprSeek04_Sheet1.ActiveColumnIndex = -1
        Me.sprSeek04_Sheet1.ActiveRowIndex = -1
        Me.sprSeek04_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSeek04_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        '데이터 모델의 제목 설정'
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "검사코드"
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "검사명"
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "검사결과"
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "AccessionNumber"
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "검사일자"
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "전산코드"
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "PACSUrl"
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Modality"
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "판독일자"
        Me.sprSeek04_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "판독의사"
        Me.sprSeek04_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        '열의 초기 설정  '
        Me.sprSeek04_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(0).Label = "검사코드"
        Me.sprSeek04_Sheet1.Columns.Get(0).Tag = "검사코드"
        Me.sprSeek04_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(0).Width = 72.0!
        Me.sprSeek04_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek04_Sheet1.Columns.Get(1).Label = "검사명"
        Me.sprSeek04_Sheet1.Columns.Get(1).Tag = "검사명"
        Me.sprSeek04_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(1).Width = 77.0!
        Me.sprSeek04_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek04_Sheet1.Columns.Get(2).Label = "검사결과"
        Me.sprSeek04_Sheet1.Columns.Get(2).Tag = "검사결과"
        Me.sprSeek04_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(2).Width = 220.0!
        Me.sprSeek04_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek04_Sheet1.Columns.Get(3).Label = "AccessionNumber"
        Me.sprSeek04_Sheet1.Columns.Get(3).Tag = "AccessionNumber"
        Me.sprSeek04_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(3).Width = 122.0!
        Me.sprSeek04_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(4).Label = "검사일자"
        Me.sprSeek04_Sheet1.Columns.Get(4).Tag = "검사일자"
        Me.sprSeek04_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(4).Width = 77.0!
        Me.sprSeek04_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(5).Label = "전산코드"
        Me.sprSeek04_Sheet1.Columns.Get(5).Tag = "전산코드"
        Me.sprSeek04_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(5).Width = 71.0!
        Me.sprSeek04_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek04_Sheet1.Columns.Get(6).Label = "PACSUrl"
        Me.sprSeek04_Sheet1.Columns.Get(6).Tag = "PACSUrl"
        Me.sprSeek04_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(6).Width = 112.0!
        Me.sprSeek04_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek04_Sheet1.Columns.Get(7).Label = "Modality"
        Me.sprSeek04_Sheet1.Columns.Get(7).Tag = "Modality"
        Me.sprSeek04_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(7).Width = 76.0!
        Me.sprSeek04_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(8).Label = "판독일자"
        Me.sprSeek04_Sheet1.Columns.Get(8).Tag = "판독일자"
        Me.sprSeek04_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(8).Width = 76.0!
        Me.sprSeek04_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(9).Label = "판독의사"
        Me.sprSeek04_Sheet1.Columns.Get(9).Tag = "판독의사"
        Me.sprSeek04_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.Columns.Get(9).Width = 75.0!
        '데이터 모델의 초기 설정  '
        Me.sprSeek04_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.DefaultStyle.Locked = False
        Me.sprSeek04_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSeek04_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSeek04_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprSeek04_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSeek04_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSeek04_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSeek04_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek04_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSeek04_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek04_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'STI_Left04
        Me.STI_Left04.AttachedControl = Me.SuperTabControlPanel4
        Me.STI_Left04.GlobalItem = False
        Me.STI_Left04.Name = "STI_Left04"
        Me.STI_Left04.Text = "방사선결과"
        'SuperTabControlPanel5
        Me.SuperTabControlPanel5.Controls.Add(Me.sprSeek05)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(503, 473)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.STI_Left05
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
