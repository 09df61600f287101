' Supports a form that queries a health-information exchange for a patient's documents, shows a
' chosen document as HTML, and lists and saves its attachments. patientHistoryList fills
' sprPatList with one row per document found. A double-click on a row reads the institution,
' repository and document IDs back by column name and passes them to documentLoading, which
' fetches the XML and renders it in WebBrowser1. Attachments then go to sprAttachFile, whose
' button column saves a file through attachFileDownload. The calls share the settings in bhR
' (certificate path, password, service URLs) and rely on the grid column names and positions
' staying in step between writers and readers.
Imports cspCalculateStructure
Imports GrapeCity.Spreadsheet
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.CalcEngine
Imports System.Runtime.InteropServices
Imports FarPoint.Win
Imports MySql.Data.MySqlClient
Imports System.Xml
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports ezHIE.HIE.IHE.MSG

Partial Public Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    '(교환)환자 문서리스트

    '(교환)첨부문서 다운로드 저장경로

    '(교환)첨부문서 파일리스트

    '(교환)의뢰서/회송서 보여주는 곳

#Region "스프레드 - 자료정리"
    ''' <summary>
    ''' Builds a notificationRespRecord from one row of sheet 0 of sprList(Index), looking up every
    ''' column by its name, so renaming a grid column breaks this mapping. The record is cleared
    ''' before filling, so any field not set here keeps its cleared value.
    ''' </summary>
    Private Function spreadToType(ByVal Index As Integer, ByVal Row As Integer) _
     As modHIEStructure.notificationRespRecord

        spreadToType = Nothing
        spreadToType = New modHIEStructure.notificationRespRecord
        Call modHIEStructure.nrRecordClear(spreadToType)
        With sprList(Index).Sheets(0)
            spreadToType.ID = Trim(.Cells(Row, .Columns("ID").Index).Value)
            spreadToType.ReferralDocumentUniqueId = Trim(.Cells(Row, .Columns("의뢰서ID01").Index).Value)
            spreadToType.ptName = Trim(.Cells(Row, .Columns("수진자명").Index).Value)
            spreadToType.pID = Trim(.Cells(Row, .Columns("mpiID").Index).Value)
            spreadToType.Title = Trim(.Cells(Row, .Columns("문서유형").Index).Value)
            spreadToType.repositoryUniqueID = Trim(.Cells(Row, .Columns("저장소OID").Index).Value)
            spreadToType.downloadYN = Trim(.Cells(Row, .Columns("문서조회여부").Index).Value)
            spreadToType.deprecatedYN = Trim(.Cells(Row, .Columns("문서취소여부").Index).Value)
            spreadToType.hiraResultCode = Trim(.Cells(Row, .Columns("심평원전송").Index).Value)
            spreadToType.regDate = Trim(.Cells(Row, .Columns("등록일시").Index).Value)
            spreadToType.uniqueID = Trim(.Cells(Row, .Columns("문서ID").Index).Value)
            spreadToType.reqInstitute = Trim(.Cells(Row, .Columns("OID01").Index).Value)
            spreadToType.reqInstituteNm = Trim(.Cells(Row, .Columns("요양기관명칭01").Index).Value)
            spreadToType.reqDrNm = Trim(.Cells(Row, .Columns("의료진명01").Index).Value)
            spreadToType.reqDr = Trim(.Cells(Row, .Columns("의료진ID01").Index).Value)
            ' Department cells hold a code followed by a name. The code is the first four
            ' characters, and the name below starts at the sixth, so the fifth is treated as a
            ' separator: a cell "ABCD Name" gives "ABCD" and "Name". These two department values
            ' are not trimmed.
            spreadToType.reqInstituteDept = Strings.Left(.Cells(Row, .Columns("진료과01").Index).Value, 4)
            spreadToType.intendedRecipientOID = Trim(.Cells(Row, .Columns("OID02").Index).Value)
            spreadToType.intendedRecipientONM = Trim(.Cells(Row, .Columns("요양기관명칭02").Index).Value)
            spreadToType.intendedRecipientNM = Trim(.Cells(Row, .Columns("의료진명02").Index).Value)
            spreadToType.intendedRecipientID = Trim(.Cells(Row, .Columns("의료진ID02").Index).Value)
            spreadToType.intendedRecipientDeptID = Strings.Left(.Cells(Row, .Columns("진료과02").Index).Value, 4)
            spreadToType.intendedRecipientDeptNm = Mid(.Cells(Row, .Columns("진료과02").Index).Value, 6)
            spreadToType.attachFileStrings = Trim(.Cells(Row, .Columns("첨부파일").Index).Value)
            ' Attachment records are parsed only when the cell has text, so attR stays as it was
            ' cleared when the row has no attachments.
            If Trim(spreadToType.attachFileStrings) <> "" Then Call attachStringToType(spreadToType.attR, spreadToType.attachFileStrings)
            spreadToType.docType = Trim(.Cells(Row, .Columns("문서종류").Index).Value)
            spreadToType.taskValue = Trim(.Cells(Row, .Columns("taskValue").Index).Value)
            spreadToType.taskStatus = Trim(.Cells(Row, .Columns("taskStatus").Index).Value)
        End With

    End Function
    ''' <summary>
    ''' Parses attachment text into attachmentRecord entries: one line per attachment
    ''' (CRLF-separated), ten tab-separated fields per line in the fixed order below. The array is
    ''' passed ByRef, so the caller's record receives the resized array.
    ''' </summary>
    Private Sub attachStringToType(ByRef attr() As modHIEStructure.attachmentRecord, ByVal attachFileStrings As String)   ' 2016-10-26 : 첨부파일명 적용...
        Dim nLoop As Integer

        ' Cuts the array down to a single element (creating one if it was Nothing). As a result it
        ' always comes back with at least one element even when no line is valid, and entries from
        ' an earlier parse past index 0 are dropped.
        ReDim Preserve attr(0)
        nLoop = UBound(attr)

        Dim sR() As String
        Dim rV() As String

        sR = Split(attachFileStrings, vbCrLf)
        If UBound(sR) >= 0 Then
            nLoop = 0
            For i As Integer = 0 To UBound(sR)
                rV = Split(sR(i), vbTab)
                ' A line with fewer than ten fields is skipped without taking a slot. Fields past
                ' the tenth are ignored. For "a<TAB>...<TAB>j" followed by a line "x", only
                ' attr(0) is filled.
                If UBound(rV) >= 9 Then
                    ReDim Preserve attr(nLoop)
                    With attr(nLoop)
                        .attachmentID = rV(0)
                        .notificationID = rV(1)
                        .Title = rV(2)
                        .entryUID = rV(3)
                        .uniqueID = rV(4)
                        .repositoryUniqueID = rV(5)
                        .Size = rV(6)
                        .notificationUniqueID = rV(7)
                        .regDate = rV(8)
                        .type = rV(9)
                    End With
                    ' nLoop counts accepted lines, so valid entries stay packed with no gaps even
                    ' when bad lines sit between them.
                    nLoop += 1
                End If
            Next
        End If

    End Sub
