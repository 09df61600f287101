Imports System.IO
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports garbeRix.modHIBase
Imports garbeRix.modCDAbdy
Imports garbeRix.modIHEmsg01

''' <summary>The main screen (frmHIEManagement) as the start opens it, worked through its own handlers.</summary>
Public Class MainScreenTests
    Implements IDisposable

    ''' <summary>
    ''' Chart number of the sample patient in every test. The constructor deletes this chart's jd
    ''' visit rows and tb_hie_fetch rows, so counts such as the single jd row start from zero
    ''' whatever an earlier test left.
    ''' </summary>
    Private Const Chart As String = "00000001"
    ''' <summary>
    ''' Today's date as yyyyMMdd, taken once per test instance. It dates the documents, filters the
    ''' jd row, and builds expected values such as the accession-number suffix ymd &amp; "00001".
    ''' </summary>
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")

    Public Sub New()
        ' Ready runs before the two deletes, so the database is reachable when they execute.
        TestEnv.Ready()
        TestEnv.Exec("DELETE FROM jd WHERE jd_chart = @p0", Chart)
        TestEnv.Exec("DELETE FROM tb_hie_fetch WHERE C_PATIENT_UID = @p0", Chart)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The open forms are copied with ToList before closing, because closing a form removes it
        ' from Application.OpenForms while the loop would still be enumerating it.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    ' As modHIEStart.Main: userCheck, New frmHIEManagement, firstSetting(chart), shown.
    Private Function Screen(Optional chart As String = MainScreenTests.Chart) As frmHIEManagement
        ' userCheck must succeed before the form is built, since the handlers then work from the
        ' signed-in user's settings in bhR. An empty chart, as the first test passes, opens the
        ' screen with no patient loaded.
        Assert.True(userCheck())
        Dim m As New frmHIEManagement
        m.firstSetting(chart)
        m.Show()
        Return m
    End Function

    Private Sub Tab(m As frmHIEManagement, name As String)
        ' Tabs are switched by clicking the named item of the first ToolStrip inside tabHie, so
        ' the form's own tab handling runs as on a user click.
        m.tabHie.Controls.OfType(Of ToolStrip)().First().Items(name).PerformClick()
    End Sub

    Private Sub Click(m As frmHIEManagement, handler As String)
        ' The handlers are private, so they are invoked through reflection with the form as sender
        ' and empty event arguments.
        TestEnv.CallPrivate(m, handler, m, EventArgs.Empty)
    End Sub

    ' The consent frmHIEForm sends, registering the sample patient; returns the MPI id.
    Private Function Consent() As String
        ' mpiID starts empty and is read back after addConsent, so a call that leaves it unset
        ' shows up as "" in the callers' equality checks.
        Dim cdaO(0) As CDAObject, mpiID As String = ""
        cdaO(0) = New CDAObject
        documentInformationInsert(cdaO, "1.2.410.100110.40.2.2.1.1", bhR.organizationID, ymd, bhR.hosKiho, False)
        patientInsert(cdaO, Chart, "홍길동", "19800101", "M", "", "", "", "")
        custodianInsert(cdaO, bhR.organizationID, bhR.hosKiho, bhR.hosName, "", "", "", "")
        Assert.True(addConsent(cdaO, mpiID, Chart, "홍길동", "M", "19800101", "8001011234567", False))
        Return mpiID
    End Function

    ' A referral to the clinic itself (so it is both sent and received), built as frmHIERequest builds it, with a
    ' diagnosis, a drug, an X-ray with accession number and an attached file; returns the referral's document id.
    Private Function Referral(m As frmHIEManagement, mpiID As String) As String
        ' roomSetting for room "01" and today must succeed before wjRead loads the visit into wjR.
        ' The document's patient fields come from wjR, not from literals, so this order is
        ' required.
        Assert.True(CBool(TestEnv.CallPrivate(m, "roomSetting", "01", ymd)))
        Assert.True(wjRead(Chart, "", ymd, wjR))
        Dim cdaO(0) As CDAObject, kos As String = ""
        cdaO(0) = New CDAObject
        documentInformationInsert(cdaO, "1.2.410.100110.40.2.1.1", bhR.organizationID, bhR.Ymd, bhR.hosKiho, False)
        patientInsert(cdaO, wjR.Chart, wjR.Suname, wjR.BirthDay, wjR.Sex, wjR.Tel, "", wjR.Wj15, wjR.Post)
        custodianInsert(cdaO, bhR.organizationID, bhR.hosKiho, bhR.hosName, bhR.hosTel, "", bhR.hosAddress, bhR.hosPost)
        authorInsert(cdaO, bhR.docName, bhR.docLicense, bhR.docTel, bhR.deptName, bhR.deptCode, bhR.deptSCode)
        authenticatorInsert(cdaO, bhR.userID, bhR.userIDName, bhR.userTel)
        ' The recipient is the clinic's own organization id, which is why the same referral
        ' appears on both the sent and the received tab.
        cdaO(0).InformationRecipient = {New InformationRecipientObject With {.OID = bhR.organizationID, .OrganizationName = bhR.hosName, .DoctorName = bhR.docName}}
        cdaO(0).Problems = {New ProblemObject With {.StartDate = ymd, .ProblemCode = "J00", .ProblemName_KOR = "급성 비인두염"}}
        cdaO(0).Medications = {New MedicationObject With {.StartDate = ymd, .MedicationCode = "645301220", .MedicationName = "타이레놀정", .DoseQuantity = 1, .RepeatNumber = 3, .Period = 3}}
        cdaO(0).LaboratoryTests = {New LaboratoryTestObject With {.Date = ymd, .TestName = "흉부 X-ray", .ResultValue = "정상", .AccessionNumber = "ACC" & ymd, .WebPacsBaseURL = "http://127.0.0.1/pacs"}}
        ' The attachment file is written into the exchange folder before addDocument reads it. A
        ' later test reads "첨부 소견" back from the copy the user saves.
        Dim attach As String = Path.Combine(ezHIE.GLOBAL.HIEUtil.ExchangeFolder, "소견서.txt")
        File.WriteAllText(attach, "첨부 소견")
        Assert.True(addDocument(cdaO, mpiID, "1.2.410.100110.40.2.1.1", "", attach, kos, False, "", ""))
        ' kos is tab-separated and its first field is returned as the document id; an empty kos
        ' yields "".
        Return Split(kos, vbTab)(0)
    End Function

    Private Function Cell(sheet As SheetView, row As Integer, tag As String) As String
        ' Columns are located by their tag rather than by position. The & "" turns a Nothing value
        ' into "" before Trim, so an empty cell compares equal to "".
        Return Trim(sheet.Cells(row, sheet.Columns(tag).Index).Value & "")
    End Function

    ' The received referral listed (수신문서, 조회) and double-clicked.
    Private Function Opened(m As frmHIEManagement) As String
        ' The order matters: the referral must exist before 조회 on tab 02. The double-click on row
        ' 0 relies on the fresh referral being that row, which is true because the constructor
        ' cleared the patient's rows.
        Dim id As String = Referral(m, Consent())
        Tab(m, "tabHie02")
        Click(m, "cmdSeek_Click")
        TestEnv.CallPrivate(m, "sprList02_CellDoubleClick", m.sprList02, New CellClickEventArgs(0, 1))
        Return id
    End Function

    ' 송신문서, 조회, the document's row made active and 문서취소 chosen; returns the row.
    Private Function CancelSent(m As frmHIEManagement, id As String) As Integer
        Tab(m, "tabHie01")
        Click(m, "cmdSeek_Click")
        ' Only rows 0 and 1 are searched, since the sent tab then lists just the consent and the
        ' referral. First throws, failing the test, if the id is in neither row.
        Dim row As Integer = Enumerable.Range(0, 2).First(Function(r) Cell(m.sprList01.Sheets(0), r, "문서ID") = id)
        ' The cancel menu item acts on the active row, so that row's cell is made active first.
        m.sprList01.Sheets(0).SetActiveCell(row, 0)
        Click(m, "문서취소ToolStripMenuItem_Click")
        Return row
    End Function

    ' Runs start while a timer hands every dialog it opens (once each) to act.
    Private Sub During(start As Action, act As Action(Of Form))
        ' seen ensures each dialog is handed over once, even though the timer fires every 150 ms
        ' while it stays open. failure carries an exception out of the Tick handler, where a throw
        ' would not reach the test.
        Dim seen As New HashSet(Of Form), failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               ' Only visible forms other than the main screen count. seen.Add
                               ' returns False for a form already handed to act, which drops it
                               ' from the list.
                               For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso Not TypeOf x Is frmHIEManagement AndAlso seen.Add(x)).ToList()
                                   Try
                                       act(f)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                               Next
                           End Sub
        t.Start()
        Try
            ' start usually blocks in a modal dialog, whose message loop keeps this WinForms Timer
            ' ticking. The Finally stops and disposes the timer even when start throws.
            start()
        Finally
            t.Stop() : t.Dispose()
        End Try
        ' A failure inside act is rethrown only after start returns, so an assertion made in a
        ' dialog still fails the test.
        If failure IsNot Nothing Then Throw failure
    End Sub

    Private Sub Press(f As Form, text As String)
        ' The button is matched by its exact caption; First throws when no caption matches.
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    <Fact>
    Public Sub the_start_finds_a_patient_and_lists_sent_received_and_history()
        ' Opened with no chart, the screen starts with chkAll ticked. It is unticked so the search
        ' is made by patient.
        Dim m = Screen("")
        Assert.True(m.chkAll.Checked)
        m.chkAll.Checked = False
        Dim mpiID As String = Consent()
        ' cmdInjuk opens a patient search dialog. Its first TextBox gets the name, then 검색 and 선택
        ' are pressed, which carries chart, name and MPI id back to the main screen.
        During(Sub() Click(m, "cmdInjuk_Click"), Sub(f)
                                                     f.Controls.OfType(Of TextBox)().First().Text = "홍길동"
                                                     Press(f, "검색") : Press(f, "선택")
                                                 End Sub)
        Assert.Equal(Chart, m.txtChart.Text)
        Assert.Equal({"홍길동", mpiID}, {m.txtSuname.Text, m.txtMpiID.Text})

        ' With the referral made, 조회 on the start tab must list exactly that one received
        ' document.
        Referral(m, mpiID)
        Click(m, "cmdSeek_Click")                               ' the start shows 수신문서
        Assert.Equal(1, m.sprList02.Sheets(0).RowCount)
        Assert.Equal("진료의뢰서", Cell(m.sprList02.Sheets(0), 0, "문서유형"))
        Assert.Equal("의뢰서전송", Cell(m.sprList02.Sheets(0), 0, "태스크상태"))
        ' The history grid lists the consent first and the referral second. Double-clicking row 1
        ' renders the referral into WebBrowser1.
        Assert.Equal({"동의서", "진료의뢰서"}, Enumerable.Range(0, 2).Select(Function(r) Cell(m.sprPatList.Sheets(0), r, "문서명")))
        TestEnv.CallPrivate(m, "sprPatList_CellDoubleClick", m.sprPatList, New CellClickEventArgs(1, 1))
        Assert.Contains("급성 비인두염", m.WebBrowser1.DocumentText)
        ' An unknown MPI id leaves the history grid empty. The real id, read from the received
        ' row's mpiID column, then reloads it.
        TestEnv.CallPrivate(m, "patListLoad", "MPI-NONE")              ' another patient's history starts empty
        Assert.Equal(0, m.sprPatList.Sheets(0).RowCount)
        TestEnv.CallPrivate(m, "patListLoad", m.sprList02.Sheets(0).Cells(0, m.sprList02.Sheets(0).Columns("mpiID").Index).Value)
        ' A chart with no MPI id also leaves the history empty on 조회.
        m.txtChart.Text = "00000099"                            ' 조회 for a patient without MPI id
        Click(m, "cmdSeek_Click")
        Assert.Equal(0, m.sprPatList.Sheets(0).RowCount)
        m.txtChart.Text = Chart
        Tab(m, "tabHie01")
        Click(m, "cmdSeek_Click")
        Assert.Equal(2, m.sprList01.Sheets(0).RowCount)         ' consent and referral, both sent
        m.cmbClassCode.SelectedIndex = 1                        ' 57133-1 진료의뢰서
        Click(m, "cmdSeek_Click")
        Assert.Equal(1, m.sprList01.Sheets(0).RowCount)
        ' A start date after the end date is refused with a logged message instead of a search.
        m.dtpSymd.Value = Now.AddDays(1)
        Click(m, "cmdSeek_Click")
        Assert.Equal("시작일자가 종료일자보다 큽니다.!!", MsgLog.Last())
    End Sub

    <Fact>
    Public Sub opening_a_received_referral_shows_it_with_its_attachment_and_images()
        Dim m = Screen()
        Dim id As String = Opened(m)
        Assert.Contains("급성 비인두염", m.WebBrowser1.DocumentText)
        Assert.Contains("홍길동", m.WebBrowser1.DocumentText)
        Assert.Equal("소견서.txt", Trim(m.sprAttachFile.Sheets(0).Cells(0, 0).Value & ""))
        Dim pacs = m.sprPACS.Sheets(0)
        Assert.Equal(1, pacs.RowCount)
        Assert.Equal("흉부 X-ray", Cell(pacs, 0, "검사명"))
        ' Opening the referral stored one fetch row tying the document id, the image's KU value
        ' and the chart, with C_TR_YN 'N'. The count comes back as text, hence "1".
        Assert.Equal("1", TestEnv.Scalar("SELECT COUNT(*) FROM tb_hie_fetch WHERE C_UNIQUEID = @p0 AND C_KOS_UID = @p1 AND C_PATIENT_UID = @p2 AND C_TR_YN = 'N'", id, Cell(pacs, 0, "KU"), Chart))
        Assert.True(m.cszStatus02.Visible)                      ' a referral: 예약 / 접수 / 회신 / 회송
        Tab(m, "tabHie02")
        Click(m, "cmdSeek_Click")
        ' Once opened, the document shows as 읽음 on the next 조회.
        Assert.Equal("읽음", Cell(m.sprList02.Sheets(0), 0, "문서조회여부"))
    End Sub

    <Fact>
    Public Sub an_attachment_is_saved_where_the_user_chooses()
        Dim m = Screen()
        Opened(m)
        Dim target As String = Path.Combine(ezHIE.GLOBAL.HIEUtil.ExchangeFolder, "saved.txt")
        ' Column 5 of the attachment grid opens the STD_attach save dialog. Inside it, the
        ' non-public fileNameComboBox and openSaveButton fields of FileDialog are reached through
        ' reflection to type the target path and confirm.
        During(Sub() TestEnv.CallPrivate(m, "sprAttachFile_ButtonClicked", m.sprAttachFile, New EditorNotifyEventArgs(0, 5)),
               Sub(f)
                   Dim fd = GetType(FileDialog)
                   Dim bf = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                   CType(fd.GetField("fileNameComboBox", bf).GetValue(m.STD_attach), ComboBox).Text = target
                   CType(fd.GetField("openSaveButton", bf).GetValue(m.STD_attach), Button).PerformClick()
               End Sub)
        Assert.Equal("첨부 소견", File.ReadAllText(target))
    End Sub

    <Fact>
    Public Sub the_pacs_button_starts_the_viewer_for_the_image()
        Dim m = Screen()
        Opened(m)
        Dim kos As String = Cell(m.sprPACS.Sheets(0), 0, "KU")
        ' Column 4 of the PACS grid launches the viewer process, which the loop below then looks
        ' for.
        TestEnv.CallPrivate(m, "sprPACS_CellClick", m.sprPACS, New CellClickEventArgs(0, 4))
        Dim args As String = ""
        For i As Integer = 1 To 50                              ' the viewer's command line, then it is closed
            For Each d In Directory.GetDirectories("/proc")
                Try
                    ' Reading a process's cmdline can fail, for example when the process has
                    ' already exited, so the error is ignored and args keeps its cleared value.
                    args = File.ReadAllText(d & "/cmdline")
                Catch
                End Try
                ' A match needs both the viewer name and this image's KU value, so another viewer
                ' instance is not taken. The match is killed and args keeps its command line.
                If args.Contains("hvl.exe") AndAlso args.Contains(kos) Then Process.GetProcessById(CInt(Path.GetFileName(d))).Kill() : Exit For
                ' args is cleared after a non-matching directory, so a leftover value cannot end
                ' the outer loop.
                args = ""
            Next
            ' Fifty rounds of 100 ms give the viewer about five seconds to appear. If it never
            ' appears, args stays "" and the asserts below fail.
            If args <> "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains(bhR.organizationID, args)
        Assert.Contains("admin", args)
    End Sub

    <Fact>
    Public Sub booking_a_download_date_marks_the_image_row()
        Dim m = Screen()
        Dim id As String = Opened(m)
        Dim tomorrow As Date = Now.AddDays(1)
        ' Column 5 of the PACS grid starts booking a download date through question dialogs and
        ' frmHIEReserveDate.
        During(Sub() TestEnv.CallPrivate(m, "sprPACS_CellClick", m.sprPACS, New CellClickEventArgs(0, 5)),
               Sub(f)
                   Dim r = TryCast(f, frmHIEReserveDate)
                   If r Is Nothing Then        ' the questions: 예약일자를 지정하시겠습니까? → 예, then the notice
                       Dim b = f.Controls.OfType(Of Button)()
                       ' A question dialog gets its Yes button when it has one, otherwise its
                       ' first button, which also closes the closing notice.
                       Call If(b.FirstOrDefault(Function(x) x.Text = "Yes"), b.First()).PerformClick()
                   Else
                       r.dtpSymd.Value = tomorrow
                       r.cmdOk.PerformClick()
                   End If
               End Sub)
        ' Booking sets C_TR_YN to A, puts tomorrow's yyyyMMdd in the first eight characters of
        ' C_SCHEDULED, and sets C_ACC_NUM to today's date followed by 00001.
        Assert.Equal("A|" & Format(tomorrow, "yyyyMMdd") & "|" & ymd & "00001",
                     TestEnv.Scalar("SELECT CONCAT(C_TR_YN, '|', LEFT(C_SCHEDULED, 8), '|', C_ACC_NUM) FROM tb_hie_fetch WHERE C_UNIQUEID = @p0", id))
        ' Once the modal dialogs have ended, the main screen must take input again.
        Assert.True(m.Enabled)
    End Sub

    <Fact>
    Public Sub receiving_a_referral_registers_the_visit_once_and_it_cannot_be_cancelled()
        Dim m = Screen()
        Dim id As String = Opened(m)
        ' 접수 without a room selected is refused, and nothing is written to jd.
        Click(m, "cmdStatus02_Click")                           ' no room chosen on the received tab
        Assert.Equal("진료실을 선택하세요.!!", MsgLog.Last())
        ' The DropDown handler fills cmbJinchal, so it must run before index 0 can be selected.
        Click(m, "cmbJinchal_DropDown")
        m.cmbJinchal.SelectedIndex = 0
        Click(m, "cmdStatus02_Click")
        Assert.Equal("01|1|0|홍길동", TestEnv.Scalar("SELECT CONCAT(jd_jinchal, '|', jd_saup, '|', jd_check, '|', jd_suname) FROM jd WHERE jd_chart = @p0 AND jd_ymd = @p1", Chart, ymd))
        ' jd_time is read back as six digits of hours, minutes and seconds. The window of -1 to 5
        ' minutes allows for clock drift between the write and this check.
        Dim jdTime = TimeSpan.ParseExact(TestEnv.Scalar("SELECT jd_time FROM jd WHERE jd_chart = @p0", Chart), "hhmmss", Nothing)
        Assert.InRange((Now.TimeOfDay - jdTime).TotalMinutes, -1, 5)  ' the 24-hour clock
        Assert.Equal("IN_PROGRESS", Cell(m.sprList02.Sheets(0), 0, "taskStatus"))
        Assert.Equal("진료|환자진료진행중", Cell(m.sprList02.Sheets(0), 0, "태스크유형") & "|" & Cell(m.sprList02.Sheets(0), 0, "태스크상태"))
        ' A second 접수 on the same day is refused, and the jd row count stays at one.
        Click(m, "cmdStatus02_Click")
        Assert.Equal("홍길동님은 이미 접수된 환자입니다.!!", MsgLog.Last())
        Assert.Equal("1", TestEnv.Scalar("SELECT COUNT(*) FROM jd WHERE jd_chart = @p0", Chart))

        ' With the task in progress, cancelling the referral from the sent tab is refused.
        CancelSent(m, id)
        Assert.Equal("이미 예약완료되거나, 진료중인 의뢰서는 취소할 수 없습니다.!!", MsgLog.Last())
    End Sub

    <Fact>
    Public Sub cancelling_a_sent_referral_marks_it_cancelled()
        Dim m = Screen()
        Dim id As String = Referral(m, Consent())
        Dim row As Integer = CancelSent(m, id)
        Assert.Equal("문서를 취소하였습니다.!!", MsgLog.Last())
        Assert.Equal({"취소", id}, {Cell(m.sprList01.Sheets(0), row, "문서취소여부"), Cell(m.sprList01.Sheets(0), row, "문서ID")})
    End Sub

    <Fact>
    Public Sub a_received_referral_is_booked_and_answered()
        Dim m = Screen()
        Dim id As String = Opened(m)
        Click(m, "cmbJinchal_DropDown")
        m.cmbJinchal.SelectedIndex = 1                          ' 02 외과진료실
        ' cmdStatus01 books the referral into room 02. It sets bhR.Jinchal and moves the task to
        ' SCHEDULE, COMPLETED.
        Click(m, "cmdStatus01_Click")
        Assert.Equal("SCHEDULE|COMPLETED", Cell(m.sprList02.Sheets(0), 0, "taskValue") & "|" & Cell(m.sprList02.Sheets(0), 0, "taskStatus"))
        Assert.Equal("02", bhR.Jinchal)
        Click(m, "cmdStatus03_Click")
        ' cmdStatus03 must open exactly one frmHIERequest, which Single checks. That form is set
        ' up to answer this referral, carrying the previous request id, the sender's OID and the
        ' chart.
        Dim r = Application.OpenForms.OfType(Of frmHIERequest)().Single()
        Assert.Equal({"1.2.410.100110.40.2.1.3", id, bhR.organizationID, Chart}, {r.documentType, r.prevRequestID, r.prevReqInstituteOID, wjR.Chart})
        CancelSent(m, id)                                       ' a booked referral is not cancelled
        Assert.Equal("이미 예약완료되거나, 진료중인 의뢰서는 취소할 수 없습니다.!!", MsgLog.Last())
    End Sub

    <Fact>
    Public Sub new_documents_open_their_forms_for_a_consenting_patient_only()
        Dim m = Screen()
        Tab(m, "tabHie01")                                      ' the doctor's room is set on the sent tab
        ' With no consent registered yet, a new document is refused. hieConsentShow(True) returns
        ' False with the same message.
        Click(m, "cmdDocument01_Click")
        Assert.Equal("해당환자는 진료정보교류사업에 동의되지 않은 환자입니다.!!", MsgLog.Last())
        Assert.False(CBool(TestEnv.CallPrivate(m, "hieConsentShow", True)))
        Assert.Equal("해당환자는 진료정보교류사업에 동의되지 않은 환자입니다.!!", MsgLog.Last())
        Dim shown As frmHIEForm = Nothing
        ' hieConsentShow(False) instead opens frmHIEForm for a new consent: code 57016-8, not an
        ' abolition, and no MPI id. act closes it so the call returns.
        During(Sub() TestEnv.CallPrivate(m, "hieConsentShow", False), Sub(f)
                                                                         shown = CType(f, frmHIEForm)
                                                                         Assert.Equal({"57016-8", "False", ""}, {shown.documentCode, CStr(shown.consentAbolition), shown.mpiID & ""})
                                                                         f.Close()
                                                                     End Sub)
        Assert.NotNull(shown)

        ' After consent, cmdDocument02 opens the request form with its document type and the
        ' patient's MPI id.
        Dim mpiID As String = Consent()
        Click(m, "cmdDocument02_Click")
        Dim r = Application.OpenForms.OfType(Of frmHIERequest)().Single()
        Assert.Equal({"1.2.410.100110.40.2.1.2", mpiID, Chart}, {r.documentType, r.mpiID, wjR.Chart})

        ' USERNAME is shared state. A fresh screen then runs userCheck for this user, so
        ' cmdDocument01 finds no room.
        USERNAME = "nurse1"                                     ' no room of one's own: none is chosen
        m = Screen()
        Tab(m, "tabHie01")
        Click(m, "cmdDocument01_Click")
        Assert.Equal("진료실을 확인하세요.!!", MsgLog.Last())
    End Sub

    <Fact>
    Public Sub the_main_medical_history_is_shown_from_the_patients_documents()
        Dim m = Screen()
        ' History is refused before consent. After a referral, it opens one frmHIEHtmlDocument
        ' whose page includes the drug name.
        Click(m, "cmdHistory_Click")
        Assert.Equal("해당환자는 진료정보교류사업에 동의되지 않은 환자입니다.!!", MsgLog.Last())
        Referral(m, Consent())
        Click(m, "cmdHistory_Click")
        Dim h = Application.OpenForms.OfType(Of frmHIEHtmlDocument)().Single()
        Assert.Contains("타이레놀정", h.webbrowserCDA.DocumentText)
        Abandon(h)
    End Sub

    ' What exit leaves to the finalizer, as the program's exit does with a document window open: its browser,
    ' never disposed. Its finalizer must let the run end cleanly.
    Private Shared Sub Abandon(h As frmHIEHtmlDocument)
        ' The browser is removed from its parent's controls before the field is cleared, so
        ' closing the window later does not dispose it along with the form.
        h.webbrowserCDA.Parent.Controls.Remove(h.webbrowserCDA)
        h.webbrowserCDA = Nothing
    End Sub

    <Fact>
    Public Sub exit_closes_the_main_screen()
        Dim m = Screen()
        Click(m, "cmdExit_Click")
        ' Exit must leave the main screen disposed, not just hidden.
        Assert.True(m.IsDisposed)
    End Sub
End Class
