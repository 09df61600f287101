Imports FarPoint.Win.Spread
Imports garbeRix
Imports pelnodexModCommon.modCommon

''' <summary>
''' The document form (frmHIERequest) opened as the main screen opens it, with its dialogs frmHIEHospital and
''' frmHIENotice: the sample patient's visit, moving items, the recipient, sending, and the checks before sending.
''' </summary>
Public Class RequestTests
    Implements IDisposable

    ''' <summary>
    ''' Snapshot of the forms open when the test starts. Dispose closes and disposes only the forms
    ''' opened after it, so windows left by other fixtures stay as they were.
    ''' </summary>
    Private ReadOnly before As List(Of Form)
    ''' <summary>
    ''' Holds the main screen Open builds, so it stays referenced while the request form it opened
    ''' is used.
    ''' </summary>
    Private main As frmHIEManagement

    Public Sub New()
        TestEnv.Ready()
        before = Application.OpenForms.Cast(Of Form)().ToList()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().Except(before).ToList() : f.Close() : f.Dispose() : Next
    End Sub

    ' The main screen for the sample patient (consented at the exchange) with room 01; kind 1/2/4 as its buttons.
    Private Function Open(kind As String) As frmHIERequest
        ' The sample patient is registered with the patient service first, so the main screen
        ' finds a consenting patient for chart 00000001.
        Call New ezHIE.HIE.IHE.MSG.PatientInfoService("", "", "").AddPatient("8001011234567", "홍길동", "M", "19800101", True)
        main = New frmHIEManagement
        main.firstSetting("00000001")
        main.Show()
        ' The room is chosen before hieRequestShow, because the document buttons check for one.
        RoomChoose()
        TestEnv.CallPrivate(main, "hieRequestShow", kind)
        ' Last takes the newest request form, since one test may open several.
        Return Application.OpenForms.OfType(Of frmHIERequest)().Last()
    End Function

    Private Sub RoomChoose()
        ' jinchalComboSet fills the room combo for today, which is what makes index 0 valid.
        TestEnv.CallPrivate(main, "jinchalComboSet", Format(Now, "yyyyMMdd"))
        main.cmbJinchal.SelectedIndex = 0
    End Sub

    ' Opens the form and loads today's visit into the search grids.
    Private Function OpenWithVisit(kind As String) As frmHIERequest
        Dim f = Open(kind)
        ' Clicking row 0 of the visit list loads that visit's items into the five search grids.
        ' With the default period, row 0 is today's single visit.
        TestEnv.CallPrivate(f, "sprList_CellClick", f.sprList, New CellClickEventArgs(0, 0))
        Return f
    End Function

    ' Opens and fills what a referral, return or reply needs, all the visit's items moved.
    Private Function Filled(kind As String) As frmHIERequest
        Dim f = OpenWithVisit(kind)
        ' Moving every item fills the document grids. The four text boxes are filled because
        ' sending checks the opinion fields.
        TestEnv.CallPrivate(f, "모든내역이동ToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        f.txtOpinion.Text = "검사소견" : f.txtAssessment.Text = "주의사항" : f.txtReason.Text = "정밀검사" : f.txtHistory.Text = "고혈압"
        Return f
    End Function

    Private Function Send(f As frmHIERequest) As List(Of String)
        ' CloseBoxesDuring returns the texts of the message boxes it closed while the send ran.
        ' Callers count them to tell which check stopped the send.
        Return TestEnv.CloseBoxesDuring(Sub() TestEnv.CallPrivate(f, "cmdButton_Click", Nothing, EventArgs.Empty))
    End Function

    Private Function Received(oid As String) As ezHIE.GLOBAL.Model.COM.CPX.NotificationService.Notification_INOUT()
        Dim n As New ezHIE.HIE.IHE.MSG.NotificationService
        ' Asks for the notifications the given institution received. RespModelGetNotificationInfo
        ' holds the parsed list once the call returns.
        n.GetNotificationInfo("list?institutionOid=" & oid & "&transferMode=RECEIVE", "", "")
        Return n.RespModelGetNotificationInfo
    End Function

    Private Function Cell(s As FpSpread, row As Integer, col As String) As String
        ' Unlike the main-screen helper, the value is not trimmed; & "" only turns Nothing into
        ' "".
        Return CStr(s.Sheets(0).Cells(row, s.Sheets(0).Columns(col).Index).Value) & ""
    End Function

    ' Whether the window takes input again (Mono keeps the windows behind a modal dialog disabled until it ends).
    Private Function Usable(f As Form) As Boolean
        ' Reads the platform's own enabled flag for the window handle through the non-public
        ' static XplatUI.IsEnabled. Reading f.Handle creates the handle if it does not exist yet.
        Return CBool(GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("IsEnabled", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).Invoke(Nothing, {f.Handle}))
    End Function

    ' Runs open, which shows a modal T, and acts on T once it is shown.
    Private Sub OnDialog(Of T As Form)(open As Action, act As Action(Of T))
        ' The predicate selects forms of type T, and act receives the shown form cast to T.
        OnShown(Function(x) TypeOf x Is T, open, Sub(x) act(CType(x, T)))
    End Sub

    <Fact>
    Public Sub referral_lists_the_visits_of_the_period_and_loads_one_into_the_five_grids()
        ' Kind "1" opens the referral form, titled 진료의뢰서, whose visit list starts with today's one
        ' visit.
        Dim f = Open("1")
        Assert.Equal("진료의뢰서", f.lblTitle.Text)
        Assert.Equal(1, f.sprList.Sheets(0).RowCount)
        Assert.Equal(Format(Now, "yyyy-MM-dd"), Cell(f.sprList, 0, "진료일자"))

        ' On the first of the month the next day is taken instead, so the chosen day is in this
        ' month but is not today. A search over that day must list nothing.
        Dim otherDay = If(Now.Day = 1, Now.AddDays(1), Now.AddDays(-1))    ' a day of this month without a visit
        f.dtpSymd.Value = otherDay : f.dtpEymd.Value = otherDay
        TestEnv.CallPrivate(f, "cmdSeek_Click", Nothing, EventArgs.Empty)
        Assert.Equal(0, f.sprList.Sheets(0).RowCount)
        ' Widening the period to yesterday through today brings today's visit back as row 0, which
        ' is then loaded.
        f.dtpSymd.Value = Now.AddDays(-1) : f.dtpEymd.Value = Now
        TestEnv.CallPrivate(f, "cmdSeek_Click", Nothing, EventArgs.Empty)
        TestEnv.CallPrivate(f, "sprList_CellClick", f.sprList, New CellClickEventArgs(0, 0))

        ' For the sample visit, the five search grids hold 2, 1, 2, 1 and 1 rows. The checked
        ' columns show their contents: diagnosis codes, drug codes, lab item names, accession
        ' numbers and the reading doctor.
        Assert.Equal({2, 1, 2, 1, 1}, {f.sprSeek01, f.sprSeek02, f.sprSeek03, f.sprSeek04, f.sprSeek05}.Select(Function(s) s.Sheets(0).RowCount))
        Assert.Equal("I10", Cell(f.sprSeek01, 1, "상병코드"))
        Assert.Equal("645301220", Cell(f.sprSeek02, 0, "전산코드"))
        Assert.Equal("일반혈액검사(CBC)", Cell(f.sprSeek03, 1, "검사항목명"))
        Assert.Equal(Format(Now, "yyyyMMdd") & "0001", Cell(f.sprSeek04, 0, "AccessionNumber"))
        Assert.Equal("박판독", Cell(f.sprSeek05, 0, "판독의성명"))
    End Sub

    <Fact>
    Public Sub moving_items_fills_the_document_grids_and_Delete_takes_one_out()
        Dim f = OpenWithVisit("1")
        ' Double-clicking row 1 of the diagnosis search grid copies only that diagnosis into
        ' sprSk.
        TestEnv.CallPrivate(f, "sprSeek01_CellDoubleClick", f.sprSeek01, New CellClickEventArgs(1, 0))
        Assert.Equal(1, f.sprSk.Sheets(0).RowCount)
        Assert.Equal("I10", Cell(f.sprSk, 0, "상병코드"))

        ' A user's double-click on the current cell of the X-ray list: the first click starts no editing there.
        f.tabSeek.SelectedTab = f.tabSeek.Tabs("STI_Left04")
        ' The X-ray tab is selected first so its grid is laid out. The grid's first child control
        ' is a DataGridView, and the mouse lands 3 pixels inside the current cell.
        Dim g = CType(f.sprSeek04.Controls(0), DataGridView)
        Dim at = g.GetCellDisplayRectangle(g.CurrentCell.ColumnIndex, 0, False).Location + New Drawing.Size(3, 3)
        ' The events follow the order of a real double-click. After each one the cell must not be
        ' in edit mode, and the double-click itself moves the X-ray into sprXray.
        For Each name In {"OnMouseDown", "OnMouseUp", "OnMouseDown", "OnDoubleClick", "OnMouseUp"}
            TestEnv.Mouse(g, at, name)
            Assert.False(g.IsCurrentCellInEditMode)
        Next
        Assert.Equal(1, f.sprXray.Sheets(0).RowCount)

        f.tabSeek.SelectedTab = f.tabSeek.Tabs("STI_Left03")
        ' With the lab tab selected, 전체이동 moves only that tab's two rows into sprLab.
        TestEnv.CallPrivate(f, "전체이동ToolStripMenuItem_Click_1", Nothing, EventArgs.Empty)
        Assert.Equal(2, f.sprLab.Sheets(0).RowCount)
        ' Each lab row shows the kind's name in 구분 and keeps the kind's code in 구분02.
        Assert.Equal({"검체", "01"}, {Cell(f.sprLab, 0, "구분"), Cell(f.sprLab, 0, "구분02")})   ' the kind's name shown, its code kept beside it
        ' Moving everything appends rows even when they were moved before: sprSk goes 1 + 2 = 3,
        ' sprLab 2 + 2 = 4, sprXray 1 + 1 = 2, and sprJy 0 + 1 = 1.
        TestEnv.CallPrivate(f, "모든내역이동ToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Assert.Equal({3, 1, 4, 2}, {f.sprSk, f.sprJy, f.sprLab, f.sprXray}.Select(Function(s) s.Sheets(0).RowCount))
        Assert.Equal("1일 3회 식후 30분", Cell(f.sprJy, 0, "용법"))

        f.sprSk.Sheets(0).SetActiveCell(0, 0)
        ' Delete removes the active row 0, the first I10. That leaves the J00 and I10 rows added
        ' by the full move.
        TestEnv.CallPrivate(f, "sprSk_KeyDown", f.sprSk, New KeyEventArgs(Keys.Delete))
        Assert.Equal({"J00", "I10"}, {0, 1}.Select(Function(r) Cell(f.sprSk, r, "상병코드")))
    End Sub

    <Fact>
    Public Sub the_recipient_comes_from_the_favourites_combo_or_the_hospital_window()
        ' Setup25 is shared state. It is restored in the Finally, so later tests keep the hub even
        ' if Open throws.
        Dim hub As String = WSREC.Setup25
        WSREC.Setup25 = ""          ' no hub: row 1 starts empty with the clinic's favourites in its combo
        Dim f As frmHIERequest
        Try
            f = Open("1")
        Finally
            WSREC.Setup25 = hub
        End Try
        Dim sv = f.sprHospital.Sheets(0), nameCol = sv.Columns("병원이름").Index
        ' Row 1's name cell is a combo listing the clinic's favourites, four of them here.
        Dim items = CType(sv.Cells(1, nameCol).CellType, CellType.ComboBoxCellType).Items
        Assert.Equal(4, items.Length)
        sv.Cells(1, nameCol).Value = items.First(Function(i) i.Contains("샘플연합병원"))
        ' Choosing a favourite and running ComboCloseUp fills that row's OID and 요양기호 from it.
        TestEnv.CallPrivate(f, "sprHospital_ComboCloseUp", f.sprHospital, New EditorNotifyEventArgs(1, nameCol))
        Assert.Equal({"1.2.410.100110.10.23333333", "23333333"}, {Cell(f.sprHospital, 1, "OID"), Cell(f.sprHospital, 1, "요양기호")})
        Assert.False(f.cmbStatus.Enabled)         ' not linked to the review agency

        ' Double-clicking row 1 opens frmHIEHospital modally. Inside it, a name search by Enter
        ' and a double-click on the active row pick a hospital and close the window.
        OnDialog(Of frmHIEHospital)(Sub() TestEnv.CallPrivate(f, "sprHospital_CellDoubleClick", f.sprHospital, New CellClickEventArgs(1, 0)),
            Sub(h)
                h.txtHospitalName.Text = "종합"
                TestEnv.CallPrivate(h, "txtHospitalName_KeyDown", h.txtHospitalName, New KeyEventArgs(Keys.Enter))
                TestEnv.CallPrivate(h, "sprHospital_CellDoubleClick", h.sprHospital, New CellClickEventArgs(h.sprHospital.Sheets(0).ActiveRowIndex, 1))
            End Sub)
        ' After the modal window ends, the request form must take input again.
        Assert.True(Usable(f))
        ' The name cell is cut to 50 characters and trimmed, so any padding after the name does
        ' not affect the match.
        Assert.Equal({"샘플종합병원", "1.2.410.100110.10.22222222", "22222222"}, {Trim(Strings.Left(Cell(f.sprHospital, 1, "병원이름"), 50)), Cell(f.sprHospital, 1, "OID"), Cell(f.sprHospital, 1, "요양기호")})
        ' The doctor combo is rebuilt from the newly chosen hospital's staff, replacing the
        ' earlier favourite's items.
        Assert.Equal({"최종합 30001 0100 내과"}, CType(sv.Cells(1, sv.Columns("담당의사").Index).CellType, CellType.ComboBoxCellType).Items)     ' its own staff, not 샘플연합병원's
        Assert.Equal("서울특별시 강남구 테헤란로 200", Trim(Cell(f.sprHospital, 1, "병원주소(기본)") & " " & Cell(f.sprHospital, 1, "병원주소(상세)")))
    End Sub

    <Fact>
    Public Sub the_hospital_window_returns_the_ticked_institutions()
        Dim form As New frmHIEForm
        form.Show()
        Dim oids As String = "", names As String = ""
        Dim picked As Boolean
        ' hospitalShow reports whether anything was picked. oids and names are read back after it
        ' returns.
        OnDialog(Of frmHIEHospital)(Sub() picked = form.hospitalShow(oids, names, True),
            Sub(h)
                Dim sv = h.sprHospital.Sheets(0)
                For Each n In {"샘플종합병원", "샘플대학교병원"}
                    h.txtHospitalName.Text = n
                    TestEnv.CallPrivate(h, "txtHospitalName_KeyDown", h.txtHospitalName, New KeyEventArgs(Keys.Enter))
                    ' After each search, column 0 of the active row is ticked, so both hospitals
                    ' end up ticked.
                    sv.Cells(sv.ActiveRowIndex, 0).Value = True
                Next
                ' cmdSend returns the ticked rows: the OIDs come back tab-separated, and the names
                ' tab-joined with 샘플대학교병원 first.
                TestEnv.CallPrivate(h, "cmdSend_Click", Nothing, EventArgs.Empty)
            End Sub)
        Assert.True(Usable(form))
        Assert.True(picked)
        Assert.Equal({"1.2.410.100110.10.21111111", "1.2.410.100110.10.22222222"}, oids.Split(CChar(vbTab)))
        Assert.Equal("샘플대학교병원" & vbTab & "샘플종합병원", names)
        ' With no hub set and the fixed hub not in the list, the window opens on the fixed hub and searches within it.
        Dim hub As String = WSREC.Setup25
        WSREC.Setup25 = ""
        Try
            OnDialog(Of frmHIEHospital)(Sub() form.hospitalShow(oids, names, True),
                Sub(h)
                    ' Index 2 of the class combo, with no hub set, searches within the fixed hub,
                    ' which lists no rows.
                    h.cmbHospitalClass.SelectedIndex = 2
                    h.cmdSeek.PerformClick()
                    Assert.Equal(0, h.sprHospital.Sheets(0).RowCount)
                End Sub)
        Finally
            WSREC.Setup25 = hub
        End Try
    End Sub

    <Fact>
    Public Sub a_referral_sent_reaches_the_recipient_with_the_history_and_image_queue_rows()
        Dim f = Filled("1")
        ' chkAuto off keeps the follow-up care summary from being sent after the referral.
        f.chkAuto.Checked = False
        Dim xray = f.sprXray.Sheets(0)
        ' Ticking 업로드 on the X-ray row makes its images go out with the referral, producing the
        ' queue row checked at the end.
        xray.Cells(0, xray.Columns("업로드").Index).Value = True
        Dim hub = "1.2.410.100110.10.21111111"
        ' With the hub configured, row 1 starts on the hub's OID.
        Assert.Equal(hub, Cell(f.sprHospital, 1, "OID"))
        Assert.True(f.cmbStatus.Enabled)          ' the hub takes part in the review agency's referral scheme
        Dim sv = f.sprHospital.Sheets(0), doctorCol = sv.Columns("담당의사").Index
        ' The staff item starting with 이서울 is chosen. ComboCloseUp then splits it into the license
        ' number, the department code with its name, and the name alone.
        sv.Cells(1, doctorCol).Value = CType(sv.Cells(1, doctorCol).CellType, CellType.ComboBoxCellType).Items.First(Function(i) i.StartsWith("이서울"))
        TestEnv.CallPrivate(f, "sprHospital_ComboCloseUp", f.sprHospital, New EditorNotifyEventArgs(1, doctorCol))
        Assert.Equal({"20001", "0100 내과", "내과"}, {Cell(f.sprHospital, 1, "면허번호"), Cell(f.sprHospital, 1, "과목"), Cell(f.sprHospital, 1, "과목명")})
        ' History count before the send, so exactly one new tb_hie_list row can be checked
        ' afterwards.
        Dim history = Val(TestEnv.Scalar("SELECT COUNT(*) FROM tb_hie_list WHERE Chart = '00000001'"))

        ' With the recipient's doctor named, no message box stops the send.
        Assert.Empty(Send(f))                     ' the recipient's doctor is named

        Assert.Contains("진료의뢰서를 전송하였습니다.!!", MsgLog)
        ' Single requires the hub to have received exactly this one notification.
        Dim got = Received(hub).Single()
        Assert.Equal({"57133-1", "홍길동", "가비릭스의원"}, {got.docType, got.ptname, got.reqInstituteNm})
        Assert.Equal(1, got.kosInstanceUidArray.Length)
        Assert.Equal(history + 1, Val(TestEnv.Scalar("SELECT COUNT(*) FROM tb_hie_list WHERE Chart = '00000001'")))
        Assert.Equal("1.2.410.100110.40.2.1.1 " & Format(Now, "yyyyMMdd") & " admin",
                     TestEnv.Scalar("SELECT CONCAT_WS(' ', documentType, Ymd, inUser) FROM tb_hie_list WHERE Chart = '00000001' ORDER BY Auto DESC LIMIT 1"))
        ' The sent CDA is written as documents/1.cda.xml in the exchange folder. Deserialized, its
        ' drug usage appears with the spaces removed: "1일 3회 식후 30분" becomes "1일3회식후30분".
        Dim xml = IO.File.ReadAllText(IO.Path.Combine(ezHIE.GLOBAL.HIEUtil.ExchangeFolder, "documents", "1.cda.xml"))
        Assert.True(xml.Contains("<Code>1000011</Code>") And xml.Contains("<MajorComponentCode>N02BE01</MajorComponentCode>"))   ' KOSTOM and ATC codes
        Dim doc = CType(New Xml.Serialization.XmlSerializer(GetType(ezHIE.GLOBAL.Model.CDA.CUS.CDAObject)).Deserialize(New IO.StringReader(xml)), ezHIE.GLOBAL.Model.CDA.CUS.CDAObject)
        Assert.Equal({"이서울", "0100", "1일3회식후30분"}, {doc.InformationRecipient(0).DoctorName, doc.InformationRecipient(0).DepartmentCode, doc.Medications(0).Usage})
        ' The newest image queue row for the KOS uid is 'N'. It carries today's accession number,
        ' the notification's uniqueID as referral uid, and the reading doctor.
        Assert.Equal("N " & Format(Now, "yyyyMMdd") & "0001 " & got.uniqueID & " 박판독",
                     TestEnv.Scalar("SELECT CONCAT_WS(' ', C_TR_YN, C_ACC_NUM, C_REFERRAL_UID, C_READ_DOCTOR_NM) FROM tb_hie_queue WHERE C_KOS_UID = @p0 ORDER BY C_HIE_QUEUE_NO DESC LIMIT 1", got.kosInstanceUidArray(0)))
    End Sub

    <Fact>
    Public Sub a_reply_opened_for_a_received_referral_answers_it()
        ' hub sends the referral, and own is the clinic's OID as its recipient.
        Dim hub = "1.2.410.100110.10.21111111", own = "1.2.410.100110.10.11111111"
        Dim mpi = New ezHIE.HIE.IHE.MSG.PatientInfoService("", "", "").AddPatient("8001011234567", "홍길동", "M", "19800101", True)
        Dim cda As New ezHIE.GLOBAL.Model.CDA.CUS.CDAObject With {
            .DocumentInformation = New ezHIE.GLOBAL.Model.CDA.CUS.DocumentInformationObject With {.ClassCode = "57133-1", .Title = "진료의뢰서", .DocumentTypeOID = "1.2.410.100110.40.2.1.1"},
            .Patient = New ezHIE.GLOBAL.Model.CDA.CUS.PatientObject With {.Name = "홍길동", .BirthDay = "19800101"},
            .Custodian = New ezHIE.GLOBAL.Model.CDA.CUS.CustodianObject With {.OID = hub, .OrganizationName = "샘플대학교병원"},
            .InformationRecipient = {New ezHIE.GLOBAL.Model.CDA.CUS.InformationRecipientObject With {.OID = own, .OrganizationName = "가비릭스의원"}}}
        ' The referral is registered straight through the exchange service, as if the hub had sent
        ' it to the clinic. Its document id is what the reply must reference.
        Dim referral = New ezHIE.HIE.IHE.MSG.DocumentExchangeService("", "", "", "", "", "", "", "").ProvideAndRegisterDocumentSet(
            New ezHIE.GLOBAL.Model.COM.CPX.ProvideAndRegisterRequestObject With {.Document = cda, .MPIId = mpi}).DocumentUniqueId

        main = New frmHIEManagement
        main.firstSetting("00000001")
        main.Show()
        ' 조회 lists the received referral, and double-clicking row 0 opens it. The room is chosen
        ' before cmdStatus03 opens the reply form.
        TestEnv.CallPrivate(main, "cmdSeek_Click", Nothing, EventArgs.Empty)
        TestEnv.CallPrivate(main, "sprList02_CellDoubleClick", main.sprList02, New CellClickEventArgs(0, 0))
        RoomChoose()
        TestEnv.CallPrivate(main, "cmdStatus03_Click", Nothing, EventArgs.Empty)
        Dim f = Application.OpenForms.OfType(Of frmHIERequest)().Last()
        Assert.Equal("진료회신서", f.lblTitle.Text)
        ' The reply's recipient row 1 is preset to the referral's sender.
        Assert.Equal(hub, Cell(f.sprHospital, 1, "OID"))

        TestEnv.CallPrivate(f, "sprList_CellClick", f.sprList, New CellClickEventArgs(0, 0))
        TestEnv.CallPrivate(f, "모든내역이동ToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        f.txtOpinion.Text = "검사소견" : f.txtAssessment.Text = "주의사항" : f.txtHistory.Text = "고혈압"
        Send(f)

        Dim reply = Received(hub).First()
        ' The reply goes out as 11488-4 and refers back to the referral's document id.
        Assert.Equal({"11488-4", referral}, {reply.docType, reply.referralDocumentUniqueId})
    End Sub

    <Fact>
    Public Sub a_return_and_a_care_summary_go_out_as_their_own_kinds()
        ' Kind "2" opens the return form, titled 진료회송서.
        Dim f = Filled("2")
        Assert.Equal("진료회송서", f.lblTitle.Text)
        Assert.True(f.cmbStatus.Enabled)          ' the hub takes part in the review agency's return scheme
        f.chkAuto.Checked = True                  ' a care summary goes out after it by itself
        Send(f)
        Assert.Equal("18761-7", Received("1.2.410.100110.10.21111111").First().docType)
        ' The two newest history rows for the chart, newest first: the care summary, then the
        ' return it followed.
        Assert.Equal("1.2.410.100110.40.2.1.4,1.2.410.100110.40.2.1.2",
                     TestEnv.Scalar("SELECT GROUP_CONCAT(documentType ORDER BY Auto DESC) FROM (SELECT documentType, Auto FROM tb_hie_list WHERE Chart = '00000001' ORDER BY Auto DESC LIMIT 2) t"))

        f = Filled("4")
        ' A care summary, kind "4", has a single recipient row.
        Assert.Equal(1, f.sprHospital.Sheets(0).RowCount)
        f.cmbSmokingStatus.SelectedIndex = 3
        Dim vs = f.sprVitalSign.Sheets(0)
        ' Vital sign row 0 gets a date and the blood pressure as text; the stored document must
        ' carry the same strings.
        vs.Cells(0, vs.Columns("측정일자").Index).Value = Format(Now, "yyyy-MM-dd")
        vs.Cells(0, vs.Columns("혈압(고)").Index).Value = "130" : vs.Cells(0, vs.Columns("혈압(저)").Index).Value = "85"
        Send(f)
        Dim sent = Stored().Last()
        Assert.Equal({"130", "85"}, {sent.VitalSigns(0).BP_Systolic, sent.VitalSigns(0).BP_Diastolic})
        Assert.NotEmpty(sent.LaboratoryTests(0).EntryName)             ' a lab row goes out as its kind (its code read from 구분02)
        Assert.Contains("진료기록요약지를 전송하였습니다.!!", MsgLog)
        Assert.Equal("1.2.410.100110.40.2.1.4", TestEnv.Scalar("SELECT documentType FROM tb_hie_list WHERE Chart = '00000001' ORDER BY Auto DESC LIMIT 1"))
    End Sub

    <Fact>
    Public Sub nothing_is_sent_without_a_diagnosis_an_opinion_or_a_recipient()
        ' A visit is loaded but nothing is moved, so the first send stops on the missing
        ' diagnosis.
        Dim f = OpenWithVisit("1")
        Send(f)
        Assert.StartsWith("진단내역(상병코드)가 있어야 합니다.", MsgLog.Last())

        TestEnv.CallPrivate(f, "sprSeek01_CellDoubleClick", f.sprSeek01, New CellClickEventArgs(0, 0))
        ' Two boxes are closed: the question about the unnamed doctor, and the empty opinion check
        ' that stops the send.
        Assert.Equal(2, Send(f).Count)            ' no doctor named (go on), and the opinion boxes are as the form opened them: empty
        f.txtOpinion.Text = "검사소견" : f.txtAssessment.Text = "주의사항" : f.txtReason.Text = "정밀검사"
        ' cmdCancel clears the recipient and the opinion boxes, so the diagnosis and the opinions
        ' must be entered again before the next send.
        TestEnv.CallPrivate(f, "cmdCancel_Click", Nothing, EventArgs.Empty)
        Assert.Equal({"", ""}, {Cell(f.sprHospital, 1, "OID"), f.txtOpinion.Text})
        TestEnv.CallPrivate(f, "sprSeek01_CellDoubleClick", f.sprSeek01, New CellClickEventArgs(0, 0))
        f.txtOpinion.Text = "검사소견" : f.txtAssessment.Text = "주의사항" : f.txtReason.Text = "정밀검사"
        ' One box is closed, for the missing recipient name. No .cda.xml file is written anywhere
        ' under the exchange folder, because none of these sends got through.
        Assert.Single(Send(f))                    ' the recipient's name is missing
        Assert.Equal(0, IO.Directory.GetFiles(ezHIE.GLOBAL.HIEUtil.ExchangeFolder, "*.cda.xml", IO.SearchOption.AllDirectories).Length)
    End Sub

    <Fact>
    Public Sub the_notice_window_lists_searches_and_opens_the_recipients_notices()
        Dim f = Open("1")
        ' The notice button is clicked twice, but only one frmHIENotice may be open, which Single
        ' checks.
        TestEnv.CloseBoxesDuring(Sub()
                                     TestEnv.CallPrivate(f, "btnNotice_Click", Nothing, EventArgs.Empty)
                                     TestEnv.CallPrivate(f, "btnNotice_Click", Nothing, EventArgs.Empty)
                                 End Sub)
        Dim n = Application.OpenForms.OfType(Of frmHIENotice)().Single()
        Assert.Equal(3, n.sprNotice.Sheets(0).RowCount)

        ' Enter in the keyword box filters the list so the matching notice is row 0. Clicking that
        ' row shows its text in rtxNotice.
        n.txtSearchKeyword.Text = "영상"
        TestEnv.CallPrivate(n, "txtSearchKeyword_KeyDown", n.txtSearchKeyword, New KeyEventArgs(Keys.Enter))
        Assert.Equal("영상 자료 첨부 안내", Cell(n.sprNotice, 0, "알림정보제목"))
        TestEnv.CallPrivate(n, "sprNotice_CellClick", n.sprNotice, New CellClickEventArgs(0, 0))
        Assert.StartsWith("영상검사 결과는 판독소견서와 함께", n.rtxNotice.Text)
    End Sub
End Class
