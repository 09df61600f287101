' Stand-in for the exchange SDK's services (ezHIE.HIE.IHE.MSG). They take the certificate and endpoint arguments as
' the SDK does, but the exchange they talk to is the folder of ezHIE.GLOBAL.HIEUtil.ExchangeFolder: every answer is
' computed from what was registered there and from the data files beside ezHIE.dll. No network.
Imports ezHIE.GLOBAL
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports CPX = ezHIE.GLOBAL.Model.COM.CPX

Namespace ezHIE.HIE.IHE.MSG

    ' PIX manager: the patient index (SSN ↔ MPI id) and the consent state of each patient.
    Public Class PatientInfoService
        Public ReqModel As GetSSNRequestObject
        Public RespModel As String

        Public Sub New(certPath As String, certPassword As String, url As String)
        End Sub

        ' The SSN registered for ReqModel.MPIId ("" when unknown).
        Public Sub GetSSN()
            Dim p As PatientRecord = Patients().Find(Function(x) x.MPIId = ReqModel.MPIId)
            RespModel = If(p Is Nothing, "", p.SSN)
        End Sub

        ' Registers the patient (first time: a new MPI id, later: the same one) and the consent state; returns the MPI id.
        Public Function AddPatient(ssn As String, name As String, sex As String, birthDay As String, consented As Boolean) As String
            If Replace(Trim(ssn & ""), "-", "") = "" Then Throw New ArgumentException("주민번호가 없습니다")
            Dim l As List(Of PatientRecord) = Patients()
            Dim p As PatientRecord = l.Find(Function(x) SameSSN(x.SSN, ssn))
            If p Is Nothing Then
                p = New PatientRecord With {.MPIId = "MPI" & Format(l.Count + 1, "0000000"), .SSN = ssn, .RegDate = NowStamp()}
                l.Add(p)
            End If
            p.Name = name : p.Sex = sex : p.BirthDay = birthDay : p.ConsentYN = If(consented, "Y", "N")
            SaveXml(PatientFile(), l)
            Return p.MPIId
        End Function

        ' The MPI id of a consenting patient ("" when not registered or consent withdrawn).
        Public Function GetMPIId(ssn As String) As String
            Dim p As PatientRecord = Patients().Find(Function(x) SameSSN(x.SSN, ssn) AndAlso x.ConsentYN = "Y")
            Return If(p Is Nothing, "", p.MPIId)
        End Function
    End Class

    ' Puller: the notification lists (sent / received documents of an institution).
    Public Class NotificationService
        Public RespModelGetNotificationInfo As CPX.NotificationService.Notification_INOUT()

        Public Sub GetNotificationInfo(reqUri As String, certPath As String, certPassword As String)
            Dim q As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each p As String In Mid(reqUri, InStr(reqUri, "?") + 1).Split("&"c)
                Dim kv() As String = p.Split({"="c}, 2)
                q(kv(0)) = If(kv.Length > 1, Uri.UnescapeDataString(kv(1)), "")
            Next
            Dim arg As Func(Of String, String) = Function(k) If(q.ContainsKey(k), Trim(q(k)), "")
            Dim fromYmd As String = Replace(arg("beginDate"), "-", ""), toYmd As String = Replace(arg("endDate"), "-", "")
            Dim oid As String = arg("institutionOid"), mode As String = UCase(Nz(arg("transferMode"), "SEND"))
            Dim docs As List(Of DocumentRecord) = Documents().FindAll(Function(d) _
                If(mode = "RECEIVE", d.RecipientOid, d.SenderOid) = oid AndAlso
                (fromYmd = "" OrElse Left(d.RegDate, 8) >= fromYmd) AndAlso (toYmd = "" OrElse Left(d.RegDate, 8) <= toYmd) AndAlso
                (arg("classCode") = "" OrElse d.ClassCode = arg("classCode")) AndAlso
                (arg("patientName") = "" OrElse InStr(d.PatientName & "", arg("patientName")) > 0) AndAlso
                (arg("mpiId") = "" OrElse d.MPIId = arg("mpiId")))
            docs.Reverse()
            RespModelGetNotificationInfo = docs.Select(Function(d) Notification(d, mode)).ToArray()
        End Sub
    End Class

    ' Registry / repository: documents, their metadata, attachments, referral status and images.
    Public Class DocumentExchangeService
        Public ReqModelGetDocument As GetDocumentRequestObject
        Public RespModelGetDocument As GetDocumentResponseObject
        Public ReqModelGetDocumentMetaInfo As GetDocumentMetaInfoRequestObject
        Public RespModelGetDocumentMetaInfo As GetDocumentMetaInfoResponseObject

        Public Sub New(certPath As String, certPassword As String, registryStoredQuery As String, provideAndRegisterDocumentSet As String,
                       retrieveDocumentSet As String, updateDocumentSet As String, addNotificationInfo As String, addReferralStatus As String)
        End Sub

        ' The stored CDA XML; a read by the recipient marks the document read.
        Public Sub GetDocument()
            Dim r As RetrieveRequestObject = ReqModelGetDocument.RetrieveRequestObject
            Dim d As DocumentRecord = FindDocument(r.DocumentUniqueId, Trim(r.RepositoryUniqueId & ""))
            If d Is Nothing Then Throw New ArgumentException("등록된 문서가 없습니다: " & r.DocumentUniqueId)
            If d.DownloadYN <> "Y" AndAlso ReqModelGetDocument.RequestInstitutionOid = d.RecipientOid Then d.DownloadYN = "Y" : SaveDocument(d)
            RespModelGetDocument = New GetDocumentResponseObject With {.RetrieveResponseObject = New RetrieveResponseObject With {
                .DocumentUniqueId = d.DocumentUniqueId, .RepositoryUniqueId = d.RepositoryUniqueId, .Document = DocumentXml(d)}}
        End Sub

        ' The valid documents of ReqModelGetDocumentMetaInfo's patient, classes, formats, creation dates and ids.
        Public Sub GetDocumentMetaInfo()
            Dim q As GetDocumentMetaInfoRequestObject = ReqModelGetDocumentMetaInfo
            Dim codeOf As Func(Of String, String) = Function(c) Split(c & "", "^^")(0)
            Dim docs As List(Of DocumentRecord) = PatientDocuments(q.MPIId, Trim(q.CreationTimeFrom & ""), Trim(q.CreationTimeTo & "")).FindAll(Function(d) _
                (q.ClassCode Is Nothing OrElse q.ClassCode.Length = 0 OrElse q.ClassCode.Any(Function(c) codeOf(c) = d.ClassCode)) AndAlso
                (q.FormatCode Is Nothing OrElse q.FormatCode.Length = 0 OrElse q.FormatCode.Contains(d.FormatCode)) AndAlso
                (q.DocumentUniqueId Is Nothing OrElse q.DocumentUniqueId.Length = 0 OrElse q.DocumentUniqueId.Contains(d.DocumentUniqueId)))
            RespModelGetDocumentMetaInfo = New GetDocumentMetaInfoResponseObject With {.DocumentEntryList = docs.Select(Function(d) Entry(d)).ToArray()}
        End Sub

        '----- write side
        ' Provide and register: keeps the CDA and its attachments, creates the KOS objects of its image entries.
        Public Function ProvideAndRegisterDocumentSet(req As ProvideAndRegisterRequestObject) As ProvideAndRegisterResponseObject
            Return Register(req)
        End Function

        ' Cancel (deprecate) a document; only its sender may.
        Public Function DeprecateDocument(documentUniqueId As String, requestInstitutionOid As String) As Boolean
            Dim d As DocumentRecord = FindDocument(documentUniqueId)
            If d Is Nothing OrElse d.SenderOid <> requestInstitutionOid OrElse d.DeprecatedYN = "Y" Then Return False
            d.DeprecatedYN = "Y"
            SaveDocument(d)
            If d.Tasks.Count > 0 Then AddTask(d, New CPX.NotificationService.TaskStatus With {.TaskValue = d.Tasks(0).TaskValue, .StatusValue = "DEPRECATED"}, d)
            Return True
        End Function

        ' Adds a task (TaskValue/StatusValue, for task.DocumentUniqueId) to a document's referral status.
        Public Function AddReferralStatus(task As CPX.NotificationService.TaskStatus) As Boolean
            Dim d As DocumentRecord = FindDocument(task.DocumentUniqueId)
            If d Is Nothing Then Return False
            AddTask(d, task, d)
            Return True
        End Function

        ' The bytes of an attachment (Nothing when unknown).
        Public Function RetrieveAttachment(uniqueId As String, repositoryUniqueId As String) As Byte()
            For Each d As DocumentRecord In Documents()
                Dim a As CPX.NotificationService.Attachment_INOUT = d.Attachments.Find(Function(x) x.uniqueId = uniqueId AndAlso (repositoryUniqueId = "" OrElse x.repositoryUniqueId = repositoryUniqueId))
                If a IsNot Nothing Then Return IO.File.ReadAllBytes(IO.Path.Combine(Folder("attachments"), a.attachmentId))
            Next
            Return Nothing
        End Function

        ' The KOS uid an institution registered for an accession number ("" when none).
        Public Function GetKosUid(organizationOid As String, accessionNumber As String) As String
            Return (From d In Documents() Where d.SenderOid = organizationOid From k In d.Kos Where k.AccessionNumber = accessionNumber Select k.KosUid).LastOrDefault() & ""
        End Function

        ' A viewer token for a registered KOS object (Nothing when the exchange holds no such object).
        Public Function GetPACSViewerToken(organizationOid As String, kosUid As String) As GetPACSViewerTokenResponseObject
            If Not Documents().Any(Function(d) d.SenderOid = organizationOid AndAlso d.Kos.Any(Function(k) k.KosUid = kosUid)) Then Return Nothing
            Return New GetPACSViewerTokenResponseObject With {.access_token = Guid.NewGuid().ToString("N")}
        End Function
    End Class

    ' Document summary: a patient's main medical history, the sections of the stored valid documents merged.
    Public Class DocumentSummaryService
        Public ReqModelGetMedicalHistory As GetMedicalHistoryRequestObject
        Public RespModelGetMedicalHistory As GetMedicalHistoryResponseObject

        Public Sub GetMedicalHistory(serverPath As String, certPath As String, certPassword As String)
            Dim q As CdaMergerService.MedicalHistoryRequestModel = ReqModelGetMedicalHistory.MedicalHistoryRequestModel
            Dim docs As List(Of DocumentRecord) = PatientDocuments(q.MPIId, Trim(q.BeginDate & ""), Trim(q.EndDate & ""))
            Dim r As CdaMergerService.CdaMergeResponseModel = Merge(docs, If(q.TypeCodes Is Nothing OrElse q.TypeCodes.Length = 0, SectionCodes, q.TypeCodes))
            Dim resp As New CdaMergerService.MedicalHistoryResponseModel
            If r.Problems.Length + r.Medications.Length + r.LaboratoryTests.Length + r.Procedures.Length + r.Allergies.Length +
               r.Immunizations.Length + r.VitalSigns.Length + r.Infections.Length + r.Assessments.Length > 0 Then
                Dim h As New CDAObject With {.Patient = DocumentObject(docs(docs.Count - 1)).Patient,
                    .Problems = NotEmpty(r.Problems), .Medications = NotEmpty(r.Medications), .LaboratoryTests = NotEmpty(r.LaboratoryTests),
                    .Procedures = NotEmpty(r.Procedures), .Allergies = NotEmpty(r.Allergies), .Immunizations = NotEmpty(r.Immunizations),
                    .VitalSigns = NotEmpty(r.VitalSigns), .Infections = NotEmpty(r.Infections), .Assessment = r.Assessments.LastOrDefault()}
                resp.Document = XmlText(h)
            End If
            RespModelGetMedicalHistory = New GetMedicalHistoryResponseObject With {.MedicalHistoryResponseModel = resp}
        End Sub

        Private Function NotEmpty(Of T)(a As T()) As T()
            Return If(a.Length = 0, Nothing, a)
        End Function
    End Class

    ' Emergency support: a patient's documents found by SSN, and the section summaries around a document.
    Public Class EmergencyHIESupportService
        Public ReqEmergencyDocumentMetaInfo As New EmergencyDocumentMetaInfoRequestObject
        Public RespEmergencyDocumentMetaInfo As Object

        Public Sub New(certPath As String, certPassword As String, urlPIXManager As String, urlRegistryStoredQuery As String,
                       urlAddReasonEmergencyQuery As String, urlGetSummaryMedicalHistory As String)
        End Sub

        Public Sub GetEmergencyDocumentMetaInfo()
            Dim q As EmergencyDocumentMetaInfoRequestObject = ReqEmergencyDocumentMetaInfo
            Dim p As PatientRecord = Patients().Find(Function(x) SameSSN(x.SSN, q.SSN))
            Dim docs As List(Of DocumentRecord) = If(p Is Nothing, New List(Of DocumentRecord), PatientDocuments(p.MPIId, Trim(q.CreationTimeFrom & ""), Trim(q.CreationTimeTo & "")))
            RespEmergencyDocumentMetaInfo = New InterfaceModel.ITI18ExtractResponseObject With {.DocumentEntryList = docs.Select(Function(d) Entry(d)).ToArray()}
        End Sub

        ' One section (LOINC section code) merged over the valid documents of the patient of a document (Nothing when unknown).
        Public Function GetSummaryMedicalHistory(documentUniqueId As String, repositoryId As String, sectionCode As String) As CdaMergerService.CdaMergeResponseModel
            Dim d As DocumentRecord = FindDocument(documentUniqueId, Trim(repositoryId & ""))
            If d Is Nothing Then Return Nothing
            Return Merge(PatientDocuments(d.MPIId, "", ""), {sectionCode})
        End Function
    End Class

    ' Common support: the institution directory, hospital notices, code maps and SMS.
    Public Class SupportService
        Public Sub New(certPath As String, certPassword As String, url As String)
        End Sub

        ' Institutions by OID, code (요양기호), name, hub, class, region (in the address), subscription and emergency flag ("" = any).
        Public Function GetMedicalInstitution(oid As String, id As String, name As String, strongPointOid As String, classCode As String,
                                              region As String, isHieSubscribeYn As String, isEmergencyYn As String) As SupportCommonService.MedicalInstitutionModel()
            Dim l As List(Of SupportCommonService.MedicalInstitutionModel) = Institutions().FindAll(Function(i) _
                (oid = "" OrElse i.Oid = oid) AndAlso (id = "" OrElse i.Id = id) AndAlso (name = "" OrElse InStr(i.OrganizationName, name) > 0) AndAlso
                (strongPointOid = "" OrElse i.StrongPointMedicalInstitutionOid = strongPointOid) AndAlso (classCode = "" OrElse i.ClassCode = classCode) AndAlso
                (region = "" OrElse InStr(i.AdditionalLocator & " " & i.StreetAddress, region) > 0) AndAlso
                (isHieSubscribeYn <> "Y" OrElse i.IsHieSubscribeYn = "Y") AndAlso (isEmergencyYn <> "Y" OrElse i.IsEmergencyYn = "Y"))
            Return l.OrderBy(Function(i) i.Id).ToArray()
        End Function

        ' The hub institutions (those other institutions name as their hub).
        Public Function GetStrongPointList() As SupportCommonService.MedicalInstitutionModel()
            Dim l As List(Of SupportCommonService.MedicalInstitutionModel) = Institutions()
            Return l.Where(Function(h) l.Any(Function(i) i.StrongPointMedicalInstitutionOid = h.Oid)).ToArray()
        End Function

        ' The favourites an institution keeps in the directory.
        Public Function GetFavoriteMedicalInstitution(oid As String) As SupportCommonService.MedicalInstitutionModel()
            Dim l As List(Of SupportCommonService.MedicalInstitutionModel) = Institutions()
            Dim own As SupportCommonService.MedicalInstitutionModel = l.Find(Function(i) i.Oid = oid)
            If own Is Nothing OrElse own.FavoriteOids Is Nothing Then Return New SupportCommonService.MedicalInstitutionModel() {}
            Return own.FavoriteOids.Select(Function(f) l.Find(Function(i) i.Oid = f)).Where(Function(i) i IsNot Nothing).ToArray()
        End Function

        Public Function GetMedicalStaff(oid As String, id As String) As SupportCommonService.MedicalStaffModel()
            Dim i As SupportCommonService.MedicalInstitutionModel = Institutions().Find(Function(x) x.Oid = oid OrElse (oid = "" AndAlso x.Id = id))
            If i Is Nothing OrElse i.Staff Is Nothing Then Return New SupportCommonService.MedicalStaffModel() {}
            Return i.Staff
        End Function

        ' Whether a referral / transfer to the target goes to HIRA as well (target takes part in the HIRA interface).
        Public Function IsHiraInterface(documentClassCode As String, ownOid As String, targetOid As String) As Boolean
            If documentClassCode <> "57133-1" AndAlso documentClassCode <> "18761-7" Then Return False
            Return Institutions().Exists(Function(i) i.Oid = targetOid AndAlso i.IsHiraIntfYn = "Y")
        End Function

        ' Notices of an institution; searchType "1" title, "2" content, otherwise both. IsReceivedYn is the reader's.
        Public Function GetNoticeListForHospital(oid As String, searchType As String, keyword As String, readerOid As String, userId As String) As SupportCommonService.NoticeForHospitalHeaderModel()
            Dim reads As List(Of NoticeReadRecord) = LoadXml(Folder("noticeReads.xml"), New List(Of NoticeReadRecord))
            Dim l As List(Of SupportCommonService.NoticeForHospitalModel) = LoadXml(DataFile("Notices"), New List(Of SupportCommonService.NoticeForHospitalModel)).FindAll(Function(n) _
                n.InstitutionOid = oid AndAlso (keyword = "" OrElse
                (searchType <> "2" AndAlso InStr(n.NoticeTitle, keyword) > 0) OrElse (searchType <> "1" AndAlso InStr(n.NoticeContent, keyword) > 0)))
            For Each n As SupportCommonService.NoticeForHospitalModel In l
                n.IsReceivedYn = If(reads.Exists(Function(r) r.NoticeId = n.NoticeId AndAlso r.ReaderOid = readerOid AndAlso r.UserId = userId), "Y", "N")
            Next
            Return l.OrderByDescending(Function(n) n.NoticeRegisteredDate).Select(Function(n) New SupportCommonService.NoticeForHospitalHeaderModel With {
                .NoticeId = n.NoticeId, .NoticeTitle = n.NoticeTitle, .NoticeStartDate = n.NoticeStartDate, .NoticeEndDate = n.NoticeEndDate,
                .NoticeRegisteredDate = n.NoticeRegisteredDate, .IsReceivedYn = n.IsReceivedYn}).ToArray()
        End Function

        ' A notice's content (Nothing when unknown); the read is recorded for the reader.
        Public Function GetNoticeDetailForHospital(oid As String, noticeId As String, readerOid As String, userId As String) As String
            Dim n As SupportCommonService.NoticeForHospitalModel = LoadXml(DataFile("Notices"), New List(Of SupportCommonService.NoticeForHospitalModel)).Find(Function(x) x.InstitutionOid = oid AndAlso x.NoticeId = noticeId)
            If n Is Nothing Then Return Nothing
            Dim reads As List(Of NoticeReadRecord) = LoadXml(Folder("noticeReads.xml"), New List(Of NoticeReadRecord))
            If Not reads.Exists(Function(r) r.NoticeId = noticeId AndAlso r.ReaderOid = readerOid AndAlso r.UserId = userId) Then
                reads.Add(New NoticeReadRecord With {.NoticeId = noticeId, .ReaderOid = readerOid, .UserId = userId, .ReadDate = NowStamp()})
                SaveXml(Folder("noticeReads.xml"), reads)
            End If
            Return n.NoticeContent
        End Function

        ' KCD → KOSTOM entries of the given KCD codes (dots and case ignored).
        Public Function GetKostomTerminology(kcdCodes As String()) As SupportCommonService.KostomTerminologyModel()
            Dim key As Func(Of String, String) = Function(c) UCase(Replace(Trim(c & ""), ".", ""))
            Dim wanted As New HashSet(Of String)(kcdCodes.Select(key))
            Return LoadXml(DataFile("KcdKostom"), New List(Of SupportCommonService.KostomTerminologyModel)).FindAll(Function(m) wanted.Contains(key(m.KcdCode))).ToArray()
        End Function

        ' EDI → ATC entries of the given EDI codes.
        Public Function GetEdiAtcMappingCode(ediCodes As String()) As SupportCommonService.EdiAtcMappingCodeModel()
            Dim wanted As New HashSet(Of String)(ediCodes.Select(Function(c) UCase(Trim(c & ""))))
            Return LoadXml(DataFile("EdiAtc"), New List(Of SupportCommonService.EdiAtcMappingCodeModel)).FindAll(Function(m) wanted.Contains(UCase(m.EdiCode))).ToArray()
        End Function

        ' Sends (keeps) an SMS of an institution.
        Public Function AddSMSMessage(phone As String, institutionOid As String, text As String) As Boolean
            If Not System.Text.RegularExpressions.Regex.IsMatch(phone & "", "^01\d{8,9}$") Then Return False
            Dim l As List(Of SmsRecord) = LoadXml(Folder("sms.xml"), New List(Of SmsRecord))
            l.Add(New SmsRecord With {.Phone = phone, .InstitutionOid = institutionOid, .Text = text, .SentDate = NowStamp()})
            SaveXml(Folder("sms.xml"), l)
            Return True
        End Function
    End Class

End Namespace
