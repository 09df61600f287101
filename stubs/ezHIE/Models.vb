' Stand-in for the exchange SDK's request/response models (ezHIE.GLOBAL.Model.COM.CPX): the objects the program
' hands to the services in ezHIE.HIE.IHE.MSG and reads back, the containers of nested models (NotificationService,
' CdaMergerService, SupportCommonService, InterfaceModel), and the models of the write calls the own modules make.
Imports ezHIE.GLOBAL.Model.CDA.CUS

Namespace ezHIE.GLOBAL.Model.COM.CPX

    ' Caller information carried by every request (modIHEmsg01.setClientInfo).
    Public Class RequestInfoObject
        Public UserId As String
        Public InstitutionOid As String
        Public HostName As String
    End Class

    Public Class GetSSNRequestObject
        Public MPIId As String
        Public ReqInfo As RequestInfoObject
    End Class

    Public Class RetrieveRequestObject
        Public DocumentUniqueId As String
        Public RepositoryUniqueId As String
    End Class

    Public Class RetrieveResponseObject
        Public DocumentUniqueId As String
        Public RepositoryUniqueId As String
        Public Document As String
    End Class

    Public Class GetDocumentRequestObject
        Public RequestInstitutionOid As String
        Public RetrieveRequestObject As RetrieveRequestObject
        Public ReqInfo As RequestInfoObject
    End Class

    Public Class GetDocumentResponseObject
        Public RetrieveResponseObject As RetrieveResponseObject
    End Class

    Public Class GetDocumentMetaInfoRequestObject
        Public MPIId As String
        Public FormatCode() As String
        Public ClassCode() As String
        Public CreationTimeFrom As String
        Public CreationTimeTo As String
        Public DocumentUniqueId() As String
        Public ReqInfo As RequestInfoObject
    End Class

    ' One registry entry. AuthorInstitution is HL7 XON (name ... [9] OID), AuthorPerson HL7 XCN ([1] name ... [22]
    ' "dddd deptName"), SourcePatientInfo "PID-3|mpi|PID-5|name|...".
    Public Class DocumentEntry
        Public AuthorInstitution As String
        Public AuthorPerson As String
        Public CreationTime As String
        Public Title As String
        Public RepositoryID As String
        Public DocumentUniqueId As String
        Public ClassCode As String
        Public PatientUID As String
        Public SourcePatientID As String
        Public SourcePatientInfo As String
    End Class

    Public Class GetDocumentMetaInfoResponseObject
        Public DocumentEntryList() As DocumentEntry
    End Class

    Public Class EmergencyDocumentMetaInfoRequestObject
        Public PatientID As String
        Public SSN As String
        Public ReasonCode As String
        Public ReasonText As String
        Public OrganizationId As String
        Public UserId As String
        Public CreationTimeFrom As String
        Public CreationTimeTo As String
    End Class

    Public Class InterfaceModel
        Public Class ITI18ExtractResponseObject
            Public DocumentEntryList() As DocumentEntry
        End Class
    End Class

    Public Class GetPACSInfoResponseObject
        Public kosUid As String
        Public [date] As String
        Public labType As String
        Public testName As String
        Public resultValue As String
        Public webPacsBaseURL As String
        Public accessionNumber As String
        Public oragnizationOid As String
        Public pacsIndex As String
    End Class

    Public Class GetPACSViewerTokenResponseObject
        Public access_token As String
    End Class

    Public Class GetMedicalHistoryRequestObject
        Public MedicalHistoryRequestModel As CdaMergerService.MedicalHistoryRequestModel
        Public ReqInfo As RequestInfoObject
    End Class

    Public Class GetMedicalHistoryResponseObject
        Public MedicalHistoryResponseModel As CdaMergerService.MedicalHistoryResponseModel
    End Class

    Public Class CdaMergerService
        ' One section (or all) merged over a patient's documents; a section not asked for is an empty array.
        Public Class CdaMergeResponseModel
            Public Property Problems As ProblemObject() = {}
            Public Property Medications As MedicationObject() = {}
            Public Property LaboratoryTests As LaboratoryTestObject() = {}
            Public Property Procedures As ProcedureObject() = {}
            Public Property Allergies As AllergyObject() = {}
            Public Property Immunizations As ImmunizationObject() = {}
            Public Property VitalSigns As VitalSignsObject() = {}
            Public Property Infections As InfectionObject() = {}
            Public Property Assessments As AssessmentObject() = {}
        End Class

        Public Class MedicalHistoryRequestModel
            Public MPIId As String
            Public InstitutionOid As String
            Public BeginDate As String
            Public EndDate As String
            Public TypeCodes() As String
            Public ReturnType As String
        End Class

        Public Class MedicalHistoryResponseModel
            Public Document As String
        End Class
    End Class

    Public Class NotificationService
        Public Class Notification_INOUT
            Public id, referralDocumentUniqueId, ptname, pid, reqDr, reqDrNm, docType, title, regDate As String
            Public repositoryUniqueId, uniqueID, downloadYN, deprecatedYN As String
            Public kosInstanceUidArray() As String
            Public intendedRecipientNM, intendedRecipientID, intendedRecipientONM, intendedRecipientOID As String
            Public intendedRecipientDeptNm, intendedRecipientDeptId, transferMode As String
            Public reqInstituteNm, reqInstituteDept, reqInstitute, hiraResultCode, hiraResultName As String
            Public referralStatus As ReferralStatus_INOUT
            Public attachments() As Attachment_INOUT
        End Class

        Public Class Attachment_INOUT
            Public attachmentId, notificationId, title, entryUuid, uniqueId, repositoryUniqueId, size As String
            Public notificationUniqueId, regDate, type As String
        End Class

        Public Class ReferralStatus_INOUT
            Public referralStatusID, referralStatusInstanceID, ReferralDocumentUniqueId, repositoryID, mpiID As String
            Public patientName, patientBirthday, regDate, Status As String
            Public TaskStatusInfo() As TaskStatus
        End Class

        Public Class TaskStatus
            Public TaskId, ReferralStatusId, TaskValue, StatusValue, EventDate, RsvDate, Sequence As String
            Public DocumentUniqueId, RepositoryId, Title, DocumentClassCode, Status As String
            Public RequestInstitutionOid, RequestInstitutionName, RecipientInstitutionOid, RecipientInstitutionName As String
            Public RegDate, UpdateDate, Flag As String
        End Class
    End Class

    Public Class SupportCommonService
        Public Class KostomTerminologyModel
            Public KcdCode As String
            Public VocabularyCode As String
            Public EngName As String
        End Class

        Public Class EdiAtcMappingCodeModel
            Public EdiCode As String
            Public AtcCode As String
            Public AtcName As String
        End Class

        Public Class NoticeForHospitalHeaderModel
            Public NoticeTitle, NoticeStartDate, NoticeEndDate, NoticeRegisteredDate, IsReceivedYn, NoticeId As String
        End Class

        ' A notice as the exchange keeps it (data file ezHIE.Notices.xml).
        Public Class NoticeForHospitalModel
            Inherits NoticeForHospitalHeaderModel
            Public InstitutionOid As String
            Public NoticeContent As String
        End Class

        ' An institution of the directory (data file ezHIE.Institutions.xml).
        Public Class MedicalInstitutionModel
            Public Oid, Id, OrganizationName, ClassCode, ClassName, TelecomNumber, RepositoryOid As String
            Public PostalCode, AdditionalLocator, StreetAddress As String
            Public StrongPointMedicalInstitutionOid, StrongPointMedicalInstitutionName As String
            Public IsHieSubscribeYn, IsEmergencyYn, IsHiraIntfYn As String
            Public FavoriteOids() As String
            Public Staff() As MedicalStaffModel
        End Class

        Public Class MedicalStaffModel
            Public Name, License, DeptCode, DeptName, InDate As String
        End Class
    End Class

    '----- write side
    Public Class ProvideAndRegisterRequestObject
        Public Document As CDAObject
        Public MPIId As String
        Public ReferralDocumentUniqueId As String     ' the referral this document answers ("" = itself)
        Public AttachmentFiles() As String
        Public HiraYN As String
        Public HiraPatConsentYN As String
        Public HiraStaffConsentYN As String
        Public ReqInfo As RequestInfoObject
    End Class

    Public Class KosEntry
        Public KosUid As String
        Public AccessionNumber As String
    End Class

    Public Class ProvideAndRegisterResponseObject
        Public DocumentUniqueId As String
        Public RepositoryUniqueId As String
        Public KosEntries() As KosEntry
    End Class

End Namespace
