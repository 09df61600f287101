' Fills in the hospital-request form. A combo choice in the hospital grid is split into its
' dependent cells. The search button turns a 1, 3 or 6 month option into a start date and then
' reloads the list. A chosen visit record (jinryoRecord) is loaded into the sprSeek grids. The
' diagnosis, prescription and lab loaders each take a month table name from the first six
' characters of the visit's Ymd, check that the table exists, query it with the visit's keys, and
' add one grid row per DataRow through a matching ...ReadFromdR converter.
Imports pelnodexModCommon.modCommon
Partial Public Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "과목정보combo Set"
    ''' <summary>
    ''' The column whose combo just closed decides which cells of the same row are derived from the
    ''' chosen text. Any column not listed here changes nothing.
    ''' </summary>
    Private Sub sprHospital_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprHospital.ComboCloseUp

        Dim sv As FarPoint.Win.Spread.SheetView = sprHospital.Sheets(0)

        Select Case e.Column
            Case sv.Columns("병원이름").Index
                Dim nData As String = ""
                Dim nSangho As String = ""
                Dim nChart As String = ""
                Dim nHospital As String = ""


                ' The hospital combo text is read as fixed-width fields. Characters 1-50 hold the
                ' trade name, 52-59 the chart and 61 onward the hospital code. Characters 51 and
                ' 60 are separators and are never read.
                nData = sv.Cells(e.Row, sv.Columns("병원이름").Index).Value
                If Trim(nData) = "" Then
                    GoTo NextStep
                End If

                nSangho = Trim(Strings.Left(nData, 50))
                nChart = Trim(Strings.Mid(nData, 52, 8))
                nHospital = Trim(Strings.Mid(nData, 61))

                ' Without a hospital code there is nothing to look up, so the row is left exactly
                ' as the combo set it.
                If Trim(nHospital) = "" Then
                    GoTo NextStep
                End If

                Call hospitalInfoLoad(nHospital)
            Case sv.Columns("담당의사").Index
                ' Needs at least four space-separated parts. Element 0 is the doctor's name, which
                ' stays in the cell; 1 is the licence number, 2 the subject code and 3 the name.
                ' Double spaces create empty parts and shift these positions.
                Dim nDatas() As String = Strings.Split(sv.Cells(e.Row, sv.Columns("담당의사").Index).Value, Strings.Space(1))
                Dim nMedicalNo As String = ""
                Dim nKwamok As String = ""
                Dim tmpName As String = ""
                Dim kwamokList() As String

                ' With fewer than four parts the cell keeps the whole combo text and no other cell
                ' is touched.
                If nDatas.Length < 4 Then
                    GoTo NextStep
                End If

                nMedicalNo = nDatas(1)
                nKwamok = nDatas(2)
                tmpName = nDatas(3)

                ReDim Preserve kwamokList(UBound(hospitalKwamokComboSet()))

                ' Only the first four characters of each subject entry are compared, so a subject
                ' code is expected to be exactly four characters. ComboValueSetting2 runs once for
                ' every matching entry, so duplicate entries call it more than once.
                For ii As Integer = 0 To UBound(hospitalKwamokComboSet())
                    If nKwamok = Strings.Left(hospitalKwamokComboSet(ii), 4) Then
                        Call ComboValueSetting2(sprHospital, 1, 10, nKwamok)
                    End If
                Next

                ' The combo cell is overwritten last. Example: "Kim 12345 0100 Internal" gives 과목명
                ' "Internal", 면허번호 "12345" and 담당의사 "Kim".
                sv.Cells(e.Row, sv.Columns("과목명").Index).Value = tmpName
                sv.Cells(e.Row, sv.Columns("면허번호").Index).Value = nMedicalNo
                sv.Cells(e.Row, sv.Columns("담당의사").Index).Value = nDatas(0)

            Case sv.Columns("과목").Index
                Dim nKwamok As String = ""

                ' Mid from position 6 drops a four-character code and its separator, so "0100
                ' Internal" leaves "Internal". This matches the four-character comparison used
                ' above.
                nKwamok = Strings.Mid(sv.Cells(e.Row, sv.Columns("과목").Index).Value, 6)
                sv.Cells(e.Row, sv.Columns("과목명").Index).Value = nKwamok

        End Select
        sv = Nothing
