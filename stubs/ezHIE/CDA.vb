' Stand-in for the exchange SDK's CDA object model (ezHIE.GLOBAL.Model.CDA.CUS): the document the program fills
' (header, consent/withdrawal, clinical sections) and reads back. Plain public classes with parameterless
' constructors, so that XmlSerializer(GetType(CDAObject)) writes and reads them: the stored document XML is
' exactly that serialization (root <CDAObject>, no namespace, one element per member, absent when Nothing).
Namespace ezHIE.GLOBAL.Model.CDA.CUS

    Public Class CDAObject
        '----- header (filled by modCDAbdy's ...Insert builders)
        Public DocumentInformation As DocumentInformationObject
        Public Patient As PatientObject
        Public Custodian As CustodianObject
        Public Author As AuthorObject
        Public Authenticator As AuthenticatorObject
        Public InformationRecipient As InformationRecipientObject()
        '----- consent / withdrawal
        Public Guardian As GuardianObject
        Public Signatures As SignatureObject()
        Public Consent As ConsentObject
        Public Withdrawal As WithdrawalObject
        '----- clinical sections
        Public Problems As ProblemObject()
        Public Medications As MedicationObject()
        Public LaboratoryTests As LaboratoryTestObject()
        Public Procedures As ProcedureObject()
        Public Allergies As AllergyObject()
        Public Immunizations As ImmunizationObject()
        Public VitalSigns As VitalSignsObject()
        Public Infections As InfectionObject()
        Public SocialHistory As SocialHistoryObject
        Public Assessment As AssessmentObject
        Public ImageReading As ImageReadingObject
        Public PlanOfTreatment As PlanOfTreatmentObject
        Public ReferralTransferInformation As ReferralTransferInformationObject
        Public ReasonForReferral As String
        Public ReasonForTransfer As String
        Public HistoryOfPastIllness As String
    End Class

    '----- header parts
    Public Class DocumentInformationObject
        Public RequestNumber As String          ' hosKiho & yyyyMMdd & 4-digit sequence
        Public DocumentTypeOID As String        ' 1.2.410.100110.40.2.1.x / 40.2.2.1.x
        Public ClassCode As String              ' LOINC class code of the type
        Public Title As String
        Public CreationTime As String           ' yyyyMMddHHmmss
        Public OrganizationOID As String
    End Class

    Public Class PatientObject
        Public Id As String                     ' chart number
        Public Name As String
        Public BirthDay As String
        Public Sex As String
        Public TelecomNumber As String
        Public AdditionalLocator As String
        Public StreetAddress As String
        Public PostalCode As String
    End Class

    Public Class CustodianObject
        Public OID As String
        Public Id As String                     ' institution code (요양기호)
        Public OrganizationName As String
        Public TelecomNumber As String
        Public AdditionalLocator As String
        Public StreetAddress As String
        Public PostalCode As String
    End Class

    Public Class AuthorObject
        Public DoctorName As String
        Public LicenseNumber As String
        Public TelecomNumber As String
        Public DepartmentName As String
        Public DepartmentCode As String
        Public DepartmentSubCode As String
    End Class

    Public Class AuthenticatorObject
        Public Id As String
        Public Name As String
        Public TelecomNumber As String
    End Class

    Public Class InformationRecipientObject
        Public OID As String
        Public Id As String
        Public OrganizationName As String
        Public TelecomNumber As String
        Public DoctorName As String
        Public AdditionalLocator As String
        Public StreetAddress As String
        Public PostalCode As String
        Public DepartmentName As String
        Public DepartmentCode As String
    End Class

    '----- consent / withdrawal
    Public Class GuardianObject
        Public GuardianName As String
        Public TelecomNumber As String
        Public DateOfBirth As String
        Public AdditionalLocator As String
        Public StreetAddress As String
        Public PostalCode As String
        Public GType As Integer                 ' relation to the patient, 0..13
    End Class

    Public Class SignatureObject
        Public ImageData As String              ' base64 JPEG
        Public MediaType As String
        Public RoleType As String               ' Patient / Guardian / ""
    End Class

    Public Class ConsentObject
        Public RelationshipString As String
        Public Relationship As Integer
        Public ConsentTime As String
        Public PolicyType As Integer
        Public ConsentMethod As String
    End Class

    Public Class WithdrawalObject
        Public WithdrawalDate As String
        Public PolicyType As Integer
        Public Relationship As Integer
        Public WithdrawalMethod As String
        Public WholeWithdrawalReason As String
        Public WithdrawalDepartmentCodes As String()
        Public WithdrawalDepartmentReason As String
        Public WithdrawalOrganizations As ExceptOrganizationObject()
        Public WithdrawalOrganizationReason As String

        Public Class ExceptOrganizationObject
            Public OID As String
            Public OrganizationName As String
        End Class
    End Class

    '----- clinical sections
    Public Class ProblemObject
        Public StartDate As String
        Public ProblemCode As String
        Public ProblemName As String
        Public ProblemName_KOR As String
        Public KostomCodes As KostomObject()
        Public ProblemCodeSystem As String
        Public ProblemCodeSystemName As String
    End Class

    Public Class KostomObject
        Public Code As String
        Public DisplayName As String
    End Class

    Public Class MedicationObject
        Public StartDate As String
        Public MedicationName As String
        Public MedicationCode As String
        Public MajorComponent As String
        Public MajorComponentCode As String
        Public DoseQuantity As Double
        Public DoseQuantityUnit As String
        Public RepeatNumber As Integer
        Public Period As Integer
        Public Usage As String
        Public MajorComponentCodeSystem As String
        Public MajorComponentCodeSystemName As String
        Public MedicationCodeSystem As String
        Public MedicationCodeSystemName As String
    End Class

    Public Enum LaboratoryType
        Lab
        Histo
        Nuclear
        Radio
    End Enum

    Public Class LaboratoryTestObject
        Public LabType As LaboratoryType
        Public [Date] As String
        Public EntryName As String
        Public EntryCode As String
        Public TestName As String
        Public TestCode As String
        Public ResultValue As String
        Public Reference As String
        Public WebPacsBaseURL As String
        Public AccessionNumber As String
        Public EntryCodeSystem As String
        Public EntryCodeSystemName As String
        Public TestCodeSystem As String
        Public TestCodeSystemName As String

        ' Display name of LabType, the program's lab-index names (read-only, so not serialized).
        Public ReadOnly Property LabTypeString As String
            Get
                Select Case LabType
                    Case LaboratoryType.Histo : Return "병리"
                    Case LaboratoryType.Nuclear : Return "기능"
                    Case LaboratoryType.Radio : Return "영상"
                    Case Else : Return "검체"
                End Select
            End Get
        End Property
    End Class

    Public Class ProcedureObject
        Public [Date] As String
        Public ProcedureName As String
        Public ProcedureCode As String
        Public PostDiagnosisName As String
        Public Anesthesia As String
        Public ProcedureCodeSystem As String
        Public ProcedureCodeSystemName As String
        Public Text As String
    End Class

    Public Class AllergyObject
        Public StartDate As String
        Public AllergyType As String
        Public AllergyTypeCode As String
        Public Allergy As String
        Public Reaction As String
        Public MedicationName As String
        Public MedicationCode As String
        Public AdverseReaction As String
    End Class

    Public Class ImmunizationObject
        Public [Date] As String
        Public ImmunizationName As String
        Public ImmunizationCode As String
        Public VaccineName As String
        Public RepeatNumber As String
    End Class

    Public Class VitalSignsObject
        Public [Date] As String
        Public Height As String
        Public Weight As String
        Public BP_Diastolic As String
        Public BP_Systolic As String
        Public BodyTemperature As String
        Public Distinction As Integer
        Public DistinctionString As String
        Public MentalStatus As String
        Public HeartRate As String
        Public ETC As String
    End Class

    Public Class InfectionObject
        Public OnsetDate As String
        Public DiagnosisDate As String
        Public InfectionName As String
        Public ReportedDate As String
        Public Classification As String
        Public TestResult As String
        Public AdmissionYN As String
        Public SuspectedArea As String
    End Class

    Public Class SocialHistoryObject
        Public SmokingStatus As String
        Public SmokingStatusCode As String
        Public Frequency As String
        Public FrequencyCode As String
        Public AlcoholConsumption As String
        Public AlcoholConsumptionCode As String
        Public Overdrinking As String
        Public OverdrinkingCode As String
    End Class

    Public Class AssessmentObject
        Public PhysicalScienceLab As String
        Public Assessment As String
    End Class

    Public Class ImageReadingObject
        Public PerformDate As String
        Public ReadingDate As String
        Public DoctorName As String
        Public Conclusion As String
        Public ImageURL As String
        Public StudyUID As String
        Public SeriesUID As String
        Public SopUID As String
        Public TestName As String
        Public TestCode As String
    End Class

    Public Class PlanOfTreatmentObject
        Public PlannedDate As String
        Public Text As String
    End Class

    Public Class ReferralTransferInformationObject
        Public ReferralCurrentStatus As String
        Public ReferralClinicalReason As String
        Public NonClinicalReason As String
        Public TransferType As String
        Public TransferClinicalReason As String
        Public TransferNonClinicalReason As String
    End Class

End Namespace
