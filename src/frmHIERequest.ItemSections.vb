' Turns the rows of the form's medication, lab, X-ray, operation and allergy grids into record
' structures, and then into the CDA objects on the first element of the passed array. Each
' *SpreadToType function clears a ByRef record and fills it from one grid row. Each
' *DocumentInsert function then collects those records in an array whose slot 0 is left empty and
' copies them, from index 1, into a zero-based CDA array. Lab and X-ray rows share one record
' array. The lab builder returns False when both grids are empty; the operation and allergy
' builders return True when they have no rows and False at the first invalid row.
Imports garbeRix.modHIEStructure
Imports pelnodexModCommon.modCommon
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "약 문서화"
    '//***************************** 전송약 자료 구조에 넣기 *****************************//
    Private Function naeyorkSpreadToType(ByVal Row As Integer, ByRef nyR As naeyorkRecord) As Boolean

        ' The record is cleared first so that nothing from a previously filled record survives in
        ' the ByRef argument.
        Call naeyorkRecordClear(nyR)

        With sprJy.Sheets(0)

            ' Dashes are removed, so a hyphen-separated date reaches the record as digits only.
            nyR.Ymd = Replace(.Cells(Row, .Columns("처방일시").Index).Value, "-", "")
            nyR.ysName = Trim(.Cells(Row, .Columns("처방약품명").Index).Value)
            ' Val reads only the leading number, so "1.5T" gives 1.5, and blank or non-numeric
            ' text gives 0. The same holds for the count and period columns.
            nyR.Ilto = Val(.Cells(Row, .Columns("용량").Index).Value)
            nyR.Haesu = Val(.Cells(Row, .Columns("횟수").Index).Value)
            nyR.Chongto = Val(.Cells(Row, .Columns("투여기간").Index).Value)
            ' Unlike the fields that are only trimmed, the dosage text has every space removed,
            ' including inner ones.
            nyR.yongbupName = Replace(Trim(.Cells(Row, .Columns("용법").Index).Value), " ", "")
            nyR.yCode = Trim(.Cells(Row, .Columns("전산코드").Index).Value)
            nyR.Sungbun = Trim(.Cells(Row, .Columns("성분코드").Index).Value)
            nyR.sungbunName = Trim(.Cells(Row, .Columns("성분명").Index).Value)
            nyR.Danwi = Replace(Trim(.Cells(Row, .Columns("단위").Index).Value), " ", "")

        End With

        ' Returns True on every path, so callers cannot use the result to skip a row.
        naeyorkSpreadToType = True

    End Function

    '//***************************** 약정보 조회하기 ATC코드 *****************************//
    Private Function atcArraySeek(ByVal respAtc As SupportCommonService.EdiAtcMappingCodeModel(), ByRef onyR As naeyorkRecord) As Boolean

        ' Starts False, so the result stays False when no mapping matches.
        Dim blnSeek As Boolean

        ' The ingredient fields are blanked before the search, so a code with no match leaves them
        ' empty rather than holding earlier values.
        onyR.Sungbun = ""
        onyR.sungbunName = ""

        '// 성분코드, 성분코드명
        For iLoop = 0 To UBound(respAtc)
            ' Compares case-insensitively against the record's EDI code and stops at the first
            ' match, so later duplicates of the same code are ignored. An empty mapping array has
            ' UBound -1, so the loop does not run.
            If UCase(respAtc(iLoop).EdiCode) = UCase(onyR.yCode) Then
                onyR.Sungbun = respAtc(iLoop).AtcCode
                onyR.sungbunName = respAtc(iLoop).AtcName
                blnSeek = True
                Exit For
            End If
        Next

        atcArraySeek = blnSeek

    End Function
#End Region