#End Region

#Region "첨부파일 처리"
    ''' <summary>
    ''' Writes one grid row per record, using the row index equal to the array index. That holds
    ''' only when the sheet starts with no rows, so it must be emptied beforehand. Columns 0 to 4
    ''' are the same positions that sprAttachFile_ButtonClicked reads back.
    ''' </summary>
    Private Sub attachFileLoading(ByVal attR() As modHIEStructure.attachmentRecord)
        With sprAttachFile.Sheets(0)
            For i As Integer = 0 To UBound(attR)
                .RowCount += 1
                .Cells(i, 0).Value = attR(i).Title
                .Cells(i, 1).Value = attR(i).Size
                .Cells(i, 2).Value = attR(i).type
                .Cells(i, 3).Value = attR(i).uniqueID
                .Cells(i, 4).Value = attR(i).repositoryUniqueID
            Next
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds an attachment record from the clicked row by column position, mirroring
    ''' attachFileLoading. A download starts only when title, unique ID and repository ID are all
    ''' non-blank. The checks run in that order, so a blank title skips reading the other cells.
    ''' </summary>
    Private Sub sprAttachFile_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprAttachFile.ButtonClicked
        Dim attR As modHIEStructure.attachmentRecord
        attR = Nothing
        attR = New modHIEStructure.attachmentRecord
        Call modHIEStructure.attRecordClear(attR)

        With sprAttachFile.Sheets(0)
            attR.Title = Trim(.Cells(e.Row, 0).Value)
            If Trim(attR.Title) <> "" Then
                attR.Size = Trim(.Cells(e.Row, 1).Value)
                attR.type = Trim(.Cells(e.Row, 2).Value)
                attR.uniqueID = Trim(.Cells(e.Row, 3).Value)
                If Trim(attR.uniqueID) <> "" Then
                    attR.repositoryUniqueID = Trim(.Cells(e.Row, 4).Value)
                    If Trim(attR.repositoryUniqueID) <> "" Then
                        Call attachFileDownload(attR)
                    End If
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' The save dialog is preset with the attachment title as file name and its type as the filter
    ''' label (matching any file). Its return value is not checked: the chosen name itself decides
    ''' whether to continue.
    ''' </summary>
    Private Sub attachFileDownload(ByVal attR As modHIEStructure.attachmentRecord)
        With Me.STD_attach
            .FileName = attR.Title
            .Title = "첨부파일 저장"
            .Filter = attR.type & "|*.*"
            .ShowDialog()
        End With
        Dim attachFileName As String = STD_attach.FileName
        ' A blank name, or one equal to the preset title ignoring case, counts as no location
        ' chosen. The service is only contacted for a different path.
        If Trim(attachFileName) = "" Or UCase(attachFileName) = UCase(attR.Title) Then Exit Sub

        ' Fetches the attachment by its document and repository IDs and stores it at the path the
        ' user chose.
        Call modHIEClient.getAttachment(attR.uniqueID, attR.repositoryUniqueID, attachFileName)

    End Sub
#End Region

#Region "의뢰서와 회송서 보기"
    ''' <summary>
    ''' Retrieves one document by institution OID, document ID and repository ID, returns its raw
    ''' XML through xmlStr, and shows it as HTML in WebBrowser1. It returns True only when the whole
    ''' sequence succeeds. Any exception is shown in a message box and returns False, and the caller
    ''' then ignores xmlStr.
    ''' </summary>
    Private Function documentLoading(ByVal requestInstitutionOid As String, ByVal documentUniqueID As String, ByVal repositoryUniqueID As String, Optional ByVal docType As String = "", Optional ByRef htmlFile As String = "", Optional ByRef xmlStr As String = "") As Boolean

        ' These endpoints are looked up by service name through GetServiceEndpoint, while
        ' patientHistoryList builds the same kind of client from URLs held in bhR.
        Dim registryStoredQueryService As String = GetServiceEndpoint("RegistryStoredQueryService")
        Dim provideAndRegisterDocumentSetService As String = GetServiceEndpoint("ProvideAndRegisterDocumentSetService")
        Dim retrieveDocumentSetService As String = GetServiceEndpoint("RetrieveDocumentSetService")
        Dim updateDocumentSetService As String = GetServiceEndpoint("UpdateDocumentSetService")
        Dim addNotificationInfoService As String = GetServiceEndpoint("AddNotificationInfoService")
        Dim addReferralStatusService As String = GetServiceEndpoint("ReferralStatusService") + "/AddReferralStatus"

        ' The client signs requests with the sender certificate and password from bhR and needs
        ' all six endpoints even though only GetDocument is used here.
        Dim req As New ezHIE.HIE.IHE.MSG.DocumentExchangeService(bhR.senderCertificatePath, bhR.certPassword, registryStoredQueryService, provideAndRegisterDocumentSetService, retrieveDocumentSetService, updateDocumentSetService, addNotificationInfoService, addReferralStatusService)

        Dim reqGetDocument As New ezHIE.GLOBAL.Model.COM.CPX.GetDocumentRequestObject()
        Dim retrieveRequestObject As New ezHIE.GLOBAL.Model.COM.CPX.RetrieveRequestObject()

        Try

            Select Case Trim(docType)
                Case "57016-8"
            End Select

            retrieveRequestObject.DocumentUniqueId = documentUniqueID
            retrieveRequestObject.RepositoryUniqueId = repositoryUniqueID

            reqGetDocument.RequestInstitutionOid = requestInstitutionOid
            reqGetDocument.RetrieveRequestObject = retrieveRequestObject
            reqGetDocument.ReqInfo = setClientInfo()

            req.ReqModelGetDocument = reqGetDocument
            ' The call fills req.RespModelGetDocument. A missing response object or document shows
            ' up as an exception and goes to the Catch path.
            req.GetDocument()

            Dim resModel As ezHIE.GLOBAL.Model.COM.CPX.GetDocumentResponseObject = req.RespModelGetDocument
            xmlStr = resModel.RetrieveResponseObject.Document

            ' Transforms the CDA XML with the stylesheet under the application's Resources folder,
            ' so that file must be present at APPPATH.
            Dim htmlStr As String = transformXmlToHtmlWithXsl(resModel.RetrieveResponseObject.Document, APPPATH & "\Resources\StyleSheet\CDA_StyleSheet_Total_ver21.xsl")
            ' Brings the browser control to the front of its container, then resets it to a blank
            ' page before writing the generated HTML. The same HTML is also assigned to
            ' DocumentText.
            WebBrowser1.BringToFront()
            WebBrowser1.Navigate("about:blank")
            WebBrowser1.Document.Write(String.Empty)
            WebBrowser1.Document.Write(htmlStr)
            WebBrowser1.DocumentText = htmlStr

            documentLoading = True
        Catch ex As Exception
            retrieveRequestObject = Nothing
            reqGetDocument = Nothing
            req = Nothing
            documentLoading = False
            MessageBox.Show("에러: " & ex.ToString)
        End Try

    End Function
#End Region

#Region "환자 진료내역 보기"
    ''' <summary>
    ''' Requests a merged medical history for one patient and period from the document summary
    ''' service and returns it as HTML through htmlStr. It returns False when the service returns no
    ''' document, and in that case shows an information message.
    ''' </summary>
    Public Function getMedicalHistory _
    ( _
    ByVal mpiID As String, _
    ByVal beginDate As String, _
    ByVal endDate As String, _
    ByVal typeCodes() As String, _
    Optional ByRef htmlStr As String = "", _
    Optional ByRef xmlStr As String = "" _
    ) As Boolean

        Try
            Dim serverPath As String = bhR.urlDocumentSummaryService + "/GetMedicalHistory?"

            Dim req As New DocumentSummaryService
            Dim getRequestObject As New GetMedicalHistoryRequestObject
            Dim requestModel As New CdaMergerService.MedicalHistoryRequestModel

            ' Whatever the caller passes in typeCodes is replaced: the array is resized to four
            ' slots, and all four are set to these fixed codes, so every request asks for the same
            ' document types.
            ReDim Preserve typeCodes(3)
            typeCodes(0) = "10160-0"
            typeCodes(1) = "47519-4"
            typeCodes(2) = "48765-2"
            typeCodes(3) = "56838-6"

            With requestModel
                .MPIId = mpiID
                .InstitutionOid = bhR.organizationID
                .BeginDate = beginDate
                .EndDate = endDate
                .TypeCodes = typeCodes
                .ReturnType = "0"
            End With

            getRequestObject.MedicalHistoryRequestModel = requestModel
            getRequestObject.ReqInfo = setClientInfo()

            req.ReqModelGetMedicalHistory = getRequestObject
            ' This service is called with its own URL from bhR plus the certificate and password,
            ' not through DocumentExchangeService.
            req.GetMedicalHistory(serverPath, bhR.senderCertificatePath, bhR.certPassword)

            Dim resObj As CdaMergerService.MedicalHistoryResponseModel = req.RespModelGetMedicalHistory.MedicalHistoryResponseModel

            ' A missing response model, a missing document, and a blank document all lead to the
            ' same False result and jump to the shared message below.
            If resObj Is Nothing Then
                getMedicalHistory = False
                GoTo doReturn
            End If

            If resObj.Document Is Nothing Then
                getMedicalHistory = False
                GoTo doReturn
            Else
                If Trim(resObj.Document) = "" Then
                    getMedicalHistory = False
                    GoTo doReturn
                End If
            End If
            ' Uses a different stylesheet from documentLoading, through xmlToHtml rather than
            ' transformXmlToHtmlWithXsl.
            htmlStr = xmlToHtml(resObj.Document, APPPATH & "\Resources\StyleSheet\MedicalHistory_StyleSheet_ver6.xsl")
            getMedicalHistory = True

