<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHIESignForm
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHIESignForm))
        Me.cmdSign = New DevComponents.DotNetBar.ButtonX()
        Me.cmdClear = New DevComponents.DotNetBar.ButtonX()
        Me.PB_sign = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.PB_sign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSign
        '
        Me.cmdSign.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSign.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.cmdSign.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSign.CustomColorName = "MyColors1"
        Me.cmdSign.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSign.Location = New System.Drawing.Point(117, 10)
        Me.cmdSign.Name = "cmdSign"
        Me.cmdSign.Size = New System.Drawing.Size(77, 32)
        Me.cmdSign.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSign.Symbol = ChrW(&HF00C)
        Me.cmdSign.SymbolColor = System.Drawing.Color.Yellow
        Me.cmdSign.TabIndex = 458
        Me.cmdSign.TabStop = False
        Me.cmdSign.Text = "적용"
        Me.cmdSign.TextColor = System.Drawing.Color.White
        '
        'cmdClear
        '
        Me.cmdClear.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdClear.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.cmdClear.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdClear.CustomColorName = "MyColors1"
        Me.cmdClear.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdClear.Location = New System.Drawing.Point(195, 10)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(77, 32)
        Me.cmdClear.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdClear.Symbol = ChrW(&HF00D)
        Me.cmdClear.SymbolColor = System.Drawing.Color.White
        Me.cmdClear.TabIndex = 459
        Me.cmdClear.TabStop = False
        Me.cmdClear.Text = "취소"
        Me.cmdClear.TextColor = System.Drawing.Color.White
        '
        'PB_sign
        '
        Me.PB_sign.BackColor = System.Drawing.Color.White
        Me.PB_sign.Location = New System.Drawing.Point(12, 50)
        Me.PB_sign.Name = "PB_sign"
        Me.PB_sign.Size = New System.Drawing.Size(260, 260)
        Me.PB_sign.TabIndex = 461
        Me.PB_sign.TabStop = False
        '
        'frmHIESignForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 322)
        Me.Controls.Add(Me.PB_sign)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSign)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHIESignForm"
        Me.Text = "서명화면"
        CType(Me.PB_sign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdSign As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdClear As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PB_sign As PictureBox
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
End Class
