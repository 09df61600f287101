Partial Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType
        '
        'optTerm1
        '
        Me.optTerm1.Size = New System.Drawing.Size(54, 23)
        Me.optTerm1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.optTerm1.TabIndex = 4
        Me.optTerm1.Text = "3개월"
        '
        'optTerm0
        '
        Me.optTerm0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optTerm0.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optTerm0.Checked = True
        Me.optTerm0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optTerm0.CheckValue = "Y"
        Me.optTerm0.Location = New System.Drawing.Point(278, 9)
        Me.optTerm0.Name = "optTerm0"
        Me.optTerm0.Size = New System.Drawing.Size(54, 23)
        Me.optTerm0.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.optTerm0.TabIndex = 3
        Me.optTerm0.Text = "1개월"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(6, 9)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(33, 23)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "기간"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpEymd
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(156, 9)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemSeparator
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
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.dtpEymd.TabIndex = 1
        Me.dtpEymd.Value = New Date(2019, 5, 15, 0, 0, 0, 0)
        '
        'dtpSymd
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(40, 9)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemSeparator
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
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.dtpSymd.TabIndex = 0
        Me.dtpSymd.Value = New Date(2019, 5, 15, 0, 0, 0, 0)
        '
        'pnlRight
        '
        Me.pnlRight.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRight.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.pnlRight.Controls.Add(Me.pnlRight02B)
        Me.pnlRight.Controls.Add(Me.pnlRight02A)
        Me.pnlRight.Controls.Add(Me.pnlRight01)
        Me.pnlRight.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRight.Location = New System.Drawing.Point(503, 50)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(566, 741)
        Me.pnlRight.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRight.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlRight.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlRight.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlRight.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlRight.Style.GradientAngle = 90
        Me.pnlRight.TabIndex = 4
        '
        'pnlRight02B
        '
        Me.pnlRight02B.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRight02B.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.pnlRight02B.Controls.Add(Me.pnlR2Mid)
        Me.pnlRight02B.Controls.Add(Me.pnlR2Top)
        Me.pnlRight02B.Controls.Add(Me.pnlR2Bottom)
        Me.pnlRight02B.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRight02B.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight02B.Location = New System.Drawing.Point(0, 240)
        Me.pnlRight02B.Name = "pnlRight02B"
        Me.pnlRight02B.Size = New System.Drawing.Size(566, 501)
        Me.pnlRight02B.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRight02B.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlRight02B.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlRight02B.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlRight02B.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlRight02B.Style.GradientAngle = 90
        Me.pnlRight02B.TabIndex = 20
        '
        'pnlR2Mid
        '
        Me.pnlR2Mid.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlR2Mid.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.pnlR2Mid.Controls.Add(Me.tabEtc)
        Me.pnlR2Mid.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlR2Mid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlR2Mid.Location = New System.Drawing.Point(0, 145)
        Me.pnlR2Mid.Name = "pnlR2Mid"
        Me.pnlR2Mid.Size = New System.Drawing.Size(566, 132)
        Me.pnlR2Mid.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlR2Mid.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlR2Mid.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlR2Mid.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlR2Mid.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlR2Mid.Style.GradientAngle = 90
        Me.pnlR2Mid.TabIndex = 28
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
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel7)
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel16)
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel15)
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel14)
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel13)
        Me.tabEtc.Controls.Add(Me.SuperTabControlPanel12)
        Me.tabEtc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabEtc.Location = New System.Drawing.Point(0, 0)
        Me.tabEtc.Name = "tabEtc"
        Me.tabEtc.ReorderTabsEnabled = True
        Me.tabEtc.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabEtc.SelectedTabIndex = 4
        Me.tabEtc.Size = New System.Drawing.Size(566, 132)
        Me.tabEtc.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabEtc.TabIndex = 0
        Me.tabEtc.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.STI_RB01, Me.STI_RB02, Me.STI_RB03, Me.STI_RB04, Me.STI_RB05, Me.STI_RB06})
        Me.tabEtc.Text = "SuperTabControl3"
        '
        'SuperTabControlPanel7
        '
        Me.SuperTabControlPanel7.Controls.Add(Me.txtReason)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.Size = New System.Drawing.Size(566, 104)
        Me.SuperTabControlPanel7.TabIndex = 1
        Me.SuperTabControlPanel7.TabItem = Me.STI_RB01
        '
        'txtReason
        '
        Me.txtReason.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtReason.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtReason.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReason.Location = New System.Drawing.Point(0, 0)
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched2" &
    "0 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang10" &
    "42\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtReason.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtReason.Size = New System.Drawing.Size(566, 104)
        Me.txtReason.TabIndex = 0
        '
        'STI_RB01
        '
        Me.STI_RB01.AttachedControl = Me.SuperTabControlPanel7
        Me.STI_RB01.GlobalItem = False
        Me.STI_RB01.Name = "STI_RB01"
        Me.STI_RB01.Text = "의뢰사유"
        '
        'SuperTabControlPanel16
        '
        Me.SuperTabControlPanel16.Controls.Add(Me.PanelEx3)
        Me.SuperTabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel16.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel16.Name = "SuperTabControlPanel16"
        Me.SuperTabControlPanel16.Size = New System.Drawing.Size(566, 104)
        Me.SuperTabControlPanel16.TabIndex = 0
        Me.SuperTabControlPanel16.TabItem = Me.STI_RB06
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.PanelEx3.Controls.Add(Me.GroupBox2)
        Me.PanelEx3.Controls.Add(Me.GroupBox1)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(566, 104)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 24
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtAssessment)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(282, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(284, 104)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "소견및주의사항"
        '
        'txtAssessment
        '
        Me.txtAssessment.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtAssessment.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAssessment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAssessment.Location = New System.Drawing.Point(3, 17)
        Me.txtAssessment.Name = "txtAssessment"
        Me.txtAssessment.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched2" &
    "0 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang10" &
    "42\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtAssessment.Size = New System.Drawing.Size(278, 84)
        Me.txtAssessment.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtOpinion)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(282, 104)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "이학적검사결과"
        '
        'txtOpinion
        '
        Me.txtOpinion.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtOpinion.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOpinion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOpinion.Location = New System.Drawing.Point(3, 17)
        Me.txtOpinion.Name = "txtOpinion"
        Me.txtOpinion.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched2" &
    "0 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang10" &
    "42\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtOpinion.Size = New System.Drawing.Size(276, 84)
        Me.txtOpinion.TabIndex = 5
        '
        'STI_RB06
        '
        Me.STI_RB06.AttachedControl = Me.SuperTabControlPanel16
        Me.STI_RB06.GlobalItem = False
        Me.STI_RB06.Name = "STI_RB06"
        Me.STI_RB06.Text = "소견 및 주의사항"
        '
        'SuperTabControlPanel15
        '
        Me.SuperTabControlPanel15.Controls.Add(Me.pnlRV)
        Me.SuperTabControlPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel15.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel15.Name = "SuperTabControlPanel15"
        Me.SuperTabControlPanel15.Size = New System.Drawing.Size(566, 104)
        Me.SuperTabControlPanel15.TabIndex = 0
        Me.SuperTabControlPanel15.TabItem = Me.STI_RB05
        '
        'pnlRV
        '
        Me.pnlRV.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRV.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.pnlRV.Controls.Add(Me.txtRReason)
        Me.pnlRV.Controls.Add(Me.LabelX5)
        Me.pnlRV.Controls.Add(Me.LabelX4)
        Me.pnlRV.Controls.Add(Me.tdbRDate)
        Me.pnlRV.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRV.Location = New System.Drawing.Point(0, 0)
        Me.pnlRV.Name = "pnlRV"
        Me.pnlRV.Size = New System.Drawing.Size(566, 104)
        Me.pnlRV.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRV.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlRV.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlRV.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlRV.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlRV.Style.GradientAngle = 90
        Me.pnlRV.TabIndex = 20
        '
        'txtRReason
        '
        Me.txtRReason.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtRReason.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRReason.Location = New System.Drawing.Point(97, 41)
        Me.txtRReason.Name = "txtRReason"
        Me.txtRReason.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched2" &
    "0 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang10" &
    "42\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtRReason.Size = New System.Drawing.Size(445, 45)
        Me.txtRReason.TabIndex = 5
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(23, 41)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(68, 23)
        Me.LabelX5.TabIndex = 4
        Me.LabelX5.Text = "관련내용"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(23, 12)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(68, 23)
        Me.LabelX4.TabIndex = 3
        Me.LabelX4.Text = "예약희망일"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'tdbRDate
        '
        '
        '
        '
        Me.tdbRDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.tdbRDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.tdbRDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.tdbRDate.ButtonDropDown.Visible = True
        Me.tdbRDate.IsPopupCalendarOpen = False
        Me.tdbRDate.Location = New System.Drawing.Point(97, 12)
        '
        '
        '
        Me.tdbRDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tdbRDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.tdbRDate.MonthCalendar.ClearButtonVisible = True
        Me.tdbRDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.tdbRDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.tdbRDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.tdbRDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.tdbRDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemSeparator
        Me.tdbRDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.tdbRDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tdbRDate.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        Me.tdbRDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.tdbRDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.tdbRDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.tdbRDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tdbRDate.MonthCalendar.TodayButtonVisible = True
        Me.tdbRDate.Name = "tdbRDate"
        Me.tdbRDate.Size = New System.Drawing.Size(115, 21)
        Me.tdbRDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.tdbRDate.TabIndex = 1
        Me.tdbRDate.Value = New Date(2019, 5, 15, 0, 0, 0, 0)
        '
        'STI_RB05
        '
        Me.STI_RB05.AttachedControl = Me.SuperTabControlPanel15
        Me.STI_RB05.GlobalItem = False
        Me.STI_RB05.Name = "STI_RB05"
        Me.STI_RB05.Text = "예약희망일시"
        '
        'SuperTabControlPanel14
        '
        Me.SuperTabControlPanel14.Controls.Add(Me.txtHistory)
        Me.SuperTabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel14.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel14.Name = "SuperTabControlPanel14"
        Me.SuperTabControlPanel14.Size = New System.Drawing.Size(566, 104)
        Me.SuperTabControlPanel14.TabIndex = 0
        Me.SuperTabControlPanel14.TabItem = Me.STI_RB04
        '
        'txtHistory
        '
        Me.txtHistory.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtHistory.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHistory.Location = New System.Drawing.Point(0, 0)
        Me.txtHistory.Name = "txtHistory"
        Me.txtHistory.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched2" &
    "0 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang10" &
    "42\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtHistory.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtHistory.Size = New System.Drawing.Size(566, 104)
        Me.txtHistory.TabIndex = 1
        '
        'STI_RB04
        '
        Me.STI_RB04.AttachedControl = Me.SuperTabControlPanel14
        Me.STI_RB04.GlobalItem = False
        Me.STI_RB04.Name = "STI_RB04"
        Me.STI_RB04.Text = "과거병력"
        '
        'SuperTabControlPanel13
        '
        Me.SuperTabControlPanel13.Controls.Add(Me.sprAllergy)
        Me.SuperTabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel13.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel13.Name = "SuperTabControlPanel13"
        Me.SuperTabControlPanel13.Size = New System.Drawing.Size(566, 104)
        Me.SuperTabControlPanel13.TabIndex = 0
        Me.SuperTabControlPanel13.TabItem = Me.STI_RB03
        '
        'sprAllergy
        '
        Me.sprAllergy.AccessibleDescription = "sprAllergy, Sheet1, Row 0, Column 0, "
        Me.sprAllergy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAllergy.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprAllergy.Location = New System.Drawing.Point(0, 0)
        Me.sprAllergy.Name = "sprAllergy"
        Me.sprAllergy.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAllergy_Sheet1})
        Me.sprAllergy.Size = New System.Drawing.Size(566, 104)
        Me.sprAllergy.TabIndex = 0
        '
        'sprAllergy_Sheet1
        '
        Me.sprAllergy_Sheet1.Reset()
        Me.sprAllergy_Sheet1.SheetName = "Sheet1"
        Me.sprAllergy_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'sprAllergy_Sheet1
        '
        Me.sprAllergy_Sheet1.ColumnCount = 7
        Me.sprAllergy_Sheet1.RowCount = 10
        Me.sprAllergy_Sheet1.RowHeader.ColumnCount = 0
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
        '
        '
        '
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New System.DateTime(2025, 5, 8, 16, 30, 55, 0)
        Me.sprAllergy_Sheet1.Columns.Get(0).CellType = DateTimeCellType1
        Me.sprAllergy_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(0).Label = "등록일자"
        Me.sprAllergy_Sheet1.Columns.Get(0).Tag = "등록일자"
        Me.sprAllergy_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(0).Width = 74.0!
        ComboBoxCellType1.AllowEditorVerticalAlign = True
        ComboBoxCellType1.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType1.Items = New String() {"", "H00501805 약물", "H00190770 혈액", "H00552058 환경"}
        Me.sprAllergy_Sheet1.Columns.Get(1).CellType = ComboBoxCellType1
        Me.sprAllergy_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAllergy_Sheet1.Columns.Get(1).Label = "알러지요인"
        Me.sprAllergy_Sheet1.Columns.Get(1).Tag = "알러지요인"
        Me.sprAllergy_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(1).Width = 120.0!
        Me.sprAllergy_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAllergy_Sheet1.Columns.Get(2).Label = "알러지명"
        Me.sprAllergy_Sheet1.Columns.Get(2).Tag = "알러지명"
        Me.sprAllergy_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(2).Width = 121.0!
        Me.sprAllergy_Sheet1.Columns.Get(3).Label = "반응"
        Me.sprAllergy_Sheet1.Columns.Get(3).Tag = "반응"
        Me.sprAllergy_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(3).Width = 103.0!
        Me.sprAllergy_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(4).Label = "약품코드"
        Me.sprAllergy_Sheet1.Columns.Get(4).Tag = "약품코드"
        Me.sprAllergy_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(4).Width = 78.0!
        Me.sprAllergy_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAllergy_Sheet1.Columns.Get(5).Label = "약품명"
        Me.sprAllergy_Sheet1.Columns.Get(5).Tag = "약품명"
        Me.sprAllergy_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(5).Width = 136.0!
        Me.sprAllergy_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAllergy_Sheet1.Columns.Get(6).Label = "의약품 부작용 증상"
        Me.sprAllergy_Sheet1.Columns.Get(6).Tag = "의약품 부작용 증상"
        Me.sprAllergy_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllergy_Sheet1.Columns.Get(6).Width = 130.0!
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
        'STI_RB03
        '
        Me.STI_RB03.AttachedControl = Me.SuperTabControlPanel13
        Me.STI_RB03.GlobalItem = False
        Me.STI_RB03.Name = "STI_RB03"
        Me.STI_RB03.Text = "알러지및부작용"
        '
        'SuperTabControlPanel12
        '
        Me.SuperTabControlPanel12.Controls.Add(Me.sprOperation)
        Me.SuperTabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel12.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel12.Name = "SuperTabControlPanel12"
        Me.SuperTabControlPanel12.Size = New System.Drawing.Size(566, 104)
        Me.SuperTabControlPanel12.TabIndex = 0
        Me.SuperTabControlPanel12.TabItem = Me.STI_RB02
        '
        'sprOperation
        '
        Me.sprOperation.AccessibleDescription = "sprOperation, Sheet1, Row 0, Column 0, "
        Me.sprOperation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOperation.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprOperation.Location = New System.Drawing.Point(0, 0)
        Me.sprOperation.Name = "sprOperation"
        Me.sprOperation.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOperation_Sheet1})
        Me.sprOperation.Size = New System.Drawing.Size(566, 104)
        Me.sprOperation.TabIndex = 0
        '
        'sprOperation_Sheet1
        '
        Me.sprOperation_Sheet1.Reset()
        Me.sprOperation_Sheet1.SheetName = "Sheet1"
        Me.sprOperation_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'sprOperation_Sheet1
        '
        Me.sprOperation_Sheet1.ColumnCount = 5
        Me.sprOperation_Sheet1.RowCount = 10
        Me.sprOperation_Sheet1.RowHeader.ColumnCount = 0
        Me.sprOperation_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOperation_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOperation_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "수술일자"
        Me.sprOperation_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수술코드"
        Me.sprOperation_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수술명"
        Me.sprOperation_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수술후진단명"
        Me.sprOperation_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "마취종류"
        Me.sprOperation_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        '
        '
        '
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.TimeDefault = New System.DateTime(2025, 5, 8, 16, 29, 29, 0)
        Me.sprOperation_Sheet1.Columns.Get(0).CellType = DateTimeCellType2
        Me.sprOperation_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOperation_Sheet1.Columns.Get(0).Label = "수술일자"
        Me.sprOperation_Sheet1.Columns.Get(0).Tag = "수술일자"
        Me.sprOperation_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOperation_Sheet1.Columns.Get(0).Width = 78.0!
        Me.sprOperation_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOperation_Sheet1.Columns.Get(1).Label = "수술코드"
        Me.sprOperation_Sheet1.Columns.Get(1).Tag = "수술코드"
        Me.sprOperation_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOperation_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprOperation_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOperation_Sheet1.Columns.Get(2).Label = "수술명"
        Me.sprOperation_Sheet1.Columns.Get(2).Tag = "수술명"
        Me.sprOperation_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOperation_Sheet1.Columns.Get(2).Width = 175.0!
        Me.sprOperation_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOperation_Sheet1.Columns.Get(3).Label = "수술후진단명"
        Me.sprOperation_Sheet1.Columns.Get(3).Tag = "수술후진단명"
        Me.sprOperation_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOperation_Sheet1.Columns.Get(3).Width = 160.0!
        Me.sprOperation_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOperation_Sheet1.Columns.Get(4).Label = "마취종류"
        Me.sprOperation_Sheet1.Columns.Get(4).Tag = "마취종류"
        Me.sprOperation_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOperation_Sheet1.Columns.Get(4).Width = 84.0!
        Me.sprOperation_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.DefaultStyle.Locked = False
        Me.sprOperation_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprOperation_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprOperation_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprOperation_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprOperation_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOperation_Sheet1.SheetCornerStyle.Locked = False
        Me.sprOperation_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOperation_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'STI_RB02
        '
        Me.STI_RB02.AttachedControl = Me.SuperTabControlPanel12
        Me.STI_RB02.GlobalItem = False
        Me.STI_RB02.Name = "STI_RB02"
        Me.STI_RB02.Text = "수술내역"
        '
        'pnlR2Top
        '
        Me.pnlR2Top.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlR2Top.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.pnlR2Top.Controls.Add(Me.tabForm)
        Me.pnlR2Top.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlR2Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlR2Top.Location = New System.Drawing.Point(0, 0)
        Me.pnlR2Top.Name = "pnlR2Top"
        Me.pnlR2Top.Size = New System.Drawing.Size(566, 145)
        Me.pnlR2Top.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlR2Top.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlR2Top.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlR2Top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlR2Top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlR2Top.Style.GradientAngle = 90
        Me.pnlR2Top.TabIndex = 32
        '
        'tabForm
        '
        '
        '
        '
        Me.tabForm.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabForm.ControlBox.MenuBox.Name = ""
        Me.tabForm.ControlBox.Name = ""
        Me.tabForm.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabForm.ControlBox.MenuBox, Me.tabForm.ControlBox.CloseBox})
        Me.tabForm.Controls.Add(Me.SuperTabControlPanel6)
        Me.tabForm.Controls.Add(Me.SuperTabControlPanel11)
        Me.tabForm.Controls.Add(Me.SuperTabControlPanel10)
        Me.tabForm.Controls.Add(Me.SuperTabControlPanel9)
        Me.tabForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabForm.Location = New System.Drawing.Point(0, 0)
        Me.tabForm.Name = "tabForm"
        Me.tabForm.ReorderTabsEnabled = True
        Me.tabForm.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabForm.SelectedTabIndex = 0
        Me.tabForm.Size = New System.Drawing.Size(566, 145)
        Me.tabForm.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabForm.TabIndex = 0
        Me.tabForm.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.STI_RA01, Me.STI_RA02, Me.STI_RA03, Me.STI_RA04})
        Me.tabForm.Text = "SuperTabControl2"
        '
        'SuperTabControlPanel6
        '
        Me.SuperTabControlPanel6.Controls.Add(Me.sprSk)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(566, 117)
        Me.SuperTabControlPanel6.TabIndex = 1
        Me.SuperTabControlPanel6.TabItem = Me.STI_RA01
        '
        'sprSk
        '
        Me.sprSk.AccessibleDescription = "sprSk, Sheet1, Row 0, Column 0, "
        Me.sprSk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprSk.Location = New System.Drawing.Point(0, 0)
        Me.sprSk.Name = "sprSk"
        Me.sprSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSk_Sheet1})
        Me.sprSk.Size = New System.Drawing.Size(566, 117)
        Me.sprSk.TabIndex = 1
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.ColumnCount = 4
        Me.sprSk_Sheet1.RowCount = 0
        Me.sprSk_Sheet1.ActiveColumnIndex = -1
        Me.sprSk_Sheet1.ActiveRowIndex = -1
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "진단일자"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "상병코드"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "한글상병명"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "영문상병명"
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
    End Sub
End Class