' Every early jump lands here, so the handler ends without writing any cell.
NextStep:
    End Sub
#End Region

    Private Sub cmdSeek_Click(sender As Object, e As EventArgs) Handles cmdSeek.Click
        Dim nTerm As Integer

        ' The options map to 1, 3 or 6 months. If none is checked, nTerm stays 0 and the start
        ' date equals the end date.
        If optTerm0.Checked = True Then
            nTerm = 1
        End If

        If optTerm1.Checked = True Then
            nTerm = 3
        End If

        If optTerm2.Checked = True Then
            nTerm = 6
        End If

        ' The start date must be set before listLoad runs, so that the reload uses the new range.
        Call termSelect(nTerm)

        Call listLoad()

    End Sub
    Private Sub termSelect(ByVal nTerm As Integer)
        Dim nDtp As String = Format(dtpEymd.Value, "yyyyMMdd")
        Dim sDtp As String

        ' Months are counted back from the end date with DateAdd. When the target month is
        ' shorter, DateAdd moves the result to that month's last day instead of failing.
        sDtp = Format(DateAdd("m", (0 - nTerm), Dtrim(nDtp)), "yyyyMMdd")

        ' Val turns the eight digits into a number, and the mask inserts the dashes, so 12345678
        ' becomes "1234-56-78".
        dtpSymd.Value = Format(Val(sDtp), "0000-00-00")

    End Sub

