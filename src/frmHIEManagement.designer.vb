Partial Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlTop01 = New DevComponents.DotNetBar.PanelEx()
        Me.cszStatus01 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdDocument01 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDocument02 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDocument03 = New DevComponents.DotNetBar.ButtonX()
        Me.mnuDocument01 = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuDocument02 = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuDocument03 = New DevComponents.DotNetBar.ButtonItem()
        Me.txtMpiID = New System.Windows.Forms.TextBox()
        Me.cszStatus02 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdStatus02 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStatus01 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStatus03 = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStatus04 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblJinchal = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.pnlTop02 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdHistory = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSeek = New DevComponents.DotNetBar.ButtonX()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtERReason = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbClassCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cszInjuk = New DevComponents.DotNetBar.PanelEx()
        Me.txtBirthday = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmdInjuk = New DevComponents.DotNetBar.ButtonX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.lblClassCode = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.chkAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnlLeftB = New DevComponents.DotNetBar.PanelEx()
        Me.pnlLeft02 = New DevComponents.DotNetBar.PanelEx()
        Me.sprPatList = New FarPoint.Win.Spread.FpSpread()
        Me.sprPatList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlTextBar = New DevComponents.DotNetBar.PanelEx()
        Me.pnlLeft01 = New DevComponents.DotNetBar.PanelEx()
        Me.tabHie = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprList01 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList01Right = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.문서취소ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprList01_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabHie01 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprList02 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList02_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabHie02 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprList03 = New FarPoint.Win.Spread.FpSpread()
        Me.sprList03_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabHie03 = New DevComponents.DotNetBar.SuperTabItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RichTextBoxEx1 = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.FpSpread5 = New FarPoint.Win.Spread.FpSpread()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.FpSpread6 = New FarPoint.Win.Spread.FpSpread()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.FpSpread7 = New FarPoint.Win.Spread.FpSpread()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.FpSpread4 = New FarPoint.Win.Spread.FpSpread()
        Me.FpSpread3 = New FarPoint.Win.Spread.FpSpread()
        Me.FpSpread2 = New FarPoint.Win.Spread.FpSpread()
        Me.pnlR = New DevComponents.DotNetBar.PanelEx()
        Me.pnlRightB02 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlRight02 = New DevComponents.DotNetBar.PanelEx()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprPACS = New FarPoint.Win.Spread.FpSpread()
        Me.sprPACS_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprAttachFile = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttachFile_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlRight01 = New DevComponents.DotNetBar.PanelEx()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.pnlRightB01 = New DevComponents.DotNetBar.PanelEx()
        Me.grpER05 = New System.Windows.Forms.GroupBox()
        Me.txtAssessment = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.grpER04 = New System.Windows.Forms.GroupBox()
        Me.tabEtc = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprProcedure = New FarPoint.Win.Spread.FpSpread()
        Me.sprProcedure_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabEtc01 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprInfection = New FarPoint.Win.Spread.FpSpread()
        Me.sprInfection_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabEtc05 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprVitalSign = New FarPoint.Win.Spread.FpSpread()
        Me.sprVitalSign_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabEtc04 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprImmunization = New FarPoint.Win.Spread.FpSpread()
        Me.sprImmunization_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabEtc03 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprAllergy = New FarPoint.Win.Spread.FpSpread()
        Me.sprAllergy_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabEtc02 = New DevComponents.DotNetBar.SuperTabItem()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.grpER03 = New System.Windows.Forms.GroupBox()
        Me.sprLaboratory = New FarPoint.Win.Spread.FpSpread()
        Me.sprLaboratory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.grpER02 = New System.Windows.Forms.GroupBox()
        Me.sprMedication = New FarPoint.Win.Spread.FpSpread()
        Me.sprMedication_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.grpER01 = New System.Windows.Forms.GroupBox()
        Me.sprProblem = New FarPoint.Win.Spread.FpSpread()
        Me.sprProblem_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PR_bar = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTabItem7 = New DevComponents.DotNetBar.SuperTabItem()
        Me.STD_attach = New System.Windows.Forms.SaveFileDialog()
        Me.pnlTop01.SuspendLayout()
        Me.cszStatus01.SuspendLayout()
        Me.cszStatus02.SuspendLayout()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop02.SuspendLayout()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cszInjuk.SuspendLayout()
        Me.pnlLeftB.SuspendLayout()
        Me.pnlLeft02.SuspendLayout()
        CType(Me.sprPatList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPatList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft01.SuspendLayout()
        CType(Me.tabHie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHie.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.sprList01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sprList01Right.SuspendLayout()
        CType(Me.sprList01_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.sprList02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList02_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel4.SuspendLayout()
        CType(Me.sprList03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList03_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlR.SuspendLayout()
        Me.pnlRightB02.SuspendLayout()
        Me.pnlRight02.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprPACS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPACS_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.sprAttachFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttachFile_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight01.SuspendLayout()
        Me.pnlRightB01.SuspendLayout()
        Me.grpER05.SuspendLayout()
        Me.grpER04.SuspendLayout()
        CType(Me.tabEtc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEtc.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.sprProcedure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProcedure_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel10.SuspendLayout()
        CType(Me.sprInfection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInfection_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel9.SuspendLayout()
        CType(Me.sprVitalSign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprVitalSign_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel8.SuspendLayout()
        CType(Me.sprImmunization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprImmunization_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel11.SuspendLayout()
        CType(Me.sprAllergy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAllergy_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpER03.SuspendLayout()
        CType(Me.sprLaboratory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLaboratory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpER02.SuspendLayout()
        CType(Me.sprMedication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprMedication_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpER01.SuspendLayout()
        CType(Me.sprProblem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProblem_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop01
        '
        Me.pnlTop01.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop01.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnlTop01.Controls.Add(Me.cszStatus01)
        Me.pnlTop01.Controls.Add(Me.txtMpiID)
        Me.pnlTop01.Controls.Add(Me.cszStatus02)
        Me.pnlTop01.Controls.Add(Me.LabelX4)
        Me.pnlTop01.Controls.Add(Me.dtpYmd)
        Me.pnlTop01.Controls.Add(Me.lblJinchal)
        Me.pnlTop01.Controls.Add(Me.cmbJinchal)
        Me.pnlTop01.Controls.Add(Me.LabelX2)
        Me.pnlTop01.Controls.Add(Me.LabelX1)
        Me.pnlTop01.Controls.Add(Me.cmdExit)
        Me.pnlTop01.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop01.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop01.Name = "pnlTop01"
        Me.pnlTop01.Size = New System.Drawing.Size(1285, 50)
        Me.pnlTop01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTop01.Style.BackColor1.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlTop01.Style.BackColor2.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnlTop01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTop01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTop01.Style.GradientAngle = 90
        Me.pnlTop01.TabIndex = 4
        '
        'cszStatus01
        '
        Me.cszStatus01.CanvasColor = System.Drawing.SystemColors.Control
        Me.cszStatus01.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cszStatus01.Controls.Add(Me.cmdDocument01)
        Me.cszStatus01.Controls.Add(Me.cmdDocument02)
        Me.cszStatus01.Controls.Add(Me.cmdDocument03)
        Me.cszStatus01.DisabledBackColor = System.Drawing.Color.Empty
        Me.cszStatus01.Location = New System.Drawing.Point(863, 6)
        Me.cszStatus01.Name = "cszStatus01"
        Me.cszStatus01.Size = New System.Drawing.Size(334, 38)
        Me.cszStatus01.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.cszStatus01.Style.BackColor1.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.cszStatus01.Style.BackColor2.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.cszStatus01.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.cszStatus01.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.cszStatus01.Style.GradientAngle = 90
        Me.cszStatus01.TabIndex = 45
        Me.cszStatus01.Visible = False
        '
        'cmdDocument01
        '
        Me.cmdDocument01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDocument01.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdDocument01.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdDocument01.CustomColorName = "MyColors1"
        Me.cmdDocument01.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDocument01.Location = New System.Drawing.Point(9, 3)
        Me.cmdDocument01.Name = "cmdDocument01"
        Me.cmdDocument01.Size = New System.Drawing.Size(105, 32)
        Me.cmdDocument01.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdDocument01.Symbol = ChrW(&HF0F0)
        Me.cmdDocument01.SymbolColor = System.Drawing.Color.White
        Me.cmdDocument01.TabIndex = 461
        Me.cmdDocument01.TabStop = False
        Me.cmdDocument01.Text = "진료의뢰"
        Me.cmdDocument01.TextColor = System.Drawing.Color.White
        '
        'cmdDocument02
        '
        Me.cmdDocument02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDocument02.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdDocument02.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdDocument02.CustomColorName = "MyColors1"
        Me.cmdDocument02.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDocument02.Location = New System.Drawing.Point(117, 3)
        Me.cmdDocument02.Name = "cmdDocument02"
        Me.cmdDocument02.Size = New System.Drawing.Size(105, 32)
        Me.cmdDocument02.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdDocument02.Symbol = ChrW(&HF01E)
        Me.cmdDocument02.SymbolColor = System.Drawing.Color.White
        Me.cmdDocument02.TabIndex = 462
        Me.cmdDocument02.TabStop = False
        Me.cmdDocument02.Text = "진료회송"
        Me.cmdDocument02.TextColor = System.Drawing.Color.White
        '
        'cmdDocument03
        '
        Me.cmdDocument03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDocument03.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdDocument03.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdDocument03.CustomColorName = "MyColors1"
        Me.cmdDocument03.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDocument03.Location = New System.Drawing.Point(225, 3)
        Me.cmdDocument03.Name = "cmdDocument03"
        Me.cmdDocument03.Size = New System.Drawing.Size(105, 32)
        Me.cmdDocument03.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdDocument03.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuDocument01, Me.mnuDocument02, Me.mnuDocument03})
        Me.cmdDocument03.Symbol = ChrW(&HF022)
        Me.cmdDocument03.SymbolColor = System.Drawing.Color.White
        Me.cmdDocument03.TabIndex = 462
        Me.cmdDocument03.TabStop = False
        Me.cmdDocument03.Text = "기타서식"
        Me.cmdDocument03.TextColor = System.Drawing.Color.White
        '
        'mnuDocument01
        '
        Me.mnuDocument01.GlobalItem = False
        Me.mnuDocument01.Name = "mnuDocument01"
        Me.mnuDocument01.Text = "동의서작성"
        '
        'mnuDocument02
        '
        Me.mnuDocument02.GlobalItem = False
        Me.mnuDocument02.Name = "mnuDocument02"
        Me.mnuDocument02.Text = "동의서철회"
        '
        'mnuDocument03
        '
        Me.mnuDocument03.GlobalItem = False
        Me.mnuDocument03.Name = "mnuDocument03"
        Me.mnuDocument03.Text = "진료기록요약지"
        '
        'txtMpiID
        '
        Me.txtMpiID.Location = New System.Drawing.Point(555, 13)
        Me.txtMpiID.Name = "txtMpiID"
        Me.txtMpiID.Size = New System.Drawing.Size(100, 21)
        Me.txtMpiID.TabIndex = 472
        Me.txtMpiID.Visible = False
        '
        'cszStatus02
        '
        Me.cszStatus02.CanvasColor = System.Drawing.SystemColors.Control
        Me.cszStatus02.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cszStatus02.Controls.Add(Me.cmdStatus02)
        Me.cszStatus02.Controls.Add(Me.cmdStatus01)
        Me.cszStatus02.Controls.Add(Me.cmdStatus03)
        Me.cszStatus02.Controls.Add(Me.cmdStatus04)
        Me.cszStatus02.DisabledBackColor = System.Drawing.Color.Empty
        Me.cszStatus02.Location = New System.Drawing.Point(863, 6)
        Me.cszStatus02.Name = "cszStatus02"
        Me.cszStatus02.Size = New System.Drawing.Size(334, 38)
        Me.cszStatus02.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.cszStatus02.Style.BackColor1.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.cszStatus02.Style.BackColor2.Color = System.Drawing.SystemColors.GradientInactiveCaption
        Me.cszStatus02.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.cszStatus02.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.cszStatus02.Style.GradientAngle = 90
        Me.cszStatus02.TabIndex = 49
        Me.cszStatus02.Visible = False
        '
        'cmdStatus02
        '
        Me.cmdStatus02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStatus02.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdStatus02.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdStatus02.CustomColorName = "MyColors1"
        Me.cmdStatus02.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStatus02.Location = New System.Drawing.Point(80, 3)
        Me.cmdStatus02.Name = "cmdStatus02"
        Me.cmdStatus02.Size = New System.Drawing.Size(67, 32)
        Me.cmdStatus02.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdStatus02.Symbol = ChrW(&HF007)
        Me.cmdStatus02.SymbolColor = System.Drawing.Color.White
        Me.cmdStatus02.TabIndex = 464
        Me.cmdStatus02.TabStop = False
        Me.cmdStatus02.Text = "접수"
        Me.cmdStatus02.TextColor = System.Drawing.Color.White
        '
        'cmdStatus01
        '
        Me.cmdStatus01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStatus01.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdStatus01.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdStatus01.CustomColorName = "MyColors1"
        Me.cmdStatus01.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStatus01.Location = New System.Drawing.Point(10, 3)
        Me.cmdStatus01.Name = "cmdStatus01"
        Me.cmdStatus01.Size = New System.Drawing.Size(67, 32)
        Me.cmdStatus01.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdStatus01.Symbol = ChrW(&HF017)
        Me.cmdStatus01.SymbolColor = System.Drawing.Color.White
        Me.cmdStatus01.TabIndex = 463
        Me.cmdStatus01.TabStop = False
        Me.cmdStatus01.Text = "예약"
        Me.cmdStatus01.TextColor = System.Drawing.Color.White
        '
        'cmdStatus03
        '
        Me.cmdStatus03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStatus03.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdStatus03.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdStatus03.CustomColorName = "MyColors1"
        Me.cmdStatus03.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStatus03.Location = New System.Drawing.Point(150, 3)
        Me.cmdStatus03.Name = "cmdStatus03"
        Me.cmdStatus03.Size = New System.Drawing.Size(88, 32)
        Me.cmdStatus03.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdStatus03.Symbol = ChrW(&HF090)
        Me.cmdStatus03.SymbolColor = System.Drawing.Color.White
        Me.cmdStatus03.TabIndex = 461
        Me.cmdStatus03.TabStop = False
        Me.cmdStatus03.Text = "진료회신"
        Me.cmdStatus03.TextColor = System.Drawing.Color.White
        '
        'cmdStatus04
        '
        Me.cmdStatus04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStatus04.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdStatus04.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdStatus04.CustomColorName = "MyColors1"
        Me.cmdStatus04.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStatus04.Location = New System.Drawing.Point(241, 3)
        Me.cmdStatus04.Name = "cmdStatus04"
        Me.cmdStatus04.Size = New System.Drawing.Size(88, 32)
        Me.cmdStatus04.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdStatus04.Symbol = ChrW(&HF01E)
        Me.cmdStatus04.SymbolColor = System.Drawing.Color.White
        Me.cmdStatus04.TabIndex = 462
        Me.cmdStatus04.TabStop = False
        Me.cmdStatus04.Text = "진료회송"
        Me.cmdStatus04.TextColor = System.Drawing.Color.White
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(322, 13)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(61, 23)
        Me.LabelX4.TabIndex = 471
        Me.LabelX4.Text = "기준일자"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpYmd
        '
        Me.dtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYmd.ButtonDropDown.Visible = True
        Me.dtpYmd.IsPopupCalendarOpen = False
        Me.dtpYmd.Location = New System.Drawing.Point(388, 14)
        Me.dtpYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(115, 21)
        Me.dtpYmd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpYmd.TabIndex = 470
        Me.dtpYmd.Value = New Date(2019, 5, 15, 0, 0, 0, 0)
        '
        'lblJinchal
        '
        Me.lblJinchal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJinchal.Location = New System.Drawing.Point(670, 15)
        Me.lblJinchal.Name = "lblJinchal"
        Me.lblJinchal.Size = New System.Drawing.Size(48, 23)
        Me.lblJinchal.TabIndex = 469
        Me.lblJinchal.Text = "진료실"
        Me.lblJinchal.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblJinchal.Visible = False
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 15
        Me.cmbJinchal.Location = New System.Drawing.Point(722, 14)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(121, 21)
        Me.cmbJinchal.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbJinchal.TabIndex = 468
        Me.cmbJinchal.Visible = False
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Blue
        Me.LabelX2.Location = New System.Drawing.Point(167, 13)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(134, 23)
        Me.LabelX2.Symbol = ChrW(&HF098)
        Me.LabelX2.TabIndex = 465
        Me.LabelX2.Text = "1666-7598"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(13, 14)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(148, 23)
        Me.LabelX1.TabIndex = 464
        Me.LabelX1.Text = "진료정보교류사업 콜센터"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdExit.CustomColorName = "MyColors1"
        Me.cmdExit.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1197, 9)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(81, 32)
        Me.cmdExit.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.TabIndex = 463
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "종료"
        Me.cmdExit.TextColor = System.Drawing.Color.White
        '
        'pnlTop02
        '
        Me.pnlTop02.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop02.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnlTop02.Controls.Add(Me.cmdHistory)
        Me.pnlTop02.Controls.Add(Me.cmdSeek)
        Me.pnlTop02.Controls.Add(Me.dtpEymd)
        Me.pnlTop02.Controls.Add(Me.dtpSymd)
        Me.pnlTop02.Controls.Add(Me.txtERReason)
        Me.pnlTop02.Controls.Add(Me.cmbClassCode)
        Me.pnlTop02.Controls.Add(Me.cszInjuk)
        Me.pnlTop02.Controls.Add(Me.lblClassCode)
        Me.pnlTop02.Controls.Add(Me.LabelX10)
        Me.pnlTop02.Controls.Add(Me.chkAll)
        Me.pnlTop02.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop02.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop02.Location = New System.Drawing.Point(0, 50)
        Me.pnlTop02.Name = "pnlTop02"
        Me.pnlTop02.Size = New System.Drawing.Size(1285, 50)
        Me.pnlTop02.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTop02.Style.BackColor1.Color = System.Drawing.SystemColors.ActiveCaption
        Me.pnlTop02.Style.BackColor2.Color = System.Drawing.SystemColors.ActiveCaption
        Me.pnlTop02.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTop02.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTop02.Style.GradientAngle = 90
        Me.pnlTop02.TabIndex = 21
        '
        'cmdHistory
        '
        Me.cmdHistory.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdHistory.BackColor = System.Drawing.Color.Navy
        Me.cmdHistory.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdHistory.CustomColorName = "MyColors1"
        Me.cmdHistory.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdHistory.Location = New System.Drawing.Point(1179, 15)
        Me.cmdHistory.Name = "cmdHistory"
        Me.cmdHistory.Size = New System.Drawing.Size(100, 21)
        Me.cmdHistory.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdHistory.SymbolColor = System.Drawing.Color.Yellow
        Me.cmdHistory.TabIndex = 483
        Me.cmdHistory.TabStop = False
        Me.cmdHistory.Text = "주요진료이력"
        Me.cmdHistory.TextColor = System.Drawing.Color.White
        '
        'cmdSeek
        '
        Me.cmdSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeek.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdSeek.CustomColorName = "MyColors1"
        Me.cmdSeek.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSeek.Location = New System.Drawing.Point(1128, 15)
        Me.cmdSeek.Name = "cmdSeek"
        Me.cmdSeek.Size = New System.Drawing.Size(45, 21)
        Me.cmdSeek.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSeek.SymbolColor = System.Drawing.Color.Yellow
        Me.cmdSeek.TabIndex = 482
        Me.cmdSeek.TabStop = False
        Me.cmdSeek.Text = "조회"
        Me.cmdSeek.TextColor = System.Drawing.Color.White
        '
        'dtpEymd
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(1006, 15)
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(115, 21)
        Me.dtpEymd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpEymd.TabIndex = 481
        Me.dtpEymd.Value = New Date(2019, 5, 15, 0, 0, 0, 0)
        '
        'dtpSymd
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(888, 15)
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(115, 21)
        Me.dtpSymd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpSymd.TabIndex = 480
        Me.dtpSymd.Value = New Date(2019, 5, 15, 0, 0, 0, 0)
        '
        'txtERReason
        '
        Me.txtERReason.Border.Class = "TextBoxBorder"
        Me.txtERReason.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtERReason.Location = New System.Drawing.Point(781, 15)
        Me.txtERReason.Name = "txtERReason"
        Me.txtERReason.PreventEnterBeep = True
        Me.txtERReason.Size = New System.Drawing.Size(72, 21)
        Me.txtERReason.TabIndex = 479
        Me.txtERReason.Visible = False
        '
        'cmbClassCode
        '
        Me.cmbClassCode.DisplayMember = "Text"
        Me.cmbClassCode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbClassCode.FormattingEnabled = True
        Me.cmbClassCode.ItemHeight = 15
        Me.cmbClassCode.Location = New System.Drawing.Point(657, 15)
        Me.cmbClassCode.Name = "cmbClassCode"
        Me.cmbClassCode.Size = New System.Drawing.Size(121, 21)
        Me.cmbClassCode.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbClassCode.TabIndex = 470
        '
        'cszInjuk
        '
        Me.cszInjuk.CanvasColor = System.Drawing.SystemColors.ActiveCaption
        Me.cszInjuk.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cszInjuk.Controls.Add(Me.txtBirthday)
        Me.cszInjuk.Controls.Add(Me.txtSex)
        Me.cszInjuk.Controls.Add(Me.txtSuname)
        Me.cszInjuk.Controls.Add(Me.LabelX6)
        Me.cszInjuk.Controls.Add(Me.cmdInjuk)
        Me.cszInjuk.Controls.Add(Me.txtChart)
        Me.cszInjuk.Controls.Add(Me.LabelX8)
        Me.cszInjuk.Controls.Add(Me.LabelX7)
        Me.cszInjuk.Controls.Add(Me.LabelX5)
        Me.cszInjuk.DisabledBackColor = System.Drawing.Color.Empty
        Me.cszInjuk.Location = New System.Drawing.Point(62, 10)
        Me.cszInjuk.Name = "cszInjuk"
        Me.cszInjuk.Size = New System.Drawing.Size(555, 32)
        Me.cszInjuk.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.cszInjuk.Style.BackColor1.Color = System.Drawing.SystemColors.ActiveCaption
        Me.cszInjuk.Style.BackColor2.Color = System.Drawing.SystemColors.ActiveCaption
        Me.cszInjuk.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.cszInjuk.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.cszInjuk.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.cszInjuk.Style.GradientAngle = 90
        Me.cszInjuk.TabIndex = 45
        '
        'txtBirthday
        '
        Me.txtBirthday.Border.Class = "TextBoxBorder"
        Me.txtBirthday.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBirthday.Location = New System.Drawing.Point(478, 5)
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.PreventEnterBeep = True
        Me.txtBirthday.Size = New System.Drawing.Size(72, 21)
        Me.txtBirthday.TabIndex = 478
        '
        'txtSex
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Location = New System.Drawing.Point(348, 5)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.Size = New System.Drawing.Size(72, 21)
        Me.txtSex.TabIndex = 476
        '
        'txtSuname
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(224, 5)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.Size = New System.Drawing.Size(72, 21)
        Me.txtSuname.TabIndex = 474
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.ForeColor = System.Drawing.SystemColors.Info
        Me.LabelX6.Location = New System.Drawing.Point(186, 5)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(37, 23)
        Me.LabelX6.TabIndex = 473
        Me.LabelX6.Text = "이름"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmdInjuk
        '
        Me.cmdInjuk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdInjuk.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdInjuk.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdInjuk.CustomColorName = "MyColors1"
        Me.cmdInjuk.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdInjuk.Location = New System.Drawing.Point(135, 6)
        Me.cmdInjuk.Name = "cmdInjuk"
        Me.cmdInjuk.Size = New System.Drawing.Size(45, 21)
        Me.cmdInjuk.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdInjuk.SymbolColor = System.Drawing.Color.Yellow
        Me.cmdInjuk.TabIndex = 472
        Me.cmdInjuk.TabStop = False
        Me.cmdInjuk.Text = "조회"
        Me.cmdInjuk.TextColor = System.Drawing.Color.White
        '
        'txtChart
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(59, 6)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(72, 21)
        Me.txtChart.TabIndex = 471
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.ForeColor = System.Drawing.SystemColors.Info
        Me.LabelX8.Location = New System.Drawing.Point(410, 5)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(66, 23)
        Me.LabelX8.TabIndex = 477
        Me.LabelX8.Text = "생년월일"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.ForeColor = System.Drawing.SystemColors.Info
        Me.LabelX7.Location = New System.Drawing.Point(296, 5)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(50, 23)
        Me.LabelX7.TabIndex = 475
        Me.LabelX7.Text = "성/나이"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
