' Fills the emergency-display grids and one text box on the form from a merged CDA response, one
' method per clinical section. Each grid method reads one section array from the response, sizes
' the first sheet of its grid to the item count, and writes one row per item, finding each cell by
' a column key string. The methods share no state besides the form controls, so they can run in
' any order. Each one writes only its own grid. Assessments are joined into plain text instead of
' being written to a grid.
Imports ezHIE.GLOBAL.Model.CDA.CUS

Partial Public Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Writes diagnosis rows into sprProblem. Row i of the sheet holds item i of the array, because
    ''' nRow starts at 0 and rises once per loop pass, just as ii does.
    ''' </summary>
    Private Sub erDocumentDisplayProblem(ByVal respMdlR As ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService.CdaMergeResponseModel)
        Dim waParam As Object
        Dim mdlOj As ProblemObject

        Dim nRow As Integer

        Dim sv As FarPoint.Win.Spread.SheetView

        ' This is the only method here that checks for a missing section array before reading it.
        ' When Problems is Nothing, the method leaves the grid untouched.
        If respMdlR.Problems IsNot Nothing Then
            'Problem 수집
            waParam = respMdlR.Problems()

            ' UBound returns -1 for an empty array, so a response with zero problems writes
            ' nothing. The sheet then keeps any rows it already had.
            If UBound(waParam) >= 0 Then

                sv = sprProblem.Sheets(0)
                ' The row count is set before any cell is written, so every index from 0 to UBound
                ' is a valid row. For example, an array with UBound 2 gives 3 rows.
                sv.RowCount = UBound(waParam) + 1

                For ii As Integer = 0 To UBound(waParam)
                    mdlOj = waParam(ii)
                    ' Each cell is found through a column key string, so the key must match the
                    ' sheet's column definition. Format with "0000-00-00" shows a numeric value
                    ' such as 12345678 as 1234-56-78.
                    sv.Cells(nRow, sv.Columns("진단일자").Index).Value = Format(mdlOj.StartDate, "0000-00-00")
                    sv.Cells(nRow, sv.Columns("상병코드").Index).Value = mdlOj.ProblemCode
                    sv.Cells(nRow, sv.Columns("상병명").Index).Value = mdlOj.ProblemName_KOR
                    ' nRow always equals ii. It is kept as a separate counter that addresses the
                    ' sheet row.
                    nRow = nRow + 1
                Next
                ' Clearing sv drops only this local reference. The sheet itself stays on the grid
                ' control.
                sv = Nothing
            End If
        End If


    End Sub


    Private Sub erDocumentDisplayMedication(ByVal respMdlR As ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService.CdaMergeResponseModel)
        Dim waParam As Object
        Dim mdlOj As MedicationObject
        Dim sv As FarPoint.Win.Spread.SheetView

        Dim nRow As Integer

        'Medication수집
        waParam = respMdlR.Medications()

        ' An empty medication array ends the method before the sheet is touched. Rows from an
        ' earlier display stay visible.
        If UBound(waParam) < 0 Then Exit Sub

        sv = sprMedication.Sheets(0)
        sv.RowCount = UBound(waParam) + 1

        For ii As Integer = 0 To UBound(waParam)
            mdlOj = waParam(ii)
            ' The same column-key and date-format rules as the problem grid apply here. The
            ' remaining nine cells copy item fields as they are.
            sv.Cells(nRow, sv.Columns("처방일시").Index).Value = Format(mdlOj.StartDate, "0000-00-00")
            sv.Cells(nRow, sv.Columns("처방약품명").Index).Value = mdlOj.MedicationName
            sv.Cells(nRow, sv.Columns("용량").Index).Value = mdlOj.DoseQuantity
            sv.Cells(nRow, sv.Columns("횟수").Index).Value = mdlOj.RepeatNumber
            sv.Cells(nRow, sv.Columns("투여기간").Index).Value = mdlOj.Period
            sv.Cells(nRow, sv.Columns("용법").Index).Value = mdlOj.Usage
            sv.Cells(nRow, sv.Columns("전산코드").Index).Value = mdlOj.MedicationCode
            sv.Cells(nRow, sv.Columns("성분코드").Index).Value = mdlOj.MajorComponentCode
            sv.Cells(nRow, sv.Columns("성분명").Index).Value = mdlOj.MajorComponent
            sv.Cells(nRow, sv.Columns("단위").Index).Value = mdlOj.DoseQuantityUnit
            nRow = nRow + 1
        Next

        sv = Nothing

    End Sub

    Private Sub erDocumentDisplayLaboratory(ByVal respMdlR As ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService.CdaMergeResponseModel)
        Dim waParam As Object
        Dim mdlOj As LaboratoryTestObject

        Dim nRow As Integer

        Dim sv As FarPoint.Win.Spread.SheetView


        'LaboratoryTest 수집
        waParam = respMdlR.LaboratoryTests()


        If UBound(waParam) < 0 Then Exit Sub

        ' Rows are written to the first sheet of sprLaboratory only.
        sv = sprLaboratory.Sheets(0)
        sv.RowCount = UBound(waParam) + 1

        For ii As Integer = 0 To UBound(waParam)
            mdlOj = waParam(ii)


            sv.Cells(nRow, sv.Columns("검사일시").Index).Value = Format(mdlOj.Date, "0000-00-00")
            ' The two 구분 columns take the lab type string and the test code, while 전산코드 takes the
            ' entry code.
            sv.Cells(nRow, sv.Columns("구분01").Index).Value = mdlOj.LabTypeString
            sv.Cells(nRow, sv.Columns("검사항목명").Index).Value = mdlOj.EntryName
            sv.Cells(nRow, sv.Columns("검사명").Index).Value = mdlOj.TestName
            sv.Cells(nRow, sv.Columns("검사결과").Index).Value = mdlOj.ResultValue
            sv.Cells(nRow, sv.Columns("참고치").Index).Value = mdlOj.Reference
            sv.Cells(nRow, sv.Columns("전산코드").Index).Value = mdlOj.EntryCode
            sv.Cells(nRow, sv.Columns("구분02").Index).Value = mdlOj.TestCode
            nRow = nRow + 1

        Next

        sv = Nothing

    End Sub

    Private Sub erDocumentDisplayProcedure(ByVal respMdlR As ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService.CdaMergeResponseModel)
        Dim waParam As Object
        Dim mdlOj As ProcedureObject

        Dim nRow As Integer

        Dim sv As FarPoint.Win.Spread.SheetView

        'Procedure 수집
        waParam = respMdlR.Procedures()

        If UBound(waParam) < 0 Then Exit Sub

        sv = sprProcedure.Sheets(0)
        sv.RowCount = UBound(waParam) + 1

        For ii As Integer = 0 To UBound(waParam)
            mdlOj = waParam(ii)

            ' Only the procedure date is reformatted. Code, names, anesthesia and text are copied
            ' unchanged.
            sv.Cells(nRow, sv.Columns("수술일자").Index).Value = Format(mdlOj.Date, "0000-00-00")
            sv.Cells(nRow, sv.Columns("수술코드").Index).Value = mdlOj.ProcedureCode
            sv.Cells(nRow, sv.Columns("수술명").Index).Value = mdlOj.ProcedureName
            sv.Cells(nRow, sv.Columns("수술후진단명").Index).Value = mdlOj.PostDiagnosisName
            sv.Cells(nRow, sv.Columns("마취종류").Index).Value = mdlOj.Anesthesia
            sv.Cells(nRow, sv.Columns("응급처치사항").Index).Value = mdlOj.Text
            nRow = nRow + 1
        Next

        sv = Nothing

    End Sub

    Private Sub erDocumentDisplayAllergy(ByVal respMdlR As ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService.CdaMergeResponseModel)
        Dim waParam As Object
        Dim mdlOj As AllergyObject

        Dim nRow As Integer

        Dim sv As FarPoint.Win.Spread.SheetView

        'Allergy 수집
        waParam = respMdlR.Allergies()

        If UBound(waParam) < 0 Then Exit Sub

        sv = sprAllergy.Sheets(0)
        sv.RowCount = UBound(waParam) + 1

        For ii As Integer = 0 To UBound(waParam)
            mdlOj = waParam(ii)

            ' The start date of each allergy item fills the 등록일자 column.
            sv.Cells(nRow, sv.Columns("등록일자").Index).Value = Format(mdlOj.StartDate, "0000-00-00")
            sv.Cells(nRow, sv.Columns("알러지요인").Index).Value = mdlOj.AllergyType
            sv.Cells(nRow, sv.Columns("알러지명").Index).Value = mdlOj.Allergy
            sv.Cells(nRow, sv.Columns("반응").Index).Value = mdlOj.Reaction
            sv.Cells(nRow, sv.Columns("약품코드").Index).Value = mdlOj.MedicationCode
            sv.Cells(nRow, sv.Columns("약품명").Index).Value = mdlOj.MedicationName
            sv.Cells(nRow, sv.Columns("의약품 부작용 증상").Index).Value = mdlOj.AdverseReaction
            nRow = nRow + 1
        Next
        sv = Nothing
    End Sub

    Private Sub erDocumentDisplayImmunization(ByVal respMdlR As ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService.CdaMergeResponseModel)
        Dim waParam As Object
        Dim mdlOj As ImmunizationObject

        Dim nRow As Integer

        Dim sv As FarPoint.Win.Spread.SheetView

        'Immunization 수집
        waParam = respMdlR.Immunizations()

        If UBound(waParam) < 0 Then Exit Sub

        sv = sprImmunization.Sheets(0)
        sv.RowCount = UBound(waParam) + 1

        For ii As Integer = 0 To UBound(waParam)

            mdlOj = waParam(ii)

            ' Each immunization gives one row: its date, immunization name, vaccine name and
            ' repeat number.
            sv.Cells(nRow, sv.Columns("접종일자").Index).Value = Format(mdlOj.Date, "0000-00-00")
            sv.Cells(nRow, sv.Columns("예방접종명칭").Index).Value = mdlOj.ImmunizationName
            sv.Cells(nRow, sv.Columns("백신명").Index).Value = mdlOj.VaccineName
            sv.Cells(nRow, sv.Columns("접종차수").Index).Value = mdlOj.RepeatNumber
            nRow = nRow + 1
        Next
        sv = Nothing
    End Sub

    Private Sub erDocumentDisplayVitalSign(ByVal respMdlR As ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService.CdaMergeResponseModel)
        Dim waParam As Object
        Dim mdlOj As VitalSignsObject

        Dim nRow As Integer

        Dim sv As FarPoint.Win.Spread.SheetView

        'VitalSigns 수집
        waParam = respMdlR.VitalSigns

        If UBound(waParam) < 0 Then Exit Sub
        sv = sprVitalSign.Sheets(0)
        sv.RowCount = UBound(waParam) + 1
        For ii As Integer = 0 To UBound(waParam)

            mdlOj = waParam(ii)

            sv.Cells(nRow, sv.Columns("측정일자").Index).Value = Format(mdlOj.Date, "0000-00-00")
            sv.Cells(nRow, sv.Columns("키").Index).Value = mdlOj.Height
            sv.Cells(nRow, sv.Columns("몸무게").Index).Value = mdlOj.Weight
            sv.Cells(nRow, sv.Columns("혈압(고)").Index).Value = mdlOj.BP_Systolic
            sv.Cells(nRow, sv.Columns("혈압(저)").Index).Value = mdlOj.BP_Diastolic
            sv.Cells(nRow, sv.Columns("체온").Index).Value = mdlOj.BodyTemperature
            ' DistinctionString is shown as text in the 처치 전/후 구별 column.
            sv.Cells(nRow, sv.Columns("처치 전/후 구별").Index).Value = mdlOj.DistinctionString
            sv.Cells(nRow, sv.Columns("환자의식상태").Index).Value = mdlOj.MentalStatus
            sv.Cells(nRow, sv.Columns("심박수").Index).Value = mdlOj.HeartRate
            sv.Cells(nRow, sv.Columns("기타").Index).Value = mdlOj.ETC
            nRow = nRow + 1

        Next
        sv = Nothing
    End Sub

    Private Sub erDocumentDisplayInfection(ByVal respMdlR As ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService.CdaMergeResponseModel)
        Dim waParam As Object
        Dim mdlOj As InfectionObject


        Dim nRow As Integer

        Dim sv As FarPoint.Win.Spread.SheetView

        'Infection 수집
        waParam = respMdlR.Infections()


        If UBound(waParam) < 0 Then Exit Sub

        sv = sprInfection.Sheets(0)
        sv.RowCount = UBound(waParam) + 1

        For ii As Integer = 0 To UBound(waParam)
            mdlOj = waParam(ii)

            ' Infection rows reformat three date fields: onset, diagnosis and reported date. The
            ' other fields are copied as they are.
            sv.Cells(nRow, sv.Columns("발병일자").Index).Value = Format(mdlOj.OnsetDate, "0000-00-00")
            sv.Cells(nRow, sv.Columns("진단일자").Index).Value = Format(mdlOj.DiagnosisDate, "0000-00-00")
            sv.Cells(nRow, sv.Columns("감염병명").Index).Value = mdlOj.InfectionName
            sv.Cells(nRow, sv.Columns("신고일").Index).Value = Format(mdlOj.ReportedDate, "0000-00-00")
            sv.Cells(nRow, sv.Columns("환자분류").Index).Value = mdlOj.Classification
            sv.Cells(nRow, sv.Columns("확진검사결과").Index).Value = mdlOj.TestResult
            sv.Cells(nRow, sv.Columns("입원여부").Index).Value = mdlOj.AdmissionYN
            sv.Cells(nRow, sv.Columns("추정감염지역").Index).Value = mdlOj.SuspectedArea
            nRow = nRow + 1
        Next
        sv = Nothing

    End Sub

    ''' <summary>
    ''' Joins the Assessment text of every item into txtAssessment, one item per line, instead of
    ''' filling a grid. With an empty array, the text box keeps its earlier content.
    ''' </summary>
    Private Sub erDocumentDisplayAssessment(ByVal respMdlR As ezHIE.GLOBAL.Model.COM.CPX.CdaMergerService.CdaMergeResponseModel)
        Dim waParam As Object
        Dim mdlOj As AssessmentObject

        Dim strAss As String = ""


        'Assessment 수집
        waParam = respMdlR.Assessments()

        If UBound(waParam) < 0 Then Exit Sub

        For ii As Integer = 0 To UBound(waParam)
            mdlOj = waParam(ii)

            ' Until strAss holds non-blank text, each item replaces it rather than being appended.
            ' For example, items "  ", "A", "B" give "A" & vbCrLf & "B". The whitespace-only first
            ' item is dropped, and no leading line break appears.
            If Trim(strAss) = "" Then
                strAss = mdlOj.Assessment
            Else
                strAss = strAss & vbCrLf & mdlOj.Assessment
            End If

        Next

        ' The text box is assigned once, after the whole loop, so it receives the full joined
        ' text.
        txtAssessment.Text = strAss
    End Sub

End Class