doReturn:
            ' Reached only through the normal path, so the "no history in this period" notice
            ' never appears on an exception, which shows the error text instead.
            If Not getMedicalHistory Then
                MsgBox("해당기간에 주요진료내역이 없습니다.!!", MsgBoxStyle.Information, "하늘정보 (주)")
            End If

        Catch ex As Exception
            getMedicalHistory = False
            MessageBox.Show("에러: " & ex.ToString)
        End Try

    End Function
#End Region

#Region "환자 문서리스트 - 대기건"
    ''' <summary>
    ''' Queries document metadata for one patient within a creation-date range and appends one row
    ''' per document to sprPatList. It returns True only when at least one entry comes back.
    ''' </summary>
    Private Function patientHistoryList _
    ( _
    ByVal pmpiID As String, _
    ByVal Symd As String, _
    ByVal Eymd As String _
    ) As Boolean

        Try
            Dim req As New ezHIE.HIE.IHE.MSG.DocumentExchangeService(bhR.senderCertificatePath, bhR.certPassword, bhR.urlRegistryStoredQueryService, bhR.urlProvideAndRegisterDocumentSetService, bhR.urlRetrieveDocumentSetService, bhR.urlUpdateDocumentSetService, bhR.urlAddNotificationInfo, bhR.urlReferralStatusService + "/AddReferralStatus")

            Dim reqGetDocumentMetaInfo As New GetDocumentMetaInfoRequestObject()
            reqGetDocumentMetaInfo.MPIId = pmpiID
            ' Only documents matching these fixed format codes and class codes are requested.
            ' Adding a document kind means extending these lists.
            reqGetDocumentMetaInfo.FormatCode = {
                "urn:ihe:pcc:xds-ms:2007^^1.3.6.1.4.1.19376.1.2.3",
                "urn:ihe:rad:CDA:ImagingReportStructuredHeadings:2013^^1.3.6.1.4.1.19376.1.2.3",
                "urn:ihe:iti:bppc:2007^^1.3.6.1.4.1.19376.1.2.3"
                }

            reqGetDocumentMetaInfo.ClassCode = {
                        "57133-1^^2.16.840.1.113883.6.1",
                        "11488-4^^2.16.840.1.113883.6.1",
                        "18761-7^^2.16.840.1.113883.6.1",
                        "34133-9^^2.16.840.1.113883.6.1",
                        "18748-4^^2.16.840.1.113883.6.1",
                        "51846-4^^2.16.840.1.113883.6.1",
                        "57016-8^^2.16.840.1.113883.6.1",
                        "78341-5^^2.16.840.1.113883.6.1",
                        "51846-4^^2.16.840.1.113883.6.1"
            }

            ' Dashes are stripped from the range, so "YYYY-MM-DD" is sent as "YYYYMMDD".
            reqGetDocumentMetaInfo.CreationTimeFrom = Replace(Symd, "-", "")
            reqGetDocumentMetaInfo.CreationTimeTo = Replace(Eymd, "-", "")

            ' Sends an empty document ID array rather than Nothing.
            ReDim reqGetDocumentMetaInfo.DocumentUniqueId(-1)
            reqGetDocumentMetaInfo.ReqInfo = setClientInfo()
            req.ReqModelGetDocumentMetaInfo = reqGetDocumentMetaInfo
            req.GetDocumentMetaInfo()

            Dim resModel As GetDocumentMetaInfoResponseObject = req.RespModelGetDocumentMetaInfo

            Dim hospName As String
            Dim authorDoctor As String
            Dim hOid As String = ""

            If resModel.DocumentEntryList IsNot Nothing AndAlso resModel.DocumentEntryList.Length > 0 Then
                ' Each pass adds a row but writes to row i, so rows line up with entries only when
                ' the sheet starts empty.
                For i As Integer = 0 To (resModel.DocumentEntryList.Length - 1)
                    With sprPatList.Sheets(0)
                        .RowCount += 1
                        ' hOid is shared across all entries and is written to the institution OID
                        ' column after the hospitalNameMaking call for each entry.
                        ' sprPatList_CellDoubleClick later reads it from that column.
                        hospName = hospitalNameMaking(resModel.DocumentEntryList(i).AuthorInstitution, hOid)
                        .Cells(i, .Columns("작성의료기관").Index).Value = hospName
                        authorDoctor = authorNameMaking(resModel.DocumentEntryList(i).AuthorPerson, "", "")
                        .Cells(i, .Columns("작성의사").Index).Value = authorDoctor
                        ' The numeric creation time is laid out as 14 digits with separators. For
                        ' example, 12345678901234 becomes "1234-56-78 90:12:34", and a shorter
                        ' value is padded with leading zeros.
                        .Cells(i, .Columns("문서생성일시").Index).Value = Format(Val(resModel.DocumentEntryList(i).CreationTime), "0000-00-00 00:00:00")
                        .Cells(i, .Columns("문서명").Index).Value = resModel.DocumentEntryList(i).Title
                        .Cells(i, .Columns("의료기관OID").Index).Value = hOid
                        .Cells(i, .Columns("저장소OID").Index).Value = resModel.DocumentEntryList(i).RepositoryID
                        .Cells(i, .Columns("문서UniqueID").Index).Value = resModel.DocumentEntryList(i).DocumentUniqueId
                        .Cells(i, .Columns("서식코드").Index).Value = resModel.DocumentEntryList(i).ClassCode
                        .Cells(i, .Columns("mpiID").Index).Value = resModel.DocumentEntryList(i).PatientUID
                    End With
                Next
                ' Trims the row count to the last row holding data, dropping any trailing empty
                ' rows.
                Me.sprPatList.Sheets(0).RowCount = Me.sprPatList.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                patientHistoryList = True
            Else
                patientHistoryList = False
            End If
        Catch ex As Exception
            MessageBox.Show("에러: " & ex.ToString)
            patientHistoryList = False
        End Try

    End Function
