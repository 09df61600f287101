' Builds the summary sections of a CDA document from the grids and combo boxes on this form:
' infections, social history, vital signs, immunizations and medications, plus the header and the
' shared clinical sections. Each grid section follows the same path. A per-row reader (the
' *SpreadToType functions) clears a record and fills it from one sheet row, rejecting rows whose
' key fields are blank. The section's Insert function gathers the accepted rows into an array
' whose slot 0 stays empty, then copies slots 1 and up into a zero-based array of model objects on
' cdaO(0). The header, list and PACS queue routines read the form-level state in bhR, wjR,
' documentType, mpiID and USERNAME.
Option Strict Off
Option Explicit On

Imports pelnodexModCommon
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports ezHIE.GLOBAL.Model.XDSb.CUS

Partial Public Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Reads one infection row into oifR. It returns False and shows a message when the onset date
    ''' or the infection name is blank, so the caller drops that row. Dates are stored with dashes
    ''' removed, for example "2023-01-05" becomes "20230105".
    ''' </summary>
    Private Function ifSpreadToType(ByVal Row As Integer, ByRef oifR As infectionRecord) As Boolean
        ' The record is reset first because the caller reuses the same variable for every row, and
        ' a skipped field would otherwise keep the previous row's value.
        Call ifRecordClear(oifR)

        With sprInfection.Sheets(0)
            oifR.onSetDate = Replace(.Cells(Row, .Columns("발병일자").Index).Value, "-", "")
            If Trim(oifR.onSetDate) = "" Then
                MsgBox("`법정 전염성 감염병`중 `발병일자`는 필수 입력사항입니다.!!", MsgBoxStyle.Information, "진료정보교류사업")
                Return False
            End If

            oifR.diagnosisDate = Replace(.Cells(Row, .Columns("진단일자").Index).Value, "-", "")

            ' The cell text is expected to hold a code in its first 9 characters and a name from
            ' character 11 onward; character 10 is skipped as a separator. For example "A12345678
            ' Typhoid" gives code "A12345678" and name "Typhoid".
            oifR.infectionCode = Trim(Strings.Left(.Cells(Row, .Columns("감염병명").Index).Value, 9))
            oifR.infectionName = Trim(Mid(.Cells(Row, .Columns("감염병명").Index).Value, 11))
            If Trim(oifR.infectionName) = "" Then
                MsgBox("`법정 전염성 감염병`중 `감염병명`은 필수 입력사항입니다.!!", MsgBoxStyle.Information, "진료정보교류사업")
                Return False
            End If

            oifR.reportedDate = Replace(.Cells(Row, .Columns("신고일").Index).Value, "-", "")

            oifR.Classification = Trim(.Cells(Row, .Columns("환자분류").Index).Value)
            oifR.testResult = Trim(.Cells(Row, .Columns("확진검사결과").Index).Value)

            ' 입원여부
            If .Cells(Row, .Columns("입원여부").Index).Value = True Then
                ' The admission flag is stored as the text "True" or "False", not as a Boolean.
                oifR.admissionYN = "True"
            Else
                oifR.admissionYN = "False"
            End If

            oifR.suspectedArea = Trim(.Cells(Row, .Columns("추정감염지역").Index).Value)

        End With

        Return True
    End Function

    ''' <summary>
    ''' Fills cdaO(0).Infections from the infection grid. It returns True without touching cdaO when
    ''' the sheet has no data. It returns False when rows exist but none pass ifSpreadToType.
    ''' </summary>
    Private Function infectionInsert(ByRef cdaO() As CDAObject) As Boolean
        Dim oifR As infectionRecord
        Dim ifR() As infectionRecord
        Dim Row As Integer
        Dim subRow As Integer

        With sprInfection.Sheets(0)
            ' GetLastNonEmptyRow returns a negative value for an empty sheet. That case is treated
            ' as success, unlike the case where every row is rejected.
            If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then
                Return True
            End If
        End With

        ' Slot 0 is left unused. Accepted rows go to slots 1 through subRow, so UBound(ifR) equals
        ' the number of accepted rows.
        ReDim Preserve ifR(0)

        subRow = 0
        For Row = 0 To sprInfection.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If ifSpreadToType(Row, oifR) Then
                subRow = subRow + 1
                ReDim Preserve ifR(subRow)
                ifR(subRow) = oifR
            End If
        Next

        ' An upper bound of 0 means only the empty slot exists, so no row was accepted.
        If UBound(ifR) < 1 Then Return False

        Dim Infections() As InfectionObject
        ReDim Preserve Infections(0)

        subRow = UBound(ifR)

        ' Collected slot k maps to output index k-1. For example, three accepted rows in ifR(1..3)
        ' become Infections(0..2).
        For Row = 1 To subRow
            ReDim Preserve Infections(Row - 1)
            Infections(Row - 1) = New InfectionObject With {
                .OnsetDate = ifR(Row).onSetDate,
                .DiagnosisDate = ifR(Row).diagnosisDate,
                .InfectionName = ifR(Row).infectionName,
                .ReportedDate = ifR(Row).reportedDate,
                .Classification = ifR(Row).Classification,
                .TestResult = ifR(Row).testResult,
                .AdmissionYN = ifR(Row).admissionYN,
                .SuspectedArea = ifR(Row).suspectedArea
            }
        Next

        cdaO(0).Infections = Infections

        Return True
    End Function

    ''' <summary>
    ''' Fills cdaO(0).SocialHistory from four combo boxes, each read as a code in the first 9
    ''' characters and a name from character 11. It returns False and leaves SocialHistory unset
    ''' when all four codes are blank. If any one code is filled, the object is built and the blank
    ''' entries are carried as empty strings.
    ''' </summary>
    Private Function socialHistoryInsert(ByRef cdaO() As CDAObject) As Boolean
        Dim SmokingStatusCode As String, SmokingStatus As String
        Dim FrequencyCode As String, Frequency As String
        Dim AlcoholConsumptionCode As String, AlcoholConsumption As String
        Dim OverdrinkingCode As String, Overdrinking As String

        SmokingStatusCode = Trim(Strings.Left(cmbSmokingStatus.Text, 9))
        SmokingStatus = Trim(Mid(cmbSmokingStatus.Text, 11))

        FrequencyCode = Trim(Strings.Left(cmbFrequency.Text, 9))
        Frequency = Trim(Mid(cmbFrequency.Text, 11))

        AlcoholConsumptionCode = Trim(Strings.Left(cmbAlcoholConsumption.Text, 9))
        AlcoholConsumption = Trim(Mid(cmbAlcoholConsumption.Text, 11))

        OverdrinkingCode = Trim(Strings.Left(cmbOverDrinking.Text, 9))
        Overdrinking = Trim(Mid(cmbOverDrinking.Text, 11))

        If Trim(SmokingStatusCode) = "" And Trim(FrequencyCode) = "" And Trim(AlcoholConsumptionCode) = "" And Trim(OverdrinkingCode) = "" Then Return False

        With cdaO(0)
            .SocialHistory = New SocialHistoryObject With {
                .SmokingStatus = SmokingStatus,
                .SmokingStatusCode = SmokingStatusCode,
                .Frequency = Frequency,
                .FrequencyCode = FrequencyCode,
                .AlcoholConsumption = AlcoholConsumption,
                .AlcoholConsumptionCode = AlcoholConsumptionCode,
                .Overdrinking = Overdrinking,
                .OverdrinkingCode = OverdrinkingCode
            }
        End With

        Return True
    End Function

    ''' <summary>
    ''' Reads one vital-sign row. Only a blank measurement date rejects the row; every other field
    ''' may be empty.
    ''' </summary>
    Private Function vsSpreadToType(ByVal Row As Integer, ByRef ovsR As vitalSignRecord) As Boolean
        Call vsRecordClear(ovsR)

        With sprVitalSign.Sheets(0)
            ovsR.Dates = Replace(.Cells(Row, .Columns("측정일자").Index).Value, "-", "")
            If Trim(ovsR.Dates) = "" Then Return False

            ovsR.Height = Trim(.Cells(Row, .Columns("키").Index).Value)
            ovsR.Weight = Trim(.Cells(Row, .Columns("몸무게").Index).Value)
            ovsR.BP_Systolic = Trim(.Cells(Row, .Columns("혈압(고)").Index).Value)
            ovsR.BP_Diastolic = Trim(.Cells(Row, .Columns("혈압(저)").Index).Value)
            ovsR.bodyTemperature = Trim(.Cells(Row, .Columns("체온").Index).Value)
            ' This column uses a shorter layout: a one-character code and a label from character
            ' 3. For example "1 Outpatient" gives "1" and "Outpatient".
            ovsR.Distinction = Trim(Strings.Left(.Cells(Row, .Columns("구별").Index).Value, 1))
            ovsR.distinctionString = Trim(Mid(.Cells(Row, .Columns("구별").Index).Value, 3))
            ovsR.MentalStatus = Trim(.Cells(Row, .Columns("환자의식상태").Index).Value)
            ovsR.heartRate = Trim(.Cells(Row, .Columns("심박수").Index).Value)
            ovsR.Etc = Trim(.Cells(Row, .Columns("기타").Index).Value)

        End With

        Return True
    End Function

    ''' <summary>
    ''' Fills cdaO(0).VitalSigns from the vital-sign grid. It returns False when no row has a
    ''' measurement date, including when the sheet is empty. This differs from infectionInsert,
    ''' which returns True for an empty sheet.
    ''' </summary>
    Private Function vitalSignInsert(ByRef cdaO() As CDAObject) As Boolean
        Dim Row As Integer
        Dim subRow As Integer
        Dim ovsR As vitalSignRecord
        Dim vsR() As vitalSignRecord

        Call vsRecordClear(ovsR)

        ReDim vsR(0)

        subRow = 0
        For Row = 0 To sprVitalSign.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If vsSpreadToType(Row, ovsR) Then
                subRow = subRow + 1
                ReDim Preserve vsR(subRow)
                vsR(subRow) = ovsR
            End If
        Next
        ' Here an empty sheet also ends up at this check, because the loop runs zero times and
        ' only slot 0 exists.
        If UBound(vsR) < 1 Then Return False


        Dim VitalSigns() As VitalSignsObject
        ReDim VitalSigns(0)

        subRow = UBound(vsR)

        With cdaO(0)
            For Row = 1 To subRow
                ReDim Preserve VitalSigns(Row - 1)
                ' Distinction goes through Val, so the code text becomes a number. A blank or
                ' non-numeric code yields 0.
                VitalSigns(Row - 1) = New VitalSignsObject With {
                    .[Date] = vsR(Row).Dates,
                    .Height = vsR(Row).Height,
                    .Weight = vsR(Row).Weight,
                    .BP_Diastolic = vsR(Row).BP_Diastolic,
                    .BP_Systolic = vsR(Row).BP_Systolic,
                    .BodyTemperature = vsR(Row).bodyTemperature,
                    .Distinction = Val(vsR(Row).Distinction),
                    .DistinctionString = vsR(Row).distinctionString,
                    .MentalStatus = vsR(Row).MentalStatus,
                    .HeartRate = vsR(Row).heartRate,
                    .ETC = vsR(Row).Etc
                }
            Next

            .VitalSigns = VitalSigns
        End With

        Return True
    End Function

    ''' <summary>
    ''' Reads one immunization row. The row is rejected when either the vaccination date or the code
    ''' part of the immunization name cell is blank. A row can therefore have a name but still be
    ''' dropped if the first 9 characters are spaces.
    ''' </summary>
    Private Function immSpreadToType(ByVal Row As Integer, ByRef oimmR As immunizationRecord) As Boolean
        Call immRecordClear(oimmR)

        With sprImmunization.Sheets(0)
            oimmR.Dates = Replace(.Cells(Row, .Columns("접종일자").Index).Value, "-", "")
            If Trim(oimmR.Dates) = "" Then Return False

            oimmR.immunizationCode = Trim(Strings.Left(.Cells(Row, .Columns("예방접종명칭").Index).Value, 9))
            oimmR.immunizationName = Trim(Mid(.Cells(Row, .Columns("예방접종명칭").Index).Value, 11))
            If Trim(oimmR.immunizationCode) = "" Then Return False


            oimmR.vaccineName = Trim(.Cells(Row, .Columns("백신명").Index).Value)
            oimmR.repeatNumber = Trim(.Cells(Row, .Columns("접종차수").Index).Value)
        End With

        Return True
    End Function

    ''' <summary>
    ''' Fills cdaO(0).Immunizations from the immunization grid, using the same slot-0 collection and
    ''' index shift as the other sections. It returns False when no row is accepted.
    ''' </summary>
    Private Function immunizationInsert(ByRef cdaO() As CDAObject) As Boolean
        Dim Row As Integer
        Dim subRow As Integer
        Dim oimmR As immunizationRecord
        Dim immR() As immunizationRecord

        ReDim Preserve immR(0)

        subRow = 0
        With sprImmunization.Sheets(0)
            For Row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If immSpreadToType(Row, oimmR) Then
                    subRow = subRow + 1
                    ReDim Preserve immR(subRow)
                    immR(subRow) = oimmR
                End If
            Next
        End With

        If UBound(immR) < 1 Then Return False

        Dim Immunizations() As ImmunizationObject
        ReDim Preserve Immunizations(0)

        subRow = UBound(immR)

        With cdaO(0)
            For Row = 1 To subRow
                ReDim Preserve Immunizations(Row - 1)
                Immunizations(Row - 1) = New ImmunizationObject With {
                    .[Date] = immR(Row).Dates,
                    .ImmunizationName = immR(Row).immunizationName,
                    .ImmunizationCode = immR(Row).immunizationCode,
                    .VaccineName = immR(Row).vaccineName,
                    .RepeatNumber = immR(Row).repeatNumber
                }
            Next

            .Immunizations = Immunizations
        End With

        Return True
    End Function

    ''' <summary>
    ''' Copies the visit header in bhR, the patient data in wjR, the current documentType and the
    ''' request number into a list record. Weibgu is always set to "2", and inUser is always set to
    ''' USERNAME.
    ''' </summary>
    Private Sub hieListSetting(ByRef hlR As hieListRecord, ByVal requestNumber As Integer)
        hlR.Ymd = bhR.Ymd
        hlR.documentType = documentType
        hlR.Nubmer = requestNumber
        hlR.Saup = bhR.Saup

        hlR.Weibgu = "2"
        hlR.Chart = wjR.Chart
        hlR.Yuhyung = bhR.Yuhyung
        hlR.Jinchal = bhR.Jinchal
        hlR.Suname = wjR.Suname
        hlR.Sex = wjR.Sex
        hlR.birthDay = wjR.BirthDay

        hlR.inUser = USERNAME
    End Sub

    ''' <summary>
    ''' KOSInfoString holds one entry per CRLF-separated line. Each line is handed to
    ''' hupRecordSetting, which queues it only if it matches an X-ray row. Per-line results are
    ''' ignored, so a bad line is skipped and the next line is still processed.
    ''' </summary>
    Private Sub hiePACSSetting(ByVal KOSInfoString As String)
        Dim Row As Integer
        Dim rowData() As String
        Dim hupR As HIE_QUEUE_Record

        If Trim(KOSInfoString) = "" Then Return

        ' A trailing CRLF produces an empty last element. That element splits into fewer than
        ' three fields and is rejected in hupRecordSetting.
        rowData = Split(KOSInfoString, vbCrLf)
        If UBound(rowData) < 0 Then Return

        For Row = 0 To UBound(rowData)
            Call hupRecordClear(hupR)
            Call hupRecordSetting(hupR, rowData(Row))
        Next

    End Sub

    ''' <summary>
    ''' Each line must have at least three tab-separated fields: field 0 is the referral UID, field
    ''' 1 is the KOS UID and field 2 is the accession number. The patient fields come from wjR, and
    ''' the insertion time comes from ServerTimeSeek.
    ''' </summary>
    Private Function hupRecordSetting(ByRef hupR As HIE_QUEUE_Record, ByVal kosInfo As String) As Boolean
        Dim rowData() As String

        rowData = Split(kosInfo, vbTab)

        If UBound(rowData) < 2 Then Return False

        With hupR
            .C_TR_YN = "N"

            .C_ACC_NUM = rowData(2)
            .C_REFERRAL_UID = rowData(0)
            .C_KOS_UID = rowData(1)

            .C_PATIENT_UID = wjR.Chart
            .C_PATIENT_NM = wjR.Suname
            .C_PATIENT_SEX = wjR.Sex
            .C_PATIENT_BDATE = wjR.BirthDay

            .C_INSERTED = ServerTimeSeek()
        End With

        ' The queue row is inserted only after an X-ray row with the same accession number
        ' supplies the MPI, the reading date and the reading doctor. Otherwise nothing is written.
        If Not spreadAccessionNumberSeek(hupR) Then
            Return False
        End If

        hupTableInsert(hupR)

        Return True
    End Function

    ''' <summary>
    ''' Scans the X-ray grid for the first row whose trimmed accession number equals hupR.C_ACC_NUM.
    ''' Rows rejected by xraySpreadToType are skipped. Later duplicates of the same accession number
    ''' are never examined because of Exit For.
    ''' </summary>
    Private Function spreadAccessionNumberSeek(ByRef hupR As HIE_QUEUE_Record) As Boolean
        Dim Row As Integer
        Dim oxrR As labRecord

        Dim result As Boolean = False

        With sprXray.Sheets(0)
            For Row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If xraySpreadToType(Row, oxrR) Then
                    If Trim(oxrR.accessionNumber) = Trim(hupR.C_ACC_NUM) Then
                        hupR.C_MPI = mpiID
                        hupR.C_READ_READING_DT = oxrR.readingDate
                        hupR.C_READ_DOCTOR_NM = oxrR.readingDoctor

                        result = True
                        Exit For
                    End If
                End If
            Next
        End With

        Return result
    End Function

    ''' <summary>
    ''' Adds the document information, patient, custodian, author and authenticator parts in that
    ''' order, all taken from bhR, wjR and the checkbox state. The result is True whatever these
    ''' five calls return.
    ''' </summary>
    Private Function headerRecordInsert(ByRef cdaO() As CDAObject, Optional ByVal odocumentType As String = "") As Boolean

        documentInformationInsert(cdaO, odocumentType, bhR.organizationID, bhR.Ymd, bhR.hosKiho, chk상종구조전환사업.Checked)
        patientInsert(cdaO, wjR.Chart, wjR.Suname, wjR.BirthDay, wjR.Sex, wjR.Tel, "", wjR.Wj15, wjR.Post)
        custodianInsert(cdaO, bhR.organizationID, bhR.hosKiho, bhR.hosName, bhR.hosTel, "", bhR.hosAddress, bhR.hosPost)
        authorInsert(cdaO, bhR.docName, bhR.docLicense, bhR.docTel, bhR.deptName, bhR.deptCode, bhR.deptSCode)
        authenticatorInsert(cdaO, bhR.userID, bhR.userIDName, bhR.userTel)

        Return True
    End Function

    ''' <summary>
    ''' Adds the shared clinical sections in a fixed order. A False from the sick-and-wound,
    ''' operation or allergy step stops the chain, and the later sections are not added. The
    ''' medication and lab steps run, but their results are not checked, so an empty medication grid
    ''' does not stop the chain.
    ''' </summary>
    Private Function commonRecordInsert(ByRef cdaO() As CDAObject) As Boolean
        If Not skDocumentInsert(cdaO) Then
            Return False
        End If

        Call naeyorkDocumentInsert(cdaO)

        Call labDocumentInsert(cdaO)

        If Not operationDocumentInsert(cdaO) Then
            Return False
        End If

        If Not allergyDocumentInsert(cdaO) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Builds cdaO(0).Medications from the prescription grid. It returns False when no row is
    ''' accepted, and in that case Medications is not assigned.
    ''' </summary>
    Private Function naeyorkDocumentInsert(ByRef cdaO() As CDAObject) As Boolean
        Dim naeyorkR() As naeyorkRecord
        Dim onaeyorkR As naeyorkRecord
        Dim Row As Integer
        Dim subRow As Integer

        ReDim Preserve naeyorkR(0)

        subRow = 0
        With sprJy.Sheets(0)
            For Row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If naeyorkSpreadToType(Row, onaeyorkR) Then
                    subRow = subRow + 1
                    ReDim Preserve naeyorkR(subRow)
                    naeyorkR(subRow) = onaeyorkR
                End If
            Next
        End With

        If UBound(naeyorkR) < 1 Then Return False

        ' The ATC mapping is fetched once for the whole record set and the organization ID.
        ' atcArraySeek is then called on each record before that record's fields are copied.
        Dim atcArr() As SupportCommonService.EdiAtcMappingCodeModel = Nothing
        Call getEdiAtcMappingCode(naeyorkR, bhR.organizationID, atcArr)

        Dim Medications() As MedicationObject
        ReDim Preserve Medications(0)

        subRow = UBound(naeyorkR)

        For Row = 1 To subRow
            Call atcArraySeek(atcArr, naeyorkR(Row))

            ReDim Preserve Medications(Row - 1)
            Medications(Row - 1) = New MedicationObject With {
                .StartDate = naeyorkR(Row).Ymd
            }

            ' The name, major component, major component code, unit and usage are set only when
            ' the source text is non-blank; otherwise they are left at the object's defaults. The
            ' code, dose, repeat count and period are always copied.
            If Trim(naeyorkR(Row).ysName) <> "" Then
                Medications(Row - 1).MedicationName = naeyorkR(Row).ysName
            End If

            Medications(Row - 1).MedicationCode = naeyorkR(Row).yCode
            If Trim(naeyorkR(Row).sungbunName) <> "" Then
                Medications(Row - 1).MajorComponent = naeyorkR(Row).sungbunName
            End If

            If Trim(naeyorkR(Row).Sungbun) <> "" Then
                Medications(Row - 1).MajorComponentCode = naeyorkR(Row).Sungbun
            End If

            Medications(Row - 1).DoseQuantity = naeyorkR(Row).Ilto
            If Trim(naeyorkR(Row).Danwi) <> "" Then
                Medications(Row - 1).DoseQuantityUnit = naeyorkR(Row).Danwi
            End If

            Medications(Row - 1).RepeatNumber = naeyorkR(Row).Haesu
            Medications(Row - 1).Period = naeyorkR(Row).Chongto
            If Trim(naeyorkR(Row).yongbupName) <> "" Then
                Medications(Row - 1).Usage = naeyorkR(Row).yongbupName
            End If

            ' Every medication entry gets the same two code systems. The component code is
            ' labelled ATC and the medication code is labelled EDI, matching how the mapping
            ' lookup pairs them.
            Medications(Row - 1).MajorComponentCodeSystem = "2.16.840.1.113883.6.73"
            Medications(Row - 1).MajorComponentCodeSystemName = "ATC"

            Medications(Row - 1).MedicationCodeSystem = "1.2.410.100110.40.2.3.3"
            Medications(Row - 1).MedicationCodeSystemName = "EDI"
        Next

        ' This replaces any previously assigned medication array on the first CDA object.
        cdaO(0).Medications = Medications

        Return True
    End Function

End Class
