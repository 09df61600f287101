Imports pelnodexModCommon.modCommon

Partial Public Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    '=======================================================================================================================================================================
    Private Sub hieRequestShow(kind As String)
        '=======================================================================================================================================================================
        '진료의뢰서(1) / 진료회송서(2) / 진료기록요약지(4) 작성....
        Dim Chart As String = Trim(txtChart.Text)
        ' mpiID starts empty and is filled by getMPIId; the request form opens only when that
        ' lookup succeeds.
        Dim mpiID As String = ""

        ' The chart box is trimmed first, so a box holding only spaces counts as no patient
        ' selected.
        If Chart = "" Then
            Msg("환자를 선택하세요.!!", vbOKOnly, 1, "진료정보교류사업")
            Exit Sub
        End If
        ' The room check comes before the id lookup, so a failed check ends the flow without
        ' querying the exchange id.
        If Not jinchalCheck() Then Exit Sub
        If Not modHIEClient.getMPIId(Chart, mpiID) Then
            Msg("해당환자는 진료정보교류사업에 동의되지 않은 환자입니다.!!", vbOKOnly, 1, "진료정보교류사업")
            Exit Sub
        End If

        ' The document type is the fixed prefix plus kind, so kind "1" gives
        ' "1.2.410.100110.40.2.1.1". A new request has no earlier request, so both
        ' previous-request arguments are empty, unlike the ones responseInsert passes.
        requestFormShow(Chart, bhR.Ymd, "1.2.410.100110.40.2.1." & kind, mpiID, "", "")
    End Sub

    '=======================================================================================================================================================================
    Private Sub requestFormShow(Chart As String, Ymd As String, documentType As String, mpiID As String, prevRequestID As String, prevReqInstituteOID As String)
        '=======================================================================================================================================================================
        If Not wjRead(Chart, "", Ymd, wjR) Then Exit Sub
        ' If wjRead fails the form is never built. Otherwise bhR takes the visit's Yuhyung before
        ' the new form is created.
        bhR.Yuhyung = wjR.Yuhyung

        Dim frm As New frmHIERequest
        frm.documentType = documentType
        frm.mpiID = mpiID
        frm.prevRequestID = prevRequestID
        frm.prevReqInstituteOID = prevReqInstituteOID
        ' The form opens without blocking and only when firstSetting returns True. Nothing waits
        ' for it, unlike hieConsentShow, which uses ShowDialog.
        If frm.firstSetting() Then frm.Show()
    End Sub

    '=======================================================================================================================================================================
    Private Function hieConsentShow(abolition As Boolean) As Boolean
        '=======================================================================================================================================================================
        '동의서(False) / 철회서(True) 작성....
        Dim Chart As String = Trim(txtChart.Text)
        Dim mpiID As String = ""

        If Chart = "" Then
            Msg("환자를 선택하세요.!!", vbOKOnly, 1, "진료정보교류사업")
            Return False
        End If
        ' As in hieRequestShow, a failed room check stops the flow before the id lookup and before
        ' any form opens.
        If Not jinchalCheck() Then Return False
        ' A consent may be the patient's first registration; a withdrawal needs the registered id.
        If Not modHIEClient.getMPIId(Chart, mpiID) And abolition Then
            Msg("해당환자는 진료정보교류사업에 동의되지 않은 환자입니다.!!", vbOKOnly, 1, "진료정보교류사업")
            Return False
        End If
        ' The visit date comes from bhR.Ymd, the field roomSetting assigns. hieRequestShow reads
        ' the same field.
        If Not wjRead(Chart, "", bhR.Ymd, wjR) Then Return False
        bhR.Yuhyung = wjR.Yuhyung

        ' ShowDialog blocks, so sendTrue is read only after the form has closed.
        Dim frm As New frmHIEForm
        frm.documentCode = "57016-8"
        frm.consentAbolition = abolition
        frm.mpiID = mpiID
        ' No institution or department is preset: the form's own pickers choose them.
        If frm.firstSetting("", "") Then frm.ShowDialog()
        ' The list reloads only after a successful send, and that same flag goes back to the
        ' caller.
        If frm.sendTrue Then listLoad()
        Return frm.sendTrue
    End Function

    '=======================================================================================================================================================================
    Private Function roomSetting(Jinchal As String, Ymd As String) As Boolean
        '=======================================================================================================================================================================
        Dim Saup As String = jinchalSaupSeek(Jinchal, Ymd)
        ' Val of an empty or non-numeric business code gives 0, so "" or "A1" fails here and bhR
        ' is left unchanged.
        If Val(Saup) < 1 Then
            Msg("진료실을 확인하세요.!!", vbOKOnly, 1, "진료정보교류사업")
            Return False
        End If
        ' The date is set before hieDoctorSetting because that method looks up the doctor,
        ' department and staff phone by bhR.Ymd.
        bhR.Ymd = Ymd
        hieSaupSetting(Saup)
        hieDoctorSetting(Jinchal)
        ' On True, bhR holds the date, institution and doctor details for the chosen room, ready
        ' for the form the caller opens.
        Return True
    End Function

    '=======================================================================================================================================================================
    Private Sub yeyakInsert(Chart As String, Ymd As String, Jinchal As String)
        '=======================================================================================================================================================================
        '의뢰환자 예약 : 의뢰서 상태를 예약완료로....
        If Not roomSetting(Jinchal, Ymd) Then Exit Sub
        ' Every referral detail is taken from the current onrR record, so it must already hold the
        ' received referral. A failed roomSetting skips the status change.
        addReferralStatus("SCHEDULE", "COMPLETED", onrR.uniqueID, onrR.repositoryUniqueID, onrR.docType, onrR.Title, onrR.reqInstitute, onrR.reqInstituteNm, onrR.intendedRecipientOID, onrR.intendedRecipientONM, onrR.pID, onrR.ptName)
    End Sub

    '=======================================================================================================================================================================
    Private Sub responseInsert(Chart As String, Ymd As String, Jinchal As String, kind As String)
        '=======================================================================================================================================================================
        '받은 의뢰서에 대한 진료회신서(3) / 진료회송서(2) 작성....
        If Not roomSetting(Jinchal, Ymd) Then Exit Sub
        ' For a reply, onrR.pID is passed as the exchange id, and uniqueID and reqInstitute become
        ' the previous request and its institution. Kind "3" gives a type ending in ".3".
        requestFormShow(Chart, Ymd, "1.2.410.100110.40.2.1." & kind, onrR.pID, onrR.uniqueID, onrR.reqInstitute)
    End Sub

    '=======================================================================================================================================================================
    Private Sub hieSaupSetting(Saup As String)
        '=======================================================================================================================================================================
        '요양기관 정보....
        bhR.Saup = Saup
        ' These settings are read by fixed keys that do not include Saup, so the value does not
        ' change with the business code.
        bhR.hosKiho = modHIEStart.settingValue("HosKiho")
        bhR.organizationID = modHIEStart.settingValue("HosOID")
        bhR.hosName = modHIEStart.settingValue("HosName")
        bhR.hosTel = modHIEStart.settingValue("HosTel")
        bhR.hosAddress = modHIEStart.settingValue("HosAddress")
        bhR.hosPost = modHIEStart.settingValue("HosPost")
    End Sub

    '=======================================================================================================================================================================
    Private Sub hieDoctorSetting(Jinchal As String)
        '=======================================================================================================================================================================
        '진료의, 진료과, 작성자 정보....
        bhR.Jinchal = Jinchal
        ' This call comes before brNameSeek, which builds its key from the department codes held
        ' in bhR afterwards. For codes "A" and "01" the key is "10A01".
        bhR.docName = doctorNameSeeks(Jinchal, bhR.Ymd, bhR.docLicense, bhR.docTel, bhR.deptCode, bhR.deptSCode)
        bhR.deptName = brNameSeek("10" & bhR.deptCode & bhR.deptSCode)
        ' The writer id and writer name both take USERNAME, and the writer's phone is looked up by
        ' that name on the visit date.
        bhR.userID = USERNAME
        bhR.userIDName = USERNAME
        bhR.userTel = employeeTelSeek(USERNAME, bhR.Ymd)
    End Sub

End Class