#End Region

#Region "기타 클릭 등으로 발생하는 이벤트"
    ''' <summary>
    ''' Opens the document in the double-clicked row. It exits without action when the sheet is
    ''' empty or the row lacks the institution OID, repository ID or document ID. The class code and
    ''' patient ID may be blank.
    ''' </summary>
    Private Sub sprPatList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprPatList.CellDoubleClick
        Dim documentUniqueId As String
        Dim repositoryUniqueId As String
        Dim organizationOid As String
        Dim classCode As String
        Dim xml As String = ""
        Dim requestInstitutionOid As String
        Dim PatientUID As String

        With sprPatList.Sheets(0)
            If .RowCount < 1 Then Exit Sub

            organizationOid = Trim(.Cells(e.Row, .Columns("의료기관OID").Index).Value)
            If Trim(organizationOid) = "" Then Exit Sub

            repositoryUniqueId = Trim(.Cells(e.Row, .Columns("저장소OID").Index).Value)
            If Trim(repositoryUniqueId) = "" Then Exit Sub

            documentUniqueId = Trim(.Cells(e.Row, .Columns("문서UniqueID").Index).Value)
            If Trim(documentUniqueId) = "" Then Exit Sub

            classCode = Trim(.Cells(e.Row, .Columns("서식코드").Index).Value)
            PatientUID = Trim(.Cells(e.Row, .Columns("mpiID").Index).Value)

        End With

        ' Clears the previously shown document before loading the new one.
        Call documentClear()

        requestInstitutionOid = organizationOid
        ' The class code is passed as docType, and the XML comes back through xml for the PACS
        ' list. Follow-up loading happens only when retrieval succeeded.
        If documentLoading(requestInstitutionOid, documentUniqueId, repositoryUniqueId, classCode, "", xml) Then
            ' Attachments come from the form-level onrR record rather than from the clicked row,
            ' so they reflect whatever that record holds at this point.
            If Trim(onrR.attachFileStrings) <> "" Then Call attachFileLoading(onrR.attR)
            If Trim(xml) <> "" Then PACSListLoading(xml, PatientUID, documentUniqueId)
        End If

    End Sub
#End Region
End Class
