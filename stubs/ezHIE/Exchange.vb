' Stand-in for the exchange SDK's utility class (ezHIE.GLOBAL.HIEUtil) and for the national exchange itself: the
' exchange is a folder (HIEUtil.ExchangeFolder). It keeps the registered documents (documents\N.cda.xml = the
' CDAObject as XmlSerializer writes it, documents\N.meta.xml = its registry/notification metadata), their
' attachments (attachments\N_k), the patient index (patients.xml), sent SMS (sms.xml) and notice reads
' (noticeReads.xml). The directory, notices and code maps are data files shipped beside ezHIE.dll (ezHIE.*.xml).
Imports System.IO
Imports System.Xml.Serialization
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX

Namespace ezHIE.GLOBAL

    Public Class HIEUtil
        Private Shared folder As String

        ' The exchange folder. When not set, the running program's appSettings "HIEExchangeFolder" (relative paths
        ' are taken from the program folder).
        Public Shared Property ExchangeFolder As String
            Get
                Dim f As String = folder
                If String.IsNullOrEmpty(f) Then f = System.Configuration.ConfigurationManager.AppSettings("HIEExchangeFolder") & ""
                If f = "" Then Throw New InvalidOperationException("HIEExchangeFolder is not set")
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, f)
            End Get
            Set(value As String)
                folder = value
            End Set
        End Property

        Public Function ConvertToBase64FromFile(filePath As String) As String
            Return Convert.ToBase64String(File.ReadAllBytes(filePath))
        End Function
    End Class

    '----- what the exchange keeps (public only so that XmlSerializer can write it)
    Public Class DocumentRecord
        Public Serial As Integer
        Public DocumentUniqueId, RepositoryUniqueId, DocumentTypeOID, ClassCode, FormatCode, Title As String
        Public MPIId, PatientName, PatientBirthday As String
        Public SenderOid, SenderName, SenderDeptCode, SenderDeptName, AuthorName, AuthorId As String
        Public RecipientOid, RecipientName, RecipientDoctorName, RecipientDoctorId, RecipientDeptCode, RecipientDeptName As String
        Public CreationTime, RegDate, ReferralDocumentUniqueId As String
        Public HiraYN, HiraPatConsentYN, HiraStaffConsentYN As String
        Public DeprecatedYN As String = "N"
        Public DownloadYN As String = "N"
        Public Attachments As New List(Of NotificationService.Attachment_INOUT)
        Public Kos As New List(Of KosEntry)
        Public Tasks As New List(Of NotificationService.TaskStatus)
    End Class

    Public Class PatientRecord
        Public MPIId, SSN, Name, Sex, BirthDay, ConsentYN, RegDate As String
    End Class

    Public Class SmsRecord
        Public Phone, InstitutionOid, Text, SentDate As String
    End Class

    Public Class NoticeReadRecord
        Public NoticeId, ReaderOid, UserId, ReadDate As String
    End Class

    Friend Module Exchange

        Friend Function Nz(value As String, other As String) As String
            Return If(String.IsNullOrEmpty(value), other, value)
        End Function

        Friend Function NowStamp() As String
            Return Now.ToString("yyyyMMddHHmmss")
        End Function

        ' yyyyMMddHHmmss → yyyy-MM-dd HH:mm:ss
        Friend Function ShowDate(stamp As String) As String
            Return Format(Val(Left(stamp & "00000000000000", 14)), "0000-00-00 00:00:00")
        End Function

        Friend Function Folder(name As String) As String
            Dim p As String = Path.Combine(HIEUtil.ExchangeFolder, name)
            Directory.CreateDirectory(If(Path.HasExtension(p), Path.GetDirectoryName(p), p))
            Return p
        End Function

        Friend Function DataFile(name As String) As String
            Return Path.Combine(Path.GetDirectoryName(GetType(HIEUtil).Assembly.Location), "ezHIE." & name & ".xml")
        End Function

        Friend Function LoadXml(Of T)(file As String, fallback As T) As T
            If Not System.IO.File.Exists(file) Then Return fallback
            Using s As Stream = System.IO.File.OpenRead(file)
                Return CType(New XmlSerializer(GetType(T)).Deserialize(s), T)
            End Using
        End Function

        Friend Sub SaveXml(Of T)(file As String, value As T)
            Dim xs As New XmlSerializer(GetType(T))
            Using w As New StreamWriter(file, False, New System.Text.UTF8Encoding(False))
                xs.Serialize(w, value)
            End Using
        End Sub

        ' The XmlSerializer text of a value, declared UTF-8 like the stored documents.
        Friend Function XmlText(Of T)(value As T) As String
            Dim xs As New XmlSerializer(GetType(T))
            Using ms As New MemoryStream
                Using w As New StreamWriter(ms, New System.Text.UTF8Encoding(False))
                    xs.Serialize(w, value)
                End Using
                Return System.Text.Encoding.UTF8.GetString(ms.ToArray())
            End Using
        End Function

        '----- documents
        Friend Function Documents() As List(Of DocumentRecord)
            Dim l As New List(Of DocumentRecord)
            For Each f As String In Directory.GetFiles(Folder("documents"), "*.meta.xml")
                l.Add(LoadXml(Of DocumentRecord)(f, Nothing))
            Next
            l.Sort(Function(a, b) a.Serial.CompareTo(b.Serial))
            Return l
        End Function

        Friend Function DocumentFile(d As DocumentRecord, kind As String) As String
            Return Path.Combine(Folder("documents"), d.Serial & "." & kind & ".xml")
        End Function

        Friend Function FindDocument(uniqueId As String, Optional repositoryId As String = "") As DocumentRecord
            Return Documents().Find(Function(d) d.DocumentUniqueId = uniqueId AndAlso (repositoryId = "" OrElse d.RepositoryUniqueId = repositoryId))
        End Function

        Friend Sub SaveDocument(d As DocumentRecord)
            SaveXml(DocumentFile(d, "meta"), d)
        End Sub

        Friend Function DocumentXml(d As DocumentRecord) As String
            Return File.ReadAllText(DocumentFile(d, "cda"), System.Text.Encoding.UTF8)
        End Function

        Friend Function DocumentObject(d As DocumentRecord) As CDAObject
            Return LoadXml(Of CDAObject)(DocumentFile(d, "cda"), New CDAObject)
        End Function

        ' The valid documents of a patient whose creation date lies in [fromYmd, toYmd] ("" = open).
        Friend Function PatientDocuments(mpiId As String, fromYmd As String, toYmd As String) As List(Of DocumentRecord)
            Return Documents().FindAll(Function(d) d.DeprecatedYN <> "Y" AndAlso d.MPIId = mpiId AndAlso
                                           (fromYmd = "" OrElse Left(d.CreationTime, 8) >= fromYmd) AndAlso (toYmd = "" OrElse Left(d.CreationTime, 8) <= toYmd))
        End Function

        Friend Function Register(req As ProvideAndRegisterRequestObject) As ProvideAndRegisterResponseObject
            Dim cda As CDAObject = req.Document
            Dim info As DocumentInformationObject = If(cda.DocumentInformation, New DocumentInformationObject)
            Dim docs As List(Of DocumentRecord) = Documents()
            Dim d As New DocumentRecord

            d.Serial = If(docs.Count = 0, 1, docs(docs.Count - 1).Serial + 1)
            d.RegDate = NowStamp()
            ' class, title and type come from the document's own header (DocumentInformation)
            d.DocumentTypeOID = info.DocumentTypeOID : d.ClassCode = Trim(info.ClassCode & "") : d.Title = info.Title
            If d.ClassCode = "" Then Throw New ArgumentException("문서종류(ClassCode)가 없는 문서입니다")
            Select Case d.ClassCode
                Case "57016-8" : d.FormatCode = "urn:ihe:iti:bppc:2007^^1.3.6.1.4.1.19376.1.2.3"
                Case "18748-4" : d.FormatCode = "urn:ihe:rad:CDA:ImagingReportStructuredHeadings:2013^^1.3.6.1.4.1.19376.1.2.3"
                Case Else : d.FormatCode = "urn:ihe:pcc:xds-ms:2007^^1.3.6.1.4.1.19376.1.2.3"
            End Select
            d.CreationTime = Nz(info.CreationTime, d.RegDate)
            d.MPIId = req.MPIId
            If cda.Patient IsNot Nothing Then d.PatientName = cda.Patient.Name : d.PatientBirthday = cda.Patient.BirthDay
            If cda.Custodian IsNot Nothing Then d.SenderOid = cda.Custodian.OID : d.SenderName = cda.Custodian.OrganizationName
            If req.ReqInfo IsNot Nothing Then d.SenderOid = Nz(d.SenderOid, req.ReqInfo.InstitutionOid)
            If d.SenderOid = "" Then Throw New ArgumentException("보내는 기관의 OID가 없습니다")
            If cda.Author IsNot Nothing Then
                d.AuthorName = cda.Author.DoctorName : d.AuthorId = cda.Author.LicenseNumber
                d.SenderDeptCode = cda.Author.DepartmentCode & cda.Author.DepartmentSubCode : d.SenderDeptName = cda.Author.DepartmentName
            End If
            If cda.InformationRecipient IsNot Nothing AndAlso cda.InformationRecipient.Length > 0 AndAlso cda.InformationRecipient(0) IsNot Nothing Then
                With cda.InformationRecipient(0)
                    d.RecipientOid = .OID : d.RecipientName = .OrganizationName : d.RecipientDoctorName = .DoctorName
                    d.RecipientDeptCode = .DepartmentCode : d.RecipientDeptName = .DepartmentName
                End With
                Dim rInst As SupportCommonService.MedicalInstitutionModel = Institutions().Find(Function(x) x.Oid = d.RecipientOid)
                If rInst IsNot Nothing AndAlso rInst.Staff IsNot Nothing Then
                    d.RecipientDoctorId = (From s In rInst.Staff Where s.Name = d.RecipientDoctorName Select s.License).FirstOrDefault()
                End If
            End If
            Dim sInst As SupportCommonService.MedicalInstitutionModel = Institutions().Find(Function(x) x.Oid = d.SenderOid)
            d.RepositoryUniqueId = If(sInst IsNot Nothing AndAlso Trim(sInst.RepositoryOid & "") <> "", sInst.RepositoryOid, d.SenderOid & ".1")
            d.DocumentUniqueId = d.SenderOid & "." & d.RegDate & "." & d.Serial
            d.ReferralDocumentUniqueId = Nz(req.ReferralDocumentUniqueId, d.DocumentUniqueId)
            d.HiraYN = Nz(req.HiraYN, "N") : d.HiraPatConsentYN = req.HiraPatConsentYN : d.HiraStaffConsentYN = req.HiraStaffConsentYN

            ' attachments: the files' bytes are kept by the exchange
            Dim k As Integer = 0
            For Each f As String In If(req.AttachmentFiles, New String() {})
                If Trim(f & "") = "" Then Continue For
                k += 1
                Dim bytes As Byte() = File.ReadAllBytes(f)
                File.WriteAllBytes(Path.Combine(Folder("attachments"), d.Serial & "_" & k), bytes)
                Dim fName As String = Mid(f, InStrRev(Replace(f, "\", "/"), "/") + 1)
                d.Attachments.Add(New NotificationService.Attachment_INOUT With {
                    .attachmentId = d.Serial & "_" & k, .notificationId = CStr(d.Serial), .title = fName, .entryUuid = "urn:uuid:" & Guid.NewGuid().ToString(),
                    .uniqueId = d.DocumentUniqueId & "." & k, .repositoryUniqueId = d.RepositoryUniqueId, .size = CStr(bytes.Length),
                    .notificationUniqueId = d.DocumentUniqueId, .regDate = ShowDate(d.RegDate), .type = MimeType(fName)})
            Next

            ' image entries (accession number with a PACS address): a KOS object each
            k = 0
            For Each lab As LaboratoryTestObject In If(cda.LaboratoryTests, New LaboratoryTestObject() {})
                If lab Is Nothing OrElse Trim(lab.AccessionNumber & "") = "" OrElse Trim(lab.WebPacsBaseURL & "") = "" Then Continue For
                k += 1
                d.Kos.Add(New KosEntry With {.KosUid = d.SenderOid & ".5." & d.Serial & "." & k, .AccessionNumber = lab.AccessionNumber})
            Next

            SaveXml(DocumentFile(d, "cda"), cda)
            SaveDocument(d)

            ' referral tasks: on the document itself and on the referral it answers
            Dim taskValue As String = "", statusValue As String = ""
            Select Case d.ClassCode
                Case "57133-1" : taskValue = "REQUEST" : statusValue = "COMPLETED"
                Case "18761-7" : taskValue = "TRANSFER" : statusValue = "COMPLETED"
                Case "11488-4" : taskValue = "PERFORM" : statusValue = "IN_PROGRESS_WITH_REPLY"
            End Select
            If taskValue <> "" Then
                AddTask(d, New NotificationService.TaskStatus With {.TaskValue = taskValue, .StatusValue = statusValue}, d)
                Dim prev As DocumentRecord = If(d.ReferralDocumentUniqueId = d.DocumentUniqueId, Nothing, FindDocument(d.ReferralDocumentUniqueId))
                If prev IsNot Nothing Then AddTask(prev, New NotificationService.TaskStatus With {.TaskValue = taskValue, .StatusValue = statusValue}, d)
            End If

            Return New ProvideAndRegisterResponseObject With {.DocumentUniqueId = d.DocumentUniqueId, .RepositoryUniqueId = d.RepositoryUniqueId, .KosEntries = d.Kos.ToArray()}
        End Function

        Private Function MimeType(fileName As String) As String
            Select Case LCase(Path.GetExtension(fileName))
                Case ".pdf" : Return "application/pdf"
                Case ".jpg", ".jpeg" : Return "image/jpeg"
                Case ".png" : Return "image/png"
                Case ".txt" : Return "text/plain"
                Case ".xml" : Return "text/xml"
                Case Else : Return "application/octet-stream"
            End Select
        End Function

        ' Adds a referral-status task to d; empty fields are taken from the document src the task comes from.
        Friend Sub AddTask(d As DocumentRecord, t As NotificationService.TaskStatus, src As DocumentRecord)
            Dim stamp As String = NowStamp()
            t.TaskId = d.Serial & "-" & (d.Tasks.Count + 1)
            t.ReferralStatusId = CStr(d.Serial)
            t.Sequence = CStr(d.Tasks.Count + 1)
            t.EventDate = Nz(t.EventDate, stamp) : t.RegDate = stamp : t.UpdateDate = stamp
            t.DocumentUniqueId = Nz(t.DocumentUniqueId, src.DocumentUniqueId)
            t.RepositoryId = Nz(t.RepositoryId, src.RepositoryUniqueId)
            t.Title = Nz(t.Title, src.Title)
            t.DocumentClassCode = Nz(t.DocumentClassCode, src.ClassCode)
            t.RequestInstitutionOid = Nz(t.RequestInstitutionOid, src.SenderOid)
            t.RequestInstitutionName = Nz(t.RequestInstitutionName, src.SenderName)
            t.RecipientInstitutionOid = Nz(t.RecipientInstitutionOid, src.RecipientOid)
            t.RecipientInstitutionName = Nz(t.RecipientInstitutionName, src.RecipientName)
            d.Tasks.Add(t)
            SaveDocument(d)
        End Sub

        Friend Function Notification(d As DocumentRecord, mode As String) As NotificationService.Notification_INOUT
            Dim n As New NotificationService.Notification_INOUT With {
                .id = CStr(d.Serial), .referralDocumentUniqueId = d.ReferralDocumentUniqueId, .ptname = d.PatientName, .pid = d.MPIId,
                .reqDr = d.AuthorId, .reqDrNm = d.AuthorName, .docType = d.ClassCode, .title = d.Title, .regDate = ShowDate(d.RegDate),
                .repositoryUniqueId = d.RepositoryUniqueId, .uniqueID = d.DocumentUniqueId,
                .downloadYN = If(d.DownloadYN = "Y", "읽음", "안읽음"), .deprecatedYN = If(d.DeprecatedYN = "Y", "취소", "유효"),
                .kosInstanceUidArray = d.Kos.Select(Function(x) x.KosUid).ToArray(),
                .intendedRecipientNM = d.RecipientDoctorName, .intendedRecipientID = d.RecipientDoctorId, .intendedRecipientONM = d.RecipientName,
                .intendedRecipientOID = d.RecipientOid, .intendedRecipientDeptNm = d.RecipientDeptName, .intendedRecipientDeptId = d.RecipientDeptCode,
                .transferMode = mode, .reqInstituteNm = d.SenderName, .reqInstituteDept = d.SenderDeptCode, .reqInstitute = d.SenderOid,
                .attachments = d.Attachments.ToArray()}
            If d.HiraYN = "Y" Then
                Dim agreed As Boolean = d.HiraPatConsentYN = "Y" AndAlso d.HiraStaffConsentYN = "Y"
                n.hiraResultCode = If(agreed, "Y", "N") : n.hiraResultName = If(agreed, "전송", "동의없음")
            End If
            If d.Tasks.Count > 0 Then
                Dim tasks As List(Of NotificationService.TaskStatus) = d.Tasks.ToList()
                tasks.Reverse()         ' newest first: the list shows the first task
                n.referralStatus = New NotificationService.ReferralStatus_INOUT With {
                    .referralStatusID = CStr(d.Serial), .referralStatusInstanceID = CStr(d.Serial), .ReferralDocumentUniqueId = d.ReferralDocumentUniqueId,
                    .repositoryID = d.RepositoryUniqueId, .mpiID = d.MPIId, .patientName = d.PatientName, .patientBirthday = d.PatientBirthday,
                    .regDate = ShowDate(d.RegDate), .Status = tasks(0).StatusValue, .TaskStatusInfo = tasks.ToArray()}
            End If
            Return n
        End Function

        Friend Function Entry(d As DocumentRecord) As DocumentEntry
            Dim author(22) As String
            author(0) = d.AuthorId : author(1) = d.AuthorName : author(22) = d.SenderDeptCode & " " & d.SenderDeptName
            Return New DocumentEntry With {
                .AuthorInstitution = d.SenderName & "^^^^^^^^^" & d.SenderOid, .AuthorPerson = String.Join("^", author),
                .CreationTime = d.CreationTime, .Title = d.Title, .RepositoryID = d.RepositoryUniqueId, .DocumentUniqueId = d.DocumentUniqueId,
                .ClassCode = d.ClassCode, .PatientUID = d.MPIId, .SourcePatientID = d.MPIId & "^^^",
                .SourcePatientInfo = "PID-3|" & d.MPIId & "|PID-5|" & d.PatientName & "|PID-7|" & d.PatientBirthday}
        End Function

        '----- merged sections (LOINC section codes)
        Friend ReadOnly SectionCodes As String() = {"11450-4", "10160-0", "30954-2", "47519-4", "48765-2", "11369-6", "8716-3", "56838-6", "51848-0"}

        Friend Function Merge(docs As List(Of DocumentRecord), codes As IEnumerable(Of String)) As CdaMergerService.CdaMergeResponseModel
            Dim objs As List(Of CDAObject) = docs.Select(Function(d) DocumentObject(d)).ToList()
            Dim r As New CdaMergerService.CdaMergeResponseModel
            For Each c As String In codes
                Select Case Trim(c)
                    Case "11450-4" : r.Problems = Merged(objs, Function(o) o.Problems)
                    Case "10160-0" : r.Medications = Merged(objs, Function(o) o.Medications)
                    Case "30954-2" : r.LaboratoryTests = Merged(objs, Function(o) o.LaboratoryTests)
                    Case "47519-4" : r.Procedures = Merged(objs, Function(o) o.Procedures)
                    Case "48765-2" : r.Allergies = Merged(objs, Function(o) o.Allergies)
                    Case "11369-6" : r.Immunizations = Merged(objs, Function(o) o.Immunizations)
                    Case "8716-3" : r.VitalSigns = Merged(objs, Function(o) o.VitalSigns)
                    Case "56838-6" : r.Infections = Merged(objs, Function(o) o.Infections)
                    Case "51848-0" : r.Assessments = Merged(objs, Function(o) If(o.Assessment Is Nothing, Nothing, {o.Assessment}))
                End Select
            Next
            Return r
        End Function

        ' The entries of all documents in order, each distinct entry once.
        Private Function Merged(Of T As Class)(objs As List(Of CDAObject), part As Func(Of CDAObject, T())) As T()
            Dim seen As New HashSet(Of String), l As New List(Of T)
            For Each o As CDAObject In objs
                For Each x As T In If(part(o), New T() {})
                    If x IsNot Nothing AndAlso seen.Add(XmlText(x)) Then l.Add(x)
                Next
            Next
            Return l.ToArray()
        End Function

        '----- patient index
        Friend Function PatientFile() As String
            Return Folder("patients.xml")
        End Function

        Friend Function Patients() As List(Of PatientRecord)
            Return LoadXml(PatientFile(), New List(Of PatientRecord))
        End Function

        Friend Function SameSSN(a As String, b As String) As Boolean
            Return Replace(Trim(a & ""), "-", "") = Replace(Trim(b & ""), "-", "")
        End Function

        '----- directory, notices and code maps (data files)
        Friend Function Institutions() As List(Of SupportCommonService.MedicalInstitutionModel)
            Dim l As List(Of SupportCommonService.MedicalInstitutionModel) = LoadXml(DataFile("Institutions"), New List(Of SupportCommonService.MedicalInstitutionModel))
            For Each i As SupportCommonService.MedicalInstitutionModel In l
                i.StrongPointMedicalInstitutionName = (From h In l Where h.Oid = i.StrongPointMedicalInstitutionOid Select h.OrganizationName).FirstOrDefault()
            Next
            Return l
        End Function

    End Module

End Namespace