#Region "자료읽기"
    ''' <summary>
    ''' All loaders receive the same visit record and fill separate grids, in the fixed order shown.
    ''' </summary>
    Private Sub jinryoDataLoad(ByVal jrR As jinryoRecord)

        ' 문진아이디 및 상병 리스트 로드
        Call jsListLoad(jrR)

        ' 내역정보 로드
        Call naeyorkListLoad(jrR)

        ' 검사정보 로드
        Call labListLoad(jrR)

        ' 영상정보 로드
        Call xrayListLoad(jrR)

        ' 영상판독문 로드
        Call readingListLoad(jrR)


    End Sub
    Private Sub jsListLoad(ByVal jrR As jinryoRecord)
        Dim vsQuery As String
        Dim dT As DataTable
        Dim nTable As String
        Dim sp As FarPoint.Win.Spread.SheetView
        Dim cnt As Integer
        Dim skR As New skRecord


        ' Diagnosis rows are split into one table per month, named "js" plus the yyyyMM taken from
        ' the visit date. If that table is missing, the grid is left as it is.
        nTable = "js" & Strings.Left(jrR.Ymd, 6)
        If TableExist(myCon, "", WSREC.JinryoDir & bhR.Saup, nTable, False) = True Then
            vsQuery = " SELECT * FROM " & nTable & " "
            vsQuery = vsQuery & " WHERE js_saup = '" & jrR.Saup & "' "
            vsQuery = vsQuery & " AND js_weibgu = '" & jrR.Weibgu & "' "
            vsQuery = vsQuery & " AND js_chart = '" & jrR.Chart & "' "
            vsQuery = vsQuery & " AND js_yuhyung = '" & jrR.Yuhyung & "' "
            ' The doctor (jinchal) filter is added only when the workplace setting kSetup10 is "M"
            ' or kSetup28 is "Y", compared case-insensitively. CInt needs Saup to be numeric text
            ' in order to index WKSREC.
            If UCase(WKSREC(CInt(jrR.Saup)).kSetup10) = "M" Or UCase(WKSREC(CInt(jrR.Saup)).kSetup28) = "Y" Then
                vsQuery = vsQuery & " AND js_jinchal = '" & jrR.Jinchal & "' "
            End If
            vsQuery = vsQuery & " AND js_ymd = '" & jrR.Ymd & "' "
            vsQuery = vsQuery & " ORDER BY js_symd ASC, js_dup ASC "

            dT = My_SELECT(myCon, vsQuery, WSREC.JinryoDir & bhR.Saup)
            If dT.Rows.Count = 0 Then
                dT = Nothing : Exit Sub
            End If

            sp = sprSeek(1).Sheets(0)

            cnt = 0
            ' Rows with a blank diagnosis code are skipped. Only rows that are written advance
            ' cnt, so the grid rows stay contiguous. Writing starts at row 0, so the sheet is
            ' expected to begin empty.
            For Each dR As DataRow In dT.Rows
                skR = skReadFromdR(dR)
                If Trim(skR.skCode) = "" Then Continue For
                sp.RowCount += 1
                sp.Cells(cnt, sp.Columns("진단일자").Index).Value = Format(Val(skR.Ymd), "0000-00-00")
                sp.Cells(cnt, sp.Columns("상병코드").Index).Value = skR.skCode
                sp.Cells(cnt, sp.Columns("한글상병명").Index).Value = skR.skName
                sp.Cells(cnt, sp.Columns("영문상병명").Index).Value = skR.skEngName
                cnt += 1
            Next
            sp = Nothing : dT = Nothing
        End If
    End Sub

    ' 내역정보 로드
    Private Sub naeyorkListLoad(ByVal jrR As jinryoRecord)
        ' Prescription lines are joined to the ys master in WSREC.DBDir to fetch ingredient and
        ' unit. The link to the visit is the numeric jrR.Auto, which is written without quotes.
        Dim vsQuery As String
        Dim dT As DataTable
        Dim nTable As String
        Dim sp As FarPoint.Win.Spread.SheetView
        Dim cnt As Integer
        Dim mR As New naeyorkRecord


        nTable = "jy" & Strings.Left(jrR.Ymd, 6)
        If TableExist(myCon, "", WSREC.JinryoDir & bhR.Saup, nTable, False) = False Then Exit Sub

        vsQuery = " SELECT * FROM " & nTable & ", " & WSREC.DBDir & ".ys "
        vsQuery = vsQuery & " WHERE jy_yscode = ys_code "
        vsQuery = vsQuery & " AND jy_jrauto = " & jrR.Auto & " "
        vsQuery = vsQuery & " AND jy_chart = '" & jrR.Chart & "' "
        vsQuery = vsQuery & " AND jy_ymd = '" & jrR.Ymd & "' "
        ' ys_yakgu is compared as text, so a value such as "10" counts as below "3".
        vsQuery = vsQuery & " AND ys_yakgu >= '3' "
        ' Only hcode "03" and "04" rows are returned, so only those two branches of
        ' naeyorkReadFromdR's mapping apply to rows from this query.
        vsQuery = vsQuery & " AND jy_hcode IN ( '03', '04' ) "
        vsQuery = vsQuery & " AND jy_dc <> '1' "
        vsQuery = vsQuery & " ORDER BY jy_hcode ASC, jy_yscode ASC "

        dT = My_SELECT(myCon, vsQuery, WSREC.JinryoDir & bhR.Saup)
        If dT.Rows.Count = 0 Then
            dT = Nothing : Exit Sub
        End If

        sp = sprSeek(2).Sheets(0)
        cnt = 0
        For Each dR As DataRow In dT.Rows
            mR = naeyorkReadFromdR(dR)

            sp.RowCount += 1
            sp.Cells(cnt, sp.Columns("처방코드").Index).Value = mR.ysCode
            sp.Cells(cnt, sp.Columns("처방약품명").Index).Value = mR.ysName
            sp.Cells(cnt, sp.Columns("용량").Index).Value = mR.hToyak
            sp.Cells(cnt, sp.Columns("횟수").Index).Value = mR.Haesu
            sp.Cells(cnt, sp.Columns("투여기간").Index).Value = mR.Chongto
            sp.Cells(cnt, sp.Columns("용법").Index).Value = mR.yongbupName
            sp.Cells(cnt, sp.Columns("처방일자").Index).Value = Format(Val(mR.Ymd), "0000-00-00")

            sp.Cells(cnt, sp.Columns("전산코드").Index).Value = mR.yCode
            sp.Cells(cnt, sp.Columns("성분코드").Index).Value = mR.Sungbun
            sp.Cells(cnt, sp.Columns("성분명").Index).Value = mR.sungbunName
            sp.Cells(cnt, sp.Columns("단위").Index).Value = mR.Danwi
            cnt += 1
        Next
        sp = Nothing : dT = Nothing
    End Sub
    ''' <summary>
    ''' Converts one joined jy/ys row. The row must carry the ys_sungbun and ys_danwi columns from
    ''' the join. CDbl and CInt raise an error on DBNull or non-numeric text, while text fields turn
    ''' DBNull into "" through &amp; "".
    ''' </summary>
    Private Function naeyorkReadFromdR(ByVal dR As DataRow) As naeyorkRecord
        Dim mR As New naeyorkRecord

        Dim nYongbup As String = ""

        naeyorkRecordClear(mR)

        mR.Ymd = Trim(dR.Item("jy_ymd") & "")
        mR.ysCode = Trim(dR.Item("jy_yscode") & "")
        mR.ysName = Trim(dR.Item("jy_myung") & "")
        mR.Ilto = CDbl(dR.Item("jy_ilto"))
        mR.Haesu = CInt(dR.Item("jy_haesu"))
        mR.Chongto = CInt(dR.Item("jy_chongto"))
        mR.hToyak = CDbl(dR.Item("jy_htoyak"))
        mR.Yongbup = Trim(dR.Item("jy_yongbup") & "")
        mR.Wecode = Trim(dR.Item("jy_wecode") & "")
        mR.hCode = Trim(dR.Item("jy_hcode") & "")
        mR.mCode = Trim(dR.Item("jy_mcode") & "")

        ' The lookup key for the dosage name is a two-character prefix chosen by hCode, plus the
        ' dosage code. For "03" the prefix is "13" when wecode is present and "04" otherwise. For
        ' "04" through "12" it is "14" through "19", then "1A" to "1C". Example: hCode "04" with
        ' dosage "A1" gives key "14A1". Any other hCode leaves yongbupName unset here.
        If Trim(mR.Yongbup) <> "" Then
            Select Case Trim(mR.hCode)
                Case "03"
                    If Trim(mR.Wecode) <> "" Then
                        nYongbup = "13" & mR.Yongbup
                    Else
                        nYongbup = "04" & mR.Yongbup
                    End If
                Case "04"
                    nYongbup = "14" & mR.Yongbup
                Case "05"
                    nYongbup = "15" & mR.Yongbup
                Case "06"
                    nYongbup = "16" & mR.Yongbup
                Case "07"
                    nYongbup = "17" & mR.Yongbup
                Case "08"
                    nYongbup = "18" & mR.Yongbup
                Case "09"
                    nYongbup = "19" & mR.Yongbup
                Case "10"
                    nYongbup = "1A" & mR.Yongbup
                Case "11"
                    nYongbup = "1B" & mR.Yongbup
                Case "12"
                    nYongbup = "1C" & mR.Yongbup
            End Select
            If Trim(nYongbup) <> "" Then
                mR.yongbupName = brNameSeek(nYongbup)
                ' If the lookup finds no name, the raw dosage code is shown so that the cell is
                ' never blank.
                If Trim(mR.yongbupName) = "" Then
                    mR.yongbupName = mR.Yongbup
                End If
            End If
        End If


        mR.Sungbun = Trim(dR.Item("ys_sungbun") & "")
        If Trim(mR.Sungbun) <> "" Then
            mR.sungbunName = sungNameSeek(mR.Sungbun)
        End If
        mR.yCode = yCodeSeek(mR.ysCode, mR.Ymd)
        mR.Danwi = Trim(dR.Item("ys_danwi") & "")

        naeyorkReadFromdR = mR
    End Function
