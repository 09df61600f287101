Option Explicit On
Imports pelnodexModCommon

''' <summary>
''' Module members are shared and can be called from anywhere in the project without the module
''' name.
''' </summary>
Module modHIEStructure
    ''' <summary>
    ''' Settings shared by exchange calls: the service endpoint URLs, the sender certificate path
    ''' and its password, and clinic, doctor, department and user details.
    ''' </summary>
    Public Structure baseHIERecord
        ''' <summary>
        ''' Dim inside a Structure declares a Public field, so callers set and read each member here
        ''' directly. Every String field is Nothing until it is assigned.
        ''' </summary>
        Dim urlPIXManagerService As String
        Dim urlProvideAndRegisterConsentService As String
        Dim urlProvideAndRegisterDocumentSetService As String
        Dim urlRegistryStoredQueryConsentService As String
        Dim urlRegistryStoredQueryService As String
        Dim urlRetrieveConsentService As String
        Dim urlRetrieveDocumentSetService As String
        Dim urlUpdateDocumentSetService As String
        Dim urlAddNotificationInfo As String
        Dim urlReferralStatusService As String
        Dim urlPullerService As String
        Dim urlSupportCommon As String

        '2023
        Dim urlAddReasonEmergencyQueryService As String
        Dim urlGetSummaryMedicalHistoryService As String
        Dim urlDocumentSummaryService As String
        Dim urlEmergencyHIESupportService As String

        Dim senderCertificatePath As String
        Dim certPassword As String

        Dim hosKiho As String
        Dim organizationID As String
        Dim hosName As String
        Dim hosTel As String
        Dim hosAddress As String
        Dim hosPost As String

        Dim docName As String
        Dim docLicense As String
        Dim docTel As String

        Dim deptName As String
        Dim deptCode As String
        Dim deptSCode As String

        Dim userID As String
        Dim userIDName As String
        Dim userTel As String

        Dim Saup As String
        Dim Ymd As String
        Dim Yuhyung As String
        Dim Jinchal As String

        Dim hieYuhyung As String

        Dim endPoint As String
    End Structure

    ''' <summary>
    ''' One exchange queue entry. It holds the image-link fields of hiePACSRecord plus patient,
    ''' study, report and error fields.
    ''' </summary>
    Public Structure HIE_QUEUE_Record
        ''' <summary>
        ''' hupTableInsert names C_HIE_QUEUE_NO as the auto-numbered field, so any value set here is
        ''' never written. Every other field becomes a tb_hie_queue column of the same name, so
        ''' adding a field here adds a column to that INSERT.
        ''' </summary>
        Dim C_HIE_QUEUE_NO As Long
        Dim C_TR_YN As String
        ''' <summary>
        ''' C_MPI, C_ACC_NUM and C_KOS_UID together are the match tb_hie_queue_Status uses to find
        ''' an entry's latest upload status.
        ''' </summary>
        Dim C_MPI As String
        Dim C_ACC_NUM As String
        Dim C_REFERRAL_UID As String
        Dim C_KOS_UID As String
        Dim C_READ_READING_DT As String
        Dim C_READ_DOCTOR_NM As String
        Dim C_PATIENT_UID As String
        Dim C_PATIENT_NM As String
        Dim C_PATIENT_SEX As String
        Dim C_PATIENT_BDATE As String
        Dim C_STUDY_UID As String
        Dim C_ERROR_CODE As String
        Dim C_ERROR_CONT As String
        Dim C_REPORT_UID As String
        Dim C_INSERTED As String
        Dim C_UPDATED As String
        Dim C_READ_CONN As String
    End Structure

    ''' <summary>
    ''' Holds the same image-link fields as HIE_QUEUE_Record, without the patient, study, report and
    ''' error fields.
    ''' </summary>
    Public Structure hiePACSRecord
        Dim C_MPI As String
        Dim C_ACC_NUM As String
        Dim C_REFERRAL_UID As String
        Dim C_KOS_UID As String
        Dim C_READ_READING_DT As String
        Dim C_READ_DOCTOR_NM As String
        Dim C_READ_CONN As String
        Dim C_TR_YN As String
        Dim C_INSERTED As String
        Dim C_UPDATED As String
    End Structure

    ''' <summary>
    ''' Resets the image-link record in place through the ByRef parameter, so a caller can reuse one
    ''' variable for several records.
    ''' </summary>
    Public Sub hpRecordClear(ByRef hpR As hiePACSRecord)
        hpR.C_MPI = ""
        hpR.C_ACC_NUM = ""
        hpR.C_REFERRAL_UID = ""
        hpR.C_KOS_UID = ""
        hpR.C_READ_READING_DT = ""
        hpR.C_READ_DOCTOR_NM = ""
        hpR.C_READ_CONN = ""
        ' A reset record carries C_TR_YN = "N", not an empty string, unlike the other text fields
        ' here.
        hpR.C_TR_YN = "N"
        hpR.C_INSERTED = ""
        hpR.C_UPDATED = ""
    End Sub

    ''' <summary>
    ''' Resets the queue record in place before reuse. The key goes back to 0, a value
    ''' hupTableInsert leaves out of the INSERT anyway.
    ''' </summary>
    Public Sub hupRecordClear(ByRef hupR As HIE_QUEUE_Record)
        hupR.C_HIE_QUEUE_NO = 0
        ' The reset default for C_TR_YN is "N" here too.
        hupR.C_TR_YN = "N"
        hupR.C_MPI = ""
        hupR.C_ACC_NUM = ""
        hupR.C_REFERRAL_UID = ""
        hupR.C_KOS_UID = ""
        hupR.C_READ_READING_DT = ""
        hupR.C_READ_DOCTOR_NM = ""

        hupR.C_PATIENT_UID = ""
        hupR.C_PATIENT_NM = ""
        hupR.C_PATIENT_SEX = ""
        hupR.C_PATIENT_BDATE = ""
        hupR.C_STUDY_UID = ""
        hupR.C_REPORT_UID = ""

        hupR.C_INSERTED = ""
        hupR.C_UPDATED = ""
        hupR.C_ERROR_CODE = ""
        hupR.C_ERROR_CONT = ""
    End Sub

    ''' <summary>
    ''' One tb_hie_fetch row. Each field is filled from the column of the same name in
    ''' hdnReadFromRs.
    ''' </summary>
    Public Structure HIE_FETCH_Record
        ''' <summary>
        ''' This key is a Long in the record. hdnReadFromAuto looks it up from a Double,
        ''' tb_hie_fetch_Auto returns it as a Long, and hdnTableInsert leaves it out so the table
        ''' assigns it.
        ''' </summary>
        Dim C_HIE_FETCH_NO As Long
        Dim C_TR_YN As String
        ''' <summary>
        ''' C_MPI, C_ACCESSIONNUMBER and C_KOS_UID are the three columns tb_hie_fetch_Auto matches
        ''' on. C_ACC_NUM is a separate field: the one whose values maxAccNumSeek generates.
        ''' </summary>
        Dim C_MPI As String
        ''' <summary>
        ''' maxAccNumSeek builds values for this column as eight date digits followed by a
        ''' five-digit sequence.
        ''' </summary>
        Dim C_ACC_NUM As String
        Dim C_KOS_UID As String
        Dim C_PATIENT_UID As String
        Dim C_PATIENT_NM As String
        Dim C_PATIENT_SEX As String
        Dim C_PATIENT_BDATE As String
        Dim C_STUDY_UID As String
        Dim C_MODALITY As String
        Dim C_ERROR_CODE As String
        Dim C_ERROR_CONT As String
        Dim C_INSERTED As String
        Dim C_UPDATED As String

        ''' <summary>
        ''' These fields are also loaded from tb_hie_fetch, so the table must have matching columns.
        ''' </summary>
        Dim C_SCHEDULED As String
        Dim C_UNIQUEID As String
        Dim C_DATE As String
        Dim C_LABTYPE As String
        Dim C_TESTNAME As String
        Dim C_RESULTVALUE As String
        Dim C_WEBPACSBASEURL As String
        Dim C_ACCESSIONNUMBER As String
        Dim C_ORGANIZATIONOID As String
        Dim C_PACSINDEX As String


    End Structure

    ''' <summary>
    ''' Puts a fetch record into the state hdnReadFromAuto starts from: numeric key 0, C_TR_YN "N",
    ''' and each text field listed below emptied.
    ''' </summary>
    Public Sub hdnRecordClear(ByRef hdnR As HIE_FETCH_Record)

        hdnR.C_HIE_FETCH_NO = 0
        ' The reset default for C_TR_YN is "N" here as well.
        hdnR.C_TR_YN = "N"
        hdnR.C_MPI = ""
        hdnR.C_ACC_NUM = ""
        hdnR.C_PATIENT_UID = ""
        hdnR.C_PATIENT_NM = ""
        hdnR.C_PATIENT_SEX = ""
        hdnR.C_PATIENT_BDATE = ""
        hdnR.C_STUDY_UID = ""
        hdnR.C_MODALITY = ""
        hdnR.C_INSERTED = ""
        hdnR.C_UPDATED = ""
        hdnR.C_ERROR_CODE = ""
        hdnR.C_ERROR_CONT = ""


        hdnR.C_SCHEDULED = ""
        hdnR.C_UNIQUEID = ""
        hdnR.C_DATE = ""
        hdnR.C_LABTYPE = ""
        hdnR.C_TESTNAME = ""
        hdnR.C_RESULTVALUE = ""
        hdnR.C_WEBPACSBASEURL = ""
        hdnR.C_ACCESSIONNUMBER = ""
        hdnR.C_ORGANIZATIONOID = ""
        hdnR.C_PACSINDEX = ""

    End Sub

    ''' <summary>
    ''' Loads the fetch row whose key is hie_fetch_NO. Returns True after filling hdnR from the
    ''' first matching row. Returns False when nothing matches, and hdnR is then not assigned from
    ''' the database.
    ''' </summary>
    Public Function hdnReadFromAuto(ByRef hdnR As HIE_FETCH_Record,
                                        ByVal hie_fetch_NO As Double) As Boolean
        Dim SQL As String
        Dim dataTable As DataTable
        Dim dataRow As DataRow


        ' Clearing first means a failed lookup leaves hdnR holding reset values instead of a
        ' previous record's. For example, C_HIE_FETCH_NO becomes 0 and C_TR_YN becomes "N".
        Call hdnRecordClear(hdnR)

        SQL = " SELECT * FROM tb_hie_fetch "
        ' The key is written straight into the SQL text; a key of 42 gives " WHERE C_HIE_FETCH_NO
        ' = 42 ".
        SQL = SQL & " WHERE C_HIE_FETCH_NO = " & hie_fetch_NO & " "
        ' Runs the query on the shared myCon connection with WSREC.DBDir, the same pair every
        ' query and insert in this module passes.
        dataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' An empty result means the key is absent. The caller then gets False, and hdnR keeps what
        ' hdnRecordClear set.
        If dataTable.Rows.Count = 0 Then
            hdnReadFromAuto = False
            Exit Function
        End If

        ' Only the first row is used if the key matches more than one.
        dataRow = dataTable.Rows(0)

        ' hdnR is ByRef, so replacing the whole record here is what the caller sees.
        hdnR = hdnReadFromRs(dataRow)

        hdnReadFromAuto = True

    End Function

    ''' <summary>
    ''' Copies one tb_hie_fetch row into a new record. Every column named below must exist in the
    ''' row's table, or Item throws; the SELECT * in hdnReadFromAuto supplies them all.
    ''' </summary>
    Public Function hdnReadFromRs(ByVal dR As DataRow) As HIE_FETCH_Record

        ' Fields are set on the function's own return value, which starts as a default record, so
        ' the result never carries data from an earlier call.
        With hdnReadFromRs

            ' Assigned without the & "" guard, so this column must hold a non-null number; a
            ' DBNull here throws an InvalidCastException, unlike the text columns below.
            .C_HIE_FETCH_NO = dR.Item("C_HIE_FETCH_NO")

            ' Appending "" turns a DBNull into an empty string before Trim, so a null text column
            ' comes back as "" instead of failing. A stored " N " becomes "N".
            .C_TR_YN = Trim(dR.Item("C_TR_YN") & "")
            .C_MPI = Trim(dR.Item("C_MPI") & "")
            .C_ACC_NUM = Trim(dR.Item("C_ACC_NUM") & "")
            .C_KOS_UID = Trim(dR.Item("C_KOS_UID") & "")

            ' Patient fields are read as text, so a birth date comes back in whatever form the
            ' column stores, only trimmed.
            .C_PATIENT_UID = Trim(dR.Item("C_PATIENT_UID") & "")
            .C_PATIENT_NM = Trim(dR.Item("C_PATIENT_NM") & "")
            .C_PATIENT_SEX = Trim(dR.Item("C_PATIENT_SEX") & "")
            .C_PATIENT_BDATE = Trim(dR.Item("C_PATIENT_BDATE") & "")
            .C_STUDY_UID = Trim(dR.Item("C_STUDY_UID") & "")
            .C_MODALITY = Trim(dR.Item("C_MODALITY") & "")

            ' Timestamps and error details are also kept as text. A null error code arrives as an
            ' empty string rather than failing.
            .C_INSERTED = Trim(dR.Item("C_INSERTED") & "")
            .C_UPDATED = Trim(dR.Item("C_UPDATED") & "")
            .C_ERROR_CODE = Trim(dR.Item("C_ERROR_CODE") & "")
            .C_ERROR_CONT = Trim(dR.Item("C_ERROR_CONT") & "")

            .C_SCHEDULED = Trim(dR.Item("C_SCHEDULED") & "")
            .C_UNIQUEID = Trim(dR.Item("C_UNIQUEID") & "")
            .C_DATE = Trim(dR.Item("C_DATE") & "")
            .C_LABTYPE = Trim(dR.Item("C_LABTYPE") & "")
            .C_TESTNAME = Trim(dR.Item("C_TESTNAME") & "")
            .C_RESULTVALUE = Trim(dR.Item("C_RESULTVALUE") & "")

            ' Trim also strips spaces padded around URLs and identifiers. A fixed-width column
            ' value therefore reads back at its real length.
            .C_WEBPACSBASEURL = Trim(dR.Item("C_WEBPACSBASEURL") & "")
            .C_ACCESSIONNUMBER = Trim(dR.Item("C_ACCESSIONNUMBER") & "")
            .C_ORGANIZATIONOID = Trim(dR.Item("C_ORGANIZATIONOID") & "")
            .C_PACSINDEX = Trim(dR.Item("C_PACSINDEX") & "")

        End With

    End Function


    ''' <summary>
    ''' One attachment of a notification, stored in notificationRespRecord.attR.
    ''' </summary>
    Public Structure attachmentRecord
        ''' <summary>
        ''' Every attachment field is text, including Size and regDate, so filling one involves no
        ''' numeric or date parsing.
        ''' </summary>
        Dim attachmentID As String
        Dim notificationID As String
        Dim Title As String
        Dim entryUID As String
        Dim uniqueID As String
        Dim repositoryUniqueID As String
        Dim Size As String
        Dim notificationUniqueID As String
        Dim regDate As String
        Dim type As String
    End Structure

    ''' <summary>
    ''' Resets all ten attachment fields in place. entryUID is set last but is included.
    ''' </summary>
    Public Sub attRecordClear(ByRef attR As attachmentRecord)
        attR.attachmentID = ""
        attR.notificationID = ""
        attR.Title = ""
        attR.uniqueID = ""
        attR.repositoryUniqueID = ""
        attR.Size = ""
        attR.notificationUniqueID = ""
        attR.regDate = ""
        attR.type = ""
        attR.entryUID = ""
    End Sub

    ''' <summary>
    ''' hlTableInsert writes this record to tb_hie_list with one column per field, so each field
    ''' name here must match a column there.
    ''' </summary>
    Public Structure hieListRecord
        ''' <summary>
        ''' Auto is the table-assigned key that hlTableInsert leaves out of the INSERT.
        ''' </summary>
        Dim Auto As Double
        Dim Ymd As String
        Dim documentType As String
        ''' <summary>
        ''' Nubmer is the column lastNumberSeek takes the MAX of. recordInsert turns field names
        ''' into column names, so renaming this field also renames the INSERT column.
        ''' </summary>
        Dim Nubmer As Long
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Suname As String
        Dim Sex As String
        Dim birthDay As String
        Dim inUser As String
        ''' <summary>
        ''' hlTableInsert fills inDate from ServerTimeSeek when it is blank or holds only spaces.
        ''' </summary>
        Dim inDate As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
    End Structure

    ''' <summary>
    ''' Resets Auto and Nubmer to 0 and the text fields to empty strings. recordInsert writes empty
    ''' text as empty strings, not nulls, whether a field was reset here or left Nothing.
    ''' </summary>
    Public Sub hlRecordClear(ByRef hlR As hieListRecord)
        hlR.Auto = 0
        hlR.Ymd = ""
        hlR.documentType = ""
        hlR.Nubmer = 0
        hlR.Saup = ""
        hlR.Weibgu = ""
        hlR.Chart = ""
        hlR.Yuhyung = ""
        hlR.Jinchal = ""
        hlR.Suname = ""
        hlR.Sex = ""
        hlR.birthDay = ""
        hlR.inUser = ""
        hlR.inDate = ""
        hlR.Etc1 = ""
        hlR.Etc2 = ""
        hlR.Etc3 = ""
    End Sub

    Public Structure jinryoRecord
        ''' <summary>
        ''' Auto is a Double here, as in hieListRecord, while Age is an Integer.
        ''' </summary>
        Dim Auto As Double
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ymd As String
        Dim Suname As String
        Dim Sex As String
        Dim Age As Integer
        Dim jinchalName As String
        Dim doctorName As String
    End Structure

    ''' <summary>
    ''' Resets in place: Auto and Age to 0, and every text field to an empty string.
    ''' </summary>
    Public Sub jinryoRecordClear(ByRef jrR As jinryoRecord)
        jrR.Auto = 0
        jrR.Saup = ""
        jrR.Weibgu = ""
        jrR.Chart = ""
        jrR.Yuhyung = ""
        jrR.Jinchal = ""
        jrR.Ymd = ""
        jrR.Suname = ""
        jrR.Sex = ""
        jrR.Age = 0
        jrR.jinchalName = ""
        jrR.doctorName = ""
    End Sub

    ''' <summary>
    ''' Ilto and hToyak are Double, but Haesu and Chongto are Integer. Converting a fractional value
    ''' to one of the Integer fields, as CInt does, rounds halves to the even number: 2.5 becomes 2
    ''' and 3.5 becomes 4.
    ''' </summary>
    Public Structure naeyorkRecord
        Dim ysCode As String
        Dim ysName As String
        Dim Ilto As Double
        Dim Haesu As Integer
        Dim Chongto As Integer
        Dim hToyak As Double
        Dim Yongbup As String
        Dim yongbupName As String
        Dim Wecode As String
        Dim hCode As String
        Dim mCode As String
        Dim Ymd As String
        Dim yCode As String
        Dim Sungbun As String
        Dim sungbunName As String
        Dim Danwi As String
    End Structure

    ''' <summary>
    ''' Resets in place: the four numeric fields to 0 and the twelve text fields to empty strings.
    ''' </summary>
    Public Sub naeyorkRecordClear(ByRef nyR As naeyorkRecord)
        nyR.ysCode = ""
        nyR.ysName = ""
        nyR.Ilto = 0
        nyR.Haesu = 0
        nyR.Chongto = 0
        nyR.hToyak = 0
        nyR.Yongbup = ""
        nyR.yongbupName = ""
        nyR.Wecode = ""
        nyR.hCode = ""
        nyR.mCode = ""
        nyR.Ymd = ""
        nyR.yCode = ""
        nyR.Sungbun = ""
        nyR.sungbunName = ""
        nyR.Danwi = ""
    End Sub


    Public Structure skRecord
        Dim Row As Long
        Dim skCode As String
        Dim skKostomCode As String
        Dim skName As String
        Dim skEngName As String
        Dim skKostomName As String
        Dim skKostomEngName As String

        Dim Ymd As String
    End Structure

    ''' <summary>
    ''' Resets all eight fields in place, with Row set to 0. The two skKostom name fields come after
    ''' Ymd but are included.
    ''' </summary>
    Public Sub skRecordClear(ByRef skR As skRecord)
        skR.Row = 0
        skR.skCode = ""
        skR.skKostomCode = ""
        skR.skName = ""
        skR.skEngName = ""
        skR.Ymd = ""
        skR.skKostomName = ""
        skR.skKostomEngName = ""
    End Sub

    ''' <summary>
    ''' Every lab field is text, including Result and Reference, so values keep whatever formatting
    ''' they arrive with.
    ''' </summary>
    Public Structure labRecord
        Dim ysCode As String
        Dim ysName As String
        Dim subCode As String
        Dim subName As String
        Dim Result As String
        Dim Reference As String
        Dim Ymd As String
        Dim labIndex As String
        Dim hCode As String
        Dim mCode As String
        Dim yCode As String

        Dim PACSUrl As String
        Dim accessionNumber As String
        Dim Modality As String

        Dim readingDate As String
        Dim readingDoctor As String

    End Structure

    ''' <summary>
    ''' Resets all sixteen lab fields to empty strings, including the image-link and reading fields.
    ''' </summary>
    Public Sub labRecordClear(ByRef labR As labRecord)
        labR.ysCode = ""
        labR.ysName = ""
        labR.subCode = ""
        labR.subName = ""
        labR.Result = ""
        labR.Reference = ""
        labR.Ymd = ""
        labR.labIndex = ""
        labR.hCode = ""
        labR.mCode = ""
        labR.yCode = ""

        labR.PACSUrl = ""
        labR.accessionNumber = ""
        labR.Modality = ""

        labR.readingDate = ""
        labR.readingDoctor = ""
    End Sub

    Public Structure hospitalInfoRecord
        Dim OID As String
        Dim classCode As String
        Dim ClassName As String
        Dim ID As String
        Dim OrganizationName As String
        Dim repositoryOID As String
        Dim registrationOID As String
        Dim TelecomNumber As String
        Dim doctorName As String
        Dim additionalLocator As String
        Dim StreetAddress As String
        Dim PostalCode As String
        Dim DepartmentName As String
        Dim DepartmentCode As String
        Dim RepresentativeName As String
        Dim strongPointMedicalInstitutionOid As String
        Dim StrongPointMedicalInstitutionName As String
        ''' <summary>
        ''' Both Yn flags are plain text. After hinfoRecordClear they are empty, not "N", unlike the
        ''' C_TR_YN resets on the queue, fetch and image-link records.
        ''' </summary>
        Dim isHieSubscribeYn As String
        Dim isEmergencyYn As String
    End Structure

    ''' <summary>
    ''' Resets all nineteen institution fields to empty strings.
    ''' </summary>
    Public Sub hinfoRecordClear(ByRef hinfoR As hospitalInfoRecord)
        hinfoR.OID = ""
        hinfoR.classCode = ""
        hinfoR.ClassName = ""
        hinfoR.ID = ""
        hinfoR.OrganizationName = ""
        hinfoR.repositoryOID = ""
        hinfoR.registrationOID = ""
        hinfoR.TelecomNumber = ""
        hinfoR.doctorName = ""
        hinfoR.additionalLocator = ""
        hinfoR.StreetAddress = ""
        hinfoR.PostalCode = ""
        hinfoR.DepartmentName = ""
        hinfoR.DepartmentCode = ""
        hinfoR.RepresentativeName = ""
        hinfoR.strongPointMedicalInstitutionOid = ""
        hinfoR.StrongPointMedicalInstitutionName = ""
        hinfoR.isHieSubscribeYn = ""
        hinfoR.isEmergencyYn = ""
    End Sub

    Public Structure hospitalStaffRecord
        Dim Name As String
        Dim License As String
        Dim deptCode As String
        Dim deptName As String
        Dim inDate As String
    End Structure

    ''' <summary>
    ''' Resets all five staff fields to empty strings.
    ''' </summary>
    Public Sub hstaffRecordClear(ByRef hstaffR As hospitalStaffRecord)
        hstaffR.Name = ""
        hstaffR.License = ""
        hstaffR.deptCode = ""
        hstaffR.deptName = ""
        hstaffR.inDate = ""
    End Sub

    Public Structure imageReadingRecord
        Dim performDate As String
        Dim readingDate As String
        Dim doctorName As String
        Dim Conclusion As String
        Dim imageUrl As String
        Dim studyUID As String
        Dim seriesUID As String
        Dim sopUID As String
        Dim testName As String
        Dim testCode As String
    End Structure

    ''' <summary>
    ''' Resets all ten image-reading fields to empty strings, including the study, series and
    ''' instance identifiers.
    ''' </summary>
    Public Sub irRecordClear(ByRef irR As imageReadingRecord)
        irR.performDate = ""
        irR.readingDate = ""
        irR.doctorName = ""
        irR.Conclusion = ""
        irR.imageUrl = ""
        irR.studyUID = ""
        irR.seriesUID = ""
        irR.sopUID = ""
        irR.testName = ""
        irR.testCode = ""
    End Sub

    Public Structure immunizationRecord
        Dim Dates As String
        Dim immunizationName As String
        Dim immunizationCode As String
        Dim vaccineName As String
        Dim repeatNumber As String
    End Structure

    ''' <summary>
    ''' Resets all five immunization fields to empty strings.
    ''' </summary>
    Public Sub immRecordClear(ByRef immR As immunizationRecord)
        immR.Dates = ""
        immR.immunizationName = ""
        immR.immunizationCode = ""
        immR.vaccineName = ""
        immR.repeatNumber = ""
    End Sub

    ''' <summary>
    ''' Measurements such as Height, Weight, the blood-pressure pair and heartRate are strings. They
    ''' are stored as received, with no unit or range checks.
    ''' </summary>
    Public Structure vitalSignRecord
        Dim Dates As String
        Dim Height As String
        Dim Weight As String
        Dim BP_Diastolic As String
        Dim BP_Systolic As String
        Dim bodyTemperature As String
        Dim Distinction As String
        Dim distinctionString As String
        Dim awarenessCondition As String '2024.06 가용정보항목추가
        Dim MentalStatus As String
        Dim heartRate As String
        Dim Etc As String
    End Structure

    ''' <summary>
    ''' Resets all twelve vital-sign fields to empty strings.
    ''' </summary>
    Public Sub vsRecordClear(ByRef vsR As vitalSignRecord)
        vsR.Dates = ""
        vsR.Height = ""
        vsR.Weight = ""
        vsR.BP_Diastolic = ""
        vsR.BP_Systolic = ""
        vsR.bodyTemperature = ""
        vsR.Distinction = ""
        vsR.distinctionString = ""
        vsR.awarenessCondition = "" '2024.06 가용정보항목추가
        vsR.MentalStatus = ""
        vsR.heartRate = ""
        vsR.Etc = ""
    End Sub

    Public Structure infectionRecord
        Dim onSetDate As String
        Dim diagnosisDate As String
        Dim infectionName As String
        Dim infectionCode As String
        Dim reportedDate As String
        Dim Classification As String
        Dim testResult As String
        Dim admissionYN As String
        Dim suspectedArea As String
    End Structure

    ''' <summary>
    ''' Resets all nine infection fields to empty strings. admissionYN ends empty rather than "N".
    ''' </summary>
    Public Sub ifRecordClear(ByRef ifR As infectionRecord)
        ifR.onSetDate = ""
        ifR.diagnosisDate = ""
        ifR.infectionName = ""
        ifR.infectionCode = ""
        ifR.reportedDate = ""
        ifR.Classification = ""
        ifR.testResult = ""
        ifR.admissionYN = ""
        ifR.suspectedArea = ""
    End Sub

    ''' <summary>
    ''' Status of one referral, with its task entries kept in tsiR.
    ''' </summary>
    Public Structure referralStatusRecord
        Dim referralStatusID As String
        Dim referralStatusInstanceID As String
        Dim ReferralDocumentUniqueId As String
        Dim repositoryID As String
        Dim mpiID As String
        Dim patientName As String
        Dim patientBirthday As String
        Dim reqDate As String
        Dim Status As String

        ''' <summary>
        ''' Arrays inside a Structure are references. Copying a referralStatusRecord copies its text
        ''' fields, but both copies share the same tsiR array.
        ''' </summary>
        Dim tsiR() As taskStatusInfoRecord
    End Structure

    ''' <summary>
    ''' Resets the nine text fields, then replaces tsiR. ReDim without Preserve allocates a new
    ''' array, so a copy of this record taken earlier keeps its old task entries.
    ''' </summary>
    Public Sub rsRecordClear(ByRef rsR As referralStatusRecord)
        rsR.referralStatusID = ""
        rsR.referralStatusInstanceID = ""
        rsR.ReferralDocumentUniqueId = ""
        rsR.repositoryID = ""
        rsR.mpiID = ""
        rsR.patientName = ""
        rsR.patientBirthday = ""
        rsR.reqDate = ""
        rsR.Status = ""

        ' Leaves tsiR with one default entry at index 0, so its length after a reset is 1.
        ReDim rsR.tsiR(0)
    End Sub

    ''' <summary>
    ''' One task entry of a referral, stored in referralStatusRecord.tsiR.
    ''' </summary>
    Public Structure taskStatusInfoRecord
        Dim taskID As String
        Dim referralStatusID As String
        Dim taskValue As String
        Dim statusValue As String
        Dim eventDate As String
        Dim rsvDate As String
        Dim Sequece As String
        Dim documentUniqueID As String
        Dim repositoryID As String
        Dim Title As String
        Dim documentClassCode As String
        Dim Status As String
        Dim requestInstitutionOid As String
        Dim requestInstitutionName As String
        Dim recipientInstitutionOid As String
        Dim recipientInstitutionName As String
        Dim regDate As String
        Dim updateDate As String
        Dim Flag As String
    End Structure

    ''' <summary>
    ''' Resets all nineteen task fields to empty strings. rsRecordClear does not reach entries
    ''' already in a tsiR array; it replaces the array instead.
    ''' </summary>
    Public Sub tsiRecordClear(ByRef tsiR As taskStatusInfoRecord)
        tsiR.taskID = ""
        tsiR.referralStatusID = ""
        tsiR.taskValue = ""
        tsiR.statusValue = ""
        tsiR.eventDate = ""
        tsiR.rsvDate = ""
        tsiR.Sequece = ""
        tsiR.documentUniqueID = ""
        tsiR.repositoryID = ""
        tsiR.Title = ""
        tsiR.documentClassCode = ""
        tsiR.Status = ""

        tsiR.requestInstitutionOid = ""
        tsiR.requestInstitutionName = ""
        tsiR.recipientInstitutionOid = ""
        tsiR.recipientInstitutionName = ""
        tsiR.regDate = ""
        tsiR.updateDate = ""
        tsiR.Flag = ""
    End Sub


    ''' <summary>
    ''' One notification entry with recipient, requesting institution, referral status and
    ''' attachments.
    ''' </summary>
    Public Structure notificationRespRecord
        Dim ID As String
        Dim ReferralDocumentUniqueId As String
        Dim ptName As String
        Dim pID As String
        Dim reqDr As String
        Dim reqDrNm As String
        Dim docType As String
        Dim Title As String
        Dim regDate As String
        Dim repositoryUniqueID As String
        Dim uniqueID As String
        Dim downloadYN As String
        Dim deprecatedYN As String
        ''' <summary>
        ''' Copying this record shares kosInstanceUidArray and attR with the copy. rsR is copied by
        ''' value, but its tsiR array is still shared.
        ''' </summary>
        Dim kosInstanceUidArray() As String

        Dim intendedRecipientNM As String
        Dim intendedRecipientID As String
        Dim intendedRecipientONM As String
        Dim intendedRecipientOID As String
        Dim intendedRecipientDeptNm As String
        Dim intendedRecipientDeptID As String
        Dim transferMode As String

        Dim reqInstituteNm As String
        Dim reqInstituteDept As String
        Dim reqInstitute As String


        ''' <summary>
        ''' Nested structure, so assigning a notificationRespRecord copies this whole record along
        ''' with it.
        ''' </summary>
        Dim rsR As referralStatusRecord
        ''' <summary>
        ''' After nrRecordClear, attR holds one default entry whose fields are Nothing. These are
        ''' not the empty strings attRecordClear would give.
        ''' </summary>
        Dim attR() As attachmentRecord

        Dim taskValue As String
        Dim taskStatus As String
        Dim attachFileStrings As String
        Dim hiraResultCode As String
        Dim hiraResultName As String
    End Structure

    ''' <summary>
    ''' Takes the record ByRef so the resets below change the caller's variable.
    ''' </summary>
    Public Sub nrRecordClear(ByRef nrR As notificationRespRecord)

        nrR.ID = ""
        nrR.ReferralDocumentUniqueId = ""
        nrR.ptName = ""
        nrR.pID = ""
        nrR.reqDr = ""
        nrR.reqDrNm = ""
        nrR.docType = ""
        nrR.Title = ""
        nrR.regDate = ""
        nrR.repositoryUniqueID = ""
        nrR.uniqueID = ""
        nrR.downloadYN = ""
        nrR.deprecatedYN = ""
        ' ReDim with upper bound 0 leaves a one-element array whose single entry is Nothing, not
        ' an empty array. A loop over it after a reset runs once.
        ReDim nrR.kosInstanceUidArray(0)

        nrR.intendedRecipientNM = ""
        nrR.intendedRecipientID = ""
        nrR.intendedRecipientONM = ""
        nrR.intendedRecipientOID = ""
        nrR.intendedRecipientDeptNm = ""
        nrR.intendedRecipientDeptID = ""
        nrR.transferMode = ""


        nrR.reqInstituteNm = ""
        nrR.reqInstituteDept = ""
        nrR.reqInstitute = ""

        ' nrR.rsR is a field of a ByRef parameter, so rsRecordClear resets the nested record in
        ' place. Its new tsiR array, like the ReDim'd kosInstanceUidArray and attR here, is
        ' freshly allocated, so copies taken before the reset keep their old contents.
        Call rsRecordClear(nrR.rsR)
        ' Likewise, attR ends with one default attachment at index 0 rather than zero elements.
        ReDim nrR.attR(0)

        nrR.taskValue = ""
        nrR.taskStatus = ""
        nrR.attachFileStrings = ""
        nrR.hiraResultCode = ""
        nrR.hiraResultName = ""
    End Sub

    '=======================================================================================================================================================================
    Private Sub recordInsert(Table As String, Record As Object, autoField As String)
        '=======================================================================================================================================================================
        ' One column per field of the record, of the same name; the auto-numbered field is left to
        ' the table. Values go in as parameters (Nothing as "").
        Dim cols As New List(Of String)
        ' Names and values are built in the same loop, so the i-th column always pairs with the
        ' i-th value.
        Dim vals As New List(Of Object)
        ' GetFields returns the public instance fields, which covers every Dim field of these
        ' structures. Record is the boxed copy the caller passed, so reading it never touches the
        ' caller's variable.
        For Each f As System.Reflection.FieldInfo In Record.GetType().GetFields()
            ' Skipping autoField keeps the key column out of the INSERT, so the table numbers the
            ' new row. The name must equal the field name for the skip to apply.
            If f.Name <> autoField Then
                cols.Add(f.Name)
                ' If with two arguments returns the first unless it is Nothing. An unset String
                ' therefore becomes an empty string, while numbers such as a Long 0 pass through
                ' unchanged.
                vals.Add(If(f.GetValue(Record), ""))
            End If
        Next
        ' For a hieListRecord this gives INSERT INTO tb_hie_list ( Ymd, documentType, Nubmer, ...
        ' ) with Auto left out. Table is placed in the SQL text as given.
        Dim SQL As String = " INSERT INTO " & Table & " ( " & Join(cols.ToArray(), ", ") & " ) "
        ' The index lambda numbers placeholders from zero, so three columns give VALUES ( @p0,
        ' @p1, @p2 ). These match the value array by position.
        SQL = SQL & " VALUES ( " & Join(cols.Select(Function(c, i) "@p" & i).ToArray(), ", ") & " ) "
        ' The value array follows the SQL in the same order as the @p names, so the i-th value
        ' goes with @pi.
        My_EXECUTE(myCon, SQL, WSREC.DBDir, vals.ToArray())
    End Sub

    '=======================================================================================================================================================================
    Public Function tb_hie_fetch_Auto(mpi As String, accessionNumber As String, kosUid As String) As Long
        '=======================================================================================================================================================================
        '기존 PACS 내역 번호 (없으면 0)....
        Dim A As DataTable = My_SELECT(myCon, " SELECT C_HIE_FETCH_NO FROM tb_hie_fetch WHERE C_MPI = @p0 AND C_ACCESSIONNUMBER = @p1 AND C_KOS_UID = @p2 ORDER BY C_HIE_FETCH_NO ASC LIMIT 1 ", WSREC.DBDir, mpi, accessionNumber, kosUid)
        ' The three arguments are passed as @p0 to @p2 in order. The ascending order with LIMIT 1
        ' returns the lowest key when several rows share the same MPI, accession number and KOS
        ' UID. With no match the function returns 0.
        If A.Rows.Count = 0 Then Return 0
        ' Val turns the key text into a Double, and Return converts it to the Long result; a
        ' stored key of 42 returns 42.
        Return Val(A.Rows(0).Item("C_HIE_FETCH_NO") & "")
    End Function

    '=======================================================================================================================================================================
    Public Sub hdnTableInsert(hdnR As HIE_FETCH_Record)
        '=======================================================================================================================================================================
        recordInsert("tb_hie_fetch", hdnR, "C_HIE_FETCH_NO")
    End Sub

    '=======================================================================================================================================================================
    Public Function tb_hie_queue_Status(mpi As String, accessionNumber As String, kosUid As String) As String
        '=======================================================================================================================================================================
        '업로드 상태 (Y:완료, E:실패, 그외:대기)....
        Dim A As DataTable = My_SELECT(myCon, " SELECT C_TR_YN FROM tb_hie_queue WHERE C_MPI = @p0 AND C_ACC_NUM = @p1 AND C_KOS_UID = @p2 ORDER BY C_HIE_QUEUE_NO DESC LIMIT 1 ", WSREC.DBDir, mpi, accessionNumber, kosUid)
        ' Rows are sorted by C_HIE_QUEUE_NO descending, so the status comes from the
        ' highest-numbered queue entry for this triple. An empty string here means no entry
        ' exists.
        If A.Rows.Count = 0 Then Return ""
        ' A null C_TR_YN also comes back as an empty string, the same value returned when no row
        ' matches.
        Return Trim(A.Rows(0).Item("C_TR_YN") & "")
    End Function

    '=======================================================================================================================================================================
    Public Sub hupTableInsert(hupR As HIE_QUEUE_Record)
        '=======================================================================================================================================================================
        recordInsert("tb_hie_queue", hupR, "C_HIE_QUEUE_NO")
    End Sub

    '=======================================================================================================================================================================
    Public Function maxAccNumSeek(C_DATE As String) As String
        '=======================================================================================================================================================================
        '다운로드 ACC_NUM : 검사일자(yyyyMMdd) + 일련번호 5자리....
        Dim Ymd As String = Strings.Left(System.Text.RegularExpressions.Regex.Replace(C_DATE & "", "\D", ""), 8)
        ' Ymd keeps the first eight digits of C_DATE after every non-digit is removed, so a
        ' yyyy-MM-dd value yields its eight digits. With fewer than eight, the local clock's date
        ' from Now is used instead.
        If Len(Ymd) < 8 Then Ymd = Format(Now, "yyyyMMdd")
        ' LIKE with Ymd followed by % limits the MAX to accession numbers starting with that date.
        ' MAX compares them as text, which matches numeric order while each has eight date digits
        ' plus five sequence digits.
        Dim A As DataTable = My_SELECT(myCon, " SELECT MAX(C_ACC_NUM) AS maxNum FROM tb_hie_fetch WHERE C_ACC_NUM LIKE @p0 ", WSREC.DBDir, Ymd & "%")
        If A.Rows.Count = 0 Then Return Ymd & "00001"
        ' Mid from position 9 takes the sequence after the date: a maximum ending in 00042 gives
        ' 42, and adding 1 formats as 00043. With no earlier number MAX is null, which becomes an
        ' empty string, Val gives 0, and the result ends in 00001. Format pads but does not
        ' truncate, so sequence 100000 gives six digits.
        Return Ymd & Format(Val(Mid(A.Rows(0).Item("maxNum") & "", 9)) + 1, "00000")
    End Function

    '=======================================================================================================================================================================
    Public Function wjJuminSeek(Chart As String, Optional encType As String = "") As String
        '=======================================================================================================================================================================
        '주민번호 (복호화).... encType 이 없으면 환자의 wj_enctype
        Dim A As DataTable = My_SELECT(myCon, " SELECT " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype FROM wj WHERE wj_chart = @p0 ", WSREC.DBDir, Chart)
        ' An unknown chart returns an empty string. The expression built by Decryptsql must come
        ' back under the name wj_jumin, since that is the column read below.
        If A.Rows.Count = 0 Then Return ""
        ' A blank or spaces-only encType falls back to the patient's stored wj_enctype. A type the
        ' caller passes takes precedence over the stored one.
        If Trim(encType) = "" Then encType = Trim(A.Rows(0).Item("wj_enctype") & "")
        ' DecryptValue receives the trimmed text from the query plus the chosen type. Only the
        ' first row is used if the chart matches several.
        Return DecryptValue(Trim(A.Rows(0).Item("wj_jumin") & ""), encType)
    End Function

    '=======================================================================================================================================================================
    Public Sub hlTableInsert(hList As hieListRecord)
        '=======================================================================================================================================================================
        '문서 전송 내역....
        If Trim(hList.inDate & "") = "" Then hList.inDate = ServerTimeSeek()
        ' Auto is left out of the INSERT, so tb_hie_list assigns the key for the new row.
        recordInsert("tb_hie_list", hList, "Auto")
    End Sub

    '=======================================================================================================================================================================
    Public Function lastNumberSeek(documentType As String, Ymd As String, hosKiho As String, isTransition As Boolean) As String
        '=======================================================================================================================================================================
        '다음 문서번호 (문서종류, 일자별 4자리).... 요양기호는 이 데이터베이스의 기관 자신
        Dim A As DataTable = My_SELECT(myCon, " SELECT MAX(Nubmer) AS maxNum FROM tb_hie_list WHERE documentType = @p0 AND Ymd = @p1 ", WSREC.DBDir, documentType, Ymd)
        ' Only documentType and Ymd narrow the search, so numbering starts from 0001 separately
        ' for each document type on each date. The hosKiho and isTransition arguments are not used
        ' in the query.
        If A.Rows.Count = 0 Then Return "0001"
        ' A maximum of 12 gives 0013. With no earlier row MAX is null, the empty string gives Val
        ' 0, and the result is 0001. Past 9999, Format yields five digits.
        Return Format(Val(A.Rows(0).Item("maxNum") & "") + 1, "0000")
    End Function

End Module
