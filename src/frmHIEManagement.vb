' Declares the designer side of a DotNetBar office form with a tab panel, two Spread grids and a
' web browser, and holds a notification response record and a user record.
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmHIEManagement
  Inherits DevComponents.DotNetBar.OfficeForm

#Region " Windows Form Designer generated code "
  'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing Then
        ' components can be Nothing when the form has no non-visual components, so it is checked
        ' before disposing.
        If Not (components Is Nothing) Then
          components.Dispose()
        End If
      End If
    Finally
      ' Runs in Finally so the base form is always disposed, even if disposing components throws.
      MyBase.Dispose(disposing)
    End Try
  End Sub
  'Windows Form 디자이너에 필요합니다.
  Private components As System.ComponentModel.IContainer
  Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents sprAttachFile As FarPoint.Win.Spread.FpSpread
  Friend WithEvents sprAttachFile_Sheet1 As FarPoint.Win.Spread.SheetView
  Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
  Friend WithEvents sprPACS As FarPoint.Win.Spread.FpSpread
  Friend WithEvents sprPACS_Sheet1 As FarPoint.Win.Spread.SheetView
  Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
#End Region

  Private onrR As modHIEStructure.notificationRespRecord
  Public UsrR As pelnodexVarSetup.clsVarSetup.userRecord

  ''' <summary>
  ''' The WithEvents control fields stay Nothing until InitializeComponent runs.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub
End Class