#Region "검사 문서화"
    '//***************************** 검사 문서화 *****************************//
    Private Function labDocumentInsert(ByRef cdaO() As CDAObject) As Boolean

        Dim labR() As labRecord = Nothing
        Dim labT() As LaboratoryTestObject = Nothing
        Dim sLab As labRecord
        Dim iCount As Integer

        ' ReDim Preserve on Nothing creates one-element arrays. Slot 0 of labR stays an unused
        ' placeholder, and real records start at index 1.
        ReDim Preserve labR(0)
        ReDim Preserve labT(0)
        iCount = 0

        '//Lab
        For iRow = 0 To sprLab.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            ' sLab is refilled from scratch for each row. Because labSpreadToType always returns
            ' True, every row up to the last one with data becomes a record.
            If labSpreadToType(iRow, sLab) Then
                iCount += 1
                ReDim Preserve labR(iCount)
                labR(iCount) = sLab
            End If
        Next

        '//xray
        For iRow = 0 To sprXray.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            ' X-ray rows are appended after the lab rows in the same array. For example, 3 lab
            ' rows and 2 X-ray rows fill labR(1) to labR(5).
            If xraySpreadToType(iRow, sLab) Then
                iCount += 1
                ReDim Preserve labR(iCount)
                labR(iCount) = sLab
            End If
        Next

        ' When neither grid produced a record, only the placeholder exists. The function then
        ' returns False and leaves cdaO untouched.
        If UBound(labR) < 1 Then Return False

        iCount = UBound(labR)
        ' Record index iLoop maps to labT(iLoop - 1), so the five records in the example above
        ' become labT(0) to labT(4).
        For iLoop = 1 To iCount

            ReDim Preserve labT(iLoop - 1)
            labT(iLoop - 1) = New LaboratoryTestObject

            ' The branch is chosen by labIndex. Lab rows take it from the "구분02" column, and X-ray
            ' rows always carry "10". Any other value still yields an object, but only its
            ' code-system fields are set.
            Select Case Trim(labR(iLoop).labIndex)
                Case "01"  '//혈액검사
                    labT(iLoop - 1).LabType = LaboratoryType.Lab
                    labT(iLoop - 1).Date = labR(iLoop).Ymd
                    labT(iLoop - 1).EntryName = labR(iLoop).ysName
                    labT(iLoop - 1).EntryCode = labR(iLoop).ysCode
                    ' Optional text fields are assigned only when they are not blank, so blank
                    ' values leave the object's defaults in place.
                    If Trim(labR(iLoop).subName) <> "" Then
                        labT(iLoop - 1).TestName = labR(iLoop).subName
                    End If
                    labT(iLoop - 1).TestCode = labR(iLoop).yCode
                    If Trim(labR(iLoop).Result) <> "" Then
                        labT(iLoop - 1).ResultValue = labR(iLoop).Result
                    End If
                    If Trim(labR(iLoop).Reference) <> "" Then
                        labT(iLoop - 1).Reference = labR(iLoop).Reference
                    End If

                Case "02"  '//조직검사
                    labT(iLoop - 1).LabType = LaboratoryType.Histo
                    labT(iLoop - 1).Date = labR(iLoop).Ymd
                    If Trim(labR(iLoop).ysName) <> "" Then
                        labT(iLoop - 1).TestName = labR(iLoop).ysName
                    End If
                    labT(iLoop - 1).TestCode = labR(iLoop).yCode
                    If Trim(labR(iLoop).Result) <> "" Then
                        labT(iLoop - 1).ResultValue = labR(iLoop).Result
                    End If

                Case "03"
                    labT(iLoop - 1).LabType = LaboratoryType.Nuclear
                    labT(iLoop - 1).Date = labR(iLoop).Ymd
                    If Trim(labR(iLoop).ysName) <> "" Then
                        labT(iLoop - 1).TestName = labR(iLoop).ysName
                    End If
                    labT(iLoop - 1).TestCode = labR(iLoop).yCode
                    If Trim(labR(iLoop).Result) <> "" Then
                        labT(iLoop - 1).ResultValue = labR(iLoop).Result
                    End If

                Case "10"
                    labT(iLoop - 1).LabType = LaboratoryType.Radio
                    labT(iLoop - 1).Date = labR(iLoop).Ymd
                    If Trim(labR(iLoop).ysName) <> "" Then
                        labT(iLoop - 1).TestName = labR(iLoop).ysName
                    End If
                    labT(iLoop - 1).TestCode = labR(iLoop).yCode
                    If Trim(labR(iLoop).Result) <> "" Then
                        labT(iLoop - 1).ResultValue = labR(iLoop).Result
                    End If
                    ' The PACS base address and accession number are attached only for rows whose
                    ' upload check box was ticked (Modality "1") and whose PACSUrl is not blank.
                    If Trim(labR(iLoop).Modality) = "1" Then
                        If Trim(labR(iLoop).PACSUrl) <> "" Then
                            labT(iLoop - 1).WebPacsBaseURL = labR(iLoop).PACSUrl
                            labT(iLoop - 1).AccessionNumber = labR(iLoop).accessionNumber
                        End If
                    End If
            End Select

            ' Every test object, whatever its type, gets the same EDI code-system identifier and
            ' name for both the entry code and the test code.
            labT(iLoop - 1).EntryCodeSystem = "1.2.410.100110.40.2.3.3"
            labT(iLoop - 1).EntryCodeSystemName = "EDI"
            labT(iLoop - 1).TestCodeSystem = "1.2.410.100110.40.2.3.3"
            labT(iLoop - 1).TestCodeSystemName = "EDI"
        Next

        ' Replaces any LaboratoryTests already on the first CDA object, so cdaO must already hold
        ' an element at index 0.
        cdaO(0).LaboratoryTests = labT

        Return True

    End Function


    '//***************************** 전송검사 자료 구조에 넣기 *****************************//
    Private Function labSpreadToType(ByVal Row As Integer, ByRef labR As labRecord) As Boolean

        Call labRecordClear(labR)

        With sprLab.Sheets(0)

            labR.Ymd = Replace(.Cells(Row, .Columns("검사일시").Index).Value, "-", "")
            ' Spaces are removed from both name columns, while result, reference and code are only
            ' trimmed.
            labR.ysName = Replace(.Cells(Row, .Columns("검사항목명").Index).Value, " ", "")
            labR.subName = Replace(.Cells(Row, .Columns("검사명").Index).Value, " ", "")
            labR.Result = Trim(.Cells(Row, .Columns("검사결과").Index).Value)
            labR.Reference = Trim(.Cells(Row, .Columns("참고치").Index).Value)
            labR.yCode = Trim(.Cells(Row, .Columns("전산코드").Index).Value)
            labR.labIndex = Trim(.Cells(Row, .Columns("구분02").Index).Value)

        End With

        labSpreadToType = True

    End Function

    '//***************************** 엑스레이 자료 구조에 넣기 *****************************//
    Private Function xraySpreadToType(ByVal Row As Integer, ByRef labR As labRecord) As Boolean

        Call labRecordClear(labR)

        With sprXray.Sheets(0)

            labR.Ymd = Replace(.Cells(Row, .Columns("검사일시").Index).Value, "-", "")
            ' For X-ray names, dashes are removed rather than spaces.
            labR.ysName = Replace(.Cells(Row, .Columns("검사명").Index).Value, "-", "")
            labR.Result = Trim(.Cells(Row, .Columns("검사결과").Index).Value)
            ' Defaults to "0" (not for upload) unless the check box below is ticked.
            labR.Modality = "0"

            ' The upload cell is given a check box cell type before it is read, and only a value
            ' equal to True sets Modality "1".
            Dim objCheck As New CheckBoxCellType
            .Cells(Row, .Columns("업로드").Index).CellType = objCheck

            If .Cells(Row, .Columns("업로드").Index).Value = True Then
                labR.Modality = "1"
            End If


            labR.accessionNumber = Trim(.Cells(Row, .Columns("AccessionNumber").Index).Value)
            labR.yCode = Trim(.Cells(Row, .Columns("전산코드").Index).Value)
            labR.PACSUrl = Trim(.Cells(Row, .Columns("PACSUrl").Index).Value)
            ' The value just read from the PACSUrl column is replaced by a fixed base address, so
            ' that column's contents never reach the test object.
            labR.PACSUrl = "https://www.webpacs.co.kr"

            labR.readingDate = Trim(.Cells(Row, .Columns("판독일자").Index).Value)
            labR.readingDoctor = Trim(.Cells(Row, .Columns("판독의사").Index).Value)

        End With

        ' Forces every X-ray row into the "10" (Radio) branch of labDocumentInsert.
        labR.labIndex = "10"

        xraySpreadToType = True

    End Function
