' Hospital lookup dialog: firstSetting fills the strong-point, institution-type and region filters
' and then runs a first search, so the caller must set the public fields before calling it. Every
' search goes through ListLoad, which turns the current filter controls into codes and passes them
' to hospitalListLoad. hospitalListLoad refills the grid from getMedicalInstitution2. Results
' leave the form by being written into the sprHospital grid of the object held in public_main:
' checked rows go through cmdSend, and a single double-clicked row is copied when onechoice is
' set. The form closes itself after either path succeeds.
Option Strict Off
Option Explicit On

Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Public Class frmHIEHospital

    ''' <summary>
    ''' Set to True only by cmdSend, after spreadCheck found at least one checked row; nothing in
    ''' this form resets it.
    ''' </summary>
    Public returnTrue As Boolean
    Public medicalInstitutionOID As String
    ''' <summary>
    ''' Rebuilt by spreadCheck as the tab-separated OIDs of every checked row; the next field holds
    ''' the matching names in the same order.
    ''' </summary>
    Public seekInstitutionOID As String
    Public seekInstitutionName As String
    Public multiSelect As Boolean
    ''' <summary>
    ''' Late-bound caller (Option Strict Off). It must expose a sprHospital grid with the columns
    ''' written by spreadCheck and by the double-click handler.
    ''' </summary>
    Public public_main As Object
    ''' <summary>
    ''' Gates the double-click path; while it is False, double-clicks on the grid do nothing.
    ''' </summary>
    Public onechoice As Boolean

    ''' <summary>
    ''' The combos must be filled before ListLoad, because ListLoad reads their Text to build the
    ''' query. The function returns True whether or not the search found anything.
    ''' </summary>
    Public Function firstSetting() As Boolean
        SpreadSetCursor(Me)

        '거점병원
        Call strongPointComboSet()

        '병원유형
        Call classComboSet()

        '지역
        Call regionComboSet()

        'Spread Load
        Call ListLoad()

        ' The send button is only ever made visible here; otherwise it keeps its designer
        ' visibility.
        If Me.multiSelect Then
            cmdSend.Visible = True
        End If

        firstSetting = True
    End Function

    ''' <summary>
    ''' Each code is padded so that the text from character 11 on, trimmed, yields the code in
    ''' ListLoad. For example, "병원" plus nine spaces puts "C003" at position 12, so Mid(..., 11)
    ''' gives " C003".
    ''' </summary>
    Private Sub classComboSet()

        With cmbHospitalClass
            .Items.Clear()
            .Items.Add("전체")
            .Items.Add("상급종합병원     C001")
            .Items.Add("종합병원       C002")
            .Items.Add("병원         C003")
            .Items.Add("의원         C004")
            .Items.Add("보건소        C005")
            .SelectedIndex = 0
        End With

    End Sub

    ''' <summary>
    ''' The selected region name itself is sent to the query; item 0 is turned into an empty region
    ''' by ListLoad.
    ''' </summary>
    Private Sub regionComboSet()

        With cmbRegion
            .Items.Clear()
            .Items.Add("전체")
            .Items.Add("서울특별시")
            .Items.Add("부산광역시")
            .Items.Add("대구광역시")
            .Items.Add("인천광역시")
            .Items.Add("광주광역시")
            .Items.Add("대전광역시")
            .Items.Add("울산광역시")
            .Items.Add("세종특별자치시")
            .Items.Add("경기도")
            .Items.Add("강원도")
            .Items.Add("충청북도")
            .Items.Add("충청남도")
            .Items.Add("전라북도")
            .Items.Add("전라남도")
            .Items.Add("경상북도")
            .Items.Add("경상남도")
            .Items.Add("제주도")
            .SelectedIndex = 0
        End With

    End Sub

    ''' <summary>
    ''' Fills the list from getStrongPointList, which returns lines split by vbCr, each holding a
    ''' tab-separated OID and name. If that call returns False, the combo keeps whatever it held
    ''' before.
    ''' </summary>
    Private Sub strongPointComboSet()

        Dim sList As String = ""

        Dim arrList() As String
        Dim arrFields() As String
        Dim strPointOID As String
        Dim strPointName As String

        Dim i, k As Integer
        Dim cnt As Integer

        If getStrongPointList("", sList) = True Then
            With cmbStrongPoint
                .Items.Clear()
                .Items.Add("전체")

                arrList = Split(sList, vbCr)

                For i = 0 To UBound(arrList)
                    arrFields = Split(arrList(i), vbTab)

                    ' Lines with fewer than two fields, such as an empty trailing line, are
                    ' skipped.
                    If UBound(arrFields) >= 1 Then

                        strPointOID = arrFields(0)
                        strPointName = arrFields(1)

                        '병원설정값
                        If Trim(strPointOID) = Trim(WSREC.Setup25) Then cnt = i + 1
                        ' Adding 1 to i turns the line index into a combo index, because "전체" sits
                        ' at index 0. If several lines match, the later match overwrites the
                        ' earlier one.
                        If Trim(strPointOID) = "1.2.410.100110.10.99999999" Then k = i + 1

                        cmbStrongPoint.Items.Add(HLeft(strPointName, 60, False) & " " & strPointOID)
                    End If
                Next

                ' An OID matching the WSREC.Setup25 setting is preferred; the fixed OID is used
                ' only when the setting was not found.
                If cnt > 0 Then
                    .SelectedIndex = cnt
                Else
                    If k > 0 Then
                        .SelectedIndex = k
                    Else

                        ' Neither OID was in the list, so the fixed entry is appended and selected.
                        strPointOID = "1.2.410.100110.10.99999999"
                        strPointName = "(공공) 공공"

                        .Items.Add(HLeft(strPointName, 60, False) & " " & strPointOID)
                        .SelectedIndex = .Items.Count - 1


                    End If

                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' At least one of strong point, type or region must be non-empty. Otherwise a message is shown
    ''' and the grid keeps its previous rows.
    ''' </summary>
    Private Sub ListLoad()

        Dim strEx1 As String
        Dim strEx2 As String

        Dim isHieSubscribeYn As String     'Y 인경우 전체(미참여기관포함)이 체크되어 있지 않은 상태
        Dim classCode As String          '세부유형코드
        Dim strisErYn As String

        Dim strRegion As String
        strEx1 = ""

        With cmbStrongPoint
            ' The text from character 40 on is taken as the strong-point OID. For "전체", which has
            ' two characters, this is empty, so no strong-point filter is sent.
            strEx2 = Trim(Mid(.Text, 40))
        End With

        With cmbHospitalClass
            classCode = Trim(Mid(.Text, 11))
            ' Any text that does not yield one of the five codes, including "전체", becomes an empty
            ' type filter.
            Select Case UCase(classCode)
                Case "C001", "C002", "C003", "C004", "C005"

                Case Else
                    classCode = ""
            End Select

        End With


        ' Free text in txtRegion overrides the region combo; the combo is read only when the text
        ' box is blank.
        strRegion = Trim(txtRegion.Text)
        If Trim(strRegion) = "" Then
            strRegion = cmbRegion.Text
            If Trim(strRegion) = "전체" Then
                strRegion = ""
            End If
        End If


        '미참여기관포함이 체크되지 않으면
        isHieSubscribeYn = "Y"
        ' Checking the box sends an empty flag instead of "Y", so the query also returns
        ' non-participating institutions.
        If chkIsHie.Checked Then isHieSubscribeYn = ""

        '응급의료기관만 check
        strisErYn = ""
        If Me.chkER.Checked Then
            strisErYn = "Y"
        End If

        If Trim(strEx2) = "" And Trim(classCode) = "" And Trim(strRegion) = "" Then
            Msg(" 거점, 의료기관유형, 지역 중 하나는 입력해야 조회할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With sprHospital
            ' Rows are cleared before the query runs, so a failed or empty query leaves the grid
            ' empty.
            .Sheets(0).RowCount = 0
            Call hospitalListLoad(strEx2, classCode, strRegion, strEx1, isHieSubscribeYn, strisErYn)
        End With

    End Sub


    'hospitalOid
    Private Sub hospitalListLoad(ByVal strongPointOID As String, ByVal hospitalClass As String, ByVal Region As String,
                                Optional ByVal hospitalName As String = "", Optional ByVal isHieSubscribeYn As String = "Y", Optional ByVal isEmergencyYn As String = "")


        Dim digRec() As hospitalInfoRecord = Nothing
        Dim row As Integer

        Dim strRegion As String
        strRegion = Region

        ' Records are read from index 1 up to UBound, so index 0 is never displayed. A UBound
        ' below 1 leaves the grid with no rows.
        If getMedicalInstitution2(digRec, strongPointOID, hospitalClass, "", hospitalName, strRegion, isHieSubscribeYn, isEmergencyYn, "", "") = True Then
            If Not digRec Is Nothing Then
                If UBound(digRec) < 1 Then Exit Sub
                With sprHospital.Sheets(0)
                    .RowCount = 0
                    For cnt As Integer = 1 To UBound(digRec)
                        ' The row count becomes UBound, giving one row per record from index 1;
                        ' for example, UBound 3 fills rows 0 to 2 with records 1 to 3.
                        .RowCount = UBound(digRec)
                        .Cells(row, .Columns("의료기관OID").Index).Value = digRec(cnt).OID
                        .Cells(row, .Columns("요양기관기호").Index).Value = digRec(cnt).ID
                        .Cells(row, .Columns("요양기관명칭").Index).Value = digRec(cnt).OrganizationName
                        .Cells(row, .Columns("의료기관유형").Index).Value = digRec(cnt).ClassName
                        .Cells(row, .Columns("진료정보교류참여여부").Index).Value = digRec(cnt).isHieSubscribeYn
                        .Cells(row, .Columns("응급의료기관여부").Index).Value = digRec(cnt).isEmergencyYn
                        .Cells(row, .Columns("전화번호").Index).Value = digRec(cnt).TelecomNumber
                        .Cells(row, .Columns("저장소OID").Index).Value = digRec(cnt).repositoryOID
                        .Cells(row, .Columns("우편번호").Index).Value = digRec(cnt).PostalCode
                        .Cells(row, .Columns("주소").Index).Value = digRec(cnt).additionalLocator & " " & digRec(cnt).StreetAddress
                        .Cells(row, .Columns("의료기관유형코드").Index).Value = digRec(cnt).classCode
                        .Cells(row, .Columns("거점의료기관OID").Index).Value = digRec(cnt).strongPointMedicalInstitutionOid
                        .Cells(row, .Columns("거점의료기관명").Index).Value = digRec(cnt).StrongPointMedicalInstitutionName
                        row = row + 1
                    Next
                    ' The final order is ascending by 요양기관기호, whatever order the query returned.
                    .SortRows(.Columns("요양기관기호").Index, True, False)
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter does not run a new query. It re-sorts the current rows by name and then passes the
    ''' typed name to spreadSeek on the 요양기관명칭 column.
    ''' </summary>
    Private Sub txtHospitalName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHospitalName.KeyDown

        Dim strEx2 As String = ""

        Select Case e.KeyCode
            Case Keys.Enter
                strEx2 = Trim(txtHospitalName.Text)
                sprHospital.Sheets(0).SortRows(sprHospital.Sheets(0).Columns("요양기관명칭").Index, True, False)
                Call spreadSeek(sprHospital, 0, strEx2, 0, "요양기관명칭")
        End Select
    End Sub

    Private Sub cmdSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeek.Click
        Call ListLoad()
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        ' The caller's list is cleared before validation, so pressing send with nothing checked
        ' still leaves the caller's grid empty.
        public_main.sprHospital.sheets(0).rowcount = 0 '개별리스트 클리어
        If spreadCheck() Then
            Me.returnTrue = True
            Me.Close()     ' Mono re-enables the owner of a modal dialog only when it is closed before it is disposed
            Me.Dispose()
        End If

    End Sub

    Private Function spreadCheck() As Boolean

        seekInstitutionOID = ""
        seekInstitutionName = ""

        Dim i As Integer

        Dim rowCnt As Integer

        Dim sHosOID As String       '반영할 OID
        Dim sHosName As String      '반영할 요양기관명

        With sprHospital.Sheets(0)          '그리드 현재 데이터 개수
            For i = 0 To .RowCount - 1

                ' Column 0 holds the selection checkbox; unchecked rows and rows with a blank OID
                ' are skipped.
                If .Cells(i, 0).Value <> True Then GoTo nextI '선택을 확인
                sHosOID = .Cells(i, .Columns("의료기관OID").Index).Value
                If Trim(sHosOID) = "" Then GoTo nextI

                sHosName = .Cells(i, .Columns("요양기관명칭").Index).Value

                If Trim(seekInstitutionOID) = "" Then
                    seekInstitutionOID = sHosOID
                    seekInstitutionName = sHosName
                Else
                    seekInstitutionOID = seekInstitutionOID & vbTab & sHosOID
                    seekInstitutionName = seekInstitutionName & vbTab & sHosName
                End If

                ' Each kept row is appended to the caller's grid. Starting from an empty grid, the
                ' first row is written at index 0 and rowCnt becomes 1, then the second row is
                ' written at index 1.
                With public_main.sprHospital.sheets(0)
                    .rowcount = .rowcount + 1
                    .cells(rowCnt, .columns("병원이름").index).Value = sHosName
                    .cells(rowCnt, .columns("OID").index).Value = sHosOID
                    rowCnt = .rowcount
                End With

nextI:

            Next
        End With

        ' When nothing was selected, a message is shown and False keeps the form open.
        If Trim(seekInstitutionOID) = "" Then
            Msg("선택된 요양기관이 없습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Toggling either checkbox re-queries at once, subject to the same filter requirement in
    ''' ListLoad.
    ''' </summary>
    Private Sub chkER_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkER.CheckedChanged
        Call ListLoad()
    End Sub

    Private Sub chkIsHie_CheckedChanged(sender As Object, e As EventArgs) Handles chkIsHie.CheckedChanged
        Call ListLoad()
    End Sub

    Private Sub txtRegion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRegion.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter with an empty region box does nothing; a search by combo alone needs the
                ' seek button.
                If txtRegion.Text <> "" Then
                    Call ListLoad()
                End If

        End Select
    End Sub

    Private Sub sprHospital_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHospital.CellDoubleClick

        Dim item() As String = Nothing

        If onechoice = True Then

            ' Double-clicks on the row header are ignored.
            If e.RowHeader Then Exit Sub
            Dim sName As String      '요양기관명칭
            Dim sOID As String       '의료기관OID
            Dim sID As String       '요양기관기호
            Dim sTel As String      '전화번호
            Dim sPost As String      '우편번호
            Dim sAddr As String      '주소

            With sprHospital.Sheets(0)

                sName = .Cells(e.Row, .Columns("요양기관명칭").Index).Value
                sOID = .Cells(e.Row, .Columns("의료기관OID").Index).Value
                sID = .Cells(e.Row, .Columns("요양기관기호").Index).Value

                sTel = .Cells(e.Row, .Columns("전화번호").Index).Value
                sPost = .Cells(e.Row, .Columns("우편번호").Index).Value           '우편번호
                sAddr = .Cells(e.Row, .Columns("주소").Index).Value           '주소
            End With

            With public_main.sprHospital.sheets(0)
                Dim cboType As New ComboBoxCellType
                ' The target is always row index 1 of the caller's grid. Its name cell becomes a
                ' one-item combo whose ItemData is the name, so with EditorValue set to ItemData
                ' the stored value is the name itself.
                .Cells(1, .Columns("병원이름").Index).CellType = cboType
                ReDim Preserve item(0)

                item(0) = sName
                cboType.Items = item
                cboType.ItemData = item
                cboType.EditorValue = EditorValue.ItemData

                .Cells(1, .Columns("병원이름").Index).Value = cboType.ItemData(0)
                ' The joined address goes into both 병원주소 and 병원주소(기본), and the detail address is
                ' blanked.
                .Cells(1, .Columns("병원주소").Index).Value = sAddr
                .Cells(1, .Columns("OID").Index).Value = sOID
                .Cells(1, .Columns("요양기호").Index).Value = sID
                .Cells(1, .Columns("병원전화번호").Index).Value = sTel
                .Cells(1, .Columns("병원우편번호").Index).Value = sPost
                .Cells(1, .Columns("병원주소(기본)").Index).Value = sAddr
                .Cells(1, .Columns("병원주소(상세)").Index).Value = ""
            End With

            Me.Close()     ' Mono re-enables the owner of a modal dialog only when it is closed before it is disposed
            Me.Dispose()

        End If

    End Sub
End Class
