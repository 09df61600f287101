' Handles document actions on the HIE management form: cancelling a shared document, showing a
' patient's exchange history, registering a referral as a booking, reception or reply, and
' fetching, listing, viewing and queueing download of PACS imaging. The grid row or the form-level
' onrR record picks the document; remote calls go through modHIEClient, and results go to the
' local MySQL tables jd and tb_hie_fetch. PACS rows are written first and then read back into
' sprPACS. Their hidden grid columns carry the keys that the cell-click, viewer and download steps
' read, so these must stay in step with PACSListLoading.
Imports System.Windows.Forms
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports System.Xml
Imports ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon

Partial Public Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub 문서취소ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 문서취소ToolStripMenuItem.Click
        Dim i As Integer
        Dim nrRecord As New modHIEStructure.notificationRespRecord
        Dim documentType As String

        With sprList01.ActiveSheet
            ' The row must have a request ID and a status of "유효". Any other status, such as an
            ' already cancelled row, ends here without a message.
            If Trim(.Cells(.ActiveRowIndex, .Columns("의뢰서ID01").Index).Value) = "" Then Exit Sub
            If Trim(.Cells(.ActiveRowIndex, .Columns("문서취소여부").Index).Value) <> "유효" Then
                Exit Sub
            End If
            documentType = Trim(.Cells(.ActiveRowIndex, .Columns("문서종류").Index).Value)
            ' spreadToType builds the record from the active row of sheet 0. pID, uniqueID and
            ' reqInstitute must all be non-blank before any remote call is made.
            nrRecord = spreadToType(0, .ActiveRowIndex)
            If Trim(nrRecord.pID) = "" Then Exit Sub
            If Trim(nrRecord.uniqueID) = "" Then Exit Sub
            If Trim(nrRecord.reqInstitute) = "" Then Exit Sub
            Select Case Trim(documentType)
                ' Only these three document kinds are checked against the task state. Any other
                ' kind can be cancelled whatever its task value or status.
                Case "57133-1", "11488-4", "18761-7"
                    If UCase(nrRecord.taskValue) = "SCHEDULE" And UCase(nrRecord.taskStatus) = "COMPLETED" Or UCase(nrRecord.taskStatus) = "IN_PROGRESS" Then
                        Msg("이미 예약완료되거나, 진료중인 의뢰서는 취소할 수 없습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                        Exit Sub
                    End If
            End Select
        End With
        ' The list is reloaded only when the cancel succeeds, so the grid then shows the new
        ' status. On failure nothing is shown and the grid stays as it was.
        If documentCancel(nrRecord.uniqueID) Then
            Msg("문서를 취소하였습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            listLoad()
        End If
    End Sub

    Private Function documentCancel(documentUniqueID As String) As Boolean
        '-------------------------------------------------------------
        ' 기 능 : 문서를 취소 한다.
        ' 인 수 : documentUniqueID - 문서 고유 ID
        ' 반 환 : True(성공), False(실패)
        '-------------------------------------------------------------
        Dim bResult As Boolean

        ' The result of modHIEClient.cancelDocument is passed straight back. The menu handler uses
        ' it to decide whether to show the success message and reload the list.
        bResult = modHIEClient.cancelDocument(documentUniqueID)
        Return bResult
    End Function

    Private Sub cmdHistory_Click(sender As Object, e As EventArgs) Handles cmdHistory.Click
        hieHistoryShow()
    End Sub

    Private Function hieHistoryShow() As Boolean
        Dim selectList() As String
        Dim mpiID As String, Chart As String, sRegidate As String, eRegidate As String
        Dim accNum As String = ""

        '-------------------------------------------------------------
        ' 기 능 : 환자의 진료이력을 조회하여 진료 문서를 조회 및 다운로드 한다.
        ' 인 수 : 없음
        ' 반 환 : True(성공), False(실패)
        '-------------------------------------------------------------
        mpiID = onrR.pID
        If Trim(mpiID) = "" Then
            Chart = Trim(txtChart.Text)
            If Trim(Chart) = "" Then
                Msg("환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                Return False
            End If
            If Not modHIEClient.getMPIId(Chart, mpiID) Then
                Msg("해당환자는 진료정보교류사업에 동의되지 않은 환자입니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                Return False
            End If
        End If

        sRegidate = Format(dtpSymd.Value, "yyyyMMdd")
        eRegidate = Format(dtpEymd.Value, "yyyyMMdd")
        ' Both dates are fixed-width yyyyMMdd strings, so comparing them as text orders them
        ' correctly. For example, "20240131" > "20240201" is True and the search stops.
        If Trim(sRegidate) > Trim(eRegidate) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If

        ' selectList starts with one empty slot before getMedicalHistory is called. accNum starts
        ' empty and is then handed to documentFormShow, so the form opens only after the history
        ' lookup succeeds.
        ReDim Preserve selectList(0)
        If getMedicalHistory(mpiID, sRegidate, eRegidate, selectList, accNum, "") = False Then
            Return False
        End If

        modHIEClient.documentFormShow(accNum, "", False, "", "")
        Return True
    End Function

    Private Sub cmdStatus01_Click(sender As Object, e As EventArgs) Handles cmdStatus01.Click
        cmdStatus(0)
    End Sub

    Private Sub cmdStatus02_Click(sender As Object, e As EventArgs) Handles cmdStatus02.Click
        cmdStatus(1)
    End Sub

    Private Sub cmdStatus03_Click(sender As Object, e As EventArgs) Handles cmdStatus03.Click
        cmdStatus(2)
    End Sub

    Private Sub cmdStatus04_Click(sender As Object, e As EventArgs) Handles cmdStatus04.Click
        cmdStatus(3)
    End Sub

    ''' <summary>
    ''' The index comes from the four status buttons, 0 to 3. Each needs onrR to name a document
    ''' with patient, unique ID and requesting institute, and a local chart found for that MPI ID.
    ''' </summary>
    Private Sub cmdStatus(index As Integer)
        Dim Chart As String = ""
        Dim JinDate As String
        Dim JinchalCode As String
        Dim jinchalRoom As String = ""

        '---------------------------------------------------------------------
        ' 의뢰서 질문서 접수시키기
        '---------------------------------------------------------------------
        If Trim(onrR.pID) = "" Or Trim(onrR.uniqueID) = "" Or Trim(onrR.reqInstitute) = "" Then Exit Sub
        Chart = chartSeekFromMpiID(onrR.pID, False)
        If Trim(Chart) = "" Then Exit Sub

        JinDate = Format(dtpYmd.Value, "yyyyMMdd")
        ' The room code is the first two characters of the combo text. For example, "03 ..." gives
        ' "03", Val gives 3, and the check passes. Blank or non-numeric text gives 0 and is
        ' refused.
        JinchalCode = Strings.Left(cmbJinchal.Text, 2)
        If Val(JinchalCode) < 1 Then
            Msg("진료실을 선택하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If
        Select Case index
            Case 0
                yeyakInsert(Chart, JinDate, JinchalCode)
            Case 1
                jupsuInsert(Chart, JinDate, JinchalCode)
            Case 2
                responseInsert(Chart, JinDate, JinchalCode, "3")
            Case 3
                responseInsert(Chart, JinDate, JinchalCode, "2")
        End Select

        ' listLoad runs after each of the four actions, whether or not the chosen insert
        ' succeeded.
        listLoad()
    End Sub

    Private Function sqlValue(value As String) As String
        '-------------------------------------------------------------
        ' 기 능 : 쿼리에 넣을 문자열 값을 이스케이프 한다.
        '-------------------------------------------------------------
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    Private Function jupsuAdd(Chart As String, Yuhyung As String, Ymd As String, Jinchal As String, Saup As String, Suname As String, Sex As String, Age As String, Chymd As String) As Boolean
        Dim Query As String

        ' The duplicate check looks for a row with the same chart, type and date whose jd_check is
        ' '0'. Rows with any other jd_check value do not block a new reception that day.
        Query = String.Format(" SELECT * FROM jd 
                WHERE jd_chart = '{0}' 
                And jd_yuhyung = '{1}'
                AND jd_ymd = '{2}'
                AND jd_check = '0' ", sqlValue(Chart), sqlValue(Yuhyung), sqlValue(Ymd))
        If My_SELECT(myCon, Query, WSREC.DBDir).Rows.Count = 0 Then
            Query = " REPLACE INTO jd "
            Query = Query + " ( jd_ymd, jd_time, jd_chart, jd_jinchal, jd_saup, jd_check, jd_suname, jd_jumin, jd_sex, jd_nai, jd_boryu, jd_yuhyung, jd_chymd, jd_sayu, jd_username, jd_er, jd_chojae, "
            Query = Query + " jd_gongsang, jd_yewe, jd_etc1, jd_etc2, jd_etc3 ) "
            Query = Query + " VALUES ( "
            ' jd_time is the local clock as HHmmss, for example 143005. jd_check is always written
            ' as '0', which the duplicate check above then finds. Blank strings fill the columns
            ' this path does not use.
            Query = Query + " '" + sqlValue(Ymd) + "', '" + Format(Date.Now, "HHmmss") + "', '" + sqlValue(Chart) + "', '" + sqlValue(Jinchal) + "', '" + sqlValue(Saup) + "', '0', '" + sqlValue(Suname) + "', '', '" + sqlValue(Sex) + "', "
            Query = Query + " '" + sqlValue(Age) + "', '0', '" + sqlValue(Yuhyung) + "', '" + sqlValue(Chymd) + "', '', '" + sqlValue(USERNAME) + "', '', '', '', '' , '' , '' , ''  ) "
            My_EXECUTE(myCon, Query, WSREC.DBDir)
            Return True
        Else
            Msg(Suname + "님은 이미 접수된 환자입니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If
    End Function

    Private Sub jupsuInsert(Chart As String, Ymd As String, Jinchal As String)
        Dim wRec As New wjtRecord
        Dim Saup As String
        Dim Age As String
        Dim JubsuGubun As String
        Dim JavisStatus As String
        Dim bResult As Boolean

        '---------------------------------------------------------------------
        ' 진료실 확인
        '---------------------------------------------------------------------
        Saup = jinchalSaupSeek(Jinchal, Ymd)
        If Trim(Saup) = "" Then
            Msg("진료실을 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If
        '---------------------------------------------------------------------
        ' 기타 Chart의 정보 확인
        '---------------------------------------------------------------------
        If wjRead(Chart, "", Ymd, wRec) = False Then Exit Sub
        ' Age keeps at most the first three characters of AgeCalculate's result, and Val reads the
        ' leading number from them. For example, text starting "7" followed by non-digits gives 7.
        Age = Val(Strings.Left(AgeCalculate(Ymd, wRec.BirthDay), 3))
        bResult = jupsuAdd(Chart, wRec.Yuhyung, Ymd, Jinchal, Saup, wRec.Suname, wRec.Sex, Age, wRec.Chymd)
        JubsuGubun = "PERFORM"
        ' The referral status is sent as IN_PROGRESS only after jupsuAdd has inserted a reception
        ' row. A duplicate reception leaves the remote status as it was.
        If bResult Then
            '----------------------------------------------------------------
            ' 문서 상태 변경
            '----------------------------------------------------------------
            JavisStatus = "IN_PROGRESS"
            If Trim(JubsuGubun) <> "" Then
                ' All document identifiers come from onrR, not from the grid row. onrR must still
                ' describe the same referral that cmdStatus checked.
                addReferralStatus(JubsuGubun, JavisStatus, onrR.uniqueID, onrR.repositoryUniqueID, onrR.docType, onrR.Title, onrR.reqInstitute, onrR.reqInstituteNm, onrR.intendedRecipientOID, onrR.intendedRecipientONM, onrR.pID, onrR.ptName)
            End If
        End If
    End Sub

    Private Sub mnuDocument01_Click(sender As Object, e As EventArgs) Handles mnuDocument01.Click
        hieConsentShow(False)
    End Sub

    Private Sub mnuDocument02_Click(sender As Object, e As EventArgs) Handles mnuDocument02.Click
        hieConsentShow(True)
    End Sub

    Private Sub mnuDocument03_Click(sender As Object, e As EventArgs) Handles mnuDocument03.Click
        hieRequestShow("4")
    End Sub

    Private Function hdnRecordSetting(respPACS As ezHIE.GLOBAL.Model.COM.CPX.GetPACSInfoResponseObject, pID As String, Chart As String, Suname As String, Sex As String, birthDay As String, documentUniqueID As String) As modHIEStructure.HIE_FETCH_Record
        Dim hdnR As New modHIEStructure.HIE_FETCH_Record

        '----------------------------------------------------------------------------
        ' 조회한 PACS 정보 기록하기
        '----------------------------------------------------------------------------
        modHIEStructure.hdnRecordClear(hdnR)
        '------------------------------------------------------------
        ' 서버에 저장된 문서 정보 필드
        '------------------------------------------------------------
        hdnR.C_HIE_FETCH_NO = 0
        hdnR.C_TR_YN = "N"      ' 다운로드 상태 구분자 (Y:다운로드완료,A:다운로드중,N:미다운로드,E:다운로드 실패)
        hdnR.C_MPI = pID
        ' C_ACC_NUM stays blank until PACSDownload gives it a number from maxAccNumSeek.
        hdnR.C_ACC_NUM = ""
        hdnR.C_KOS_UID = respPACS.kosUid
        '------------------------------------------------------------
        ' 검색으로 확인한 환자 정보 필드
        '------------------------------------------------------------
        hdnR.C_PATIENT_UID = Chart
        hdnR.C_PATIENT_NM = Suname
        hdnR.C_PATIENT_SEX = Sex
        hdnR.C_PATIENT_BDATE = birthDay
        '------------------------------------------------------------
        ' 실제 PACS 정보 필드
        '------------------------------------------------------------
        hdnR.C_INSERTED = ServerTimeSeek()
        hdnR.C_UNIQUEID = documentUniqueID
        hdnR.C_DATE = respPACS.date
        hdnR.C_LABTYPE = respPACS.labType
        hdnR.C_TESTNAME = respPACS.testName
        hdnR.C_RESULTVALUE = SqlStr(GetStr(respPACS.resultValue, 0), 0)
        hdnR.C_WEBPACSBASEURL = respPACS.webPacsBaseURL
        hdnR.C_ACCESSIONNUMBER = respPACS.accessionNumber
        hdnR.C_ORGANIZATIONOID = respPACS.oragnizationOid
        hdnR.C_PACSINDEX = respPACS.pacsIndex

        Return hdnR
    End Function

    Private Sub PACSListInsert(pID As String, respPACS() As ezHIE.GLOBAL.Model.COM.CPX.GetPACSInfoResponseObject, documentUniqueID As String)
        Dim j As Integer
        Dim hdnR As New modHIEStructure.HIE_FETCH_Record
        Dim Query As String
        Dim Chart As String
        Dim Suname As String = "", Sex As String = "", birthDay As String = ""

        '----------------------------------------------------------------------------
        ' 조회한 PACS를 데이터베이스에 등록하기
        '----------------------------------------------------------------------------
        Chart = chartSeekFromMpiID(pID, True)
        If Trim(Chart) <> "" Then
            Call injukRead(Chart, Suname, Sex, "", birthDay)
        End If

        For j = 0 To UBound(respPACS)
            hdnR = hdnRecordSetting(respPACS(j), pID, Chart, Suname, Sex, birthDay, documentUniqueID)
            '----------------------------------------------------------------------------
            ' 기존 Export pacs 여부 확인
            '----------------------------------------------------------------------------
            hdnR.C_HIE_FETCH_NO = tb_hie_fetch_Auto(hdnR.C_MPI, hdnR.C_ACCESSIONNUMBER, hdnR.C_KOS_UID)
            If hdnR.C_HIE_FETCH_NO > 0 Then
                ' For an existing row, only the patient columns are refreshed, and only when a
                ' chart is now known. The PACS fields and the download state C_TR_YN are left
                ' unchanged.
                If Trim(Chart) <> "" Then
                    Query = " UPDATE tb_hie_fetch SET "
                    Query = Query + " C_PATIENT_UID = '" + sqlValue(hdnR.C_PATIENT_UID) + "', "
                    Query = Query + " C_PATIENT_NM = '" + sqlValue(hdnR.C_PATIENT_NM) + "', "
                    Query = Query + " C_PATIENT_SEX = '" + sqlValue(hdnR.C_PATIENT_SEX) + "', "
                    Query = Query + " C_PATIENT_BDATE = '" + sqlValue(hdnR.C_PATIENT_BDATE) + "' "
                    Query = Query + " WHERE C_HIE_FETCH_NO = " + CStr(hdnR.C_HIE_FETCH_NO)
                    My_EXECUTE(myCon, Query, WSREC.DBDir)
                End If
            Else
                Call hdnTableInsert(hdnR)
            End If
        Next
    End Sub

    Private Function getPACSList(xmlStr As String, pID As String, documentUniqueID As String) As Boolean
        Dim respPACS() As GetPACSInfoResponseObject = Nothing

        '--------------------------------------------------------------------------------------------------
        ' 1.medex를 호출하여 환자의 검사영상 리스트 가져오기
        '--------------------------------------------------------------------------------------------------
        If modHIEClient.getPACSInfo(xmlStr, respPACS) = False Then Return False
        '--------------------------------------------------------------------------------------------------
        ' 2.받아온 검사영상 리스트를 데이터베이스에 등록하기
        '--------------------------------------------------------------------------------------------------
        If UBound(respPACS) < 0 Then Return False
        PACSListInsert(pID, respPACS, documentUniqueID)
        '--------------------------------------------------------------------------------------------------
        Return True
    End Function

    Private Function PACSListLoading(xmlStr As String, pID As String, documentUniqueID As String) As Boolean
        Dim Query As String
        Dim rs As DataTable
        Dim i As Integer
        Dim hdnR As modHIEStructure.HIE_FETCH_Record
        Dim hieProgress As Integer

        ' The selected tab decides how the upload column is drawn. It is read before the remote
        ' call so it matches the tab the user was on.
        hieProgress = tabHie.SelectedTabIndex
        '--------------------------------------------------------------------------------------------------
        ' 1.medex를 호출하여 환자의 검사영상 리스트 가져오기
        '--------------------------------------------------------------------------------------------------
        If getPACSList(xmlStr, pID, documentUniqueID) = False Then Return False
        '--------------------------------------------------------------------------------------------------
        ' 3.데이터베이스에 등록된 검사영상 리스트를 SELECT 하여 화면에 출력하기
        '--------------------------------------------------------------------------------------------------
        Query = " SELECT * FROM tb_hie_fetch "
        Query = Query + " WHERE C_UNIQUEID = '" + sqlValue(documentUniqueID) + "' "
        Query = Query + " ORDER BY C_HIE_FETCH_NO ASC "
        rs = My_SELECT(myCon, Query, WSREC.DBDir)
        If rs.Rows.Count < 1 Then Return False

        With sprPACS.Sheets(0)
            ' The row count is set from the result before filling. i starts at 0 and rises once
            ' per DataRow, so grid rows match result rows one for one.
            .RowCount = rs.Rows.Count
            For Each row As DataRow In rs.Rows
                hdnR = hdnReadFromRs(row)
                .Cells(i, .Columns("검사일시").Index).Value = hdnR.C_DATE
                .Cells(i, .Columns("종류").Index).Value = hdnR.C_LABTYPE
                .Cells(i, .Columns("검사명").Index).Value = hdnR.C_TESTNAME
                .Cells(i, .Columns("검사결과").Index).Value = hdnR.C_RESULTVALUE
                Select Case hieProgress
                    Case 0
                        ' On tab 0 the icon comes from tb_hie_queue_Status, and the value is also
                        ' written into C_TR_YN for the hidden column. Any value other than Y or E
                        ' shows the upload icon.
                        hdnR.C_TR_YN = tb_hie_queue_Status(hdnR.C_MPI, hdnR.C_ACCESSIONNUMBER, hdnR.C_KOS_UID)
                        Select Case UCase(hdnR.C_TR_YN)
                            Case "Y"
                                .Cells(i, .Columns("업로드").Index).Value = My.Resources.complete
                            Case "E"
                                .Cells(i, .Columns("업로드").Index).Value = My.Resources._error
                            Case Else
                                .Cells(i, .Columns("업로드").Index).Value = My.Resources.Upload
                        End Select
                    Case 1
                        ' On tab 1 the stored C_TR_YN is used: A shows in progress, Y complete, E
                        ' error, and anything else, including the initial N, shows the download
                        ' icon.
                        Select Case UCase(hdnR.C_TR_YN)
                            Case "A"
                                .Cells(i, .Columns("업로드").Index).Value = My.Resources.ongoing
                            Case "Y"
                                .Cells(i, .Columns("업로드").Index).Value = My.Resources.complete
                            Case "E"
                                .Cells(i, .Columns("업로드").Index).Value = My.Resources._error
                            Case Else
                                .Cells(i, .Columns("업로드").Index).Value = My.Resources.downloadre
                        End Select
                End Select
                ' These hidden columns carry what sprPACS_CellClick reads back. HFN holds the
                ' tb_hie_fetch key that PACSDownload looks up.
                .Cells(i, .Columns("WPU").Index).Value = hdnR.C_WEBPACSBASEURL
                .Cells(i, .Columns("AN").Index).Value = hdnR.C_ACCESSIONNUMBER
                .Cells(i, .Columns("KU").Index).Value = hdnR.C_KOS_UID
                .Cells(i, .Columns("의료기관OID").Index).Value = hdnR.C_ORGANIZATIONOID
                .Cells(i, .Columns("PACSindex").Index).Value = hdnR.C_PACSINDEX
                .Cells(i, .Columns("mpiID").Index).Value = hdnR.C_MPI
                .Cells(i, .Columns("HFN").Index).Value = hdnR.C_HIE_FETCH_NO
                .Cells(i, .Columns("TR_YN").Index).Value = hdnR.C_TR_YN
                i = i + 1
            Next
        End With
        Return True
    End Function

    Private Sub sprPACS_CellClick(sender As Object, e As CellClickEventArgs) Handles sprPACS.CellClick
        Dim webUrl As String
        Dim KosUid As String
        Dim organizationOid As String
        Dim pacsIndex As Double
        Dim pID As String
        Dim hieProgress As Integer
        Dim trYn As String
        '----------------------------------------------------------------------------------------
        'PACS 조회 or 다운로드
        '----------------------------------------------------------------------------------------
        hieProgress = tabHie.SelectedTabIndex
        With sprPACS.Sheets(0)
            ' This guard stops a click on an empty sheet from reading cells of a row that does not
            ' exist.
            If .RowCount < 1 Then Exit Sub
            webUrl = .Cells(e.Row, .Columns("WPU").Index).Value
            KosUid = .Cells(e.Row, .Columns("KU").Index).Value
            organizationOid = .Cells(e.Row, .Columns("의료기관OID").Index).Value
            pID = .Cells(e.Row, .Columns("mpiID").Index).Value
            ' pacsIndex is filled from the HFN column, the fetch row number, not from the
            ' PACSindex column.
            pacsIndex = .Cells(e.Row, .Columns("HFN").Index).Value
            trYn = .Cells(e.Row, .Columns("TR_YN").Index).Value
            Select Case e.Column
                Case .Columns("PACS").Index
                    PACSViewerCall(webUrl, KosUid, organizationOid, pID)
                Case .Columns(5).Index  ' "DOWNLOAD"
                    Select Case UCase(trYn)
                        ' Rows already downloaded, in progress or failed cannot be queued again
                        ' from here. Only N or an unrecognised state goes on.
                        Case "Y", "A", "E"
                            Exit Sub
                    End Select
                    '------------------------------------------------------------------------------------------------
                    ' 다운로드는 진료중일때만
                    '------------------------------------------------------------------------------------------------
                    If hieProgress = 1 Then
                        PACSDownload(pacsIndex)
                    End If
            End Select
        End With
    End Sub

    Private Function argQuote(value As String) As String
        '------------------------------------------------------------------------------------
        ' 기 능 : 실행 인수 값을 따옴표로 감싼다.
        '------------------------------------------------------------------------------------
        Return """" & Replace(If(value, ""), """", "") & """"
    End Function

    Private Sub PACSViewerCall(webUrl As String, KosUid As String, organizationOid As String, pID As String)
        Dim strViewerPath As String
        Dim argvs As String

        '------------------------------------------------------------------------------------
        ' 1. 뷰어 토큰 가져오기
        '------------------------------------------------------------------------------------
        Dim getPACSViewerRes As ezHIE.GLOBAL.Model.COM.CPX.GetPACSViewerTokenResponseObject = Nothing

        ' A viewer token is fetched before the executable is checked. Without the token, the
        ' viewer is never started.
        If modHIEClient.getPACSViewerToken(organizationOid, KosUid, getPACSViewerRes) = False Then
            MsgBox("PACS Viewer 호출에 실패하였습니다.!!", vbInformation, "진료정보교류사업")
            Exit Sub
        End If
        '------------------------------------------------------------------------------------
        ' 2. 뷰어 등록된 경로 확인
        '------------------------------------------------------------------------------------
        strViewerPath = APPPATH & "\Resources\hvl-1.0.1\hvl.exe"
        ' Dir returns an empty string when the file does not exist, and this check relies on that.
        If Dir(strViewerPath) = "" Then
            Msg("PACS Viewer 프로그램이 없습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If
        '------------------------------------------------------------------------------------
        ' 3. PACS Viewer 실행
        '------------------------------------------------------------------------------------
        Dim endPont As String
        ' The webUrl parameter is replaced here in every case. The last five characters of
        ' bhR.endPoint choose between the two viewer addresses; "16211" or "16212" selects the
        ' first.
        endPont = Strings.Right(bhR.endPoint, 5)
        If endPont = "16211" Or endPont = "16212" Then  ' 우리섹션
            webUrl = "https://ihie.mychart.kr:943/hime-view/index.jsp"
        Else
            webUrl = "https://ihie.mychart.kr/hime-view/index.jsp"
        End If
        argvs = " -E " + argQuote(webUrl) + " --institution " + argQuote(organizationOid) + " --mpi " + argQuote(pID) + " --kos " + argQuote(KosUid) + " --userid " + argQuote(USERNAME) + " --token " + argQuote(getPACSViewerRes.access_token)
        ' Shell starts the viewer without waiting for it to exit. The form stays usable while the
        ' viewer runs.
        Shell(strViewerPath & argvs, AppWinStyle.MinimizedFocus, False)
    End Sub

    Private Sub PACSDownload(hie_fetch_NO As Double)
        Dim hdnRs As New modHIEStructure.HIE_FETCH_Record
        Dim Query As String
        Dim bReservation As Boolean

        hdnRs = New modHIEStructure.HIE_FETCH_Record
        '------------------------------------------------------------------------------------
        ' 1.tb_hie_fetch 에서 환자의 검사영상 정보 select
        '------------------------------------------------------------------------------------
        If hdnReadFromAuto(hdnRs, hie_fetch_NO) = False Then Exit Sub
        If Trim(hdnRs.C_PATIENT_UID) = "" Then
            MsgBox("병원에 등록되지 않은 환자 입니다.!!" + vbCrLf & "환자를 등록후 다운로드 할 수 있습니다.!!", vbInformation, "진료정보교류사업")
            Exit Sub
        End If
        bReservation = False
        ' DefaultButton2 makes "No" the default, so pressing Enter requests an immediate download.
        If MsgBox("다운로드 예약일자를 지정하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "진료정보교류사업") = MsgBoxResult.Yes Then
            bReservation = True
        End If
        If bReservation Then
            '------------------------------------------------------------------------------------------------------------------------------
            ' 예약일 선택 Form 호출
            '------------------------------------------------------------------------------------------------------------------------------
            hdnRs.C_SCHEDULED = reserveDateSelect()
            ' A blank date from the dialog cancels the whole request, and the row is left
            ' untouched.
            If Trim(hdnRs.C_SCHEDULED) = "" Then
                MsgBox("예약일자를 등록하셔야 예약다운로드 할 수 있습니다.!!", vbInformation, "진료정보교류사업")
                Exit Sub
            End If
        End If
        '------------------------------------------------------------------------------------
        ' 2.ACC_NUM 최고번호 세팅후  update 
        '------------------------------------------------------------------------------------
        hdnRs.C_ACC_NUM = maxAccNumSeek(hdnRs.C_DATE)
        hdnRs.C_TR_YN = "A"
        '-------------------------------------------------------------------------
        ' Query 만들기
        '-------------------------------------------------------------------------
        Query = " UPDATE tb_hie_fetch SET "
        ' C_SCHEDULED is written only for a reservation. An immediate request keeps whatever
        ' schedule value the row already had.
        If bReservation Then
            Query = Query + " C_SCHEDULED = '" + sqlValue(hdnRs.C_SCHEDULED) + "', "
        End If
        Query = Query + " C_ACC_NUM = '" + sqlValue(hdnRs.C_ACC_NUM) + "', "
        Query = Query + " C_TR_YN = '" + sqlValue(hdnRs.C_TR_YN) + "', "
        Query = Query + " C_PATIENT_SEX = '" + sqlValue(hdnRs.C_PATIENT_SEX) + "', "
        ' MySQL's DATE_FORMAT with these codes stores the server time as 14 digits,
        ' yyyyMMddHHmmss.
        Query = Query + " C_UPDATED = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        Query = Query + " WHERE C_HIE_FETCH_NO = " + CStr(hdnRs.C_HIE_FETCH_NO) + " "
        My_EXECUTE(myCon, Query, WSREC.DBDir)
        If bReservation Then
            MsgBox("예약다운로드 요청 하였습니다.", vbInformation, "진료정보교류사업")
        Else
            MsgBox("다운로드 요청 하였습니다.", vbInformation, "진료정보교류사업")
        End If
    End Sub

    ''' <summary>
    ''' Any open instance named frmHIEReserveDate is closed first so only one date dialog exists.
    ''' The value is read after the modal dialog closes.
    ''' </summary>
    Private Function reserveDateSelect() As String
        Dim frm As System.Windows.Forms.Form
        Dim myfrm As frmHIEReserveDate

        '예약일자를 선택하여 주십시오
        frm = Application.OpenForms("frmHIEReserveDate")
        If frm IsNot Nothing Then
            frm.Close()
            frm.Dispose()
        End If
        myfrm = New frmHIEReserveDate
        myfrm.firstSetting()
        myfrm.ShowDialog()
        ' An empty reserveDate means the dialog closed without a date, and PACSDownload treats
        ' that as a cancel.
        reserveDateSelect = myfrm.reserveDate
    End Function

    Private Function erdocumentSeek(documentUniqueID As String, repositoryID As String) As Boolean
        ' The same mergeResultData variable is reused for each section. A display routine runs
        ' only when its own fetch returned True, and a failed section is skipped without stopping
        ' the others.
        Dim mergeResultData As CdaMergeResponseModel = Nothing

        If modHIEClient.getSummaryMedicalHistory(documentUniqueID, repositoryID, "11450-4", mergeResultData) Then erDocumentDisplayProblem(mergeResultData)  ' 1.Problem Section
        If modHIEClient.getSummaryMedicalHistory(documentUniqueID, repositoryID, "10160-0", mergeResultData) Then erDocumentDisplayMedication(mergeResultData)  ' 2.Medication Section
        If modHIEClient.getSummaryMedicalHistory(documentUniqueID, repositoryID, "30954-2", mergeResultData) Then erDocumentDisplayLaboratory(mergeResultData)  ' Laboratory Section
        If modHIEClient.getSummaryMedicalHistory(documentUniqueID, repositoryID, "47519-4", mergeResultData) Then erDocumentDisplayProcedure(mergeResultData)  ' Procedures Section
        If modHIEClient.getSummaryMedicalHistory(documentUniqueID, repositoryID, "48765-2", mergeResultData) Then erDocumentDisplayAllergy(mergeResultData)  ' Allergy Section
        If modHIEClient.getSummaryMedicalHistory(documentUniqueID, repositoryID, "11369-6", mergeResultData) Then erDocumentDisplayImmunization(mergeResultData)  ' Immunizations Section
        If modHIEClient.getSummaryMedicalHistory(documentUniqueID, repositoryID, "8716-3", mergeResultData) Then erDocumentDisplayVitalSign(mergeResultData)  ' 6.Vital Sign Section
        If modHIEClient.getSummaryMedicalHistory(documentUniqueID, repositoryID, "56838-6", mergeResultData) Then erDocumentDisplayInfection(mergeResultData)  ' Encounter Diagnosis Section
        If modHIEClient.getSummaryMedicalHistory(documentUniqueID, repositoryID, "51848-0", mergeResultData) Then erDocumentDisplayAssessment(mergeResultData)  ' 7. assessment Section
        ' True is returned whatever the nine section fetches returned, so callers cannot tell here
        ' whether any section was shown.
        Return True
    End Function

End Class