#End Region

#Region "수술/처지 문서화"
    '//***************************** 수술 문서화 *****************************//
    Private Function operationDocumentInsert(ByRef cdaO() As CDAObject) As Boolean
        Dim opR() As operationRecord = Nothing
        Dim opT() As ProcedureObject = Nothing
        Dim sOp As operationRecord

        ReDim Preserve opR(0)
        Dim iCount = 0

        '//수술
        For iRow = 0 To sprOperation.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If opSpreadToType(iRow, sOp) Then
                ' Validation stops at the first row missing a date, code or name. It shows a
                ' message and returns False, discarding the rows collected so far and leaving cdaO
                ' unchanged.
                If Trim(sOp.Ymd) = "" Then
                    MsgBox("수술일자가 없습니다.!!", MsgBoxStyle.Information, "진료정보교류")
                    Return False
                End If

                If Trim(sOp.opCode) = "" Then
                    MsgBox("수술코드가 없습니다.!!", MsgBoxStyle.Information, "진료정보교류")
                    Return False
                End If

                If Trim(sOp.opName) = "" Then
                    MsgBox("수술명이 없습니다.!!", MsgBoxStyle.Information, "진료정보교류")
                    Return False
                End If
                iCount = iCount + 1
                ReDim Preserve opR(iCount)
                opR(iCount) = sOp
            End If
        Next

        ' Having no operations is not an error. The function returns True without touching
        ' Procedures.
        If UBound(opR) < 1 Then
            Return True
        End If

        ReDim Preserve opT(0)
        iCount = UBound(opR)

        ' As with the lab records, operation records start at index 1 and map to opT(iLoop - 1).
        For iLoop = 1 To iCount
            ReDim Preserve opT(iLoop - 1)
            opT(iLoop - 1) = New ProcedureObject

            opT(iLoop - 1).Date = opR(iLoop).Ymd

            If Trim(opR(iLoop).opName) <> "" Then
                opT(iLoop - 1).ProcedureName = opR(iLoop).opName
            End If

            opT(iLoop - 1).ProcedureCode = opR(iLoop).opCode

            If Trim(opR(iLoop).opLater) <> "" Then
                opT(iLoop - 1).PostDiagnosisName = opR(iLoop).opLater
            End If

            If Trim(opR(iLoop).Anesthesia) <> "" Then
                opT(iLoop - 1).Anesthesia = opR(iLoop).Anesthesia
            End If
            opT(iLoop - 1).ProcedureCodeSystem = "1.2.410.100110.40.2.3.3"
            opT(iLoop - 1).ProcedureCodeSystemName = "EDI"
        Next

        ' Overwrites any Procedures already present on the first CDA object.
        cdaO(0).Procedures = opT

        Return True
    End Function

    '//***************************** 전송수술 자료 구조에 넣기 *****************************//
    Private Function opSpreadToType(ByVal Row As Integer, ByRef opR As operationRecord) As Boolean

        Call opRecordClear(opR)

        With sprOperation.Sheets(0)

            opR.Ymd = Replace(.Cells(Row, .Columns("수술일자").Index).Value, "-", "")
            opR.opCode = Trim(.Cells(Row, .Columns("수술코드").Index).Value)
            ' Spaces are removed from the operation name. The diagnosis and anesthesia fields are
            ' only trimmed.
            opR.opName = Replace(Trim(.Cells(Row, .Columns("수술명").Index).Value), " ", "")
            opR.opLater = Trim(.Cells(Row, .Columns("수술후진단명").Index).Value)
            opR.Anesthesia = Trim(.Cells(Row, .Columns("마취종류").Index).Value)

        End With

        opSpreadToType = True

    End Function
