<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHIENotice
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
        Me.pnl_Top = New DevComponents.DotNetBar.PanelEx()
        Me.cmdSeek = New DevComponents.DotNetBar.ButtonX()
        Me.txtSearchKeyword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbSearchType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.pnl_Middle = New DevComponents.DotNetBar.PanelEx()
        Me.sprNotice = New FarPoint.Win.Spread.FpSpread()
        Me.sprNotice_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnl_bottom = New DevComponents.DotNetBar.PanelEx()
        Me.rtxNotice = New System.Windows.Forms.RichTextBox()
        Me.pnl_Top.SuspendLayout()
        Me.pnl_Middle.SuspendLayout()
        CType(Me.sprNotice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprNotice_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_bottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_Top
        '
        Me.pnl_Top.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Top.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pnl_Top.Controls.Add(Me.cmdSeek)
        Me.pnl_Top.Controls.Add(Me.txtSearchKeyword)
        Me.pnl_Top.Controls.Add(Me.cmbSearchType)
        Me.pnl_Top.Controls.Add(Me.LabelX1)
        Me.pnl_Top.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_Top.Location = New System.Drawing.Point(0, 0)
        Me.pnl_Top.Name = "pnl_Top"
        Me.pnl_Top.Size = New System.Drawing.Size(799, 74)
        Me.pnl_Top.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Top.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_Top.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl_Top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_Top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_Top.Style.GradientAngle = 90
        Me.pnl_Top.TabIndex = 0
        '
        'cmdSeek
        '
        Me.cmdSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeek.BackColor = System.Drawing.SystemColors.HotTrack
        Me.cmdSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSeek.CustomColorName = "MyColors1"
        Me.cmdSeek.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSeek.Location = New System.Drawing.Point(688, 22)
        Me.cmdSeek.Name = "cmdSeek"
        Me.cmdSeek.Size = New System.Drawing.Size(81, 32)
        Me.cmdSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSeek.Symbol = ChrW(&HF002)
        Me.cmdSeek.SymbolColor = System.Drawing.Color.White
        Me.cmdSeek.TabIndex = 462
        Me.cmdSeek.TabStop = False
        Me.cmdSeek.Text = "조회"
        Me.cmdSeek.TextColor = System.Drawing.Color.White
        '
        'txtSearchKeyword
        '
        '
        '
        '
        Me.txtSearchKeyword.Border.Class = "TextBoxBorder"
        Me.txtSearchKeyword.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearchKeyword.Location = New System.Drawing.Point(216, 27)
        Me.txtSearchKeyword.Name = "txtSearchKeyword"
        Me.txtSearchKeyword.PreventEnterBeep = True
        Me.txtSearchKeyword.Size = New System.Drawing.Size(466, 21)
        Me.txtSearchKeyword.TabIndex = 3
        '
        'cmbSearchType
        '
        Me.cmbSearchType.DisplayMember = "Text"
        Me.cmbSearchType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSearchType.FormattingEnabled = True
        Me.cmbSearchType.ItemHeight = 15
        Me.cmbSearchType.Location = New System.Drawing.Point(88, 27)
        Me.cmbSearchType.Name = "cmbSearchType"
        Me.cmbSearchType.Size = New System.Drawing.Size(121, 21)
        Me.cmbSearchType.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbSearchType.TabIndex = 2
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(23, 27)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(59, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "조회유형"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pnl_Middle
        '
        Me.pnl_Middle.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_Middle.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pnl_Middle.Controls.Add(Me.sprNotice)
        Me.pnl_Middle.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_Middle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_Middle.Location = New System.Drawing.Point(0, 74)
        Me.pnl_Middle.Name = "pnl_Middle"
        Me.pnl_Middle.Size = New System.Drawing.Size(799, 242)
        Me.pnl_Middle.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_Middle.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_Middle.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl_Middle.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_Middle.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_Middle.Style.GradientAngle = 90
        Me.pnl_Middle.TabIndex = 7
        '
        'sprNotice
        '
        Me.sprNotice.AccessibleDescription = ""
        Me.sprNotice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprNotice.Location = New System.Drawing.Point(0, 0)
        Me.sprNotice.Name = "sprNotice"
        Me.sprNotice.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprNotice_Sheet1})
        Me.sprNotice.Size = New System.Drawing.Size(799, 242)
        Me.sprNotice.TabIndex = 0
        '
        'sprNotice_Sheet1
        '
        Me.sprNotice_Sheet1.Reset()
        Me.sprNotice_Sheet1.SheetName = "Sheet1"
        Me.sprNotice_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprNotice_Sheet1.ColumnCount = 6
        Me.sprNotice_Sheet1.RowCount = 0
        Me.sprNotice_Sheet1.ActiveColumnIndex = -1
        Me.sprNotice_Sheet1.ActiveRowIndex = -1
        Me.sprNotice_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "알림정보제목"
        Me.sprNotice_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "알림시작일자"
        Me.sprNotice_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "알림종료일자"
        Me.sprNotice_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "알림등록일시"
        Me.sprNotice_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "확인여부"
        Me.sprNotice_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "알림정보Key"
        Me.sprNotice_Sheet1.ColumnHeader.Rows.Get(0).Height = 19.0!
        Me.sprNotice_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNotice_Sheet1.Columns.Get(0).Label = "알림정보제목"
        Me.sprNotice_Sheet1.Columns.Get(0).Tag = "알림정보제목"
        Me.sprNotice_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(0).Width = 312.0!
        Me.sprNotice_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(1).Label = "알림시작일자"
        Me.sprNotice_Sheet1.Columns.Get(1).Tag = "알림시작일자"
        Me.sprNotice_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(1).Width = 125.0!
        Me.sprNotice_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(2).Label = "알림종료일자"
        Me.sprNotice_Sheet1.Columns.Get(2).Tag = "알림종료일자"
        Me.sprNotice_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(2).Width = 125.0!
        Me.sprNotice_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(3).Label = "알림등록일시"
        Me.sprNotice_Sheet1.Columns.Get(3).Tag = "알림등록일시"
        Me.sprNotice_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(3).Width = 125.0!
        Me.sprNotice_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(4).Label = "확인여부"
        Me.sprNotice_Sheet1.Columns.Get(4).Tag = "확인여부"
        Me.sprNotice_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprNotice_Sheet1.Columns.Get(5).Label = "알림정보Key"
        Me.sprNotice_Sheet1.Columns.Get(5).Tag = "알림정보Key"
        Me.sprNotice_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprNotice_Sheet1.Columns.Get(5).Width = 168.0!
        CType(Me.sprNotice_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.sprNotice_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnl_bottom
        '
        Me.pnl_bottom.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_bottom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pnl_bottom.Controls.Add(Me.rtxNotice)
        Me.pnl_bottom.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnl_bottom.Location = New System.Drawing.Point(0, 316)
        Me.pnl_bottom.Name = "pnl_bottom"
        Me.pnl_bottom.Size = New System.Drawing.Size(799, 228)
        Me.pnl_bottom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_bottom.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl_bottom.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl_bottom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_bottom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_bottom.Style.GradientAngle = 90
        Me.pnl_bottom.TabIndex = 11
        '
        'rtxNotice
        '
        Me.rtxNotice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtxNotice.Location = New System.Drawing.Point(0, 0)
        Me.rtxNotice.Name = "rtxNotice"
        Me.rtxNotice.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtxNotice.Size = New System.Drawing.Size(799, 228)
        Me.rtxNotice.TabIndex = 0
        Me.rtxNotice.Text = ""
        '
        'frmHIENotice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 544)
        Me.Controls.Add(Me.pnl_Middle)
        Me.Controls.Add(Me.pnl_Top)
        Me.Controls.Add(Me.pnl_bottom)
        Me.Name = "frmHIENotice"
        Me.Text = "공지사항알림"
        Me.pnl_Top.ResumeLayout(False)
        Me.pnl_Middle.ResumeLayout(False)
        CType(Me.sprNotice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprNotice_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_bottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnl_Top As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtSearchKeyword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbSearchType As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnl_Middle As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnl_bottom As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdSeek As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprNotice As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprNotice_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents rtxNotice As System.Windows.Forms.RichTextBox
End Class
