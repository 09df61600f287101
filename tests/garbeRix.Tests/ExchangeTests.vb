Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports pelnodexModCommon.modCommon
Imports garbeRix.modHIBase
Imports garbeRix.modHIEStructure
Imports garbeRix.modCDAbdy
Imports garbeRix.modIHEmsg01
Imports garbeRix.modHIEClient

''' <summary>The program's own exchange modules (header builders, send, list, read, cancel, consent, directory) as the forms call them.</summary>
Public Class ExchangeTests
    ''' <summary>
    ''' The referral document type; the lists report its class code as 57133-1.
    ''' </summary>
    Private Const Referral As String = "1.2.410.100110.40.2.1.1"

    Public Sub New()
        TestEnv.Ready()
        ' Sets today as the working date and loads chart 00000001 into wjR, which header reads for
        ' the patient section.
        bhR.Ymd = Format(Now, "yyyyMMdd")
        Assert.True(wjRead("00000001", "", bhR.Ymd, wjR))
    End Sub

    ' The header of a document as frmHIERequest.headerRecordInsert / frmHIEForm.headerRecordInsert build it.
    Private Function header(documentType As String) As CDAObject()
        ' A one-element array, because the header builders take and fill the array.
        Dim cdaO(0) As CDAObject
        cdaO(0) = New CDAObject
        ' Also numbers the request from tb_hie_list (see
        ' documentInformationInsert_numbers_the_request_after_the_last_sent_row).
        documentInformationInsert(cdaO, documentType, bhR.organizationID, bhR.Ymd, bhR.hosKiho, False)
        patientInsert(cdaO, wjR.Chart, wjR.Suname, wjR.BirthDay, wjR.Sex, wjR.Tel, "", wjR.Wj15, wjR.Post)
        custodianInsert(cdaO, bhR.organizationID, bhR.hosKiho, bhR.hosName, bhR.hosTel, "", bhR.hosAddress, bhR.hosPost)
        authorInsert(cdaO, bhR.docName, bhR.docLicense, bhR.docTel, bhR.deptName, bhR.deptCode, bhR.deptSCode)
        authenticatorInsert(cdaO, bhR.userID, bhR.userIDName, bhR.userTel)
        Return cdaO
    End Function

    ' A referral to the institution found by name, its recipient filled as frmHIERequest.recipientHospitalInfoInsert does.
    Private Function referralTo(hosName As String) As CDAObject()
        Dim cdaO() As CDAObject = header(Referral)
        Dim h() As hospitalInfoRecord = Nothing
        ' The results start at index 1, so h(1) is the first subscribed institution whose name
        ' matches.
        Assert.True(getMedicalInstitution2(h, "", "", "", hosName, "", "Y", "", "", ""))
        cdaO(0).InformationRecipient = {New InformationRecipientObject With {.OID = h(1).OID, .Id = h(1).ID, .OrganizationName = h(1).OrganizationName,
            .TelecomNumber = h(1).TelecomNumber, .AdditionalLocator = h(1).additionalLocator, .StreetAddress = h(1).StreetAddress, .PostalCode = h(1).PostalCode}}
        Return cdaO
    End Function

    ' The sent (SEND) or received (RECEIVE) list of an institution, asked with the URI frmHIEManagement.HIEListLoad builds.
    Private Function listed(mode As String, oid As String, Optional day As Integer = 0, Optional patientName As String = "", Optional classCode As String = "", Optional mpiID As String = "") As NotificationService.Notification_INOUT()
        ' beginDate and endDate are the same day; day shifts that one-day window from today.
        Dim ymd As String = Format(Now.AddDays(day), "yyyy-MM-dd")      ' listLoad's dtpSymd / dtpEymd, here one day
        Dim nService As New ezHIE.HIE.IHE.MSG.NotificationService()
        ' Only mpiID has its & escaped as %26; the other values go into the query unescaped.
        nService.GetNotificationInfo(bhR.urlPullerService & "/GetNotificationInfo" + "?beginDate=" + ymd + "&endDate=" + ymd + "&patientName=" + patientName +
                                     "&institutionOid=" + oid + "&classCode=" + classCode + "&transferMode=" + mode + "&mpiId=" + Replace(mpiID, "&", "%26"), bhR.senderCertificatePath, bhR.certPassword)
        Return nService.RespModelGetNotificationInfo
    End Function

    <Fact>
    Public Sub a_sent_referral_is_listed_by_sender_and_recipient_renders_and_is_cancelled()
        Dim cdaO() As CDAObject = referralTo("샘플대학교병원")
        Dim recipientOID As String = cdaO(0).InformationRecipient(0).OID
        ' Starting from "x" shows that addDocument overwrites kosInfo, here with "" since the
        ' referral has no image entries.
        Dim kosInfo As String = "x"
        Assert.True(addDocument(cdaO, "MPI-1", Referral, "", "", kosInfo, False, "", ""))
        Assert.Equal("", kosInfo)

        Dim sent = listed("SEND", bhR.organizationID)
        Assert.Equal(1, sent.Length)
        ' The sent row carries the patient, the referral class code, the status 유효 and the
        ' recipient's OID.
        Assert.Equal({"홍길동", "57133-1", "유효", recipientOID}, {sent(0).ptname, sent(0).docType, sent(0).deprecatedYN, sent(0).intendedRecipientOID})
        ' The same document shows up exactly once in the recipient's received list and not in the
        ' sender's own.
        Assert.Equal(sent(0).uniqueID, listed("RECEIVE", recipientOID).Single().uniqueID)
        Assert.Empty(listed("RECEIVE", bhR.organizationID))

        ' read as frmHIEManagement.documentLoading reads and renders it
        Dim req = documentExchangeService()
        req.ReqModelGetDocument = New GetDocumentRequestObject With {.RequestInstitutionOid = bhR.organizationID, .ReqInfo = setClientInfo(),
            .RetrieveRequestObject = New RetrieveRequestObject With {.DocumentUniqueId = sent(0).uniqueID, .RepositoryUniqueId = sent(0).repositoryUniqueId}}
        req.GetDocument()
        ' The retrieved CDA XML goes through the XSL stylesheet to HTML; the patient and recipient
        ' names must survive the rendering.
        Dim html As String = transformXmlToHtmlWithXsl(req.RespModelGetDocument.RetrieveResponseObject.Document, APPPATH & "\Resources\StyleSheet\CDA_StyleSheet_Total_ver21.xsl")
        Assert.Contains("홍길동", html)
        Assert.Contains("샘플대학교병원", html)

        ' Cancelling turns the status to 취소 in both the sender's and the recipient's list.
        Assert.True(cancelDocument(sent(0).uniqueID))
        Assert.Equal("취소", listed("SEND", bhR.organizationID)(0).deprecatedYN)
        Assert.Equal("취소", listed("RECEIVE", recipientOID)(0).deprecatedYN)
        ' A second cancel of the same document returns False and logs the message checked next.
        Assert.False(cancelDocument(sent(0).uniqueID))
        Assert.Contains("취소할 수 없는 문서입니다.!!", MsgLog)
    End Sub

    <Fact>
    Public Sub the_lists_filter_by_class_dates_patient_and_mpi_id()
        Dim mpiID As String = ""
        ' addConsent fills mpiID by reference; that ID is then used for the referral and the list
        ' filters.
        Assert.True(addConsent(header("1.2.410.100110.40.2.2.1.1"), mpiID, wjR.Chart, wjR.Suname, wjR.Sex, wjR.BirthDay, wjR.Jumin, False))
        Assert.True(addDocument(referralTo("샘플종합병원"), mpiID, Referral, "", "", "", False, "", ""))
        Dim own As String = bhR.organizationID
        ' The consent and the referral are both listed, one per class code, under the same
        ' institution and day.
        Assert.Equal(2, listed("SEND", own).Length)
        Assert.Equal("57133-1", listed("SEND", own, classCode:="57133-1").Single().docType)
        Assert.Equal("57016-8", listed("SEND", own, classCode:="57016-8").Single().docType)
        ' The partial name 길동 still matches 홍길동.
        Assert.Equal(2, listed("SEND", own, patientName:="길동", mpiID:=mpiID).Length)
        Assert.Empty(listed("SEND", own, patientName:="없는이"))
        Assert.Empty(listed("SEND", own, mpiID:="MPI-other"))
        ' The documents were sent today, so windows of only yesterday or only tomorrow list
        ' nothing.
        Assert.Empty(listed("SEND", own, day:=-1))
        Assert.Empty(listed("SEND", own, day:=1))
    End Sub

    <Fact>
    Public Sub addDocument_hands_back_a_kos_line_per_image_entry_as_hiePACSSetting_reads_it()
        Dim cdaO() As CDAObject = referralTo("샘플대학교병원")
        ' Only the two Radio entries with a PACS URL and an accession number should yield KOS
        ' lines; the Lab entry and the Radio entry without them yield none.
        cdaO(0).LaboratoryTests = {
            New LaboratoryTestObject With {.LabType = LaboratoryType.Radio, .TestName = "흉부촬영", .WebPacsBaseURL = "http://127.0.0.1/pacs", .AccessionNumber = "ACC1"},
            New LaboratoryTestObject With {.LabType = LaboratoryType.Lab, .TestName = "혈당"},
            New LaboratoryTestObject With {.LabType = LaboratoryType.Radio, .TestName = "복부촬영"},
            New LaboratoryTestObject With {.LabType = LaboratoryType.Radio, .TestName = "요추촬영", .WebPacsBaseURL = "http://127.0.0.1/pacs", .AccessionNumber = "ACC2"}}
        Dim kosInfo As String = ""
        Assert.True(addDocument(cdaO, "MPI-1", Referral, "", "", kosInfo, False, "", ""))

        Dim sent = listed("SEND", bhR.organizationID).Single()
        ' kosInfo holds one CrLf-separated row per image entry, so two rows for the two qualifying
        ' entries.
        Dim rows() As String = Split(kosInfo, vbCrLf)
        Assert.Equal(2, rows.Length)
        For i As Integer = 0 To 1
            Dim f() As String = Split(rows(i), vbTab)   ' referral UID, KOS UID, accession number
            ' Row i pairs the referral's UID with the i-th KOS instance UID and the i-th accession
            ' number.
            Assert.Equal({sent.uniqueID, sent.kosInstanceUidArray(i), "ACC" & (i + 1)}, f)
        Next
    End Sub

    <Fact>
    Public Sub documentInformationInsert_numbers_the_request_after_the_last_sent_row()
        ' A fixed past date, so only rows this test inserts share the day; they are deleted before
        ' and after.
        Const Ymd As String = "20000102"
        TestEnv.Exec("DELETE FROM tb_hie_list WHERE Ymd = @p0", Ymd)
        Dim cdaO(0) As CDAObject
        cdaO(0) = New CDAObject
        documentInformationInsert(cdaO, Referral, bhR.organizationID, Ymd, bhR.hosKiho, False)
        ' RequestNumber is hosKiho, then Ymd, then a four-digit sequence, which starts at 0001 on
        ' an empty day.
        Assert.Equal(bhR.hosKiho & Ymd & "0001", cdaO(0).DocumentInformation.RequestNumber)
        Assert.Equal("57133-1", cdaO(0).DocumentInformation.ClassCode)

        ' Referral rows numbered 7 and 3 and another type numbered 20: the next referral number is
        ' 8, one past the largest of its own type, whatever the insert order and the other type's
        ' 20.
        TestEnv.Exec("INSERT INTO tb_hie_list (Ymd, documentType, Nubmer) VALUES (@p0, @p1, 7), (@p0, @p1, 3), (@p0, '1.2.410.100110.40.2.1.2', 20)", Ymd, Referral)
        documentInformationInsert(cdaO, Referral, bhR.organizationID, Ymd, bhR.hosKiho, False)
        ' lastNumberSeek reports the same four digits documentInformationInsert used.
        Assert.Equal(lastNumberSeek(Referral, Ymd, bhR.hosKiho, False), Right(cdaO(0).DocumentInformation.RequestNumber, 4))
        Assert.Equal(8, CLng(Right(cdaO(0).DocumentInformation.RequestNumber, 4)))
        TestEnv.Exec("DELETE FROM tb_hie_list WHERE Ymd = @p0", Ymd)
    End Sub

    <Fact>
    Public Sub getMPIId_answers_from_consent_until_a_whole_withdrawal()
        Dim mpiID As String = "", found As String = ""
        ' No consent yet, so no MPI ID is found for the chart.
        Assert.False(getMPIId(wjR.Chart, found))
        Assert.True(addConsent(header("1.2.410.100110.40.2.2.1.1"), mpiID, wjR.Chart, wjR.Suname, wjR.Sex, wjR.BirthDay, wjR.Jumin, False))
        Assert.True(getMPIId(wjR.Chart, found))
        Assert.Equal(mpiID, found)

        ' Policy 3 (partial, by department) keeps the consent, so getMPIId still answers; policy 2
        ' (whole) ends it.
        For Each policy As Integer In {3, 2}           ' partial (by department) keeps the consent, whole ends it
            Dim cdaO() As CDAObject = header("1.2.410.100110.40.2.2.1.2")
            cdaO(0).Withdrawal = New WithdrawalObject With {.PolicyType = policy, .WithdrawalDate = bhR.Ymd}
            Dim again As String = ""
            ' A withdrawal passes True and hands back the same MPI ID as the consent.
            Assert.True(addConsent(cdaO, again, wjR.Chart, wjR.Suname, wjR.Sex, wjR.BirthDay, wjR.Jumin, True))
            Assert.Equal(mpiID, again)
            Assert.Equal(policy = 3, getMPIId(wjR.Chart, found))
        Next
        Assert.False(getMPIId("99999999", found))
    End Sub

    <Fact>
    Public Sub the_medical_history_merges_the_valid_documents_only()
        ' Two referrals carry 아스피린정 and one carries 타이레놀정.
        For Each med As String In {"아스피린정", "타이레놀정", "아스피린정"}
            Dim cdaO() As CDAObject = referralTo("샘플대학교병원")
            cdaO(0).Medications = {New MedicationObject With {.MedicationName = med, .StartDate = bhR.Ymd}}
            Assert.True(addDocument(cdaO, "MPI-1", Referral, "", "", "", False, "", ""))
        Next
        Dim sent = listed("SEND", bhR.organizationID)
        ' The list is newest first, so index 1 is the middle, 타이레놀정 document.
        Assert.True(cancelDocument(sent(1).uniqueID))           ' newest first: the 타이레놀정 one
        Using frm As New frmHIEManagement
            Dim html As String = ""
            Assert.True(frm.getMedicalHistory("MPI-1", bhR.Ymd, bhR.Ymd, {""}, html, ""))
            Assert.Contains("아스피린정", html)
            Assert.DoesNotContain("타이레놀정", html)
            ' 아스피린정 is 5 characters, so the length lost by removing it, divided by 5, counts its
            ' occurrences: the two valid documents merge into one line.
            Assert.Equal(1, (html.Length - Replace(html, "아스피린정", "").Length) \ 5)

            cancelDocument(sent(0).uniqueID) : cancelDocument(sent(2).uniqueID)
            ' With every document cancelled the history call returns False after showing exactly
            ' one message box, which CloseBoxesDuring closes and returns.
            Assert.Single(TestEnv.CloseBoxesDuring(Sub() Assert.False(frm.getMedicalHistory("MPI-1", bhR.Ymd, bhR.Ymd, {""}, html, ""))))   ' 해당기간에 주요진료내역이 없습니다.!!
        End Using
    End Sub

    <Fact>
    Public Sub getMedicalInstitution2_finds_by_name_and_region_from_index_1()
        Dim h() As hospitalInfoRecord = Nothing
        ' as frmHIEHospital.hospitalListLoad asks: hub, class, "", name, region, subscribed only, emergency only
        Assert.True(getMedicalInstitution2(h, "", "", "", "샘플대학교", "", "Y", "", "", ""))
        ' Results begin at index 1, so a UBound of 1 means exactly one match for the partial name.
        Assert.Equal(1, UBound(h))
        Assert.Equal("1.2.410.100110.10.21111111", h(1).OID)
        Assert.Equal("샘플대학교병원", h(1).OrganizationName)

        Assert.True(getMedicalInstitution2(h, "", "", "", "", "부산광역시", "Y", "", "", ""))
        Assert.Equal({"샘플권역병원", "샘플내과의원"}, h.Skip(1).Select(Function(x) x.OrganizationName).OrderBy(Function(x) x).ToArray())
        ' The region filter matches the start of additionalLocator.
        Assert.All(h.Skip(1), Sub(x) Assert.StartsWith("부산광역시", x.additionalLocator))

        Assert.True(getMedicalInstitution2(h, "", "", "", "", "서울특별시", "Y", "", "", ""))
        Dim subscribed As Integer = UBound(h)
        ' 샘플보건소 is not among the subscribed results.
        Assert.DoesNotContain("샘플보건소", h.Skip(1).Select(Function(x) x.OrganizationName))
        Assert.True(getMedicalInstitution2(h, "", "", "", "", "서울특별시", "", "", "", ""))
        ' Dropping the subscribed-only "Y" adds exactly one more institution in the region.
        Assert.Equal(subscribed + 1, UBound(h))
        Assert.True(getMedicalInstitution2(h, "", "", "", "", "서울특별시", "Y", "Y", "", ""))
        Assert.All(h.Skip(1), Sub(x) Assert.Equal("Y", x.isEmergencyYn))
        ' No match makes the call return False.
        Assert.False(getMedicalInstitution2(h, "", "", "", "없는병원", "", "", "", "", ""))
    End Sub
End Class