#End Region

#Region "알러지 문서화"
    '//***************************** 알러지 문서화 *****************************//
    Private Function allergyDocumentInsert(ByRef cdaO() As CDAObject) As Boolean
        Dim ayR() As allergyRecord = Nothing
        Dim ayT() As AllergyObject = Nothing

        Dim sAy As allergyRecord

        ReDim Preserve ayR(0)
        ReDim Preserve ayT(0)
        Dim iCount = 0

        '//알러지
        For iRow = 0 To sprAllergy.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

            If aySpreadToType(iRow, sAy) Then
                ' The first allergy row missing a date, cause or name stops the whole section with
                ' a message and a False result.
                If Trim(sAy.Ymd) = "" Then
                    Msg("알러지 등록일자가 없습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류")
                    Return False
                End If

                ' Both parts parsed from the allergy-cause cell must be present. A cell shorter
                ' than 11 characters leaves the type empty and fails here.
                If (Trim(sAy.allergyTypeCode) = "") Or (Trim(sAy.allergyType) = "") Then
                    Msg("알러지 요인을 선택하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류")
                    Return False
                End If

                If Trim(sAy.Allergy) = "" Then
                    Msg("알러지명이 없습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류")
                    Return False
                End If
                iCount = iCount + 1
                ReDim Preserve ayR(iCount)
                ayR(iCount) = sAy
            End If
        Next

        ' Having no allergy rows returns True and leaves Allergies on the CDA object unchanged.
        If UBound(ayR) < 1 Then
            Return True
        End If

        iCount = UBound(ayR)
        For iLoop = 1 To iCount
            ReDim Preserve ayT(iLoop - 1)
            ayT(iLoop - 1) = New AllergyObject

            ' Date, type and type code are copied unconditionally, since validation has already
            ' required them. The remaining fields are copied only when they are not blank.
            ayT(iLoop - 1).StartDate = ayR(iLoop).Ymd
            ayT(iLoop - 1).AllergyType = ayR(iLoop).allergyType
            ayT(iLoop - 1).AllergyTypeCode = ayR(iLoop).allergyTypeCode

            If Trim(ayR(iLoop).Allergy) <> "" Then
                ayT(iLoop - 1).Allergy = ayR(iLoop).Allergy
            End If

            If Trim(ayR(iLoop).Reaction) <> "" Then
                ayT(iLoop - 1).Reaction = ayR(iLoop).Reaction
            End If

            If Trim(ayR(iLoop).yName) <> "" Then
                ayT(iLoop - 1).MedicationName = ayR(iLoop).yName
            End If

            If Trim(ayR(iLoop).yCode) <> "" Then
                ayT(iLoop - 1).MedicationCode = ayR(iLoop).yCode
            End If

            If Trim(ayR(iLoop).Effect) <> "" Then
                ayT(iLoop - 1).AdverseReaction = ayR(iLoop).Effect
            End If
        Next

        ' Overwrites any Allergies already present on the first CDA object.
        cdaO(0).Allergies = ayT

        Return True
    End Function

    '//***************************** 알러지 자료 구조에 넣기 *****************************//
    Private Function aySpreadToType(ByVal Row As Integer, ByRef ayR As allergyRecord) As Boolean
        Call ayRecordClear(ayR)

        With sprAllergy.Sheets(0)
            ayR.Ymd = Replace(.Cells(Row, .Columns("등록일자").Index).Value, "-", "")
            ' The cause cell holds a code and a name. The first 9 characters become the code, and
            ' the text from character 11 on becomes the type, so character 10 is skipped as a
            ' separator. For example, "ABCDEFGHI XYZ" gives the code "ABCDEFGHI" and the type
            ' "XYZ".
            ayR.allergyTypeCode = Trim(Strings.Left(.Cells(Row, .Columns("알러지요인").Index).Value, 9))
            ayR.allergyType = Trim(Mid(.Cells(Row, .Columns("알러지요인").Index).Value, 11))
            ayR.Allergy = Trim(.Cells(Row, .Columns("알러지명").Index).Value)
            ayR.Reaction = Trim(.Cells(Row, .Columns("반응").Index).Value)
            ayR.yCode = Trim(.Cells(Row, .Columns("약품코드").Index).Value)
            ' Spaces are removed from the drug name, while the drug code and adverse-effect text
            ' are only trimmed.
            ayR.yName = Replace(Trim(.Cells(Row, .Columns("약품명").Index).Value), " ", "")
            ayR.Effect = Trim(.Cells(Row, .Columns("의약품 부작용 증상").Index).Value)

        End With

        aySpreadToType = True
    End Function
#End Region

End Class
