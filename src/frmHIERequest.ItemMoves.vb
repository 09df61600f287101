' Moves clinical items between the grids of the request form. A click in sprList reads that row
' into a jinryoRecord, empties all five seek grids and passes the record to jinryoDataLoad. The
' loaders here fill seek grids 4 (x-ray) and 5 (readings) from MySQL, writing from row 0, so they
' depend on seekClear having emptied the sheets first. A double-click in a seek grid selects the
' matching tab, and oneInsert reads that row back into a record through a spreadToType* function.
' It then appends the record as a new last row of the target grid (sprJy, sprLab, sprXray or
' sprReading).
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports pelnodexModCommon.modCommon
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Charting.Markup
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports ezHIE.HIE.IHE.MSG
Imports MySql.Data.MySqlClient
Partial Public Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Loads the visit's x-ray items into seek grid 4. Charges live in month tables named "ch" plus
    ''' the first six characters of the visit date: Ymd "20240315" gives "ch202403". When that table
    ''' does not exist, nothing is queried and the grid stays as it is.
    ''' </summary>
    Private Sub xrayListLoad(ByVal jrR As jinryoRecord)
        Dim jeongbo As String
        Dim dTable As DataTable
        Dim labR As labRecord = New labRecord
        Dim dupTable As String = "ch" & Microsoft.VisualBasic.Left(jrR.Ymd, 6)
        ' Only string values are escaped; jrR.Auto is concatenated as is into the WHERE clause.
        If TableExist(myCon, "", WSREC.DBDir, dupTable, False) Then
            jeongbo = " SELECT * FROM " & dupTable & " "
            jeongbo = jeongbo & " WHERE ch_jrauto = " & jrR.Auto & " "
            jeongbo = jeongbo & " AND ch_saup = '" & MySqlHelper.EscapeString(jrR.Saup & "") & "' "
            jeongbo = jeongbo & " AND ch_chart = '" & MySqlHelper.EscapeString(jrR.Chart & "") & "' "
            jeongbo = jeongbo & " AND ch_ymd = '" & MySqlHelper.EscapeString(jrR.Ymd & "") & "' "
            ' The rows kept are those with ch_gubun '05' whose ch_dc is not '1'; they are sorted
            ' by ch_dup1, then ch_dup, so grid order follows those two columns.
            jeongbo = jeongbo & " AND ch_gubun = '05' "
            jeongbo = jeongbo & " AND ch_dc <> '1' "
            jeongbo = jeongbo & " ORDER BY ch_dup1 ASC, ch_dup ASC "
            dTable = My_SELECT(myCon, jeongbo, WSREC.DBDir)
            ' With no matching rows the sub returns before touching the grid.
            If dTable.Rows.Count = 0 Then
                dTable = Nothing
                Exit Sub
            End If
            ' Rows are written from index 0 while RowCount grows by one per record, so the sheet
            ' is expected to start at RowCount 0.
            Dim kRow As Integer = 0
            With sprSeek("4").Sheets(0)
                For Each dR As DataRow In dTable.Rows
                    labR = xrayReadFromdR(dR)
                    .RowCount += 1

                    .Cells(kRow, .Columns("검사코드").Index).Value = labR.ysCode
                    .Cells(kRow, .Columns("검사명").Index).Value = labR.ysName
                    .Cells(kRow, .Columns("검사결과").Index).Value = labR.Result
                    .Cells(kRow, .Columns("AccessionNumber").Index).Value = labR.accessionNumber
                    ' The stored yyyymmdd string is turned into a number and masked: "20240315"
                    ' becomes 20240315 and is shown as "2024-03-15"; an empty date gives Val 0 and
                    ' shows "0000-00-00".
                    .Cells(kRow, .Columns("검사일자").Index).Value = Format(Val(labR.Ymd), "0000-00-00")
                    .Cells(kRow, .Columns("전산코드").Index).Value = labR.yCode
                    .Cells(kRow, .Columns("PACSUrl").Index).Value = labR.PACSUrl
                    .Cells(kRow, .Columns("Modality").Index).Value = labR.Modality
                    .Cells(kRow, .Columns("판독일자").Index).Value = labR.readingDate
                    .Cells(kRow, .Columns("판독의사").Index).Value = labR.readingDoctor
                    kRow = kRow + 1
                Next
            End With
            dTable = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Fills seek grid 5 with the image readings of the visit from breport, matched on visit auto
    ''' number, chart and date. Rows with an empty bre_num or bre_result are skipped. Results are
    ''' ordered by bre_num, then bre_dup.
    ''' </summary>
    Private Sub readingListLoad(ByVal jrR As jinryoRecord)
        Dim jeongbo As String
        Dim dTable As DataTable
        Dim irR As imageReadingRecord = New imageReadingRecord

        jeongbo = " SELECT * FROM breport "
        jeongbo = jeongbo & " WHERE bre_jrauto = " & jrR.Auto & " "
        jeongbo = jeongbo & " AND bre_chart = '" & MySqlHelper.EscapeString(jrR.Chart & "") & "' "
        jeongbo = jeongbo & " AND bre_ymd = '" & MySqlHelper.EscapeString(jrR.Ymd & "") & "' "
        jeongbo = jeongbo & " AND bre_num <> '' "
        jeongbo = jeongbo & " AND bre_result <> '' "
        jeongbo = jeongbo & " ORDER BY bre_num ASC, bre_dup ASC "
        dTable = My_SELECT(myCon, jeongbo, WSREC.DBDir)
        If dTable.Rows.Count = 0 Then
            dTable = Nothing
            Exit Sub
        End If
        ' kRow is not given a value here, so it starts at the Integer default of 0, the same as in
        ' xrayListLoad.
        Dim kRow As Integer
        With sprSeek("5").Sheets(0)
            For Each dR As DataRow In dTable.Rows
                irR = readingReadFromdR(dR)
                .RowCount += 1

                ' Both dates use the same yyyymmdd-to-"yyyy-mm-dd" mask as the x-ray grid;
                ' spreadToTypeReading later strips the dashes again.
                .Cells(kRow, .Columns("촬영일시").Index).Value = Format(Val(irR.performDate), "0000-00-00")
                .Cells(kRow, .Columns("판독일시").Index).Value = Format(Val(irR.readingDate), "0000-00-00")
                .Cells(kRow, .Columns("검사명").Index).Value = irR.testName
                .Cells(kRow, .Columns("판독내용").Index).Value = irR.Conclusion
                .Cells(kRow, .Columns("판독의성명").Index).Value = irR.doctorName
                .Cells(kRow, .Columns("검사코드").Index).Value = irR.testCode

                kRow = kRow + 1
            Next
        End With
        dTable = Nothing

    End Sub
    ''' <summary>
    ''' Maps one breport row to an imageReadingRecord. Appending "" to each field turns a DBNull
    ''' into an empty string before Trim.
    ''' </summary>
    Private Function readingReadFromdR(ByVal dR As DataRow) As imageReadingRecord
        Dim irR As imageReadingRecord = New imageReadingRecord

        irRecordClear(irR)

        ' The perform date comes from bre_etc1 and falls back to the report's bre_ymd when that is
        ' blank.
        irR.performDate = Trim(dR("bre_etc1") & "")
        If Trim(irR.performDate) = "" Then
            irR.performDate = Trim(dR("bre_ymd") & "")
        End If

        ' The reading date comes from bre_etc2 and falls back to bre_balhangymd when that is
        ' blank.
        irR.readingDate = Trim(dR("bre_etc2") & "")
        If Trim(irR.readingDate) = "" Then
            irR.readingDate = Trim(dR("bre_balhangymd") & "")
        End If
        irR.doctorName = Trim(dR("bre_docname") & "")
        irR.Conclusion = Trim(dR("bre_result") & "")
        irR.testName = Trim(dR("bre_myung") & "")
        irR.testCode = Trim(dR("bre_yscode") & "")

        readingReadFromdR = irR
    End Function

    ''' <summary>
    ''' Maps one row holding js_* columns to an skRecord after clearing it.
    ''' </summary>
    Private Function skReadFromdR(ByRef dR As DataRow) As skRecord
        Dim skR As skRecord = New skRecord

        skRecordClear(skR)

        skR.skCode = Trim(dR("js_skcode") & "")
        skR.Ymd = Trim(dR("js_symd") & "")
        skR.skName = Trim(dR("js_etc4") & "")
        ' When js_etc4 already holds a name, that name is kept and the return value of skNameSeek
        ' is discarded. skNameSeek is called in both branches with skEngName as its third
        ' argument.
        If Trim(skR.skName) = "" Then
            skR.skName = skNameSeek(skR.skCode, skR.Ymd, skR.skEngName)
        Else
            Call skNameSeek(skR.skCode, skR.Ymd, skR.skEngName)
        End If

        skReadFromdR = skR
    End Function
    ''' <summary>
    ''' Sets RowCount to 0 on seek grids 1 to 5. The loop counter is turned into the string key that
    ''' sprSeek expects.
    ''' </summary>
    Private Sub seekClear()

        For jCount As Integer = 1 To 5
            sprSeek("" & jCount).Sheets(0).RowCount = 0
        Next
    End Sub

    ''' <summary>
    ''' Copies row Row of sprList into jrR after clearing it, and returns False only when the chart
    ''' number cell is blank. Callers must then skip loading.
    ''' </summary>
    Private Function spreadToType(ByVal Row As Integer, ByRef jrR As jinryoRecord) As Boolean

        jinryoRecordClear(jrR)
        With sprList.Sheets(0)
            jrR.Chart = Trim(.Cells(Row, .Columns("차트번호").Index).Value)
            If Trim(jrR.Chart) = "" Then
                spreadToType = False
                Exit Function
            End If
            jrR.Yuhyung = Trim(.Cells(Row, .Columns("유형").Index).Value)
            jrR.Suname = Trim(.Cells(Row, .Columns("수진자명").Index).Value)
            jrR.Sex = Trim(.Cells(Row, .Columns("성").Index).Value)
            jrR.Age = Val(.Cells(Row, .Columns("나이").Index).Value)
            ' Dashes are removed from the displayed date, so "2024-03-15" is stored as "20240315",
            ' the form used in the table name and queries.
            jrR.Ymd = Replace(.Cells(Row, .Columns("진료일자").Index).Value, "-", "")
            ' The doctor cell holds a two-character code followed by the name. For a cell "A1 xx",
            ' Jinchal is "A1" and doctorName is "xx", taken from the third character on and
            ' trimmed.
            jrR.Jinchal = Microsoft.VisualBasic.Left(.Cells(Row, .Columns("주치의").Index).Value, 2)
            jrR.doctorName = Trim(Mid(.Cells(Row, .Columns("주치의").Index).Value, 3))
            ' Val turns a blank or non-numeric cell into 0.
            jrR.Auto = Val(.Cells(Row, .Columns("Auto").Index).Value)
            jrR.Weibgu = Trim(.Cells(Row, .Columns("외/입").Index).Value)
            jrR.Saup = Trim(.Cells(Row, .Columns("사업").Index).Value)

        End With
        spreadToType = True

    End Function

    ''' <summary>
    ''' Maps the keys "1" to "5" to the five seek grid controls. Any other key returns Nothing, so a
    ''' caller that dereferences the result must pass a valid key.
    ''' </summary>
    Private Function sprSeek(ByVal Gubun As String) As FarPoint.Win.Spread.FpSpread
        Select Case Gubun
            Case "1"
                sprSeek = sprSeek01
            Case "2"
                sprSeek = sprSeek02
            Case "3"
                sprSeek = sprSeek03
            Case "4"
                sprSeek = sprSeek04
            Case "5"
                sprSeek = sprSeek05

            Case Else
                sprSeek = Nothing
        End Select
    End Function

    ''' <summary>
    ''' The seek grids are cleared before the row is checked, so clicking a row with no chart number
    ''' still leaves them empty and skips the load.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        Dim jrR As New jinryoRecord

        seekClear()

        If spreadToType(e.Row, jrR) = False Then Exit Sub

        ' The context menu is enabled only after a valid row has been read.
        CMS.Enabled = True
        Call jinryoDataLoad(jrR)

    End Sub

    ''' <summary>
    ''' Each seek double-click handler selects the tab that holds its target grid and then copies
    ''' the clicked row. The four handlers differ only in tab name and index.
    ''' </summary>
    Private Sub sprSeek01_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSeek01.CellDoubleClick
        tabForm.SelectedTab = tabForm.Tabs("STI_RA01")
        Dim index As Integer = 1
        ' An Integer is passed where sprSeek declares a String, and the returned control is not
        ' used.
        Call sprSeek(index)
        Call oneInsert(index, e.Row)
    End Sub

    Private Sub sprSeek02_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSeek02.CellDoubleClick
        tabForm.SelectedTab = tabForm.Tabs("STI_RA02")
        Dim index As Integer = 2
        Call sprSeek(index)
        Call oneInsert(index, e.Row)
    End Sub

    Private Sub sprSeek03_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSeek03.CellDoubleClick
        tabForm.SelectedTab = tabForm.Tabs("STI_RA03")
        Dim index As Integer = 3
        Call sprSeek(index)
        Call oneInsert(index, e.Row)
    End Sub

    Private Sub sprSeek04_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSeek04.CellDoubleClick
        tabForm.SelectedTab = tabForm.Tabs("STI_RA04")
        Dim index As Integer = 4
        Call sprSeek(index)
        Call oneInsert(index, e.Row)
    End Sub

    ''' <summary>
    ''' Dispatches a seek row to the insert routine for its grid: 1 symptoms/sk, 2 prescriptions, 3
    ''' lab, 4 x-ray, 5 reading. Any other index does nothing. The Boolean results of the inserts
    ''' are ignored.
    ''' </summary>
    Private Sub oneInsert(ByVal index As Integer, ByVal row As Integer)
        Select Case index
            Case 1
                skSpreadInsert(row)
            Case 2
                naeyorkSpreadInsert(row)
            Case 3
                labSpreadInsert(row)
            Case 4
                xraySpreadInsert(row)
            Case 5
                readingSpreadInsert(row)
        End Select
    End Sub
    ''' <summary>
    ''' Appends the reading at row sRow of seek grid 5 as a new last row of sprReading. It returns
    ''' False only if the read-back fails.
    ''' </summary>
    Private Function readingSpreadInsert(ByVal sRow As Integer) As Boolean
        Dim irR As imageReadingRecord = New imageReadingRecord

        If spreadToTypeReading(sRow, irR) = False Then
            readingSpreadInsert = False
            Exit Function
        End If
        With sprReading.Sheets(0)
            .RowCount += 1
            Dim Row As Integer = .RowCount - 1

            ' Round trip: the seek cell "2024-03-15" was stripped to "20240315" by
            ' spreadToTypeReading, and is masked back to "2024-03-15" here.
            .Cells(Row, .Columns("촬영일시").Index).Value = Format(Val(irR.performDate), "0000-00-00")
            .Cells(Row, .Columns("판독일시").Index).Value = Format(Val(irR.readingDate), "0000-00-00")
            .Cells(Row, .Columns("검사명").Index).Value = irR.testName
            .Cells(Row, .Columns("판독내용").Index).Value = irR.Conclusion
            .Cells(Row, .Columns("판독의성명").Index).Value = irR.doctorName
            .Cells(Row, .Columns("검사코드").Index).Value = irR.testCode

        End With

        readingSpreadInsert = True
    End Function
    ''' <summary>
    ''' Reads seek grid 5 row Row back into irR. Dates lose their dashes; the other fields are
    ''' trimmed. It always returns True.
    ''' </summary>
    Private Function spreadToTypeReading(ByVal Row As Integer, ByRef irR As imageReadingRecord) As Boolean

        irRecordClear(irR)
        With sprSeek("5").Sheets(0)
            irR.performDate = Replace(.Cells(Row, .Columns("촬영일시").Index).Value, "-", "")
            irR.readingDate = Replace(.Cells(Row, .Columns("판독일시").Index).Value, "-", "")
            irR.testName = Trim(.Cells(Row, .Columns("검사명").Index).Value)
            irR.Conclusion = Trim(.Cells(Row, .Columns("판독내용").Index).Value)
            irR.doctorName = Trim(.Cells(Row, .Columns("판독의성명").Index).Value)
            irR.testCode = Trim(.Cells(Row, .Columns("검사코드").Index).Value)

        End With
        spreadToTypeReading = True

    End Function
    ''' <summary>
    ''' Appends the x-ray at row sRow of seek grid 4 to sprXray. The upload cell type depends on the
    ''' modality.
    ''' </summary>
    Private Function xraySpreadInsert(ByVal sRow As Integer) As Boolean
        Dim labR As labRecord = New labRecord

        If spreadToTypeXray(sRow, labR) = False Then
            xraySpreadInsert = False
            Exit Function
        End If
        With sprXray.Sheets(0)
            .RowCount += 1
            Dim Row As Integer = .RowCount - 1

            .Cells(Row, .Columns("검사일시").Index).Value = Format(Val(labR.Ymd), "0000-00-00")
            .Cells(Row, .Columns("검사명").Index).Value = labR.ysName
            .Cells(Row, .Columns("검사결과").Index).Value = labR.Result
            ' The modality is upper-cased first, so "ct" and "CT" both get a centred checkbox. Any
            ' other or empty modality gets a plain text cell instead.
            Select Case UCase(labR.Modality)
                Case "CR", "DR", "RF", "MA", "CT", "MR"
                    Dim t4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
                    .Cells(Row, .Columns("업로드").Index).CellType = t4
                    .Cells(Row, .Columns("업로드").Index).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                    .Cells(Row, .Columns("업로드").Index).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                Case Else
                    Dim t2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
                    .Cells(Row, .Columns("업로드").Index).CellType = t2
            End Select

            .Cells(Row, .Columns("AccessionNumber").Index).Value = labR.accessionNumber
            .Cells(Row, .Columns("전산코드").Index).Value = labR.yCode
            .Cells(Row, .Columns("PACSUrl").Index).Value = labR.PACSUrl
            .Cells(Row, .Columns("판독일자").Index).Value = labR.readingDate
            .Cells(Row, .Columns("판독의사").Index).Value = labR.readingDoctor
        End With

        xraySpreadInsert = True
    End Function

    ''' <summary>
    ''' Reads seek grid 4 row Row into labR, including Modality, which xraySpreadInsert needs to
    ''' choose the upload cell type. It always returns True.
    ''' </summary>
    Private Function spreadToTypeXray(ByVal Row As Integer, ByRef labR As labRecord) As Boolean

        labRecordClear(labR)
        With sprSeek("4").Sheets(0)
            labR.ysCode = Trim(.Cells(Row, .Columns("검사코드").Index).Value)
            labR.ysName = Trim(.Cells(Row, .Columns("검사명").Index).Value)
            labR.Result = Trim(.Cells(Row, .Columns("검사결과").Index).Value)
            labR.accessionNumber = Trim(.Cells(Row, .Columns("AccessionNumber").Index).Value)
            labR.Ymd = Replace(.Cells(Row, .Columns("검사일자").Index).Value, "-", "")
            labR.yCode = Trim(.Cells(Row, .Columns("전산코드").Index).Value)
            labR.PACSUrl = Trim(.Cells(Row, .Columns("PACSUrl").Index).Value)
            labR.Modality = Trim(.Cells(Row, .Columns("Modality").Index).Value)
            labR.readingDate = Trim(.Cells(Row, .Columns("판독일자").Index).Value)
            labR.readingDoctor = Trim(.Cells(Row, .Columns("판독의사").Index).Value)
        End With
        spreadToTypeXray = True

    End Function
    ''' <summary>
    ''' Appends the lab result at row srow of seek grid 3 to sprLab.
    ''' </summary>
    Private Function labSpreadInsert(ByVal srow As Integer) As Boolean
        Dim labR As labRecord = New labRecord

        If spreadTotypeLab(srow, labR) = False Then
            labSpreadInsert = False
            Exit Function
        End If
        With sprLab.Sheets(0)
            .RowCount += 1
            Dim Row As Integer = .RowCount - 1

            .Cells(Row, .Columns("검사일시").Index).Value = Format(Val(labR.Ymd), "0000-00-00")
            ' The code in labIndex is shown twice: once as the name returned by labindexNameSeek,
            ' and once unchanged in the 구분02 column.
            .Cells(Row, .Columns("구분").Index).Value = labindexNameSeek(labR.labIndex)
            .Cells(Row, .Columns("검사항목명").Index).Value = labR.ysName
            .Cells(Row, .Columns("검사명").Index).Value = labR.subName
            .Cells(Row, .Columns("검사결과").Index).Value = labR.Result
            .Cells(Row, .Columns("참고치").Index).Value = labR.Reference
            .Cells(Row, .Columns("전산코드").Index).Value = labR.yCode
            .Cells(Row, .Columns("구분02").Index).Value = labR.labIndex
        End With

        labSpreadInsert = True
    End Function
    ''' <summary>
    ''' Reads seek grid 3 row row into labR. The 구분02 column supplies labIndex. It always returns
    ''' True.
    ''' </summary>
    Private Function spreadTotypeLab(ByVal row As Integer, ByRef labR As labRecord) As Boolean
        labRecordClear(labR)

        With sprSeek("3").Sheets(0)
            labR.ysCode = Trim(.Cells(row, .Columns("검사코드").Index).Value)
            labR.ysName = Trim(.Cells(row, .Columns("검사항목명").Index).Value)
            labR.subName = Trim(.Cells(row, .Columns("검사명").Index).Value)
            labR.Result = Trim(.Cells(row, .Columns("검사결과").Index).Value)
            labR.Reference = Trim(.Cells(row, .Columns("참고치").Index).Value)

            labR.Ymd = Replace(.Cells(row, .Columns("검사일자").Index).Value, "-", "")
            labR.labIndex = Trim(.Cells(row, .Columns("구분02").Index).Value)
            labR.yCode = Trim(.Cells(row, .Columns("전산코드").Index).Value)

        End With
        spreadTotypeLab = True
    End Function
    ''' <summary>
    ''' Appends the prescription item at row sRow of seek grid 2 to sprJy. The date is masked to
    ''' "yyyy-mm-dd", and dose, count, days, usage, ingredient and unit are copied as read.
    ''' </summary>
    Private Function naeyorkSpreadInsert(ByVal sRow As Integer) As Boolean
        Dim ner As naeyorkRecord = New naeyorkRecord

        If spreadToTypeNaeyork(sRow, ner) = False Then
            naeyorkSpreadInsert = False
            Exit Function
        End If
        With sprJy.Sheets(0)
            .RowCount += 1
            Dim Row As Integer = .RowCount - 1

            .Cells(Row, .Columns("처방일시").Index).Value = Format(Val(ner.Ymd), "0000-00-00")
            .Cells(Row, .Columns("처방약품명").Index).Value = ner.ysName
            .Cells(Row, .Columns("용량").Index).Value = ner.hToyak
            .Cells(Row, .Columns("횟수").Index).Value = ner.Haesu
            .Cells(Row, .Columns("투여기간").Index).Value = ner.Chongto
            .Cells(Row, .Columns("용법").Index).Value = ner.yongbupName
            .Cells(Row, .Columns("전산코드").Index).Value = ner.yCode
            .Cells(Row, .Columns("성분코드").Index).Value = ner.Sungbun
            .Cells(Row, .Columns("성분명").Index).Value = ner.sungbunName
            .Cells(Row, .Columns("단위").Index).Value = ner.Danwi
        End With

        naeyorkSpreadInsert = True
    End Function

End Class
