' Declares the designer-managed half of a Windows form: the constructor builds its controls,
' Dispose releases the component container before the base form, and public fields expose values
' that other code can read or set on the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmHIEForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and only when the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running this in Finally means the base form is disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '문자전송 패널

    Friend WithEvents cmbPolicyType As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblch As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblinfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbRoleType As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents sprForm_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGuardianBirth As MaskedTextBox

    Public public_main As Object
    Public sendTrue As Boolean
    Public mpiID As String
    Public consentStatus As String
    Public consentAbolition As Boolean
    Public documentCode As String
    Dim sheetIndex As Integer

End Class
