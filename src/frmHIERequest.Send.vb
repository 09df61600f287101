' Builds and sends one outgoing clinical document from this form. hospitalInfoLoad fills row 1 of
' sprHospital and the doctor combo, and uses hiraEnabled to switch the extra reason controls.
' cmdButton_Click checks that sprSk has a row, then calls documentSend. documentSend picks its
' insert steps from the trimmed document type, fills a single CDAObject in place, gathers the
' attachment paths and passes them all to addDocument. The list record is written and the PACS
' path passed on only when addDocument succeeds, and documentClear resets the grids and inputs to
' their blank layout.
Imports System.Drawing.Color
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports pelnodexModCommon

Partial Public Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Picks, in a cell that already holds a ComboBoxCellType, the first item whose ItemData text
    ''' equals Value exactly and shows the matching Items entry. With no match the cell value stays
    ''' as it was.
    ''' </summary>
    Private Sub ComboValueSetting(ByVal sprObj As Object, ByVal Row As Integer, ByVal Col As Integer, ByVal Value As String)
        Dim Idx As Integer
        Dim [cType] As ComboBoxCellType = sprObj.ActiveSheet.Cells.Get(Row, Col).CellType
        With sprObj.ActiveSheet
            .Cells.Get(Row, Col).CellType = [cType]

            ' Items and ItemData are paired by index, so the 1-based loop reads position Idx - 1
            ' in both.
            For Idx = 1 To [cType].ItemData.Count
                If [cType].ItemData(Idx - 1).ToString = Value Then
                    .Cells.Get(Row, Col).Value = [cType].Items(Idx - 1)
                    Exit For
                End If
            Next
            .Cells(Row, Col).HorizontalAlignment = CellHorizontalAlignment.Left
        End With
    End Sub

    ''' <summary>
    ''' Works like ComboValueSetting but compares only the first four characters of each ItemData
    ''' entry. Value "A123" matches "A123 xyz", and a Value longer than four characters can never
    ''' match.
    ''' </summary>
    Private Sub ComboValueSetting2(ByVal sprObj As Object, ByVal Row As Integer, ByVal Col As Integer, ByVal Value As String)
        Dim Idx As Integer
        Dim [cType] As ComboBoxCellType = sprObj.ActiveSheet.Cells.Get(Row, Col).CellType
        With sprObj.ActiveSheet
            .Cells.Get(Row, Col).CellType = [cType]

            For Idx = 1 To [cType].ItemData.Count
                If Microsoft.VisualBasic.Left([cType].ItemData(Idx - 1).ToString, 4) = Value Then
                    .Cells.Get(Row, Col).Value = [cType].Items(Idx - 1)
                    Exit For
                End If
            Next
            .Cells(Row, Col).HorizontalAlignment = CellHorizontalAlignment.Left
        End With
    End Sub


    ''' <summary>
    ''' Puts the institutions returned for hosOID into the name combo of row 1 and that
    ''' institution's staff into the doctor combo. The other row 1 columns come from the first
    ''' returned record.
    ''' </summary>
    Private Sub hospitalInfoLoad(ByVal hosOID As String)
        Dim Idx As Integer
        Dim nCount As Integer
        Dim hosResult() As hospitalInfoRecord = Nothing
        Dim lstResult() As hospitalStaffRecord = Nothing
        Dim hosName() As String
        Dim hosID As String = Nothing
        Dim itemData() As String

        ' getMedicalInstitution fills hosResult. A False return or a zero-length array (UBound of
        ' -1) exits before the sheet is touched.
        If getMedicalInstitution(hosResult, , , hosOID) = False Then Exit Sub
        nCount = UBound(hosResult)
        If nCount < 0 Then
            Exit Sub
        End If

        With sprHospital.Sheets(0)

            Dim [cType] As New ComboBoxCellType
            .Cells(1, .Columns("병원이름").Index).CellType = [cType]
            ReDim Preserve hosName(nCount)
            ReDim Preserve itemData(nCount)

            For Idx = 0 To nCount
                ' Each entry is the name padded or cut to 50 characters, then the ID padded to 8,
                ' then the OID, all space-separated, so the parts line up. ID "12345" becomes
                ' "12345" plus three spaces. After the loop hosID holds the last record's padded
                ' ID.
                hosName(Idx) = LSet(hosResult(Idx).OrganizationName, 50)
                hosID = LSet(hosResult(Idx).ID, 8)
                itemData(Idx) = hosName(Idx) & " " & hosID & " " & hosResult(Idx).OID
            Next
            ' The same strings serve as display Items and as ItemData. EditorValue.ItemData makes
            ' the cell's value the ItemData string.
            [cType].Items = itemData
            [cType].ItemData = itemData
            [cType].EditorValue = EditorValue.ItemData
            ' The doctor list is the designer's editable combo, so a name can still be typed.
            Dim staffType As ComboBoxCellType = .Cells(1, .Columns("담당의사").Index).CellType
            ' The list is emptied first, so a failed staff lookup leaves no doctors from an
            ' earlier load.
            staffType.Items = New String() {}
            If getMedicalStaff(lstResult, hosID, hosOID) Then
                ' Name, licence, department code and name, as sprHospital_ComboCloseUp splits them.
                Dim staffList(UBound(lstResult)) As String
                For Idx = 0 To UBound(lstResult)
                    staffList(Idx) = lstResult(Idx).Name & " " & lstResult(Idx).License & " " & lstResult(Idx).deptCode & " " & lstResult(Idx).deptName
                Next
                staffType.Items = staffList
                staffType.ItemData = staffList
                ComboValueSetting(sprHospital, 1, 2, hosID)
            End If

            ' Whatever the combo offers, row 1 shows the first record, and the name cell gets that
            ' record's full padded entry string.
            .Cells(1, .Columns("병원이름").Index).Value = [cType].ItemData(0)
            .Cells(1, .Columns("병원주소").Index).Value = hosResult(0).StreetAddress
            .Cells(1, .Columns("OID").Index).Value = hosResult(0).OID
            .Cells(1, .Columns("요양기호").Index).Value = hosResult(0).ID
            .Cells(1, .Columns("병원전화번호").Index).Value = hosResult(0).TelecomNumber
            .Cells(1, .Columns("병원우편번호").Index).Value = hosResult(0).PostalCode
            .Cells(1, .Columns("병원주소(기본)").Index).Value = hosResult(0).additionalLocator
            .Cells(1, .Columns("병원주소(상세)").Index).Value = hosResult(0).StreetAddress

            ' The reason controls are usable only when getMedicalInstitutionForHiraIntf succeeds
            ' for the document class, organization and hosOID.
            If getMedicalInstitutionForHiraIntf(documentClassCode, bhR.organizationID, hosOID) Then
                hiraEnabled(True)
            Else
                hiraEnabled(False)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Sets both Y/N checkbox pairs, the status combo and both reason combo and text pairs to the
    ''' same state in one call.
    ''' </summary>
    Private Sub hiraEnabled(ByVal nEnabled As Boolean)

        chkHira1Y.Enabled = nEnabled
        chkHira1N.Enabled = nEnabled
        chkHira2Y.Enabled = nEnabled
        chkHira2N.Enabled = nEnabled
        cmbStatus.Enabled = nEnabled
        cmbClinicalReason.Enabled = nEnabled
        txtClinicalReason.Enabled = nEnabled
        cmbNonClinicalReason.Enabled = nEnabled
        txtNonClinicalReason.Enabled = nEnabled

    End Sub

    Private Sub cmbClinicalReason_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClinicalReason.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enables the free-text box only for one reason code per document type. The trimmed first two
    ''' characters of the selection must be "05" for the type ending .1, or "03" for the type ending
    ''' .2. This handler never disables the box again.
    ''' </summary>
    Private Sub cmbNonClinicalReason_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNonClinicalReason.SelectedIndexChanged
        Dim sTmp As String

        sTmp = Microsoft.VisualBasic.Left(cmbNonClinicalReason.SelectedItem, 2)

        Select Case Trim(documentType)
            Case "1.2.410.100110.40.2.1.1"
                Select Case Trim(sTmp)
                    Case "05"
                        txtNonClinicalReason.Enabled = True
                End Select
            Case "1.2.410.100110.40.2.1.2"
                Select Case Trim(sTmp)
                    Case "03"
                        txtNonClinicalReason.Enabled = True
                End Select
        End Select

    End Sub

    Private Sub cmdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdButton.Click
        ' Sending needs at least one row in sprSk. Without one a message is shown and nothing is
        ' sent.
        If sprSk.Sheets(0).RowCount = 0 Then
            Msg("진단내역(상병코드)가 있어야 합니다. 좌측 진단내역에서" & vbCrLf & _
                "내역을 더블클릭한 후 전송해 주세요!!")
            Exit Sub
        End If

        If Me.documentSend() = True Then
            ' After a successful main send, a visible and checked chkAuto triggers a second send
            ' with autoChk 1, which forces the .4 type. The success message follows whatever that
            ' second call returns.
            If chkAuto.Visible = True And chkAuto.Checked = True Then
                documentSend(1)
            End If
            Msg(lblTitle.Text & "를 전송하였습니다.!!", , , "진료정보교류사업")
            Me.Close()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Call documentClear()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties the text boxes and combos and drops every row from the result grids. It then
    ''' rebuilds the entry grids with fixed blank row counts: 10, 11 for sprInfection and 100 for
    ''' vital signs.
    ''' </summary>
    Private Sub documentClear()

        txtOpinion.Text = ""
        txtAssessment.Text = ""

        sprSk.Sheets(0).RowCount = 0
        sprJy.Sheets(0).RowCount = 0
        sprLab.Sheets(0).RowCount = 0
        sprXray.Sheets(0).RowCount = 0
        sprInfection.Sheets(0).RowCount = 0
        sprReading.Sheets(0).RowCount = 0

        ' Rows.Clear removes the old contents, then RowCount gives back the blank rows the user
        ' types into.
        With sprOperation.Sheets(0)
            .Rows.Clear()
            .RowCount = 10
        End With
        With sprAllergy.Sheets(0)
            .Rows.Clear()
            .RowCount = 10
        End With
        With sprImmunization.Sheets(0)
            .Rows.Clear()
            .RowCount = 10
        End With
        With sprInfection.Sheets(0)
            .Rows.Clear()
            .RowCount = 11
        End With

        With sprVitalSign.Sheets(0)
            .Rows.Clear()
            .RowCount = 100
        End With

        With sprHospital.Sheets(0)
            Dim Idx As Integer
            ' Column 0 of the hospital row is kept, and columns 1 onward lose their values but
            ' keep their cell types.
            For Idx = 1 To .ColumnCount - 1
                .Cells(1, Idx).Value = Nothing
            Next
        End With

        txtReason.Text = ""
        tdbRDate.Text = ""
        txtRReason.Text = ""
        txtHistory.Text = ""

        cmbStatus.Text = ""
        cmbClinicalReason.Text = ""
        cmbNonClinicalReason.Text = ""
        cmbSmokingStatus.Text = ""
        cmbFrequency.Text = ""
        cmbAlcoholConsumption.Text = ""
        cmbOverDrinking.Text = ""

    End Sub

    ''' <summary>
    ''' Returns the attachment paths from column 0 of sprAttachFile, joined by tabs, up to the last
    ''' row holding data. Blank cells and paths for which Dir finds nothing are skipped. With rows
    ''' "a.pdf", "", "b.pdf", both existing, the result is "a.pdf", vbTab, "b.pdf"; with none it
    ''' returns an empty string.
    ''' </summary>
    Private Function attachFileInsert() As String
        Dim Idx As Integer
        Dim nCount As Integer
        Dim filePath As String = ""
        Dim sFile As String

        With sprAttachFile.Sheets(0)
            nCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            For Idx = 0 To nCount
                sFile = Trim(.Cells(Idx, 0).Value)

                If Trim(sFile) = "" Then
                    Continue For
                ElseIf Dir(sFile) = "" Then
                    Continue For
                ElseIf Trim(filePath) = "" Then
                    filePath = sFile
                Else
                    filePath = filePath & vbTab & sFile
                End If
            Next

        End With

        Return filePath

    End Function


    ''' <summary>
    ''' Fills one CDAObject by the trimmed document type and sends it. Each case calls its steps in
    ''' order and returns False at the first failed check, so nothing is sent or listed. For .1 to
    ''' .3 the recipient check runs first, and the hosInfoR it fills goes to
    ''' recipientHospitalInfoInsert. Type .6 always returns False, and a type matching no case goes
    ''' straight to attachments and sending.
    ''' </summary>
    Private Function documentSend(Optional ByVal autoChk As Integer = 0) As Boolean

        Dim bFlag As Boolean
        Dim cdaO(0) As ezHIE.GLOBAL.Model.CDA.CUS.CDAObject
        cdaO(0) = New ezHIE.GLOBAL.Model.CDA.CUS.CDAObject
        Dim hosInfoR As New hospitalInfoRecord
        Dim attachFile As String
        Dim hList As New hieListRecord
        Dim fPath As String = ""
        Dim nText As String = ""
        Dim oText As String = ""
        Dim tmpType As String
        Dim cResult As Boolean


        tmpType = documentType
        ' autoChk 1 replaces the form's document type with the .4 type for the follow-up send from
        ' cmdButton_Click.
        If autoChk = 1 Then
            tmpType = "1.2.410.100110.40.2.1.4"
        End If

        Select Case Trim(tmpType)
            Case "1.2.410.100110.40.2.1.1"
                If recipientHospitalInfoCheck(hosInfoR) = False Then Return False

                headerRecordInsert(cdaO, tmpType)
                recipientHospitalInfoInsert(cdaO, hosInfoR)

                If commonRecordInsert(cdaO) = False Then Return False
                If opinionDocumentInsert(cdaO) = False Then Return False
                If reasonDocumentInsert(cdaO, tmpType) = False Then Return False

                reservationDocumentInsert(cdaO)
                ' bFlag, nText and oText are passed here and later to addDocument. Types other
                ' than .1 and .2 leave them False and empty.
                If referralInformationInsert(cdaO, bFlag, nText, oText) = False Then Return False

            Case "1.2.410.100110.40.2.1.2"
                If recipientHospitalInfoCheck(hosInfoR) = False Then Return False

                headerRecordInsert(cdaO, tmpType)
                recipientHospitalInfoInsert(cdaO, hosInfoR)

                If commonRecordInsert(cdaO) = False Then Return False
                If opinionDocumentInsert(cdaO) = False Then Return False
                If reasonDocumentInsert(cdaO, tmpType) = False Then Return False

                historyDocumentInsert(cdaO)
                transferlInformationInsert(cdaO, bFlag, nText, oText)

            Case "1.2.410.100110.40.2.1.3"
                If recipientHospitalInfoCheck(hosInfoR) = False Then Return False

                headerRecordInsert(cdaO, tmpType)
                recipientHospitalInfoInsert(cdaO, hosInfoR)

                If commonRecordInsert(cdaO) = False Then Return False
                If opinionDocumentInsert(cdaO) = False Then Return False
                historyDocumentInsert(cdaO)

                ' The .3 type needs a previous request ID. When it is blank, requestIDSeek builds
                ' it from the receive date, or focuses that date box and stops the send.
                If requestIDSeek(prevRequestID) = False Then tdbRvDate.Focus() : Return False

            Case "1.2.410.100110.40.2.1.4"
                headerRecordInsert(cdaO, tmpType)
                If commonRecordInsert(cdaO) = False Then Return False
                immunizationInsert(cdaO)
                vitalSignInsert(cdaO)
                socialHistoryInsert(cdaO)
                If infectionInsert(cdaO) = False Then Return False
            Case "1.2.410.100110.40.2.1.5"
                headerRecordInsert(cdaO, tmpType)
                imageReadingInsert(cdaO)

            Case "1.2.410.100110.40.2.1.6"
                Return False
        End Select

        attachFile = attachFileInsert()

        Dim seqNo As Integer = 0

        Select Case Trim(tmpType)
            Case "1.2.410.100110.40.2.1.1", "1.2.410.100110.40.2.1.2"
                ' Only .1 and .2 carry a sequence number: the last four characters of the request
                ' number set by the header step, so "...0007" gives 7. All other types keep 0.
                seqNo = CLng(Microsoft.VisualBasic.Right(cdaO(0).DocumentInformation.RequestNumber, 4))
        End Select

        hieListSetting(hList, seqNo)
        hList.documentType = tmpType

        ' fPath is empty before this call and is what hiePACSSetting receives. hlTableInsert
        ' records hList first, and both run only when addDocument returns True.
        cResult = addDocument(cdaO, mpiID, tmpType, prevRequestID, attachFile, fPath, bFlag, nText, oText)

        If cResult = True Then
            hlTableInsert(hList)
            hiePACSSetting(fPath)
        End If

        cdaO(0) = Nothing
        Return cResult
    End Function

    ''' <summary>
    ''' A non-blank prevRequestID is returned unchanged. Otherwise the receive date is read as
    ''' yyyyMMdd, reformatted as 0000-00-00 and checked with IsDate, and on success those eight
    ''' digits become the ID.
    ''' </summary>
    Private Function requestIDSeek(ByRef prevRequestID As String) As Boolean
        If Trim(prevRequestID) = "" Then
            Dim fromDate As String
            fromDate = Format(tdbRvDate.Value, "yyyyMMdd")

            ' An empty date gives Val 0, which formats as "0000-00-00" and fails IsDate, so the
            ' user is told and False is returned.
            If IsDate(Format(Val(fromDate), "0000-00-00")) = False Then
                MsgBox("수신일자를 입력하셔야 합니다.!!", vbInformation, "진료정보교류사업")
                Return False
            End If
            prevRequestID = fromDate
        End If

        Return True

    End Function

    ''' <summary>
    ''' Clears oirR, then copies one row of sprReading into it, removing dashes from both dates. The
    ''' perform date, reading date, test name and doctor are required. The first blank one returns
    ''' False, so fields read after it keep their cleared values.
    ''' </summary>
    Private Function irSpreadToType(ByVal Row As Integer, ByRef oirR As imageReadingRecord) As Boolean
        irRecordClear(oirR)
        With sprReading.Sheets(0)
            oirR.performDate = Replace(.Cells(Row, .Columns("촬영일시").Index).Value, "-", "")
            If Trim(oirR.performDate) = "" Then Return False
            oirR.readingDate = Replace(.Cells(Row, .Columns("판독일시").Index).Value, "-", "")
            If Trim(oirR.readingDate) = "" Then Return False
            oirR.testName = Trim(.Cells(Row, .Columns("검사명").Index).Value)
            If Trim(oirR.testName) = "" Then Return False
            oirR.Conclusion = Trim(.Cells(Row, .Columns("판독내용").Index).Value)
            oirR.doctorName = Trim(.Cells(Row, .Columns("판독의성명").Index).Value)
            If Trim(oirR.doctorName) = "" Then Return False
            oirR.testCode = Trim(.Cells(Row, .Columns("검사코드").Index).Value)
            oirR.imageUrl = Trim(.Cells(Row, .Columns("이미지Url").Index).Value)
            oirR.studyUID = Trim(.Cells(Row, .Columns("Study Instance UID").Index).Value)
            oirR.seriesUID = Trim(.Cells(Row, .Columns("Series Instance UID").Index).Value)
            oirR.sopUID = Trim(.Cells(Row, .Columns("SOP Instance UID").Index).Value)
        End With
        Return True

    End Function

    ''' <summary>
    ''' Only row 0 of sprReading is sent. If irSpreadToType rejects that row, no ImageReading is
    ''' attached and False is returned.
    ''' </summary>
    Private Function imageReadingInsert(ByRef cdaO() As ezHIE.GLOBAL.Model.CDA.CUS.CDAObject) As Boolean
        Dim oirR As New imageReadingRecord  'type 변수

        If irSpreadToType(0, oirR) = False Then Return False

        With cdaO(0)
            ' A fresh ImageReadingObject replaces any reading already on the object before the
            ' row's fields are copied in.
            .ImageReading = New ezHIE.GLOBAL.Model.CDA.CUS.ImageReadingObject

            .ImageReading.PerformDate = oirR.performDate
            .ImageReading.ReadingDate = oirR.readingDate
            .ImageReading.DoctorName = oirR.doctorName
            .ImageReading.Conclusion = oirR.Conclusion
            .ImageReading.ImageURL = oirR.imageUrl
            .ImageReading.StudyUID = oirR.studyUID
            .ImageReading.SeriesUID = oirR.seriesUID
            .ImageReading.SopUID = oirR.sopUID
            .ImageReading.TestName = oirR.testName
            .ImageReading.TestCode = oirR.testCode
        End With

        Return True

    End Function

End Class