#End Region

    ' 임상병리 정보 로드
    Private Sub labListLoad(ByVal jrR As jinryoRecord)
        ' Needs both the "ch" order table and the "la" result table for the visit's month in
        ' WSREC.DBDir. If either is missing, nothing is loaded.
        Dim vsQuery As String
        Dim dT As DataTable
        Dim nTable As String
        Dim sp As FarPoint.Win.Spread.SheetView
        Dim cnt As Integer
        Dim lR As New labRecord
        Dim laTable As String = ""


        nTable = "ch" & Strings.Left(jrR.Ymd, 6)
        If TableExist(myCon, "", WSREC.DBDir, nTable, False) = True Then
            laTable = "la" & Strings.Left(jrR.Ymd, 6)
            If TableExist(myCon, "", WSREC.DBDir, laTable, False) = True Then
                ' The aliases are what labReadFromdR reads. DataTable column lookup ignores case,
                ' so "ysCode" finds "yscode".
                vsQuery = " SELECT ch_yscode AS yscode, la_subcode AS subcode, " &
                          "ch_myung AS ysname, la_submyung AS subname, la_values AS result, " &
                          "la_jungsang AS reference, " &
                          "ch_ymd AS ymd, ys_hmcode AS hmcode " &
                          "FROM " & nTable & ", " & laTable & ", ys "
                vsQuery = vsQuery & " WHERE ch_yscode = ys_code "
                vsQuery = vsQuery & " AND ch_auto = la_chauto "

                vsQuery = vsQuery & " AND ch_jrauto = " & jrR.Auto & " "
                vsQuery = vsQuery & " AND ch_saup = '" & jrR.Saup & "' "
                vsQuery = vsQuery & " AND ch_chart = '" & jrR.Chart & "' "
                vsQuery = vsQuery & " AND ch_ymd = '" & jrR.Ymd & "' "
                ' Keeps only gubun "03" orders that are not discontinued. Orders with mcodegubun
                ' "M" are left out here; these are the ones xrayReadFromdR gives a PACS modality.
                vsQuery = vsQuery & " AND ch_gubun = '03' "
                vsQuery = vsQuery & " AND ch_mcodegubun <> 'M' "
                vsQuery = vsQuery & " AND ch_dc <> '1' "
                vsQuery = vsQuery & " ORDER BY ch_dup1 ASC, ch_dup ASC "

                dT = My_SELECT(myCon, vsQuery, WSREC.DBDir)
                If dT.Rows.Count = 0 Then
                    dT = Nothing : Exit Sub
                End If

                sp = sprSeek(3).Sheets(0)
                cnt = 0
                For Each dR As DataRow In dT.Rows
                    lR = labReadFromdR(dR)

                    sp.RowCount += 1
                    sp.Cells(cnt, sp.Columns("검사코드").Index).Value = lR.ysCode
                    ' 구분01 shows the looked-up name of the lab index, and 구분02 keeps the raw index
                    ' code.
                    sp.Cells(cnt, sp.Columns("구분01").Index).Value = labindexNameSeek(lR.labIndex)
                    sp.Cells(cnt, sp.Columns("검사항목명").Index).Value = lR.ysName
                    sp.Cells(cnt, sp.Columns("검사명").Index).Value = lR.subName
                    sp.Cells(cnt, sp.Columns("검사결과").Index).Value = lR.Result
                    sp.Cells(cnt, sp.Columns("참고치").Index).Value = lR.Reference
                    sp.Cells(cnt, sp.Columns("검사일자").Index).Value = Format(Val(lR.Ymd), "0000-00-00")
                    sp.Cells(cnt, sp.Columns("구분02").Index).Value = lR.labIndex
                    sp.Cells(cnt, sp.Columns("전산코드").Index).Value = lR.yCode
                    cnt += 1
                Next
                sp = Nothing : dT = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the aliased columns of the lab query. The ys_hmcode value is cut into hCode
    ''' (characters 1-2) and mCode (characters 3-4).
    ''' </summary>
    Private Function labReadFromdR(ByVal dR As DataRow) As labRecord
        Dim lR As New labRecord

        labRecordClear(lR)

        lR.ysCode = Trim(dR.Item("ysCode") & "")
        lR.ysName = Trim(dR.Item("ysName") & "")
        lR.subCode = Trim(dR.Item("subCode") & "")
        lR.subName = Trim(dR.Item("subName") & "")

        lR.Result = Trim(dR.Item("Result") & "")
        lR.Reference = Trim(dR.Item("Reference") & "")

        lR.Ymd = Trim(dR.Item("Ymd") & "")
        lR.hCode = Strings.Left(Trim(dR.Item("hmcode") & ""), 2)
        lR.mCode = Strings.Mid(Trim(dR.Item("hmcode") & ""), 3, 2)
        ' The default index is "01". Under hCode "09", mCode "27" or "28" gives "02", and "11"
        ' through "15" gives "03". Example: hmcode "0912" gives "03".
        lR.labIndex = "01"

        Select Case Trim(lR.hCode)
            Case "09"
                Select Case Trim(lR.mCode)
                    Case "27", "28"
                        lR.labIndex = "02"
                    Case "11", "12", "13", "14", "15"
                        lR.labIndex = "03"
                End Select
        End Select
        lR.yCode = yCodeSeek(lR.ysCode, lR.Ymd)

        labReadFromdR = lR

    End Function

    ''' <summary>
    ''' Unlike labReadFromdR, this reads the raw ch_ column names, so it needs rows from a query on
    ''' the ch table that has not been aliased. The auto numbers go through CDbl and must not be
    ''' DBNull.
    ''' </summary>
    Private Function xrayReadFromdR(ByVal dR As DataRow) As labRecord
        Dim lR As New labRecord

        Dim gdAuto As Double
        Dim jrAuto As Double
        Dim jyAuto As Double
        Dim nChart As String
        Dim mCodeGubun As String
        Dim nSubOld As String

        labRecordClear(lR)

        gdAuto = CDbl(dR!ch_gdauto)
        jrAuto = CDbl(dR!ch_jrauto)
        jyAuto = CDbl(dR!ch_jyauto)
        nChart = Trim(dR!ch_chart & "")
        mCodeGubun = Trim(dR!ch_mcodegubun & "")
        nSubOld = Trim(dR!ch_submyung & "")

        lR.ysCode = Trim(dR.Item("ch_yscode") & "")
        lR.ysName = Trim(dR.Item("ch_myung") & "")
        lR.Ymd = Trim(dR.Item("ch_ymd") & "")

        ' The accession number is looked up from the visit and line keys (jrAuto, jyAuto), the
        ' chart and the order date.
        lR.accessionNumber = accessionNumberSeek(jrAuto, jyAuto, nChart, lR.Ymd)

        ' A reading is fetched only when the order row has a sub-name. Otherwise Result stays as
        ' labRecordClear left it.
        If Trim(nSubOld) <> "" Then
            lR.Result = readingSeek(jrAuto, jyAuto, nChart, lR.Ymd, nSubOld, lR.ysCode, lR.readingDate, lR.readingDoctor)
        End If

        lR.yCode = yCodeSeek(lR.ysCode, lR.Ymd)

        lR.Modality = ""
        ' Only orders with mcodegubun "M", in any letter case, get a PACS modality. All others
        ' keep the empty string.
        Select Case UCase(mCodeGubun)
            Case "M"
                lR.Modality = pacsModalitySeek(lR.ysCode, lR.Ymd)
        End Select

        xrayReadFromdR = lR
    End Function

End Class
