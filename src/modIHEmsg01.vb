Imports System.IO
Imports System.Xml.Xsl
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports IHEMSG = ezHIE.HIE.IHE.MSG
Imports pelnodexModCommon.modCommon

''' <summary>
''' Exchange message wrappers: caller information and service addresses, the calls that register consents,
''' documents, referral status and SMS, the institution directory, notices and code maps, and CDA XML to HTML.
''' </summary>
Module modIHEmsg01

    '=======================================================================================================================================================================
    Public Function setClientInfo() As RequestInfoObject
        '=======================================================================================================================================================================
        '호출정보 (사용자, 기관, 단말)....
        Return New RequestInfoObject With {.UserId = USERNAME, .InstitutionOid = bhR.organizationID, .HostName = System.Net.Dns.GetHostName()}
    End Function

    '=======================================================================================================================================================================
    Public Function GetServiceEndpoint(serviceName As String) As String
        '=======================================================================================================================================================================
        Select Case Trim(serviceName)
            ' Names are matched after Trim. Each case returns the address settingLoad stored, read
            ' at call time, so a later reload is seen by the next call.
            Case "PIXManagerService" : Return bhR.urlPIXManagerService
            Case "ProvideAndRegisterConsentService" : Return bhR.urlProvideAndRegisterConsentService
            Case "ProvideAndRegisterDocumentSetService" : Return bhR.urlProvideAndRegisterDocumentSetService
            Case "RegistryStoredQueryConsentService" : Return bhR.urlRegistryStoredQueryConsentService
            Case "RegistryStoredQueryService" : Return bhR.urlRegistryStoredQueryService
            Case "RetrieveConsentService" : Return bhR.urlRetrieveConsentService
            Case "RetrieveDocumentSetService" : Return bhR.urlRetrieveDocumentSetService
            Case "UpdateDocumentSetService" : Return bhR.urlUpdateDocumentSetService
            Case "AddNotificationInfoService" : Return bhR.urlAddNotificationInfo
            Case "ReferralStatusService" : Return bhR.urlReferralStatusService
            Case "PullerService" : Return bhR.urlPullerService
            Case "SupportCommonService" : Return bhR.urlSupportCommon
            Case "DocumentSummaryService" : Return bhR.urlDocumentSummaryService
            Case "EmergencyHIESupportService" : Return bhR.urlEmergencyHIESupportService
            ' Any other name gives an empty address, including the emergency query and summary
            ' history names that settingLoad also fills.
            Case Else : Return ""
        End Select
    End Function

    '=======================================================================================================================================================================
    Friend Function documentExchangeService() As IHEMSG.DocumentExchangeService
        '=======================================================================================================================================================================
        Return New IHEMSG.DocumentExchangeService(bhR.senderCertificatePath, bhR.certPassword, GetServiceEndpoint("RegistryStoredQueryService"), GetServiceEndpoint("ProvideAndRegisterDocumentSetService"),
                                               GetServiceEndpoint("RetrieveDocumentSetService"), GetServiceEndpoint("UpdateDocumentSetService"), GetServiceEndpoint("AddNotificationInfoService"),
                                               GetServiceEndpoint("ReferralStatusService") + "/AddReferralStatus")
    End Function

    '=======================================================================================================================================================================
    Friend Function patientInfoService() As IHEMSG.PatientInfoService
        '=======================================================================================================================================================================
        Return New IHEMSG.PatientInfoService(bhR.senderCertificatePath, bhR.certPassword, bhR.urlPIXManagerService)
    End Function

    '=======================================================================================================================================================================
    Friend Function supportService() As IHEMSG.SupportService
        '=======================================================================================================================================================================
        Return New IHEMSG.SupportService(bhR.senderCertificatePath, bhR.certPassword, bhR.urlSupportCommon)
    End Function

    '=======================================================================================================================================================================
    Public Function addConsent(cdaO() As CDAObject, ByRef mpiID As String, Chart As String, Suname As String, Sex As String, BirthDay As String, Jumin As String, isWithdrawal As Boolean) As Boolean
        '=======================================================================================================================================================================
        '동의서/철회서 전송 : 환자를 PIX 에 등록(처음이면 MPI ID 발급)하고 문서를 등록한다.... 전체철회(2)이면 동의가 끝난다
        Try
            ' consented is False only for a withdrawal whose Withdrawal part exists with
            ' PolicyType 2. A consent form, a withdrawal with PolicyType 1, and a withdrawal
            ' without a Withdrawal part all give True.
            Dim consented As Boolean = Not (isWithdrawal AndAlso cdaO(0).Withdrawal IsNot Nothing AndAlso cdaO(0).Withdrawal.PolicyType = 2)
            ' The patient is registered first because the MPI id it returns goes into the document
            ' request. mpiID is assigned here, so if the upload below fails, the caller still
            ' holds the new id while the function returns False.
            mpiID = patientInfoService().AddPatient(Jumin, Suname, Sex, BirthDay, consented)
            ' Consents and withdrawals travel through the same ProvideAndRegisterDocumentSet call
            ' as ordinary documents, carrying the caller information from setClientInfo.
            documentExchangeService().ProvideAndRegisterDocumentSet(New ProvideAndRegisterRequestObject With {
                .Document = cdaO(0), .MPIId = mpiID, .ReqInfo = setClientInfo()})
            Return True
        Catch ex As Exception
            ' The message names the form by isWithdrawal, not by the document contents.
            Msg(If(isWithdrawal, "철회서", "동의서") & " 전송에 실패하였습니다.!!" & vbCrLf & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
            Return False
        End Try
    End Function

    '=======================================================================================================================================================================
    Public Function addDocument(cdaO() As CDAObject, mpiID As String, documentTypeOID As String, prevRequestID As String, attachFiles As String, ByRef kosInfo As String,
                                hiraAdd As Boolean, patConsentYN As String, staffConsentYN As String) As Boolean
        '=======================================================================================================================================================================
        '문서 전송 : CDA 와 첨부파일(탭 구분 경로) 등록 (문서종류는 CDA 의 DocumentInformation).... kosInfo 는 영상마다 "의뢰문서ID <TAB> KOS UID <TAB> 검사번호" 한 줄
        Try
            ' Split on an empty attachFiles returns a one-element array holding an empty string,
            ' not an empty array. HiraYN becomes Y or N from hiraAdd, and the two consent flags
            ' pass as given.
            Dim resp As ProvideAndRegisterResponseObject = documentExchangeService().ProvideAndRegisterDocumentSet(New ProvideAndRegisterRequestObject With {
                .Document = cdaO(0), .MPIId = mpiID, .ReferralDocumentUniqueId = Trim(prevRequestID & ""),
                .AttachmentFiles = Split(attachFiles & "", vbTab), .HiraYN = If(hiraAdd, "Y", "N"), .HiraPatConsentYN = patConsentYN, .HiraStaffConsentYN = staffConsentYN,
                .ReqInfo = setClientInfo()})
            ' There is one line per returned KOS entry, each prefixed with the new document's
            ' unique ID and joined with CRLF. A document D with images K1/A1 and K2/A2 gives D TAB
            ' K1 TAB A1, CRLF, D TAB K2 TAB A2. No entries give an empty string.
            kosInfo = String.Join(vbCrLf, resp.KosEntries.Select(Function(k) resp.DocumentUniqueId & vbTab & k.KosUid & vbTab & k.AccessionNumber))
            Return True
        Catch ex As Exception
            Msg("문서 전송에 실패하였습니다.!!" & vbCrLf & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
            Return False
        End Try
    End Function

    '=======================================================================================================================================================================
    Public Function addReferralStatus(taskValue As String, taskStatus As String, uniqueID As String, repositoryUniqueID As String, docType As String, Title As String,
                                      reqInstituteOID As String, reqInstituteName As String, recipientOID As String, recipientName As String, mpiID As String, patientName As String) As Boolean
        '=======================================================================================================================================================================
        '의뢰서 상태 변경 (예약, 접수 ...)....
        Dim task As New NotificationService.TaskStatus With {.TaskValue = taskValue, .StatusValue = taskStatus, .DocumentUniqueId = uniqueID, .RepositoryId = repositoryUniqueID,
            .DocumentClassCode = docType, .Title = Title, .RequestInstitutionOid = reqInstituteOID, .RequestInstitutionName = reqInstituteName,
            .RecipientInstitutionOid = recipientOID, .RecipientInstitutionName = recipientName}
        Try
            ' The task is built before the Try, so only the service call is guarded. A False
            ' answer shows the patient name and MPI id, an exception shows its text, and both end
            ' at Return False.
            If documentExchangeService().AddReferralStatus(task) Then Return True
            Msg("의뢰서 상태를 변경할 수 없습니다.!!" & vbCrLf & vbCrLf & patientName & " (" & mpiID & ")", vbOKOnly, 1, "진료정보교류사업")
        Catch ex As Exception
            Msg("의뢰서 상태 변경에 실패하였습니다.!!" & vbCrLf & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
        End Try
        Return False
    End Function

    '=======================================================================================================================================================================
    Public Function addSMSMessage(phoneNumber As String) As Boolean
        '=======================================================================================================================================================================
        '온라인 동의 요청 문자....
        Dim text As String = "[" & bhR.hosName & "] " & wjR.Suname & "님, 진료정보교류 온라인 동의를 요청합니다."
        Try
            ' The text uses the shared current-patient record wjR, so it must hold the patient
            ' being asked. phoneNumber is passed untrimmed with this clinic's organization OID,
            ' and a False answer is reported as an unusable number.
            If supportService().AddSMSMessage(phoneNumber, bhR.organizationID, text) Then Return True
            Msg("문자를 보낼 수 없는 번호입니다.!!", vbOKOnly, 1, "진료정보교류사업")
        Catch ex As Exception
            Msg("문자 전송에 실패하였습니다.!!" & vbCrLf & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
        End Try
        Return False
    End Function

    '=======================================================================================================================================================================
    Public Function getStrongPointList(strongPointOID As String, ByRef pointList As String) As Boolean
        '=======================================================================================================================================================================
        '거점병원 목록 : 줄(vbCr)마다 "OID <TAB> 기관명"....
        Dim hubs() As SupportCommonService.MedicalInstitutionModel = supportService().GetStrongPointList().Where(Function(h) Trim(strongPointOID) = "" OrElse h.Oid = Trim(strongPointOID)).ToArray()
        ' An empty strongPointOID keeps every hub; otherwise only an exact OID match stays. Lines
        ' are separated by a bare CR, so two hubs give OID1 TAB name1 CR OID2 TAB name2. There is
        ' no Try here, so service errors reach the caller.
        pointList = String.Join(vbCr, hubs.Select(Function(h) h.Oid & vbTab & h.OrganizationName))
        Return hubs.Length > 0
    End Function

    '=======================================================================================================================================================================
    Private Function hospitalInfoFill(ByRef hinfoR() As hospitalInfoRecord, found() As SupportCommonService.MedicalInstitutionModel, firstIndex As Integer) As Boolean
        '=======================================================================================================================================================================
        '기관목록을 firstIndex 부터 채운다 (0 또는 1)....
        ReDim hinfoR(found.Length - 1 + firstIndex)
        ' The ReDim above drops any earlier contents and sizes the array to found.Length +
        ' firstIndex slots. Three results with firstIndex 1 give slots 0 to 3, with slot 0 left at
        ' its default. No results give an empty array for firstIndex 0 but a single default slot
        ' for firstIndex 1.
        For i As Integer = 0 To found.Length - 1
            ' Result i goes to slot i + firstIndex, so the order of the service's answer is kept.
            With hinfoR(i + firstIndex)
                .OID = found(i).Oid
                .ID = found(i).Id
                .OrganizationName = found(i).OrganizationName
                .classCode = found(i).ClassCode
                .ClassName = found(i).ClassName
                .TelecomNumber = found(i).TelecomNumber
                .repositoryOID = found(i).RepositoryOid
                .PostalCode = found(i).PostalCode
                .additionalLocator = found(i).AdditionalLocator
                .StreetAddress = found(i).StreetAddress
                .strongPointMedicalInstitutionOid = found(i).StrongPointMedicalInstitutionOid
                .StrongPointMedicalInstitutionName = found(i).StrongPointMedicalInstitutionName
                .isHieSubscribeYn = found(i).IsHieSubscribeYn
                .isEmergencyYn = found(i).IsEmergencyYn
            End With
        Next
        ' The Boolean says only whether anything was found, whatever firstIndex is.
        Return found.Length > 0
    End Function

    '=======================================================================================================================================================================
    Public Function getMedicalInstitution(ByRef hinfoR() As hospitalInfoRecord, Optional institutionName As String = "", Optional classCode As String = "", Optional institutionOID As String = "") As Boolean
        '=======================================================================================================================================================================
        '의료기관 조회 (0 부터)....
        Return hospitalInfoFill(hinfoR, supportService().GetMedicalInstitution(Trim(institutionOID), "", Trim(institutionName), "", Trim(classCode), "", "", ""), 0)
    End Function

    '=======================================================================================================================================================================
    Public Function getMedicalInstitution2(ByRef hinfoR() As hospitalInfoRecord, strongPointOID As String, classCode As String, institutionOID As String, institutionName As String,
                                           Region As String, isHieSubscribeYn As String, isEmergencyYn As String, institutionID As String, Address As String) As Boolean
        '=======================================================================================================================================================================
        '의료기관 조회 (1 부터, 0 은 비움).... 거점, 유형, 명칭, 지역, 참여여부(Y), 응급의료기관(Y), 요양기호, 주소
        Dim found() As SupportCommonService.MedicalInstitutionModel = supportService().GetMedicalInstitution(Trim(institutionOID), Trim(institutionID), Trim(institutionName),
            Trim(strongPointOID), Trim(classCode), Trim(Region), Trim(isHieSubscribeYn), Trim(isEmergencyYn))
        ' The address filter runs here on the returned list, not in the service. Each institution
        ' is kept when Address occurs in its additional locator and street address joined by a
        ' space. A blank Address keeps every row, because InStr returns 1 for an empty search
        ' string. Rows start at slot 1.
        Return hospitalInfoFill(hinfoR, found.Where(Function(i) InStr(i.AdditionalLocator & " " & i.StreetAddress, Trim(Address)) > 0).ToArray(), 1)
    End Function

    '=======================================================================================================================================================================
    Public Function getMedicalInstitutionName(institutionID As String, institutionName As String, institutionOID As String) As String
        '=======================================================================================================================================================================
        If Trim(institutionID) = "" And Trim(institutionName) = "" And Trim(institutionOID) = "" Then Return ""
        ' When all three keys are blank the method returns "" before calling the service. Only the
        ' organization OID, institution ID and name are sent as filters.
        Dim found() As SupportCommonService.MedicalInstitutionModel = supportService().GetMedicalInstitution(Trim(institutionOID), Trim(institutionID), Trim(institutionName), "", "", "", "", "")
        ' With several matches the first row's name is returned; none gives "".
        Return If(found.Length = 0, "", found(0).OrganizationName)
    End Function

    '=======================================================================================================================================================================
    Public Function getMedicalInstitutionForHiraIntf(documentClassCode As String, ownOID As String, targetOID As String) As Boolean
        '=======================================================================================================================================================================
        '심평원 연계 대상 (의뢰/회송, 연계 참여기관)....
        Return supportService().IsHiraInterface(Trim(documentClassCode), Trim(ownOID), Trim(targetOID))
    End Function

    '=======================================================================================================================================================================
    Public Function getFavoriteMedicalInstitution(ByRef hinfoR() As hospitalInfoRecord, ownOID As String) As Boolean
        '=======================================================================================================================================================================
        Return hospitalInfoFill(hinfoR, supportService().GetFavoriteMedicalInstitution(Trim(ownOID)), 0)
    End Function

    '=======================================================================================================================================================================
    Public Function getMedicalStaff(ByRef hstaffR() As hospitalStaffRecord, hosID As String, hosOID As String) As Boolean
        '=======================================================================================================================================================================
        Dim staff() As SupportCommonService.MedicalStaffModel = supportService().GetMedicalStaff(Trim(hosOID), Trim(hosID))
        ' ReDim sizes the array to the staff count, so an empty answer gives an empty array and
        ' False; earlier contents are discarded.
        ReDim hstaffR(staff.Length - 1)
        For i As Integer = 0 To staff.Length - 1
            hstaffR(i).Name = staff(i).Name
            hstaffR(i).License = staff(i).License
            hstaffR(i).deptCode = staff(i).DeptCode
            hstaffR(i).deptName = staff(i).DeptName
            hstaffR(i).inDate = staff(i).InDate
        Next
        Return staff.Length > 0
    End Function

    '=======================================================================================================================================================================
    Public Function getNoticeListForHospital(organizationID As String, ByRef noticeList() As SupportCommonService.NoticeForHospitalHeaderModel, searchType As String, keyword As String, userID As String) As Boolean
        '=======================================================================================================================================================================
        '기관 알림 목록 : 0 제목+내용, 1 제목, 2 내용....
        Try
            ' The target organization, search type and keyword are trimmed, and this clinic's own
            ' OID from the settings and the user are sent as the caller's identity. True means the
            ' call succeeded, even when the list is empty.
            noticeList = supportService().GetNoticeListForHospital(Trim(organizationID), Trim(searchType), Trim(keyword), bhR.organizationID, userID)
            Return True
        Catch ex As Exception
            Msg("알림정보를 가져올 수 없습니다.!!" & vbCrLf & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
            Return False
        End Try
    End Function

    '=======================================================================================================================================================================
    Public Function getNoticeDetailForHospital(organizationID As String, noticeID As String, ByRef noticeContent As String, userID As String) As Boolean
        '=======================================================================================================================================================================
        Try
            Dim content As String = supportService().GetNoticeDetailForHospital(Trim(organizationID), Trim(noticeID), bhR.organizationID, userID)
            ' A Nothing answer gives False without a message and leaves noticeContent unchanged;
            ' only exceptions show a message.
            If content Is Nothing Then Return False
            noticeContent = content
            Return True
        Catch ex As Exception
            Msg("알림정보를 가져올 수 없습니다.!!" & vbCrLf & vbCrLf & ex.Message, vbOKOnly, 1, "진료정보교류사업")
            Return False
        End Try
    End Function

    '=======================================================================================================================================================================
    Public Function getKostomTerminology(sk() As skRecord, ownOID As String, ByRef kostomRes() As SupportCommonService.KostomTerminologyModel) As Boolean
        '=======================================================================================================================================================================
        'KCD → KOSTOM....
        kostomRes = supportService().GetKostomTerminology(sk.Select(Function(s) s.skCode).ToArray())
        ' Every skRecord is sent from index 0, and the result is judged only by its length, so an
        ' empty answer gives False.
        Return kostomRes.Length > 0
    End Function

    '=======================================================================================================================================================================
    Public Function getEdiAtcMappingCode(ny() As naeyorkRecord, ownOID As String, ByRef atcRes() As SupportCommonService.EdiAtcMappingCodeModel) As Boolean
        '=======================================================================================================================================================================
        'EDI → ATC.... ny 는 1 부터
        atcRes = supportService().GetEdiAtcMappingCode(ny.Skip(1).Select(Function(n) n.yCode).ToArray())
        ' Skip(1) drops slot 0, so only yCode values from index 1 on are looked up; an array
        ' holding only slot 0 sends an empty code list.
        Return atcRes.Length > 0
    End Function

    '=======================================================================================================================================================================
    Public Function transformXmlToHtmlWithXsl(xmlStr As String, xslPath As String) As String
        '=======================================================================================================================================================================
        'XML + 스타일시트 → HTML....
        Dim xslt As New XslCompiledTransform
        ' The stylesheet is read and compiled on every call, and its file is closed as soon as
        ' Load finishes. Load without XsltSettings uses the default settings, which disable the
        ' document() function and embedded script.
        Using fs As FileStream = File.OpenRead(xslPath), xr As XmlReader = XmlReader.Create(fs)
            xslt.Load(xr)
        End Using
        ' XmlReader.Create with default settings rejects a DOCTYPE in the input, which then throws
        ' to the caller. No argument list is passed, so stylesheet parameters keep their defaults,
        ' and the HTML is collected in memory and returned as one string.
        Using xr As XmlReader = XmlReader.Create(New StringReader(xmlStr)), sw As New StringWriter
            xslt.Transform(xr, Nothing, sw)
            Return sw.ToString()
        End Using
    End Function

    '=======================================================================================================================================================================
    Public Function xmlToHtml(xmlStr As String, xslPath As String) As String
        '=======================================================================================================================================================================
        Return transformXmlToHtmlWithXsl(xmlStr, xslPath)
    End Function

End Module
