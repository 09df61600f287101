Imports System.IO
Imports System.Xml.Serialization
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports IHEMSG = ezHIE.HIE.IHE.MSG
Imports pelnodexModCommon.modCommon

''' <summary>
''' Exchange client calls of the main screen: cancel a document, a patient's MPI id, show HTML, a document's
''' images and viewer token, section summaries and attachments.
''' </summary>
Module modHIEClient

    '=======================================================================================================================================================================
    Public Function cancelDocument(documentUniqueID As String) As Boolean
        '=======================================================================================================================================================================
        '문서 취소 (보낸 기관만)....
        Try
            ' DeprecateDocument gets the trimmed unique ID and this clinic's organization OID from
            ' the settings. A False answer shows one message and an exception shows another with
            ' the exception text; both paths end at the final Return False.
            If documentExchangeService().DeprecateDocument(Trim(documentUniqueID), bhR.organizationID) Then Return True
            Msg("취소할 수 없는 문서입니다.!!", vbOKOnly, 1, "진료정보교류사업")
        Catch ex As Exception
            Msg("문서 취소에 실패하였습니다.!!" & vbCrLf & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
        End Try
        Return False
    End Function

    '=======================================================================================================================================================================
    Public Function getMPIId(Chart As String, ByRef mpiID As String) As Boolean
        '=======================================================================================================================================================================
        '환자의 MPI ID (동의가 없으면 False)....
        Try
            ' The Jumin value comes from the chart. Without one the function returns False at
            ' once, shows no message and leaves mpiID as the caller passed it.
            Dim Jumin As String = wjJuminSeek(Chart, "")
            If Trim(Jumin) = "" Then Return False
            ' mpiID is assigned before the check, so the caller sees whatever the service returned
            ' even when the result is False; a Nothing answer trims to empty and gives False.
            mpiID = patientInfoService().GetMPIId(Jumin)
            Return Trim(mpiID) <> ""
        Catch ex As Exception
            Msg("환자 MPI ID 를 확인할 수 없습니다.!!" & vbCrLf & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
            Return False
        End Try
    End Function

    '=======================================================================================================================================================================
    Public Function documentFormShow(htmlStr As String, Optional docTypeName As String = "", Optional isPost As Boolean = False, Optional postData As String = "", Optional header As String = "") As Boolean
        '=======================================================================================================================================================================
        Dim frm As New frmHIEHtmlDocument
        ' Each call makes a new form. If firstSetting refuses the content, the form is never shown
        ' and the caller gets False.
        If Not frm.firstSetting(htmlStr, docTypeName, isPost, postData, header) Then Return False
        ' Show is modeless, so control returns to the caller while the document stays open.
        frm.Show()
        Return True
    End Function

    '=======================================================================================================================================================================
    Public Function getPACSInfo(xmlStr As String, ByRef respPACS() As GetPACSInfoResponseObject) As Boolean
        '=======================================================================================================================================================================
        '문서의 영상 항목 (검사번호로 등록된 KOS)....
        Dim cda As CDAObject
        ' The ByRef array is reset to empty first, so every return, including the parse failure
        ' below, leaves the caller a non-Nothing array.
        respPACS = New GetPACSInfoResponseObject() {}
        Try
            ' An XML string that does not deserialize into a CDAObject gives False silently,
            ' without a message.
            cda = CType(New XmlSerializer(GetType(CDAObject)).Deserialize(New StringReader(xmlStr)), CDAObject)
        Catch ex As Exception
            Return False
        End Try
        ' The custodian OID is the organization under which each accession number is looked up;
        ' without a custodian it is empty.
        Dim orgOID As String = If(cda.Custodian Is Nothing, "", cda.Custodian.OID)
        ' One service object serves every lookup in the loop. The loop is outside the Try, so an
        ' exception from GetKosUid reaches the caller.
        Dim svc As IHEMSG.DocumentExchangeService = documentExchangeService()
        Dim found As New List(Of GetPACSInfoResponseObject)
        ' A document with no laboratory tests loops over an empty array and returns True with no
        ' entries.
        For Each lab As LaboratoryTestObject In If(cda.LaboratoryTests, New LaboratoryTestObject() {})
            If lab Is Nothing OrElse Trim(lab.AccessionNumber & "") = "" Then Continue For
            Dim kosUid As String = svc.GetKosUid(orgOID, lab.AccessionNumber)
            ' In Visual Basic string comparison Nothing equals "", so both a Nothing and an empty
            ' KOS UID skip the test.
            If kosUid = "" Then Continue For
            ' pacsIndex is counted before Add, so it starts at 1 and counts only tests that found
            ' images. With tests A (no accession), B (found), C (no KOS) and D (found), B gets 1
            ' and D gets 2. The & "" turns Nothing fields into empty strings.
            found.Add(New GetPACSInfoResponseObject With {.kosUid = kosUid, .date = lab.Date & "", .labType = lab.LabTypeString, .testName = lab.TestName & "", .resultValue = lab.ResultValue & "",
                      .webPacsBaseURL = lab.WebPacsBaseURL & "", .accessionNumber = lab.AccessionNumber, .oragnizationOid = orgOID, .pacsIndex = CStr(found.Count + 1)})
        Next
        respPACS = found.ToArray()
        Return True
    End Function

    '=======================================================================================================================================================================
    Public Function getPACSViewerToken(organizationOID As String, kosUid As String, ByRef viewerToken As GetPACSViewerTokenResponseObject) As Boolean
        '=======================================================================================================================================================================
        Try
            ' Both IDs are trimmed. Any exception is swallowed with no message, and viewerToken
            ' then keeps its prior value.
            viewerToken = documentExchangeService().GetPACSViewerToken(Trim(organizationOID), Trim(kosUid))
            Return viewerToken IsNot Nothing
        Catch ex As Exception
            Return False
        End Try
    End Function

    '=======================================================================================================================================================================
    Public Function getSummaryMedicalHistory(documentUniqueID As String, repositoryID As String, sectionCode As String, ByRef mergeResult As CdaMergerService.CdaMergeResponseModel) As Boolean
        '=======================================================================================================================================================================
        '문서 환자의 섹션 요약 (LOINC 섹션코드)....
        Try
            ' The service object is built on each call from the settings, and its two operation
            ' addresses are urlEmergencyHIESupportService plus /AddReasonEmergencyQuery or
            ' /GetSummaryMedicalHistory.
            Dim svc As New IHEMSG.EmergencyHIESupportService(bhR.senderCertificatePath, bhR.certPassword, bhR.urlPIXManagerService, bhR.urlRegistryStoredQueryService,
                                                         bhR.urlEmergencyHIESupportService & "/AddReasonEmergencyQuery", bhR.urlEmergencyHIESupportService & "/GetSummaryMedicalHistory")
            ' sectionCode is passed untrimmed, unlike the two IDs; failures give False with no
            ' message.
            mergeResult = svc.GetSummaryMedicalHistory(Trim(documentUniqueID), Trim(repositoryID), sectionCode)
            Return mergeResult IsNot Nothing
        Catch ex As Exception
            Return False
        End Try
    End Function

    '=======================================================================================================================================================================
    Public Function getAttachment(uniqueID As String, repositoryUniqueID As String, saveAsPath As String) As Boolean
        '=======================================================================================================================================================================
        '첨부파일을 saveAsPath 로 저장....
        Try
            Dim bytes() As Byte = documentExchangeService().RetrieveAttachment(Trim(uniqueID), Trim(repositoryUniqueID))
            ' Only a Nothing answer counts as not found; an empty array is not Nothing and would
            ' write a zero-length file.
            If bytes Is Nothing Then
                Msg("첨부파일을 찾을 수 없습니다.!!", vbOKOnly, 1, "진료정보교류사업")
                Return False
            End If
            ' WriteAllBytes creates or overwrites saveAsPath; a missing folder throws and lands in
            ' the Catch message.
            File.WriteAllBytes(saveAsPath, bytes)
            Return True
        Catch ex As Exception
            Msg("첨부파일 저장에 실패하였습니다.!!" & vbCrLf & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
            Return False
        End Try
    End Function

End Module
