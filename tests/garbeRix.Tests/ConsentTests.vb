Imports System.IO
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports garbeRix.modHIBase
Imports garbeRix.modIHEmsg01

''' <summary>The consent form (frmHIEForm) and its dialogs, opened from the main screen as a user opens them.</summary>
Public Class ConsentTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so TestEnv.Ready runs before every
    ''' test. The sign-type loop also calls Ready once per pass, because each pass expects the
    ''' sample patient to start without an MPI id and Stored() to hold no earlier document.
    ''' </summary>
    Public Sub New()
        TestEnv.Ready()
    End Sub

    ' A consent writes the number on the form into the patient's row (headerRecordInsert): the sample's stays.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes each test's instance when that test ends, so the next test sees the
        ' sample number even when a send in this one rewrote the row.
        TestEnv.Exec("UPDATE wj SET wj_tel = '02-123-4567' WHERE wj_chart = '00000001'")
    End Sub

    ' The start's sign-in check, then the main screen with the patient on the sent tab (where 기타서식 is).
    Private Shared Function MainScreen(Optional chart As String = "00000001") As frmHIEManagement
        ' userCheck runs before the form is built, in the same order as the program's start, so
        ' the form is created with the user already checked.
        userCheck()
        Dim m As New frmHIEManagement
        ' firstSetting loads the chart's patient before Show, so the tab handler below finds a
        ' patient on the screen.
        m.firstSetting(chart)
        m.Show()
        ' Setting SelectedTabIndex is not a click, so the tab's Click handler is then called
        ' directly through CallPrivate, as a user's click would run it.
        m.tabHie.SelectedTabIndex = 0
        TestEnv.CallPrivate(m, "tabHie01_Click", m.tabHie01, EventArgs.Empty)
        Return m
    End Function

    ' 기타서식 → 동의서작성 (False) / 동의서철회 (True), act working the form; what the menu returned.
    Private Shared Function Consent(m As frmHIEManagement, abolition As Boolean, act As Action(Of frmHIEForm)) As Boolean
        Dim sent As Boolean
        ' As used here, OnShown takes a test that picks the form, an action that opens it, and the
        ' handler that works it. The action keeps the Boolean that the private menu handler
        ' returns, and act gets the shown form cast to frmHIEForm.
        OnShown(Function(f) TypeOf f Is frmHIEForm, Sub() sent = CBool(TestEnv.CallPrivate(m, "hieConsentShow", abolition)), Sub(f) act(CType(f, frmHIEForm)))
        Return sent
    End Function

    ' The sample patient registered as consenting (what a consent sent earlier leaves).
    Private Shared Sub Consented()
        ' The last argument (True) marks the sample (resident number, name, sex, birth date) as
        ' consenting. Because of that, the withdrawal and paper-form tests have a consent to act
        ' on.
        patientInfoService().AddPatient("8001011234567", "홍길동", "M", "19800101", True)
    End Sub

    <Fact>
    Public Sub a_consent_sent_with_each_sign_type_registers_the_patient()
        ' One main screen serves all four sign types; each pass opens a new consent form from it.
        Dim m = MainScreen()
        ' Only 전자서명 (the pad) and 마우스서명 (frmHIESignForm) set signFile. That file lets the stored
        ' signature be compared byte for byte with the JPEG on disk; the other two types expect no
        ' signature at all.
        For Each sign In {"전자서명", "서면동의", "온라인동의", "마우스서명"}
            TestEnv.Ready()
            Dim mpi As String = "", signFile As String = ""
            ' After Ready the patient has no MPI id. A successful send gives one, and that is the
            ' registration the test checks for.
            Assert.False(modHIEClient.getMPIId("00000001", mpi))
            Dim sent = Consent(m, False, Sub(f)
                                             f.cmbSign.SelectedItem = sign
                                             Select Case sign
                                                 Case "전자서명"
                                                     ' cmdPad is expected to log exactly one message,
                                                     ' which is the stub pad's setup notice. cmdButton
                                                     ' then asks the pad for a signature, and the pad's
                                                     ' dialog is found by its 서명 title and saved with its
                                                     ' 저장 button. With nothing drawn, a white image is
                                                     ' written to tmp\emrsign.jpg.
                                                     f.cmdPad.PerformClick()
                                                     Assert.Single(MsgLog)
                                                     OnShown(Function(p) p.Text = "서명", Sub() f.cmdButton.PerformClick(),
                                                             Sub(p) p.Controls.OfType(Of Button)().First(Function(b) b.Text = "저장").PerformClick())
                                                     signFile = APPPATH & "\tmp\emrsign.jpg"
                                                 Case "마우스서명"
                                                     ' Draw presses the sign form's 적용 button, which
                                                     ' writes tmp\hiesign.jpg and puts the picture into
                                                     ' imgSign. Only after that does cmdButton send.
                                                     OnShown(Function(p) TypeOf p Is frmHIESignForm, Sub() f.cmdSign.PerformClick(), AddressOf Draw)
                                                     Assert.NotNull(f.imgSign.Image)
                                                     f.cmdButton.PerformClick()
                                                     signFile = APPPATH & "\tmp\hiesign.jpg"
                                                 Case Else
                                                     f.cmdButton.PerformClick()
                                             End Select
                                         End Sub)
            ' The failure text joins the sign type with every logged message, so a failing pass
            ' shows which type failed and what the form said.
            Assert.True(sent, sign & String.Join("|", MsgLog))
            Assert.True(modHIEClient.getMPIId("00000001", mpi), sign)
            ' Single holds only because Ready emptied the stored documents at the start of this
            ' pass: one send per pass.
            Dim doc = Stored().Single()
            Assert.Equal("1.2.410.100110.40.2.2.1.1", doc.DocumentInformation.DocumentTypeOID)
            Assert.Equal("홍길동", doc.Patient.Name)
            ' Without a signature the document carries no Signatures collection at all (Nothing),
            ' not an empty one.
            If signFile = "" Then
                Assert.Null(doc.Signatures)
            Else
                ' The signature image as drawn, in base64, as the patient's.
                Assert.Equal(Convert.ToBase64String(File.ReadAllBytes(signFile)), doc.Signatures(0).ImageData)
                Assert.Equal("Patient", doc.Signatures(0).RoleType)
            End If
        Next
        ' A new form, the last signature's file still there: it sends only what is drawn on it, and the pad closed
        ' without 적용 leaves its box empty.
        TestEnv.Ready()
        Consent(m, False, Sub(f)
                              f.cmbSign.SelectedItem = "마우스서명"
                              f.cmdButton.PerformClick()
                              ' The refusal is the only message, so the previous pass's
                              ' hiesign.jpg on disk did not count as a signature.
                              Assert.Equal("서명을 하셔야합니다.!!", MsgLog.Single())
                              OnShown(Function(p) TypeOf p Is frmHIESignForm, Sub() f.cmdSign.PerformClick(), Sub(p) p.Close())
                              Assert.Null(f.imgSign.Image)
                          End Sub)
        ' Nothing was stored: no pass of this last form reached a send.
        Assert.Empty(Stored())
        m.Close()
    End Sub

    ' Draws a stroke on the sign form's pad and presses 적용; the saved picture holds the stroke.
    Private Shared Sub Draw(f As Form)
        Dim s = CType(f, frmHIESignForm)
        ' A press at (10,10), then moves at x = 20, 40, ... 200 with y = 10 + x\4. Integer
        ' division keeps y whole: x=20 gives 15, x=200 gives 60.
        TestEnv.CallPrivate(s, "PictureBox1_MouseDown", s.PB_sign, New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        For x = 20 To 200 Step 20
            TestEnv.CallPrivate(s, "PictureBox1_MouseMove", s.PB_sign, New MouseEventArgs(MouseButtons.Left, 0, x, 10 + x \ 4, 0))
        Next
        s.cmdSign.PerformClick()
        ' The image is read from a byte array through a MemoryStream because a Bitmap opened on
        ' the path keeps the file locked while it lives, and the next pass writes the same file.
        Using b As New Drawing.Bitmap(New MemoryStream(File.ReadAllBytes(BasePath & "\tmp\hiesign.jpg")))
            ' Each column x is checked at its line height y = 10 + x\4, and any dark pixel
            ' (brightness below 0.5) passes. This relies on the saved picture having the pad's
            ' pixel coordinates, with no scaling.
            Assert.True(Enumerable.Range(0, b.Width).Any(Function(x) b.GetPixel(x, 10 + x \ 4).GetBrightness() < 0.5))
        End Using
    End Sub

    <Fact>
    Public Sub a_withdrawal_from_chosen_hospitals_and_departments_registers_a_withdrawal()
        Consented()
        Dim m = MainScreen()
        Dim picked As New List(Of String)
        Consent(m, True, Sub(f)
                             f.cmbSign.SelectedItem = "서면동의"
                             ' Index 1 is the partial withdrawal, stored below as PolicyType 3.
                             ' Choosing it shows pnlchbackback02, the panel with the hospital and
                             ' department lists.
                             f.cmbPolicyType.SelectedIndex = 1
                             Assert.True(f.pnlchbackback02.Visible)
                             OnShown(Function(h) TypeOf h Is frmHIEHospital, Sub() f.btnHPsearch.PerformClick(),
                                     Sub(h)
                                         With CType(h, frmHIEHospital).sprHospital.Sheets(0)
                                             ' The first two hospital rows are ticked (column 0).
                                             ' Their column-1 values are kept, in order, to
                                             ' compare with the stored organizations' OIDs.
                                             For r = 0 To 1
                                                 .Cells(r, 0).Value = True
                                                 picked.Add(.Cells(r, 1).Value)
                                             Next
                                         End With
                                         CType(h, frmHIEHospital).cmdSend.PerformClick()
                                     End Sub)
                             ' Both combo handlers are run around the value set, as a drop-down
                             ' would run them. Item 1 is expected to be 외과, whose name lands in
                             ' column 1 and whose code is 0400 below.
                             TestEnv.CallPrivate(f, "sprKwamok_ComboDropDown", f.sprKwamok, New EditorNotifyEventArgs(0, 0))
                             Dim kw = f.sprKwamok.Sheets(0)
                             kw.Cells(0, 0).Value = CType(kw.Cells(0, 0).CellType, CellType.ComboBoxCellType).Items(1)
                             TestEnv.CallPrivate(f, "sprKwamok_ComboCloseUp", f.sprKwamok, New EditorNotifyEventArgs(0, 0))
                             Assert.Equal("외과", kw.Cells(0, 1).Value)
                             ' Each list needs its reason.
                             f.cmdButton.PerformClick()
                             f.txtReasonForDept.Text = "과목 사유"
                             f.cmdButton.PerformClick()
                             ' The department reason is checked before the institution reason.
                             ' Both refusals come before anything is stored.
                             Assert.Equal({"진료과목 동의 철회 사유가 없습니다.!!", "의료기관 동의철회 사유가 없습니다.!!"}, MsgLog)
                             Assert.Empty(Stored())
                             f.txtReasonForInstitution.Text = "기관 사유"
                             ' A second department; the printed withdrawal lists both and the form keeps them.
                             kw.Cells(1, 0).Value = CType(kw.Cells(0, 0).CellType, CellType.ComboBoxCellType).Items(0)
                             f.cmdInfo.PerformClick()
                             Dim doc = Application.OpenForms.OfType(Of frmHIEHtmlDocument)().Single()
                             Assert.Contains("0400, 0100", doc.webbrowserCDA.DocumentText)
                             doc.Close()
                             ' Printing the withdrawal leaves both department rows on the form.
                             Assert.Equal(2, kw.RowCount)
                             f.cmdButton.PerformClick()
                         End Sub)
        Dim w = Stored().Single().Withdrawal
        ' Partial withdrawal is policy 3; the whole withdrawal below is policy 2.
        Assert.Equal(3, w.PolicyType)
        Assert.Equal(picked, w.WithdrawalOrganizations.Select(Function(o) o.OID))
        Assert.Equal("기관 사유", w.WithdrawalOrganizationReason)
        Assert.Equal({"0400", "0100"}, w.WithdrawalDepartmentCodes)
        ' A hospital row whose OID the user cleared names no institution.
        Consent(m, True, Sub(f)
                             f.cmbSign.SelectedItem = "서면동의"
                             f.cmbPolicyType.SelectedIndex = 1
                             OnShown(Function(h) TypeOf h Is frmHIEHospital, Sub() f.btnHPsearch.PerformClick(),
                                     Sub(h)
                                         CType(h, frmHIEHospital).sprHospital.Sheets(0).Cells(0, 0).Value = True
                                         CType(h, frmHIEHospital).cmdSend.PerformClick()
                                     End Sub)
                             ' The ticked hospital is copied to the consent form's own grid, and
                             ' its OID is cleared there. The send still goes with an empty
                             ' organization list.
                             f.sprHospital.Sheets(0).Cells(0, 1).Value = ""
                             f.txtReasonForInstitution.Text = "기관 사유"
                             f.cmdButton.PerformClick()
                         End Sub)
        Assert.Empty(Stored().Last().Withdrawal.WithdrawalOrganizations)
        Dim mpi As String = ""
        ' A partial withdrawal leaves the patient's MPI id in place.
        Assert.True(modHIEClient.getMPIId("00000001", mpi))
        ' A whole withdrawal (policy 2) needs its reason and ends the consent.
        MsgLog.Clear()
        Consent(m, True, Sub(f)
                             f.cmbSign.SelectedItem = "서면동의"
                             ' With cmbPolicyType left at its starting choice, the withdrawal is
                             ' whole. The first press stops on the missing whole-withdrawal
                             ' reason.
                             f.cmdButton.PerformClick()
                             Assert.Equal("전체동의철회 사유를 입력하세요.!!", MsgLog.Single())
                             f.txtWithdrawalReason.Text = "전체 사유"
                             f.cmdButton.PerformClick()
                         End Sub)
        Assert.Equal(2, Stored().Last().Withdrawal.PolicyType)
        ' A whole withdrawal ends the registration, so the MPI id is gone.
        Assert.False(modHIEClient.getMPIId("00000001", mpi))
        m.Close()
    End Sub

    <Fact>
    Public Sub the_paper_forms_render_through_their_stylesheets()
        Consented()
        Dim m = MainScreen()
        For Each abolition In {False, True}
            Consent(m, abolition, Sub(f)
                                      f.cmbSign.SelectedItem = "서면동의"
                                      f.txtWithdrawalReason.Text = "사유"
                                      ' cmdInfo renders the paper form as HTML in
                                      ' frmHIEHtmlDocument without sending, which is why Stored()
                                      ' stays empty after both passes.
                                      f.cmdInfo.PerformClick()
                                      Dim doc = Application.OpenForms.OfType(Of frmHIEHtmlDocument)().Single()
                                      Dim html = doc.webbrowserCDA.DocumentText
                                      ' The heading differs between the consent (False) and the
                                      ' withdrawal (True); the patient's name and the sign type's
                                      ' label appear in both.
                                      Assert.Contains(If(abolition, "<h1>진료정보교류 동의철회서</h1>", "<h1>진료정보교류 동의서</h1>"), html)
                                      Assert.Contains("홍길동", html)
                                      Assert.Contains("서면동의", html)          ' the sign type's label
                                      doc.Close()
                                  End Sub)
        Next
        Assert.Empty(Stored())
        m.Close()
    End Sub

    <Fact>
    Public Sub the_SMS_path_takes_a_mobile_number_and_refuses_one_with_dashes()
        Dim m = MainScreen()
        Consent(m, False, Sub(f)
                              f.cmbSign.SelectedItem = "온라인동의"
                              ' Choosing 온라인동의 opens the SMS panel with the number split 3-4-4
                              ' across the three boxes.
                              Assert.Equal({"010", "1234", "5678"}, {f.txtPhone01.Text, f.txtPhone02.Text, f.txtPhone03.Text})
                              f.cmdCancel.PerformClick()
                              f.txtPhone01.Text = "010-1234-5678"
                              ' A number with dashes is refused with one message, and the panel
                              ' stays open for correction.
                              f.cmdSend.PerformClick()
                              Assert.Equal("휴대폰 번호를 확인하세요", MsgLog.Single())
                              Assert.True(f.pnlSMS.Visible)
                              f.txtPhone01.Text = "010" : f.txtPhone02.Text = "9876" : f.txtPhone03.Text = "5432"
                              ' Digits only in each box: the send goes, the panel closes, and the
                              ' three parts are joined without separators in sms.xml.
                              f.cmdSend.PerformClick()
                              Assert.False(f.pnlSMS.Visible)
                          End Sub)
        Dim sms = File.ReadAllText(Path.Combine(ezHIE.GLOBAL.HIEUtil.ExchangeFolder, "sms.xml"))
        Assert.Contains("01098765432", sms)
        ' The refused number never reached the exchange file.
        Assert.DoesNotContain("010-1234-5678", sms)
        m.Close()
    End Sub

    <Fact>
    Public Sub a_box_not_agreed_or_a_minor_without_guardian_stops_the_send()
        ' The birthday is five years before today, so the patient is under 14 whenever the test
        ' runs. The resident number is stored through Encryptsql, as the program stores it, and
        ' REPLACE lets the rows be written again on each run.
        TestEnv.Exec("REPLACE INTO wj (wj_chart, wj_suname, wj_jumin, wj_sex, wj_birthday, wj_tel) VALUES ('00000092', '김아기', " & Encryptsql("2001013234567") & ", 'M', @p0, '01011112222')", Format(Now.AddYears(-5), "yyyyMMdd"))
        ' bh_piboname 김엄마 becomes the guardian's name in the sent document, as checked at the end.
        TestEnv.Exec("REPLACE INTO bh (bh_chart, bh_yuhyung, bh_chymd, bh_kwange, bh_piboname) VALUES ('00000092', '01', '20200101', '1', '김엄마')")
        Dim m = MainScreen("00000092")
        Dim sent = Consent(m, False, Sub(f)
                                         f.cmbSign.SelectedItem = "서면동의"
                                         For Each tag In {"개인정보선택", "고유정보선택", "민감정보선택", "전체선택"}
                                             ' Setting any one of these four tags stops the send
                                             ' with one box. CloseBoxesDuring counts and closes
                                             ' that box, and it is not logged in MsgLog. The tag
                                             ' is cleared again so each pass tests one box alone.
                                             spreadCheckSetFromTag(f.sprForm, 0, tag, True)
                                             Assert.Single(TestEnv.CloseBoxesDuring(Sub() f.cmdButton.PerformClick()))
                                             spreadCheckSetFromTag(f.sprForm, 0, tag, False)
                                         Next
                                         ' With none of the four set, the form passes that check
                                         ' and stops at the guardian check instead.
                                         f.cmdButton.PerformClick()
                                         Assert.Equal("14세 미만의 경우 법정대리인 또는 보호자 정보가 필수로 입력되어야 합니다.!!", MsgLog.Single())
                                         Assert.Empty(Stored())
                                         ' With a guardian (relation 1: a legal representative) it goes.
                                         f.cmbRelation.SelectedIndex = 1
                                         f.txtGuardianTel.Text = "010-3333-4444"
                                         f.txtGuardianBirth.Text = "19900101"
                                         ' A legal representative with a phone and a birth date is
                                         ' still refused while cmbGuardianRelation has no choice.
                                         Assert.Single(TestEnv.CloseBoxesDuring(Sub() f.cmdButton.PerformClick()))   ' no relation chosen
                                         f.cmbGuardianRelation.SelectedIndex = 1
                                         f.cmdButton.PerformClick()
                                     End Sub)
        Assert.True(sent)
        Dim doc = Stored().Single()
        Assert.Equal("김엄마", doc.Guardian.GuardianName)
        ' The guardian's phone is stored without dashes: 010-3333-4444 becomes 01033334444.
        Assert.Equal("01033334444", doc.Guardian.TelecomNumber)
        Assert.Equal(1, doc.Consent.Relationship)
        m.Close()
    End Sub

    <Fact>
    Public Sub the_reserve_date_dialog_refuses_a_past_time_and_hands_back_date_and_time()
        ' later is two hours ahead, so the chosen time is always in the future. Near midnight it
        ' falls on the next day, and later.Date follows it there.
        Dim m = MainScreen(), later = Now.AddHours(2), got As String = Nothing
        OnShown(Function(f) TypeOf f Is frmHIEReserveDate, Sub() got = DirectCast(TestEnv.CallPrivate(m, "reserveDateSelect"), String),
                Sub(f)
                    Dim d = CType(f, frmHIEReserveDate)
                    ' A date one day back is refused, and reserveDate stays Nothing, so nothing is
                    ' handed back yet.
                    d.dtpSymd.Value = Now.AddDays(-1)
                    d.cmdOk.PerformClick()
                    Assert.Equal("예약일시가 현재일시보다 작습니다.!!", MsgLog.Single())
                    Assert.Null(d.reserveDate)
                    d.dtpSymd.Value = later.Date
                    d.tdbTime.Value = later
                    d.cmdOk.PerformClick()
                    Assert.True(d.IsDisposed)                   ' 등록 closes the dialog
                End Sub)
        ' The dialog joins the date from dtpSymd with the time from tdbTime as yyyyMMddHHmm and
        ' adds 01. For example, at 23:30, later is 01:30 the next day, and the result starts with
        ' that next day's date and 0130.
        Assert.Equal(Format(later, "yyyyMMddHHmm") & "01", got)
        ' The main screen is enabled again once the dialog has closed.
        Assert.True(m.Enabled)
        m.Close()
    End Sub
End Class
