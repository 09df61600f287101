' Designer-generated part of a DotNetBar office form that declares the public and private state
' fields shared with the rest of the partial class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Until assigned, Boolean fields start as False and String fields as Nothing.
    ''' </summary>
    Public sendTrue As Boolean
    Public documentType As String
    Public mpiID As String

    Public prevRequestID As String
    Public prevReqInstituteOID As String
    Private documentClassCode As String

    Public jinryokirokyoyak As Boolean

    Private formLoaded As Boolean

End Class
