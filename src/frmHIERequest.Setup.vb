' Prepares the health-information-exchange document form for the document type held in
' documentType, then fills it with patient, hospital and visit-history data. firstSetting is the
' entry point: it sets the date pickers, adjusts labels, panels, tabs and title layout per type,
' and then calls comboSet, baseDisplay and listLoad in that order. baseDisplay writes the form's
' own hospital into row 0 of sprHospital and, unless jinryokirokyoyak is set, builds combo cells
' on row 1. listLoad walks monthly visit tables backwards from the end date and hands each month's
' day range to jinryolist, which appends rows to sprList.
Imports System.Windows.Forms
Imports pelnodexModCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon

Partial Public Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Runs once per form before use and always returns True in this code; formLoaded is raised
    ''' only after every setup and loading step has finished.
    ''' </summary>
    Public Function firstSetting() As Boolean

        ' A fixed-width yyyyMMdd string, so Val turns it into an eight-digit number that the
        ' "0000-00-00" mask below splits into a dashed date text for the pickers.
        Dim sToday As String = Format(Date.Now, "yyyyMMdd")
        Dim iMonth As Integer

        SpreadSetCursor(Me)

        Me.dtpYmd.Value = Format(Val(sToday), "0000-00-00")
        Me.dtpEymd.Value = Format(Val(sToday), "0000-00-00")

        '검색 월(3개월, 6개월...) 세팅
        iMonth = 0
        ' iMonth stays 0 when none of the three term options is checked, and termSelect then
        ' receives 0.
        If Me.optTerm0.Checked = True Then iMonth = 1
        If Me.optTerm1.Checked = True Then iMonth = 3
        If Me.optTerm2.Checked = True Then iMonth = 6
        termSelect(iMonth)

        ' Each case keys on a document-type code and pairs it with a documentClassCode, a title
        ' and the set of visible sections; a code not listed here leaves the designer defaults and
        ' documentClassCode untouched.
        Select Case Trim(documentType)
            Case "1.2.410.100110.40.2.1.1"              '진료의뢰서
                documentClassCode = "57133-1"
                Me.lblTitle.Text = "진료의뢰서"
                Me.STI_Left05.Visible = False
                Me.STI_RB01.Text = "의뢰사유"
                Me.STI_RB04.Visible = False
                Me.STI_RC01.Text = "의뢰정보"
                Me.STI_RC02.Visible = False
                Me.STI_RC03.Visible = False
                Me.STI_RC04.Visible = False
                Me.STI_RC05.Visible = False
                Me.lblStatus.Text = "의뢰상태"
                Me.lblClinicalReason.Text = "의뢰사유"
                Me.lblNonClinicalReason.Text = "의뢰세부사유"
                Me.pnlRight02A.Visible = False
                Me.chkAuto.Visible = True
                Me.tabSeek.SelectedTabIndex = 0             '검색
                Me.tabForm.SelectedTabIndex = 0             '자료표시
                Me.tabEtc.SelectedTabIndex = 0              '기타
                Me.CMS.Enabled = False
                Me.lblTitle.Width = 148
                ' In every branch lblTitleX2 sits 154 pixels right of lblTitleX1 (173 to 327, 233
                ' to 387, 253 to 407), so a wider title moves both markers together.
                Me.lblTitleX1.Location = New System.Drawing.Point(173, 15)
                Me.lblTitleX2.Location = New System.Drawing.Point(327, 14)

            Case "1.2.410.100110.40.2.1.2"              '진료회송서
                documentClassCode = "18761-7"
                Me.lblTitle.Text = "진료회송서"
                Me.STI_Left05.Visible = False
                Me.STI_RB01.Text = "회송사유"
                Me.STI_RB05.Visible = False
                Me.STI_RC01.Text = "회송정보"
                Me.STI_RC02.Visible = False
                Me.STI_RC03.Visible = False
                Me.STI_RC04.Visible = False
                Me.STI_RC05.Visible = False
                Me.lblStatus.Text = "회송유형"
                Me.lblClinicalReason.Text = "임상적회송사유"
                Me.lblNonClinicalReason.Text = "비임상적회송사유"
                Me.pnlRight02A.Visible = False
                Me.pnlR2Bottom.Visible = True
                Me.chkAuto.Visible = True
                Me.tabSeek.SelectedTabIndex = 0             '검색
                Me.tabForm.SelectedTabIndex = 0             '자료표시
                Me.tabEtc.SelectedTabIndex = 0              '기타
                Me.lblTitle.Width = 148
                Me.lblTitleX1.Location = New System.Drawing.Point(173, 15)
                Me.lblTitleX2.Location = New System.Drawing.Point(327, 14)

            Case "1.2.410.100110.40.2.1.3"              '진료회신서
                documentClassCode = "11488-4"
                Me.lblTitle.Text = "진료회신서"
                Me.STI_Left05.Visible = False
                Me.STI_RB01.Visible = False
                Me.STI_RB05.Visible = False
                Me.tabSelect.Visible = False
                Me.pnlRight02A.Visible = False
                Me.chkAuto.Visible = False
                Me.lblRvDate.Visible = True
                Me.tdbRvDate.Visible = True
                Me.tabSeek.SelectedTabIndex = 0             '검색
                Me.tabForm.SelectedTabIndex = 0             '자료표시
                Me.tabEtc.SelectedTabIndex = 0              '기타
                Me.lblTitle.Width = 148
                Me.lblTitleX1.Location = New System.Drawing.Point(173, 15)
                Me.lblTitleX2.Location = New System.Drawing.Point(327, 14)

            Case "1.2.410.100110.40.2.1.4"              '진료기록요약지
                documentClassCode = "34133-9"
                Me.lblTitle.Text = "진료기록요약지"
                Me.STI_Left05.Visible = False
                Me.STI_RB01.Visible = False
                Me.STI_RB05.Visible = False
                Me.STI_RC01.Visible = False
                ' Only one hospital row is kept, and setting jinryokirokyoyak makes baseDisplay
                ' skip the row-1 hospital and department combos.
                Me.sprHospital.Sheets(0).RowCount = 1
                jinryokirokyoyak = True
                Me.pnlRight02A.Visible = False
                Me.chkAuto.Visible = False
                Me.tabSeek.SelectedTabIndex = 0             '검색
                Me.tabForm.SelectedTabIndex = 0             '자료표시
                Me.tabEtc.SelectedTabIndex = 1              '기타
                Me.tabSelect.SelectedTabIndex = 1
                Me.lblTitle.Width = 220
                Me.lblTitleX1.Location = New System.Drawing.Point(233, 15)
                Me.lblTitleX2.Location = New System.Drawing.Point(387, 14)

            Case "1.2.410.100110.40.2.1.5"              '영상의학판독소견서
                documentClassCode = "18748-4"
                Me.lblTitle.Text = "영상의학판독소견서"
                Me.STI_Left01.Visible = False
                Me.STI_Left02.Visible = False
                Me.STI_Left03.Visible = False
                Me.STI_Left04.Visible = False
                Me.sprHospital.Sheets(0).RowCount = 1
                jinryokirokyoyak = True
                Me.pnlRight02B.Visible = False
                Me.chkAuto.Visible = False
                Me.lblTitle.Width = 240
                Me.lblTitleX1.Location = New System.Drawing.Point(253, 15)
                Me.lblTitleX2.Location = New System.Drawing.Point(407, 14)

            ' This branch sets no title text, so lblTitle keeps whatever text it already has when
            ' the caption is built below.
            Case "1.2.410.100110.40.2.1.6"               '건강검진결과표준서식
                documentClassCode = "51846-4"
                Me.pnlRight02A.Visible = False
                Me.chkAuto.Visible = False
                Me.lblTitle.Width = 148
                Me.lblTitleX1.Location = New System.Drawing.Point(173, 15)
                Me.lblTitleX2.Location = New System.Drawing.Point(327, 14)

        End Select
        '서비스주소
        Me.Text = " " & lblTitle.Text & " ♣ 서비스주소 : " & bhR.endPoint
        '상종구조전환사업 참여기관에만  설정
        Select Case Trim(documentType)
            Case "1.2.410.100110.40.2.1.1",        '진료의뢰서
                 "1.2.410.100110.40.2.1.2"         '진료회송서
                ' The checkbox is shown and ticked only for the referral and return types and only
                ' when the participation flag is True; in every other case it keeps its existing
                ' state.
                If BaseListData.진료정보교류사업.상종구조전환사업참여 = True Then
                    chk상종구조전환사업.Visible = True
                    chk상종구조전환사업.Checked = True
                End If

        End Select

        ' The order matters: comboSet needs the document type only, baseDisplay reads chk상종구조전환사업
        ' as set just above, and listLoad depends on the date pickers set at the top.
        comboSet()
        baseDisplay()
        listLoad()

        formLoaded = True

        Return True

    End Function

    ''' <summary>
    ''' Items are appended rather than replaced, so each combo gets its list once per firstSetting
    ''' call; the reply type and the two remaining types add nothing here.
    ''' </summary>
    Private Sub comboSet()

        Select Case Trim(documentType)
            Case "1.2.410.100110.40.2.1.1"        '진료의뢰서
                ' Each entry starts with a code token followed by a space and its label, so the
                ' leading token can be split off the selected text.
                Call cmbStatus.Items.Add("01 현 의료기관에서 치료 요양이 가능한 환자")
                Call cmbStatus.Items.Add("02 현 의료기관에서 치료 요양이 불가능한 환자")
                Call cmbClinicalReason.Items.Add("01 의사판단")
                Call cmbClinicalReason.Items.Add("02 환자요청")
                Call cmbNonClinicalReason.Items.Add("01 진단의뢰")
                Call cmbNonClinicalReason.Items.Add("02 검사의뢰")
                Call cmbNonClinicalReason.Items.Add("03 수술의뢰")
                Call cmbNonClinicalReason.Items.Add("04 시술 및 약물치료의뢰")
                Call cmbNonClinicalReason.Items.Add("05 기타")

            Case "1.2.410.100110.40.2.1.2"        '진료회송서
                Call cmbStatus.Items.Add("01 외래 되의뢰(의뢰 했던 1단계 진료기관으로 회송)")
                Call cmbStatus.Items.Add("02 외래 회송(의뢰하지 않았던 1단계 진료기관으로 회송)")
                Call cmbStatus.Items.Add("03 입원 회송(급성기 치료이후 지속적 입원치료를 위한 회송)")
                Call cmbClinicalReason.Items.Add("01 수술 후 관리 필요")
                Call cmbClinicalReason.Items.Add("02 수술 이외의 치료 후 관리(복약,관리등 포함)필요")
                Call cmbNonClinicalReason.Items.Add("01 환자 수용 불가(입원실/의료진 부족 등)")
                Call cmbNonClinicalReason.Items.Add("02 환자 또는 가족의 요청")
                Call cmbNonClinicalReason.Items.Add("03 기타")

            Case "1.2.410.100110.40.2.1.3"        '진료회신서

            Case "1.2.410.100110.40.2.1.4"        '진료기록요약지
                Call cmbSmokingStatus.Items.Add("H03097153 매일피움")
                Call cmbSmokingStatus.Items.Add("H03097166 가끔피움")
                Call cmbSmokingStatus.Items.Add("H03097179 과거에는 피웠으나 현재 피우지 않음")
                Call cmbSmokingStatus.Items.Add("H03097181 한번도 피운적 없음")
                Call cmbSmokingStatus.Items.Add("H03097194 흡연자, 현재 상태 모름")
                Call cmbSmokingStatus.Items.Add("H03097208 흡연한적이 있는지 모름")

                Call cmbFrequency.Items.Add("LA6270-8  Never")
                Call cmbFrequency.Items.Add("LA18926-8 Monthly Or Less")
                Call cmbFrequency.Items.Add("LA18927-6 2-4 Times A Month")
                Call cmbFrequency.Items.Add("LA18928-4 2-3 Times A Week")
                Call cmbFrequency.Items.Add("LA18929-2 4 Or More Times A Week")

                Call cmbAlcoholConsumption.Items.Add("LA15694-5 1 Or 2")
                Call cmbAlcoholConsumption.Items.Add("LA15695-2 3 Or 4")
                Call cmbAlcoholConsumption.Items.Add("LA18930-0 5 Or 6")
                Call cmbAlcoholConsumption.Items.Add("LA18931-8 7 Or 9")
                Call cmbAlcoholConsumption.Items.Add("LA18932-6 10 Or More")

                Call cmbOverDrinking.Items.Add("LA6270-8  Never")
                Call cmbOverDrinking.Items.Add("LA18933-4 Less Than Monthly")
                Call cmbOverDrinking.Items.Add("LA18876-5 Monthly")
                Call cmbOverDrinking.Items.Add("LA18891-4 Weekly")
                Call cmbOverDrinking.Items.Add("LA18934-2 Daily Or Almost Daily")

        End Select

    End Sub

    ''' <summary>
    ''' Fills the patient fields from wjR and the hospital row from bhR, then may load a partner
    ''' hospital's details as its last step.
    ''' </summary>
    Private Sub baseDisplay()
        Dim sDate As String

        Me.txtChart.Text = wjR.Chart
        Me.txtSuname.Text = wjR.Suname
        ' BirthDay is expected as yyyyMMdd digits; Val plus the mask inserts the dashes after the
        ' sex text.
        Me.txtSex.Text = wjR.Sex & " / " & Format(Val(wjR.BirthDay), "0000-00-00")
        Me.txtTel.Text = wjR.Tel
        Me.txtAddress.Text = wjR.Wj15

        sDate = Format(dtpEymd.Value, "yyyyMMdd")
        ' Uses the end-date picker as a yyyyMMdd string together with the hospital code and the
        ' current checkbox state, so it must run after firstSetting has set that checkbox.
        Me.txtLastNumber.Text = lastNumberSeek(documentType, sDate, bhR.hosKiho, Me.chk상종구조전환사업.Checked)

        ' Row 0 always holds this form's own hospital; the combo cells built further down go on
        ' row 1.
        With Me.sprHospital.Sheets(0)
            .Cells(0, .Columns("병원이름").Index).Value = bhR.hosName
            .Cells(0, .Columns("담당의사").Index).Value = bhR.docName
            .Cells(0, .Columns("병원주소").Index).Value = bhR.hosAddress
            .Cells(0, .Columns("OID").Index).Value = bhR.organizationID
            .Cells(0, .Columns("요양기호").Index).Value = bhR.hosKiho
            .Cells(0, .Columns("병원전화번호").Index).Value = bhR.hosTel
            .Cells(0, .Columns("병원우편번호").Index).Value = bhR.hosPost
            .Cells(0, .Columns("병원주소(기본)").Index).Value = bhR.hosAddress
            .Cells(0, .Columns("과목").Index).Value = bhR.deptCode & bhR.deptSCode
            .Cells(0, .Columns("과목명").Index).Value = bhR.deptName        '병원진료과목기호명
            .Cells(0, .Columns("면허번호").Index).Value = bhR.docLicense     '3101(의사), 3103(치과의사), 3105(한방의사)
        End With

        ' Row 1 is where both combo cells go, and it is skipped for the types that cut sprHospital
        ' down to a single row.
        If jinryokirokyoyak = False Then
            hospitalComboSet()
            hospitalKwamokComboSet()
        End If

        '진료의뢰서
        '진료회송서
        Select Case Trim(documentType)
            Case "1.2.410.100110.40.2.1.1",        '진료의뢰서
                 "1.2.410.100110.40.2.1.2"         '진료회송서
                ' A blank stored OID ends the routine early; because it is the final step, nothing
                ' else in baseDisplay is skipped.
                If Trim(modCommon.WSREC.Setup25) = "" Then Exit Sub
                hospitalInfoLoad(modCommon.WSREC.Setup25)

            Case "1.2.410.100110.40.2.1.3"        '진료회신서
                ' For the reply type the partner hospital comes from prevReqInstituteOID instead
                ' of the stored setup value.
                If Trim(prevReqInstituteOID) = "" Then Exit Sub
                hospitalInfoLoad(prevReqInstituteOID)

        End Select

    End Sub

    ''' <summary>
    ''' Each month has its own table named "jr" plus yyyyMM, so the search covers the picker range
    ''' one month at a time, newest month first.
    ''' </summary>
    Private Sub listLoad()
        Dim sSymd, sEymd As String
        Dim sCurYmd, sEndYmd As String
        Dim iYear, iMonth As Integer
        Dim sWm As String

        Dim sID, sTable As String

        sSymd = Format(dtpSymd.Value, "yyyyMMdd")
        sEymd = Format(dtpEymd.Value, "yyyyMMdd")

        ' Both strings are fixed-width yyyyMMdd, so comparing them as text gives the same order as
        ' comparing the dates.
        If Trim(sSymd) > Trim(sEymd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If

        ' The database name for the visit tables is the base directory text followed by the
        ' business code.
        sID = modCommon.WSREC.JinryoDir & bhR.Saup

        ' The list is cleared only here; jinryolist appends to it, so rows from all visited months
        ' collect in one sheet.
        sprList.Sheets(0).RowCount = 0
        '진료기록을 검색한다...
        sWm = Microsoft.VisualBasic.Left(sEymd, 6)
        Do While Microsoft.VisualBasic.Left(sSymd, 6) <= Trim(sWm)
            Application.DoEvents()
            iYear = Val(Microsoft.VisualBasic.Left(sWm, 4))
            iMonth = Val(Mid(sWm, 5, 2))
            ' Only the start month begins on the start day and only the end month stops on the end
            ' day; other months run from day 01 to the two-digit NalsuGaesan2 value for that year
            ' and month. If start and end share a month, both bounds come from the pickers.
            If Microsoft.VisualBasic.Left(sSymd, 6) = Trim(sWm) Then
                sCurYmd = sSymd
                If Microsoft.VisualBasic.Left(sEymd, 6) = Trim(sWm) Then
                    sEndYmd = sEymd
                Else
                    sEndYmd = sWm & Format(NalsuGaesan2(iYear, iMonth), "00")
                End If
            ElseIf Microsoft.VisualBasic.Left(sEymd, 6) = Trim(sWm) Then
                sCurYmd = sWm & "01"
                sEndYmd = sEymd
            Else
                sCurYmd = sWm & "01"
                sEndYmd = sWm & Format(NalsuGaesan2(iYear, iMonth), "00")
            End If

            ' Months whose table does not exist are skipped silently, so gaps in the monthly
            ' tables cause no error.
            sTable = "jr" & sWm
            If modCommon.TableExist(myCon, "jinryo", sID, sTable, False) = True Then
                Call jinryolist(sID, sTable, sCurYmd, sEndYmd)
            End If

            ' Steps back one month, rolling from month 1 to month 12 of the previous year, so a
            ' year Y month 01 becomes year Y-1 month 12.
            iMonth = iMonth - 1
            If iMonth < 1 Then
                iYear = iYear - 1
                iMonth = 12
            End If
            sWm = CStr(iYear) & Format(iMonth, "00")
        Loop

    End Sub

    ''' <summary>
    ''' Maps one visit-table row to a jinryoRecord; the &amp; "" on each text field turns a database
    ''' null into an empty string before Trim.
    ''' </summary>
    Private Function jinryoReadFromDr(ByRef dR As DataRow) As jinryoRecord

        Dim sTablename As String = ""
        Dim sJinchal As String = ""
        Dim sEYmd As String = ""
        Dim sField As String = ""
        Dim sTablename2 As String = ""
        Dim sField2 As String = ""

        jinryoReadFromDr = New jinryoRecord
        jinryoRecordClear(jinryoReadFromDr)

        ' Auto and Age are assigned straight from the row without that empty-string guard.
        jinryoReadFromDr.Auto = dR.Item("jr_auto")
        jinryoReadFromDr.Saup = Trim(dR.Item("jr_saup") & "")
        jinryoReadFromDr.Weibgu = Trim(dR.Item("jr_weibgu") & "")
        jinryoReadFromDr.Chart = Trim(dR.Item("jr_chart") & "")
        jinryoReadFromDr.Yuhyung = Trim(dR.Item("jr_yuhyung") & "")
        jinryoReadFromDr.Jinchal = Trim(dR.Item("jr_jinchal") & "")
        jinryoReadFromDr.Ymd = Trim(dR.Item("jr_ymd") & "")
        jinryoReadFromDr.Suname = Trim(dR.Item("jr_suname") & "")
        jinryoReadFromDr.Sex = Trim(dR.Item("jr_sex") & "")
        jinryoReadFromDr.Age = dR.Item("jr_age")

        sJinchal = jinryoReadFromDr.Jinchal
        sEYmd = jinryoReadFromDr.Ymd
        ' Uses the visit's doctor code and date to get the display name, with empty table and
        ' field strings and jinchalName passed as the remaining arguments.
        jinryoReadFromDr.doctorName = doctorNameSeeks(sJinchal, sEYmd, sTablename, sField, sTablename2, sField2, jinryoReadFromDr.jinchalName)


    End Function

    ''' <summary>
    ''' Appends the chosen patient's visits within one month table to sprList; Symd and Eymd are
    ''' yyyyMMdd bounds inside that month.
    ''' </summary>
    Private Sub jinryolist(ByVal jinryoDB As String, ByVal jrTbl As String, ByVal Symd As String, ByVal Eymd As String)
        Dim jR As jinryoRecord
        Dim sSQL As String
        Dim iRow As Integer

        sSQL = " SELECT * FROM " & jrTbl & " "
        sSQL = sSQL & " WHERE jr_saup = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(bhR.Saup & "") & "' "
        sSQL = sSQL & " AND jr_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(wjR.Chart & "") & "' "
        ' Rows whose jr_dc is '1' are left out of the list.
        sSQL = sSQL & " AND jr_dc <> '1' "
        sSQL = sSQL & " AND jr_ymd BETWEEN @p0 AND @p1 "
        sSQL = sSQL & " ORDER BY jr_ymd DESC, jr_weibgu ASC, jr_yuhyung ASC, jr_jinchal ASC "
        ' Symd and Eymd are passed with the query for the @p0 and @p1 placeholders in the BETWEEN
        ' clause.
        Dim dT As DataTable = My_SELECT(myCon, sSQL, jinryoDB, Symd, Eymd)

        If dT.Rows.Count < 1 Then
            dT.Dispose()
            dT = Nothing
            Exit Sub
        End If

        With Me.sprList.Sheets(0)

            For Each dR As DataRow In dT.Rows
                jR = jinryoReadFromDr(dR)

                ' Each row goes after the last row that holds data, and RowCount is raised to fit
                ' it, so rows from earlier months stay in place. Within a month the query's jr_ymd
                ' DESC order keeps the newest visit first.
                iRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                iRow = iRow + 1
                .RowCount = iRow + 1

                .Cells(iRow, .Columns("차트번호").Index).Value = jR.Chart
                .Cells(iRow, .Columns("유형").Index).Value = jR.Yuhyung
                .Cells(iRow, .Columns("수진자명").Index).Value = jR.Suname
                .Cells(iRow, .Columns("성").Index).Value = jR.Sex
                .Cells(iRow, .Columns("나이").Index).Value = jR.Age
                .Cells(iRow, .Columns("진료일자").Index).Value = Format(Val(jR.Ymd), "0000-00-00")
                .Cells(iRow, .Columns("주치의").Index).Value = jR.Jinchal & " " & jR.doctorName
                .Cells(iRow, .Columns("Auto").Index).Value = jR.Auto
                .Cells(iRow, .Columns("외/입").Index).Value = jR.Weibgu
                .Cells(iRow, .Columns("사업").Index).Value = jR.Saup

                If Trim(jR.Weibgu) = "1" Then       '입원일때 색깔 틀리게
                    .Rows(iRow).BackColor = Color.FromArgb(&HFE, &HD6, &HFE)    ' 연핑크()
                End If

                iRow = iRow + 1

            Next
        End With
        dT = Nothing

    End Sub


    ''' <summary>
    ''' Builds an editable combo of favourite institutions for the row-1 hospital-name cell and
    ''' exits without changes when the lookup fails or returns no array.
    ''' </summary>
    Private Sub hospitalComboSet()
        Dim hosInfos() As hospitalInfoRecord = Nothing

        If getFavoriteMedicalInstitution(hosInfos, bhR.organizationID) = False Then
            Exit Sub
        End If

        If IsNothing(hosInfos) = True Then Exit Sub
        If UBound(hosInfos) < 1 Then Exit Sub                   '한건 될때의 콤보 설정

        Dim strOut As String
        Dim strHos1 As String
        Dim strHos2 As String

        With Me.sprHospital.Sheets(0)

            Dim cboX As New FarPoint.Win.Spread.CellType.ComboBoxCellType

            Dim strArry(UBound(hosInfos)) As String

            For ii As Integer = 0 To UBound(hosInfos)

                ' LSet pads or cuts the name to 50 characters and the ID to 8, so each entry lines
                ' up in columns with the OID as the last space-separated token.
                strHos1 = LSet(hosInfos(ii).OrganizationName, 50)
                strHos2 = LSet(hosInfos(ii).ID, 8)

                strOut = strHos1 & " " & strHos2 & " " & hosInfos(ii).OID

                strArry(ii) = strOut
                cboX.Editable = True

                cboX.Items = strArry

            Next

            ' The combo goes on row 1, under this hospital's own details in row 0.
            .Cells(1, .Columns("병원이름").Index).CellType = cboX

        End With

    End Sub

    ''' <summary>
    ''' Fills a combo for the row-1 department cell from the br code table and returns the same
    ''' string array; the return type is not declared.
    ''' </summary>
    Private Function hospitalKwamokComboSet()
        Dim sQuery As String
        Dim dT As DataTable
        Dim sDept As String
        Dim strOut As String

        ' Keeps only codes starting with "10" and takes characters 3 to 6 as the department code;
        ' the "< '8000'" test compares those four characters as text.
        sQuery = " SELECT MID(br_code, 3, 4) AS dept, br_myung FROM br "
        sQuery = sQuery & " WHERE LEFT(br_code, 2) = '10' "
        sQuery = sQuery & " AND MID(br_code, 3, 4) < '8000' "
        sQuery = sQuery & " ORDER BY br_code ASC "
        dT = My_SELECT(myCon, sQuery, modCommon.WSREC.DBDir)

        With Me.sprHospital.Sheets(0)

            Dim cboX As New FarPoint.Win.Spread.CellType.ComboBoxCellType

            ' Sized to the row count, so a query with no rows gives an empty array; idx starts at
            ' 0 by default.
            Dim List(dT.Rows.Count - 1) As String

            Dim idx As Integer

            For Each dR As DataRow In dT.Rows

                sDept = Trim(dR.Item("dept") & "")
                strOut = Trim(dR.Item("br_myung") & "")
                List(idx) = sDept & " " & strOut
                idx += 1

            Next

            cboX.ListWidth = 200

            .Cells(1, .Columns("과목").Index).CellType = cboX

            cboX.Items = List
            ' Items and ItemData get the same array, so each entry's data value equals its "code
            ' name" display text.
            cboX.ItemData = List

            hospitalKwamokComboSet = List

        End With
        dT = Nothing

    End Function

End Class
