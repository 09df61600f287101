' Builds the sections of a referral or transfer-back clinical document from the form's grids, text
' boxes and combos, and writes each one into the first element of the CDAObject array the caller
' passes in. Each Insert function validates its own input and returns False to stop the send; some
' first show a message box and some return silently. Diagnosis rows pass through skSpreadToType
' and a terminology lookup before becoming problem entries. The referral and transfer functions
' also report through ByRef flags whether the extra review-agency block applies and which consent
' answers go with it. The Check and Clear helpers fill or reset the records the Insert functions
' consume.
Imports pelnodexCalculateStructure.modMessageDefine.SNOMED
Imports pelnodexCalculateStructure.testCRINkistDataSet
Imports pelnodexCalculateStructure.webfolder4Sonomed.KISTIC_SonomedClient
Imports garbeRix.modCDAbdy
Imports garbeRix.modHIEStructure
Imports garbeRix.modIHEmsg01
Imports garbeRix.modSonomedDatatype
Imports pelnodexModCommon.modCommon
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.Editors
Imports System.Windows.Forms
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Gathers every diagnosis row with a code, requires a Korean name on each, and fails if none
    ''' is found. It then looks up terminology mappings once for the whole set and turns each row
    ''' into a ProblemObject on cdaO(0).
    ''' </summary>
    Private Function skDocumentInsert(ByRef cdaO() As CDAObject) As Boolean

        Dim skCount As Integer
        Dim sk() As skRecord
        Dim oskR As New skRecord
        Dim problems() As ezHIE.GLOBAL.Model.CDA.CUS.ProblemObject
        ReDim Preserve sk(0)

        With sprSk.Sheets(0)

            ' Rows with an empty diagnosis code make skSpreadToType return False and are skipped
            ' without a message. The row number in the message is the zero-based grid index.
            For r As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If skSpreadToType(r, oskR) = True Then
                    If Trim(oskR.skName) = "" Then
                        MsgBox(r & "번째 줄의 상병명칭이 없습니다.!!", vbInformation, "진료정보교류사업")
                        Return False
                    End If
                    ReDim Preserve sk(skCount)
                    sk(skCount) = oskR
                    skCount += 1
                End If
            Next r

        End With

        If skCount = 0 Then
            MsgBox("진단내역이 없습니다.!!" & vbCrLf & vbCrLf & "진단내역이 없으면 전송할 수 없습니다.!!", vbInformation, "진료정보교류사업")
            Return False
        End If

        ' The array is sized before the call and passed ByRef so the lookup can fill it. Entries
        ' are later matched back to each diagnosis by kostomArraySeek.
        Dim kostomRes() As SupportCommonService.KostomTerminologyModel
        ReDim Preserve kostomRes(0)
        getKostomTerminology(sk, bhR.organizationID, kostomRes)

        ReDim Preserve problems(0)
        ' Because sk only grows when a row is accepted and skCount > 0 here, UBound(sk) is the
        ' index of the last collected diagnosis.
        skCount = UBound(sk)
        For k As Integer = 0 To skCount
            ReDim Preserve problems(k)
            problems(k) = New ezHIE.GLOBAL.Model.CDA.CUS.ProblemObject

            problems(k).StartDate = sk(k).Ymd
            problems(k).ProblemCode = sk(k).skCode

            ' Blank names leave the ProblemObject property at its default instead of writing an
            ' empty string.
            If Trim(sk(k).skEngName) <> "" Then
                problems(k).ProblemName = sk(k).skEngName
            End If

            If Trim(sk(k).skName) <> "" Then
                problems(k).ProblemName_KOR = sk(k).skName
            End If

            If UBound(kostomRes) >= 0 Then
                problems(k).KostomCodes = kostomArraySeek(kostomRes, sk(k))
            End If

            ' Every problem is tagged with the code-system OID and name labelled KCD, whatever the
            ' code's content.
            problems(k).ProblemCodeSystem = "1.2.410.100110.40.2.3.2"
            problems(k).ProblemCodeSystemName = "KCD"

        Next k

        cdaO(0).Problems = problems

        Return True
    End Function

    ''' <summary>
    ''' Returns every terminology entry whose KcdCode matches the diagnosis code once dots are
    ''' removed and case is ignored. For example, "A01.0" becomes "A010" and matches a skCode of
    ''' "a010". With no match it returns an empty array, not Nothing.
    ''' </summary>
    Private Function kostomArraySeek(ByVal respKostom() As SupportCommonService.KostomTerminologyModel, ByRef oskR As skRecord) As KostomObject()

        Dim kk As Integer = -1
        Dim kostoms() As KostomObject
        ReDim Preserve kostoms(-1)
        For k As Integer = 0 To UBound(respKostom)
            If UCase(Replace(respKostom(k).KcdCode, ".", "")) = UCase(oskR.skCode) Then
                kk += 1
                ReDim Preserve kostoms(kk)
                kostoms(kk) = New ezHIE.GLOBAL.Model.CDA.CUS.KostomObject
                With kostoms(kk)
                    .Code = respKostom(k).VocabularyCode
                    .DisplayName = respKostom(k).EngName
                End With

            End If
        Next k

        Return kostoms
    End Function

    ''' <summary>
    ''' Fills one skRecord from a grid row, looking columns up by name so that column order does not
    ''' matter. It returns False only when the diagnosis code cell is blank, and clears the record
    ''' first so no value from a previous row survives.
    ''' </summary>
    Private Function skSpreadToType(ByVal Row As Integer, ByRef oskR As skRecord) As Boolean

        skRecordClear(oskR)

        With sprSk.Sheets(0)

            ' Dashes are stripped so a date shown as yyyy-MM-dd is stored as yyyyMMdd.
            oskR.Ymd = Replace(.Cells(Row, .Columns("진단일자").Index).Value, "-", "")
            oskR.skCode = Trim(.Cells(Row, .Columns("상병코드").Index).Value)

            If Trim(oskR.skCode) = "" Then
                Return False
            End If


            ' Dashes are removed from the Korean name and spaces from the English name.
            oskR.skName = Replace(.Cells(Row, .Columns("한글상병명").Index).Value, "-", "")
            oskR.skEngName = Replace(.Cells(Row, .Columns("영문상병명").Index).Value, " ", "")

            ' When the English name is blank, the Korean name is used in its place, so ProblemName
            ' is filled whenever a Korean name exists.
            If Trim(oskR.skEngName) = "" Then
                oskR.skEngName = oskR.skName
            End If

        End With
        Return True
    End Function

    ''' <summary>
    ''' Both text boxes are required. The first becomes PhysicalScienceLab and the second the
    ''' Assessment text, in a new AssessmentObject that replaces any earlier one.
    ''' </summary>
    Private Function opinionDocumentInsert(ByRef cdaO() As CDAObject) As Boolean

        Dim phyLab As String = Trim(txtOpinion.Text)

        If Trim(phyLab) = "" Then
            MsgBox("`소견및 주의사항` 중 `의학적검사결과`는 필수입력사항 입니다.!!", vbInformation, "진료정보교류사업")
            Return False
        End If

        Dim assessment As String = Trim(txtAssessment.Text)

        If Trim(assessment) = "" Then
            MsgBox("`소견및 주의사항` 중 `기타소견및 주의사항`은 필수입력사항 입니다.!!", vbInformation, "진료정보교류사업")
            Return False
        End If

        With cdaO(0)
            .Assessment = New AssessmentObject

            .Assessment.PhysicalScienceLab = phyLab
            .Assessment.Assessment = assessment

        End With

        Return True
    End Function

    ''' <summary>
    ''' The required reason is stored in ReasonForReferral or ReasonForTransfer depending on the
    ''' document type OID. Any other type passes validation but stores nothing.
    ''' </summary>
    Private Function reasonDocumentInsert(ByRef cdaO() As CDAObject, ByVal odocumentType As String) As Boolean

        Dim reason As String = Trim(txtReason.Text)

        If Trim(reason) = "" Then
            MsgBox(If(Trim(odocumentType) = "1.2.410.100110.40.2.1.1", "`의뢰사유`", "`회송사유`") & "는 필수입력사항 입니다.!!", vbInformation, "진료정보교류사업")
            Return False
        End If

        With cdaO(0)
            Select Case Trim(documentType)
                Case "1.2.410.100110.40.2.1.1"
                    .ReasonForReferral = reason

                Case "1.2.410.100110.40.2.1.2"
                    .ReasonForTransfer = reason


            End Select
        End With

        Return True
    End Function

    ''' <summary>
    ''' Sets the planned date (yyyyMMdd) and text on a new PlanOfTreatment. An empty reason returns
    ''' False without a message, so the caller decides whether the section is optional.
    ''' </summary>
    Private Function reservationDocumentInsert(ByRef cdaO() As CDAObject) As Boolean

        Dim ymd As String = Format(tdbRDate.Value, "yyyyMMdd")
        Dim reason As String = Trim(txtRReason.Text)

        If Trim(reason) = "" Then
            Return False
        End If

        With cdaO(0)
            .PlanOfTreatment = New PlanOfTreatmentObject

            .PlanOfTreatment.PlannedDate = ymd
            .PlanOfTreatment.Text = reason

        End With

        Return True
    End Function

    ''' <summary>
    ''' Reads the referral status and reason codes from the first two characters of each combo text.
    ''' It returns True with hiraAdd False when all codes are blank, and fails when the patient's
    ''' insurance type is not allowed. Otherwise it sets the consent flags and writes a new
    ''' ReferralTransferInformation.
    ''' </summary>
    Private Function referralInformationInsert(ByRef cdaO() As CDAObject, Optional ByRef hiraAdd As Boolean = False, Optional ByRef HIRAPatConsentConfirm As String = "", Optional ByRef HIRAMedStaffConsent As String = "") As Boolean
        ' The ByRef outputs are reset first, so every early return leaves the caller with False
        ' and "N".
        hiraAdd = False
        HIRAPatConsentConfirm = "N"
        HIRAMedStaffConsent = "N"
        Dim r_ReferralCurrentStatus As String = Strings.Left(cmbStatus.Text, 2)
        Dim r_ReferralClinicalReason As String '임상적사유
        Dim r_NonClinicalReason As String '비임상적사유

        '현재상태
        Select Case Trim(r_ReferralCurrentStatus)
            ' Only status codes 01 and 02 are kept; anything else is blanked rather than rejected.
            Case "01", "02"

            Case Else
                r_ReferralCurrentStatus = ""
        End Select

        '임상적사유
        r_ReferralClinicalReason = ""
        '비임상적사유
        r_NonClinicalReason = ""

        Select Case Trim(documentType)
            Case "1.2.410.100110.40.2.1.1" '의뢰
                r_NonClinicalReason = Strings.Left(cmbClinicalReason.Text, 2)
                r_ReferralClinicalReason = Strings.Left(cmbNonClinicalReason.Text, 2)

                Select Case Trim(r_NonClinicalReason)
                    Case "01"

                    Case "02"

                    Case Else

                End Select

                Select Case Trim(r_ReferralClinicalReason)
                    Case "01", "02", "03", "04"

                    ' Reason code 05 requires free text in txtNonClinicalReason. Other codes in
                    ' this branch are passed through without a range check.
                    Case "05"
                        If Trim(txtNonClinicalReason.Text) = "" Then
                            Call Msg("'의뢰세부사유'가 '기타'인 경우 '사유'를 기재하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                            Return False
                        End If
                    Case Else

                End Select
            Case "1.2.410.100110.40.2.1.2" '회송
                r_ReferralClinicalReason = Strings.Left(cmbClinicalReason.Text, 2)
                r_NonClinicalReason = Strings.Left(cmbNonClinicalReason.Text, 2)
                Select Case Trim(r_ReferralClinicalReason)
                    Case "01"

                    Case "02"

                    Case Else

                End Select

                Select Case Trim(r_NonClinicalReason)
                    Case "01"

                    Case "02"

                    ' For a transfer-back document, non-clinical code 03 requires free text.
                    Case "03"
                        If Trim(txtNonClinicalReason.Text) = "" Then
                            Call Msg("'비임상적회송사유'가 '기타'인 경우 '사유'를 기재하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                            Return False
                        End If
                    Case Else

                End Select
        End Select


        ' When nothing was selected, the review-agency block is left out entirely and the send
        ' goes on.
        If Trim(r_ReferralCurrentStatus) = "" And Trim(r_ReferralClinicalReason) = "" And Trim(r_NonClinicalReason) = "" Then
            Return True
        End If

        Dim yuhyung As String = Strings.Left(bhR.hieYuhyung, 1)

        ' Only insurance types whose first character is 4, 5, 7 or 8 may carry the review-agency
        ' block.
        If yuhyung <> "4" AndAlso yuhyung <> "7" AndAlso yuhyung <> "5" AndAlso yuhyung <> "8" Then
            Call Msg("심평원 의뢰/회송시범사업은 건강보험,의료급여,자동차보험만 해당됩니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If

        hiraAdd = True
        If chkHira1Y.Checked Then HIRAPatConsentConfirm = "Y" Else HIRAPatConsentConfirm = "N"
        If chkHira2Y.Checked Then HIRAMedStaffConsent = "Y" Else HIRAMedStaffConsent = "N"

        With cdaO(0)

            .ReferralTransferInformation = New ReferralTransferInformationObject
            .ReferralTransferInformation.ReferralCurrentStatus = r_ReferralCurrentStatus
            .ReferralTransferInformation.ReferralClinicalReason = r_ReferralClinicalReason
            .ReferralTransferInformation.NonClinicalReason = r_NonClinicalReason

        End With

        Return True
    End Function

    ''' <summary>
    ''' Parallels referralInformationInsert, but for the transfer block. Codes outside each allowed
    ''' set are cleared to blank instead of causing a failure, and no free-text check is made here.
    ''' </summary>
    Private Function transferlInformationInsert(ByRef cdaO() As CDAObject, Optional ByRef hiraAdd As Boolean = False, Optional ByRef HIRAPatConsentConfirm As String = "", Optional ByRef HIRAMedStaffConsent As String = "") As Boolean
        hiraAdd = False
        HIRAPatConsentConfirm = "N"
        HIRAMedStaffConsent = "N"
        Dim r_TransferType As String = Strings.Left(cmbStatus.Text, 2)
        Dim r_ReferralClinicalReason As String = Strings.Left(cmbClinicalReason.Text, 2) '임상적사유
        Dim r_NonClinicalReason As String = Strings.Left(cmbNonClinicalReason.Text, 2)  '비임상적사유

        '진행방법
        Select Case Trim(r_TransferType)
            Case "01", "02", "03"

            Case Else
                r_TransferType = ""
        End Select

        '임상적사유
        Select Case Trim(r_ReferralClinicalReason)
            Case "01", "02"

            Case Else
                r_ReferralClinicalReason = ""
        End Select
        '비임상적사유
        Select Case Trim(r_NonClinicalReason)
            Case "01", "02", "03"

            Case Else
                r_NonClinicalReason = ""
        End Select

        If Trim(r_TransferType) = "" And Trim(r_ReferralClinicalReason) = "" And Trim(r_NonClinicalReason) = "" Then
            Return True
        End If

        Dim yuhyung As String = Strings.Left(bhR.hieYuhyung, 1)

        If yuhyung <> "4" AndAlso yuhyung <> "7" AndAlso yuhyung <> "5" AndAlso yuhyung <> "8" Then
            Call Msg("심평원 의뢰/회송시범사업은 건강보험,의료급여,자동차보험만 해당됩니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If
        hiraAdd = True
        If chkHira1Y.Checked Then HIRAPatConsentConfirm = "Y" Else HIRAPatConsentConfirm = "N"
        If chkHira2Y.Checked Then HIRAMedStaffConsent = "Y" Else HIRAMedStaffConsent = "N"

        With cdaO(0)

            .ReferralTransferInformation = New ReferralTransferInformationObject
            .ReferralTransferInformation.TransferType = r_TransferType
            .ReferralTransferInformation.TransferClinicalReason = r_ReferralClinicalReason
            .ReferralTransferInformation.TransferNonClinicalReason = r_NonClinicalReason

        End With

        Return True
    End Function

    ''' <summary>
    ''' The past-illness history is written only when non-blank. An empty box returns False
    ''' silently.
    ''' </summary>
    Private Function historyDocumentInsert(ByRef cdaO() As CDAObject) As Boolean

        Dim history As String = Trim(txtHistory.Text)

        If Trim(history) = "" Then
            Return False
        End If

        cdaO(0).HistoryOfPastIllness = history

        Return True

    End Function

    ''' <summary>
    ''' Copies the checked hospital record into a one-element recipient array on cdaO(0). It always
    ''' returns True.
    ''' </summary>
    Private Function recipientHospitalInfoInsert(ByRef cdaO() As CDAObject, ByVal hinfoR As hospitalInfoRecord) As Boolean

        Dim infoResps(0) As InformationRecipientObject
        infoResps(0) = New InformationRecipientObject

        With infoResps(0)
            .OID = hinfoR.OID
            .Id = hinfoR.ID
            .OrganizationName = hinfoR.OrganizationName
            .TelecomNumber = hinfoR.TelecomNumber
            .DoctorName = hinfoR.doctorName
            .AdditionalLocator = hinfoR.additionalLocator
            .StreetAddress = hinfoR.StreetAddress
            .PostalCode = hinfoR.PostalCode
            .DepartmentName = hinfoR.DepartmentName
            .DepartmentCode = hinfoR.DepartmentCode
        End With

        cdaO(0).InformationRecipient = infoResps

        Return True
    End Function

    ''' <summary>
    ''' Validates the receiving hospital on grid row 1; row 0 is not read, and fewer than two rows
    ''' fails silently. Name, OID and an 8-digit numeric institution ID are required. A missing
    ''' doctor name asks for confirmation, with No as the default button.
    ''' </summary>
    Private Function recipientHospitalInfoCheck(ByRef hinfoR As hospitalInfoRecord) As Boolean

        hinfoRecordClear(hinfoR)

        With sprHospital.Sheets(0)

            If .RowCount <= 1 Then
                Return False
            End If

            ' Values are cut to the field widths before trimming: 50 characters for the name and
            ' 20 for the doctor.
            hinfoR.OrganizationName = Trim(Strings.Left(.Cells(1, .Columns("병원이름").Index).Value, 50))

            If Trim(hinfoR.OrganizationName) = "" Then
                MsgBox("의뢰할 의료기관 요양기관명칭을 확인하세요.!!", vbInformation, "진료정보교류사업")
                Return False
            End If


            hinfoR.doctorName = Trim(Strings.Left(.Cells(1, .Columns("담당의사").Index).Value, 20))

            If Trim(hinfoR.doctorName) = "" Then
                If MsgBox("의뢰할 의료기관 의료진성명이 없습니다.!!" & vbCrLf & "그래도, 계속하시겠습니까?", vbYesNo + vbDefaultButton2, "진료정보교류사업") = vbNo Then
                    Return False
                End If
            End If

            hinfoR.OID = Trim(.Cells(1, .Columns("OID").Index).Value)

            If Trim(hinfoR.OID) = "" Then
                MsgBox("의뢰할 의료기관의 교류객체등록번호를 확인하세요.!!", vbInformation, "진료정보교류사업")
                Return False
            End If

            hinfoR.ID = Trim(.Cells(1, .Columns("요양기호").Index).Value)

            ' Both length and digits are checked, so "1234567" (7 characters) or "1234567A" is
            ' rejected.
            If Len(hinfoR.ID) <> 8 Or Not IsNumeric(hinfoR.ID) Then
                MsgBox("의뢰할 의료기관 요양기관기호를 확인하세요.!!", vbInformation, "진료정보교류사업")
                Return False
            End If

            hinfoR.TelecomNumber = Trim(.Cells(1, .Columns("병원전화번호").Index).Value)
            hinfoR.PostalCode = Trim(.Cells(1, .Columns("병원우편번호").Index).Value)
            hinfoR.additionalLocator = Trim(.Cells(1, .Columns("병원주소(기본)").Index).Value)
            hinfoR.StreetAddress = Trim(.Cells(1, .Columns("병원주소(상세)").Index).Value)
            ' The first four characters of the department cell are the code, and a blank code
            ' defaults to "9999".
            hinfoR.DepartmentCode = Trim(Strings.Left(.Cells(1, .Columns("과목").Index).Value, 4))

            If Trim(hinfoR.DepartmentCode) = "" Then
                hinfoR.DepartmentCode = "9999"
            End If

            hinfoR.DepartmentName = Trim(.Cells(1, .Columns("과목명").Index).Value)

        End With

        Return True
    End Function

    ''' <summary>
    ''' Resets every field to an empty string so a reused record carries nothing over from a
    ''' previous row.
    ''' </summary>
    Private Sub opRecordClear(ByRef opR As operationRecord)
        With opR
            .Ymd = ""
            .opCode = ""
            .opName = ""
            .opLater = ""
            .Anesthesia = ""
        End With
    End Sub

    ''' <summary>
    ''' Resets every allergy field to an empty string before the record is refilled.
    ''' </summary>
    Private Sub ayRecordClear(ByRef ayR As allergyRecord)
        With ayR
            .Ymd = ""
            .allergyTypeCode = ""
            .allergyType = ""
            .Allergy = ""
            .Reaction = ""
            .yCode = ""
            .yName = ""
            .Effect = ""
        End With
    End Sub

    ''' <summary>
    ''' Puts the chosen path into column 0 of the clicked row. A cancelled, missing or failed
    ''' selection yields an empty or Nothing path, which Trim turns into "", so the cell keeps its
    ''' old value.
    ''' </summary>
    Private Sub sprAttachFile_ButtonClicked(ByVal sender As Object, ByVal e As EditorNotifyEventArgs) Handles sprAttachFile.ButtonClicked
        Dim fPath As String = fileAttach()
        If Trim(fPath) <> "" Then
            sprAttachFile.Sheets(0).Cells(e.Row, 0).Value = fPath

        End If

    End Sub
    Private Function fileAttach() As String

        Dim fileName As String = ""

        Try
            ' Only one file may be picked, and the filter allows every extension.
            With OpenDlg
                .Multiselect = False

                .Title = "File Open"
                .Filter = "모든파일 | *.*"
                ' A cancelled dialog returns an empty path. Otherwise the existence test below
                ' decides whether a path is returned.
                If .ShowDialog() <> DialogResult.OK Then
                    Return ""
                End If

                fileName = .FileName

                ' Dir returns an empty string when no file exists at the path.
                If Dir(fileName) = "" Then
                    Return ""
                End If

            End With

            Return fileName
        Catch ex As Exception
            ' Any exception yields Nothing rather than an empty string, so callers should test
            ' with Trim or IsNothing rather than compare to "".
            Return Nothing
        End Try


    End Function


End Class
