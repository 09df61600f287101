' Builds a patient's consent or consent-withdrawal document for the medical information exchange
' from this form's controls, then either sends it (consentSend) or renders it with a style sheet
' (consentPrint). Both paths follow the same order: validate the agreement checks and guardian
' input, fill the shared header through headerRecordInsert, map the signature combo to a method
' code, and fill the consent or withdrawal body. The consentAbolition flag chooses consent or
' withdrawal at each step, and pnlGdBack.Enabled decides whether guardian data and the guardian
' signature slot are used. Patient data comes from wjR and hospital and visit data from bhR, and
' every insert helper fills the same one-element CDAObject array.
#Region "Imports"


Imports ezHIE.HIE.IHE.MSG
Imports ezHIE.GLOBAL
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX


Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

#End Region

Partial Public Class frmHIEForm
    Inherits System.Windows.Forms.Form

#Region "Defined"




    ''' <summary>
    ''' Returns True only after a consent is sent successfully; a successful withdrawal still shows
    ''' its message and closes the form but returns False, and every failed check returns False
    ''' before anything is sent.
    ''' </summary>
    Private Function consentSend() As Boolean
        Dim cdaO(0) As CDAObject : cdaO(0) = New CDAObject
        Dim guardO As New GuardianObject
        Dim HU As New HIEUtil
        Dim SignString As String = ""

        ' consentPrint builds its style sheet paths from APPPATH but does not set it itself.
        APPPATH = BasePath

        ' The agreement checks in the spread apply only to consents; a withdrawal skips them.
        If consentAbolition = False AndAlso consentSpreadCheck() = False Then : Return False : End If


        If pnlGdBack.Enabled Then
            If guardianInfoCheck(guardO) = False Then : Return False : End If
        Else
            ' Without the guardian panel, a consent is refused when the number at the start of the
            ' computed age text is below 14, for example an age text beginning "9". Withdrawals
            ' skip this check.
            If (consentAbolition = False AndAlso CInt(Val(Strings.Left(AgeCalculate(bhR.Ymd, wjR.BirthDay), 3))) < 14) Then
                Msg("14세 미만의 경우 법정대리인 또는 보호자 정보가 필수로 입력되어야 합니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If

        ' The first policy OID marks a consent and the second a withdrawal; headerRecordInsert
        ' receives it as the document type.
        Dim policyOID As String = "1.2.410.100110.40.2.2.1.1"
        If consentAbolition Then
            policyOID = "1.2.410.100110.40.2.2.1.2"
        End If
        If headerRecordInsert(cdaO, policyOID) = False Then Return False

        Dim SignType As String = ""
        Dim idx As Integer = cmbSign.SelectedIndex
        ' Combo index 3 maps to code "5". Index 0 and any other index, including -1 when nothing
        ' is selected, map to "0". No index produces "3".
        Select Case idx
            Case 0 : SignType = "0" : Exit Select
            Case 1 : SignType = "1" : Exit Select
            Case 2 : SignType = "2" : Exit Select
            Case 3 : SignType = "5" : Exit Select
            Case Else : SignType = "0" : Exit Select
        End Select

        If consentAbolition Then
            If withdrawalRecordInsert(cdaO, SignType) = False Then Return False
        Else
            If consentRecordInsert(cdaO, SignType) = False Then Return False
        End If

        Select Case Trim(SignType)
            Case "0" '서면
                ' Codes "0" and "5" both read a signature image from SignString further down; for
                ' "0" it goes to EMRSignRequests first, and a False result stops the send.
                If EMRSignRequests(SignString) = False Then Return False

            ' Electronic and certificate signatures need no image here, and no Signatures array is
            ' set for them.
            Case "1" '전자

            Case "2", "3" '공동인증서

            Case "5" '수기
                ' The tag holds the file of the signature drawn on this form, if any. Dir returns
                ' "" when that file is missing, which stops the send.
                SignString = imgSign.Tag

                If Trim(SignString) = "" OrElse Dir(SignString) = "" Then
                    Msg("서명을 하셔야합니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                    Return False
                End If
        End Select

        With cdaO(0)
            If pnlGdBack.Enabled Then .Guardian = guardO
            Select Case Trim(SignType)
                Case "0", "5" '서면, 수기
                    '환자서명
                    Dim sigs As New SignatureObject
                    Dim sigGuard As New SignatureObject

                    ' Only one slot receives the image: the guardian slot when the guardian panel
                    ' is enabled, otherwise the patient slot. The other slot is left with no image
                    ' and empty strings.
                    If pnlGdBack.Enabled Then ' 법정대리인
                        sigs.ImageData = Nothing
                        sigs.MediaType = ""
                        sigs.RoleType = ""
                        sigGuard.ImageData = HU.ConvertToBase64FromFile(SignString)
                        sigGuard.MediaType = "image/jpg"
                        sigGuard.RoleType = "Guardian"
                    Else
                        sigs.ImageData = HU.ConvertToBase64FromFile(SignString)
                        sigs.MediaType = "image/jpg"
                        sigs.RoleType = "Patient"
                        sigGuard.ImageData = Nothing
                        sigGuard.MediaType = ""
                        sigGuard.RoleType = ""
                    End If

                    ' Both entries are always present, in the order patient then guardian.
                    .Signatures = {sigs, sigGuard}

            End Select


        End With

        ' The consentAbolition flag is passed through, so the same call carries both consents and
        ' withdrawals.
        Dim isSuccess As Boolean = addConsent(cdaO, mpiID, wjR.Chart, wjR.Suname, wjR.Sex, wjR.BirthDay, wjR.Jumin, consentAbolition)

        HU = Nothing

        guardO = Nothing
        cdaO = Nothing

        If isSuccess = False Then
            Return False
        End If

        If consentAbolition Then
            Msg("철회서 전송을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
        Else
            Msg("동의서 전송을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
        End If

        ' The form-level sendTrue flag is set only for a sent consent, and the function's result
        ' is taken from it.
        sendTrue = True
        If consentAbolition Then sendTrue = False
        consentSend = sendTrue

        Me.Close()


    End Function

    ''' <summary>
    ''' Runs the same validation and body building as consentSend without the under-14 check or
    ''' signature capture, then renders the document through generateCDA. Returns True only when
    ''' generateCDA succeeds.
    ''' </summary>
    Private Function consentPrint() As Boolean
        Dim cdaO(0) As CDAObject : cdaO(0) = New CDAObject
        Dim guardO As New GuardianObject
        Dim HU As New HIEUtil

        If consentAbolition = False AndAlso consentSpreadCheck() = False Then : Return False : End If
        ' The guardian fields are checked only when the guardian panel is enabled.
        If (pnlGdBack.Enabled AndAlso guardianInfoCheck(guardO) = False) Then Return False

        Dim policyOID As String = "1.2.410.100110.40.2.2.1.1"
        If consentAbolition Then
            policyOID = "1.2.410.100110.40.2.2.1.2"
        End If

        If headerRecordInsert(cdaO, policyOID) = False Then Return False

        Dim SignType As String = ""
        Dim idx As Integer = cmbSign.SelectedIndex
        Select Case idx
            Case 0 : SignType = "0" : Exit Select
            Case 1 : SignType = "1" : Exit Select
            Case 2 : SignType = "2" : Exit Select
            Case 3 : SignType = "5" : Exit Select
            Case Else : SignType = "0" : Exit Select
        End Select

        If consentAbolition Then

            With sprKwamok.Sheets(0)
                ' Cuts the department sheet back to one row past its last row holding data, so the
                ' withdrawal loop does not walk trailing blank rows.
                .RowCount = (.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)) + 1
            End With

            If withdrawalRecordInsert(cdaO, SignType) = False Then Return False
        Else
            If consentRecordInsert(cdaO, SignType) = False Then Return False
        End If

        With cdaO(0)
            If pnlGdBack.Enabled Then .Guardian = guardO
        End With
        ' A withdrawal uses its own style sheet; both are resolved under APPPATH.
        Dim styleSheet As String = APPPATH & "\Resources\StyleSheet\CDA_BPPC_ver3.xsl"

        If consentAbolition Then
            styleSheet = APPPATH & "\Resources\StyleSheet\CDA_BPPC_Withdrawal_ver3.xsl"
        End If

        Dim Consent_Print As Boolean = generateCDA(cdaO, styleSheet, "")

        guardO = Nothing
        cdaO(0) = Nothing
        If Consent_Print = False Then
            Return False
        Else
            consentPrint = Consent_Print
        End If

    End Function

    ''' <summary>
    ''' Each of the four tags is checked in turn. The first one for which spreadCheckSeekFromTag
    ''' returns True shows its message and stops, so only one missing agreement is reported at a
    ''' time.
    ''' </summary>
    Private Function consentSpreadCheck() As Boolean

        If spreadCheckSeekFromTag(sprForm, sheetIndex, "개인정보선택") = True Then
            MsgBox("개인정보의 수집.이용에 동의하셔야 합니다.!!", vbInformation, "진료정보교류사업")
            Return False
        End If
        If spreadCheckSeekFromTag(sprForm, sheetIndex, "고유정보선택") = True Then
            MsgBox("고유식별정보(주민등록번호)의 수집.이용에 동의하셔야 합니다.!!", vbInformation, "진료정보교류사업")
            Return False
        End If

        If spreadCheckSeekFromTag(sprForm, sheetIndex, "민감정보선택") = True Then
            MsgBox("민감(진료)정보의 수집.이용에 동의하셔야 합니다.!!", vbInformation, "진료정보교류사업")
            Return False
        End If

        If spreadCheckSeekFromTag(sprForm, sheetIndex, "전체선택") = True Then
            MsgBox("개인정보,고유식별정보,민감(진료)정보의 제공에 동의하셔야 합니다.!!", vbInformation, "진료정보교류사업")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Fills guard0 only after every field check has passed; on any failure it is left untouched.
    ''' </summary>
    Private Function guardianInfoCheck(guard0 As GuardianObject) As Boolean


        If Trim(txtGuardianName.Text) = "" Then
            Msg("보호자 이름을 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If

        If Trim(txtGuardianTel.Text) = "" Then
            Msg("보호자 전화번호를 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If

        If IsDate(txtGuardianBirth.Text) = False Then
            MsgBox("보호자 생년월일을 확인하세요.!!", vbInformation, "진료정보교류사업")
            Return False
        End If

        ' The relation code is taken from the first two characters of the selected item; one must
        ' be chosen, and it must fall between 0 and 13.
        Dim GuardianRelation As String = Trim(Strings.Left(cmbGuardianRelation.SelectedItem, 2))
        If GuardianRelation = "" Or (Val(GuardianRelation) < 0) Or (Val(GuardianRelation) > 13) Then
            MsgBox("환자와의 관계를 선택하세요.!!", vbInformation, "진료정보교류사업")
            Return False
        End If

        guard0.GuardianName = Trim(txtGuardianName.Text)
        ' Dashes are dropped from the phone number, for example "010-1234-5678" becomes
        ' "01012345678".
        guard0.TelecomNumber = Trim(Replace(txtGuardianTel.Text, "-", ""))
        guard0.DateOfBirth = Trim(txtGuardianBirth.Text)
        guard0.AdditionalLocator = ""
        guard0.StreetAddress = Trim(txtGuardianAddress.Text)
        guard0.PostalCode = ""
        guard0.GType = CInt(GuardianRelation)


        Return True
    End Function

    ''' <summary>
    ''' The patient phone is taken from the spread cell tagged for it rather than from wjR; an empty
    ''' value asks the user, and answering No cancels the document.
    ''' </summary>
    Private Function headerRecordInsert(ByVal dto() As CDAObject, ByVal documentType As String) As Boolean

        Dim patientTel As String = ""
        patientTel = spreadValueSeekFromTag(sprForm, sheetIndex, "수진자연락처")
        If Trim(patientTel) = "" Then
            If Msg("동의주체 전화번호가 없습니다.!!" & vbCrLf & vbCrLf & _
                 "그래도, 계속하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        ' A number that differs from the stored one is written back to the patient table before
        ' the document is built. Continuing with an empty number therefore also overwrites a
        ' non-empty stored number.
        If UCase(patientTel) <> Trim(wjR.Tel) Then injukUpdate(wjR.Chart, patientTel)


        ' The header sections are filled in this order on dto(0) from bhR and wjR, and none of
        ' these calls can fail the function.
        documentInformationInsert(dto, documentType, bhR.organizationID, bhR.Ymd, bhR.hosKiho, False)

        patientInsert(dto, wjR.Chart, wjR.Suname, wjR.BirthDay, wjR.Sex, patientTel, "", wjR.Wj15, wjR.Post)
        custodianInsert(dto, bhR.organizationID, bhR.hosKiho, bhR.hosName, bhR.hosTel, "", bhR.hosAddress, bhR.hosPost)
        authorInsert(dto, bhR.docName, bhR.docLicense, bhR.docTel, bhR.deptName, bhR.deptCode, bhR.deptSCode)
        authenticatorInsert(dto, bhR.userID, bhR.userIDName, bhR.userTel)

        Return True

    End Function

    Private Sub injukUpdate(ByVal Chart As String, ByVal Tel As String)
        ' Backslashes are doubled and single quotes doubled before each value is placed inside
        ' quotes, so O'Neil is written as O''Neil.
        Dim MySql As String = " UPDATE wj SET "
        MySql = MySql & " wj_tel = '" & Replace(Replace(Tel, "\", "\\"), "'", "''") & "' "
        MySql = MySql & " WHERE wj_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "
        My_EXECUTE(myCon, MySql, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Accepts only policy codes 2 or 3, taken from the first two characters of cmbPolicyType. Code
    ''' 2 requires a whole-withdrawal reason; code 3 collects department codes and then adds the
    ''' excluded-organization list.
    ''' </summary>
    Private Function withdrawalRecordInsert(ByRef cdaO() As CDAObject, ByVal consentMethod As String) As Boolean

        Dim policyType As String = ""
        Dim relationShip As String = ""
        Dim withdrawalReason As String = ""
        Dim withdrawalDeptCodeReason As String = ""

        Dim withdrawalDeptCodes() As String = Nothing

        policyType = Trim(Strings.Left(cmbPolicyType.Text, 2)) ' 동의철회정책

        Select Case Trim(policyType)
            Case "2", "3" ' 2 : 기관후원방침, 3 : 기관연구방침
            Case Else
                Msg("동의철회정책을 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                Return False
        End Select

        ' The relationship is checked only when the guardian panel is enabled; otherwise it stays
        ' empty and Val stores it as 0.
        If pnlGdBack.Enabled Then
            relationShip = Trim(Strings.Left(cmbGuardianRelation.Text, 2)) ' 환자와의 관계

            Select Case Trim(relationShip)
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13"
                Case Else
                    Msg("보호자정보 환자와의 관계를 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                    Return False
            End Select
        End If

        Select Case Trim(policyType)
            Case "2" '의료기관 후원
                withdrawalReason = Trim(txtWithdrawalReason.Text) ' 전체 철회 사유
                If Trim(withdrawalReason) = "" Then
                    Msg("전체동의철회 사유를 입력하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                    Return False
                End If

            Case "3" ' 의료기관연구
                withdrawalDeptCodeReason = Trim(txtReasonForDept.Text) ' 진료과목 동의 철회 사유
                Dim strDeptCode As String = ""
                Dim deptCode As String


                With sprKwamok.Sheets(0)
                    ' Rows with an empty first cell are skipped, and every other row must start
                    ' with four digits. The message numbers rows from 1.
                    For i As Integer = 0 To .RowCount - 1
                        If .Cells(i, 0).Value = "" Then Continue For '---- 빈줄
                        deptCode = Strings.Left(.Cells(i, 0).Value, 4)
                        If Len(deptCode) <> 4 Or Not IsNumeric(deptCode) Then
                            Msg((i + 1) & "번째 동의철회 과목을 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                            Return False
                        End If
                        If Trim(strDeptCode) = "" Then
                            strDeptCode = deptCode
                        Else
                            ' Codes are joined with tabs and split back into an array, so rows
                            ' "0101…" and "0202…" give {"0101","0202"}. With no rows the array
                            ' stays Nothing and no department reason is required.
                            strDeptCode = strDeptCode & vbTab & deptCode
                        End If
                    Next i
                End With

                If Trim(strDeptCode) <> "" Then
                    If Trim(withdrawalDeptCodeReason) = "" Then
                        Msg("진료과목 동의 철회 사유가 없습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                        Return False
                    End If
                    withdrawalDeptCodes = Split(strDeptCode, vbTab)
                End If

        End Select

        With cdaO(0)
            ' A new WithdrawalObject is created here, and exceptOrganizationDocumentInsert writes
            ' into it afterwards, so it must not be called before this point.
            .Withdrawal = New WithdrawalObject

            .Withdrawal.WithdrawalDate = Format(dtpYmd.Value, "yyyyMMdd")
            .Withdrawal.PolicyType = Val(policyType)
            .Withdrawal.Relationship = Val(relationShip)

            .Withdrawal.WithdrawalMethod = consentMethod

            Select Case Trim(policyType)
                Case "2" '의료기관 후원
                    .Withdrawal.WholeWithdrawalReason = withdrawalReason
                Case "3" ' 의료기관연구
                    .Withdrawal.WithdrawalDepartmentCodes = withdrawalDeptCodes
                    .Withdrawal.WithdrawalDepartmentReason = withdrawalDeptCodeReason
            End Select


        End With

        ' Only policy 3 reaches the excluded-organization step.
        Select Case Trim(policyType)
            Case "2"
            Case Else
                If exceptOrganizationDocumentInsert(cdaO) = False Then Return False
        End Select

        Return True
    End Function


    ''' <summary>
    ''' Returns True without changing the withdrawal when the hospital sheet has no rows. Otherwise
    ''' it keeps rows whose code column (1) is not blank, takes the name from column 0, and requires
    ''' an institution reason even if no row was kept.
    ''' </summary>
    Private Function exceptOrganizationDocumentInsert(ByRef cdaO() As CDAObject) As Boolean

        Dim hospitalInfo() As hospitalInfoRecord
        Dim cnt As Integer

        Dim HospitalCode As String
        Dim HospitalName As String
        Dim reason As String
        Dim exceptOrganizations() As WithdrawalObject.ExceptOrganizationObject


        If sprHospital.Sheets(0).RowCount < 1 Then Return True

        With sprHospital.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                HospitalName = .Cells(i, 0).Value
                HospitalCode = .Cells(i, 1).Value
                If Trim(HospitalCode) <> "" Then
                    ReDim Preserve hospitalInfo(cnt)
                    hospitalInfo(cnt).OID = HospitalCode
                    hospitalInfo(cnt).OrganizationName = HospitalName
                    cnt = cnt + 1
                End If
            Next i
        End With

        reason = Trim(txtReasonForInstitution.Text) '의료기관 동의철회 사유

        If Trim(reason) = "" Then
            Msg("의료기관 동의철회 사유가 없습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If

        ' cnt becomes the last index. If no code was found it is -1, the array is created empty
        ' and the copy loop does not run.
        cnt = cnt - 1

        With cdaO(0)

            ReDim Preserve exceptOrganizations(cnt)
            For i As Integer = 0 To cnt
                exceptOrganizations(i) = New WithdrawalObject.ExceptOrganizationObject
                exceptOrganizations(i).OID = hospitalInfo(i).OID
                exceptOrganizations(i).OrganizationName = hospitalInfo(i).OrganizationName
            Next
            .Withdrawal.WithdrawalOrganizations = exceptOrganizations
            .Withdrawal.WithdrawalOrganizationReason = reason
        End With

        Return True
    End Function
#End Region

End Class
