' Moves rows from the lookup spreads (sprSeek) into the request grids, lets the Delete key remove
' rows from those grids, and opens the hospital picker and the notice window. The menu handlers
' turn the selected tabSeek tab into an index from 1 to 5, switch tabForm to the matching tab, and
' pass that index to allInsert or oneInsert. The spreadToType functions read one lookup row into a
' record and return False when its code is blank. In sprHospital, a double-click on row 1, column
' 0 opens the modal picker through hospitalShow, and the hospital is reloaded only if the OID cell
' changed.
Imports FarPoint.Win.Spread
Imports pelnodexModCommon

Partial Public Class frmHIERequest
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Property _frmHIENotice As frmHIENotice

#Region "KeyStruct"
    Private Structure allergyRecord          '알레르기 위험인자
        Dim Ymd As String
        Dim allergyTypeCode As String
        Dim allergyType As String
        Dim Allergy As String
        Dim Reaction As String
        Dim yCode As String
        Dim yName As String
        Dim Effect As String
    End Structure

    Private Structure operationRecord        '수술&시술
        Dim Ymd As String
        Dim opCode As String
        Dim opName As String
        Dim opLater As String
        Dim Anesthesia As String
    End Structure
#End Region

    ''' <summary>
    ''' Reads a row of sprSeek(2) into nyR. The record is cleared first, so a False return leaves it
    ''' empty rather than holding values from an earlier row. A blank 처방코드 after Trim stops the read
    ''' before any other column is touched.
    ''' </summary>
    Private Function spreadToTypeNaeyork(Row As Integer, ByRef nyR As naeyorkRecord) As Boolean
        naeyorkRecordClear(nyR)

        With sprSeek(2).Sheets(0)
            nyR.ysCode = Trim(.Cells(Row, .Columns("처방코드").Index).Value)
            If Trim(nyR.ysCode) = "" Then
                spreadToTypeNaeyork = False
                Exit Function
            End If

            nyR.ysName = Trim(.Cells(Row, .Columns("처방약품명").Index).Value)
            ' Val takes the leading numeric part of the text, so "1.5" gives 1.5 and an empty cell
            ' gives 0.
            nyR.hToyak = Val(.Cells(Row, .Columns("용량").Index).Value) ' hToyak
            nyR.Haesu = Val(.Cells(Row, .Columns("횟수").Index).Value) ' Haesu
            nyR.Chongto = Val(.Cells(Row, .Columns("투여기간").Index).Value) ' Chongto
            nyR.yongbupName = Trim(.Cells(Row, .Columns("용법").Index).Value) ' yongbupName
            ' Dashes are stripped so the date is kept as digits only; skSpreadInsert shows how the
            ' dashes come back when a date is displayed.
            nyR.Ymd = Replace(.Cells(Row, .Columns("처방일자").Index).Value, "-", "") ' Ymd
            nyR.yCode = Trim(.Cells(Row, .Columns("전산코드").Index).Value) ' yCode
            nyR.Sungbun = Trim(.Cells(Row, .Columns("성분코드").Index).Value) ' Sungbun
            nyR.sungbunName = Trim(.Cells(Row, .Columns("성분명").Index).Value) ' sungbunName
            nyR.Danwi = Trim(.Cells(Row, .Columns("단위").Index).Value) ' Danwi
        End With
        spreadToTypeNaeyork = True
    End Function

    ''' <summary>
    ''' Reads sRow of sprSeek(1) through spreadToTypeSK and appends it as a new last row of sprSk.
    ''' It returns False without changing sprSk when the 상병코드 cell is blank.
    ''' </summary>
    Private Function skSpreadInsert(sRow As Integer) As Boolean
        Dim addRowIndex As Integer
        Dim skR As skRecord = New skRecord

        If spreadToTypeSK(sRow, skR) = False Then
            skSpreadInsert = False
            Exit Function
        End If

        With sprSk.Sheets(0)
            .RowCount += 1 ' 처방내역 끝에 행을 추가한다.
            addRowIndex = .RowCount - 1

            ' Val turns the digit string into a number, and the mask puts the dashes back:
            ' "12345678" becomes "1234-56-78". An empty Ymd gives Val 0, which shows as
            ' "0000-00-00".
            .Cells(addRowIndex, .Columns("진단일자").Index).Value = Format(Val(skR.Ymd), "0000-00-00")
            .Cells(addRowIndex, .Columns("상병코드").Index).Value = skR.skCode
            .Cells(addRowIndex, .Columns("한글상병명").Index).Value = skR.skName
            .Cells(addRowIndex, .Columns("영문상병명").Index).Value = skR.skEngName

        End With

        skSpreadInsert = True
    End Function

    ''' <summary>
    ''' Unlike spreadToTypeNaeyork, this reads Ymd before the code check and stores the codes and
    ''' names untrimmed. Only the blank test uses Trim, so a code made only of spaces still returns
    ''' False.
    ''' </summary>
    Private Function spreadToTypeSK(Row As Integer, ByRef skR As skRecord) As Boolean
        skRecordClear(skR)

        With sprSeek(1).Sheets(0)
            skR.Ymd = Replace(.Cells(Row, .Columns("진단일자").Index).Value, "-", "")
            skR.skCode = .Cells(Row, .Columns("상병코드").Index).Value
            If Trim(skR.skCode) = "" Then
                spreadToTypeSK = False
                Exit Function
            End If

            skR.skName = .Cells(Row, .Columns("한글상병명").Index).Value
            skR.skEngName = .Cells(Row, .Columns("영문상병명").Index).Value
        End With

        spreadToTypeSK = True
    End Function


    ''' <summary>
    ''' Passes every row from 0 through the last row holding data to oneInsert, including any empty
    ''' rows in between.
    ''' </summary>
    Private Sub allInsert(Index As Integer)
        Dim LastRowIndex As Integer
        Dim i As Integer

        With sprSeek(Index).Sheets(0)
            LastRowIndex = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            For i = 0 To LastRowIndex
                oneInsert(Index, i)
            Next
        End With
    End Sub

    ''' <summary>
    ''' If no tab name matches, Index keeps its default of 0, tabForm is not switched, and
    ''' sprSeek(0) is passed on.
    ''' </summary>
    Private Sub 전체이동ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 전체이동ToolStripMenuItem.Click
        Dim Index As Integer

        If tabSeek.SelectedTab.Name = "STI_Left01" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA01")
            Index = 1
        ElseIf tabSeek.SelectedTab.Name = "STI_Left02" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA02")
            Index = 2
        ElseIf tabSeek.SelectedTab.Name = "STI_Left03" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA03")
            Index = 3
        ElseIf tabSeek.SelectedTab.Name = "STI_Left04" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA04")
            Index = 4
        ElseIf tabSeek.SelectedTab.Name = "STI_Left05" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA05")
            Index = 5
        End If

        allInsert(Index)
    End Sub

    ''' <summary>
    ''' Uses the same tab mapping as the move-all handler, but only the active row of the chosen
    ''' lookup sheet is moved.
    ''' </summary>
    Private Sub 선택이동ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 선택이동ToolStripMenuItem.Click
        Dim Index As Integer

        If tabSeek.SelectedTab.Name = "STI_Left01" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA01")
            Index = 1
        ElseIf tabSeek.SelectedTab.Name = "STI_Left02" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA02")
            Index = 2
        ElseIf tabSeek.SelectedTab.Name = "STI_Left03" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA03")
            Index = 3
        ElseIf tabSeek.SelectedTab.Name = "STI_Left04" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA04")
            Index = 4
        ElseIf tabSeek.SelectedTab.Name = "STI_Left05" Then
            tabForm.SelectedTab = tabForm.Tabs("STI_RA05")
            Index = 5
        End If

        With sprSeek(Index).ActiveSheet
            oneInsert(Index, .ActiveRowIndex)
        End With
    End Sub

    ''' <summary>
    ''' Runs allInsert for indexes 1 to 4 in turn without switching tabForm. Index 5, which the
    ''' other menus can reach, is not included here.
    ''' </summary>
    Private Sub 모든내역이동ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 모든내역이동ToolStripMenuItem.Click
        Dim Index As Integer

        For Index = 1 To 4
            allInsert(Index)
        Next
    End Sub

    ''' <summary>
    ''' Delete removes the active row. The zero-row guard skips the removal when the grid is empty.
    ''' </summary>
    Private Sub sprSk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprSk.KeyDown
        With sprSk.Sheets(0)
            Select Case e.KeyCode

                Case Keys.Delete
                    If .RowCount = 0 Then Exit Sub
                    .RemoveRows(.ActiveRowIndex, 1)
            End Select
        End With
    End Sub

    Private Sub sprJy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprJy.KeyDown
        With sprJy.Sheets(0)
            Select Case e.KeyCode

                Case Keys.Delete
                    If .RowCount = 0 Then Exit Sub
                    .RemoveRows(.ActiveRowIndex, 1)
            End Select
        End With
    End Sub

    Private Sub sprLab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprLab.KeyDown
        With sprLab.Sheets(0)
            Select Case e.KeyCode

                Case Keys.Delete
                    If .RowCount = 0 Then Exit Sub
                    .RemoveRows(.ActiveRowIndex, 1)
            End Select
        End With
    End Sub

    Private Sub sprXray_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprXray.KeyDown
        With sprXray.Sheets(0)
            Select Case e.KeyCode
                Case Keys.Delete
                    If .RowCount = 0 Then Exit Sub
                    .RemoveRows(.ActiveRowIndex, 1)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' After the removal, RowCount is set back to 10, so the grid keeps ten rows. If it held more
    ''' than ten, the extra rows at the end are cut off.
    ''' </summary>
    Private Sub sprOperation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprOperation.KeyDown
        With sprOperation.Sheets(0)
            Select Case e.KeyCode
                Case Keys.Delete
                    .RemoveRows(.ActiveRowIndex, 1) : .RowCount = 10
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Works the same way as the operation grid: the active row is removed and the grid is reset to
    ''' ten rows.
    ''' </summary>
    Private Sub sprAllergy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprAllergy.KeyDown
        With sprAllergy.Sheets(0)
            Select Case e.KeyCode
                Case Keys.Delete
                    .RemoveRows(.ActiveRowIndex, 1) : .RowCount = 10
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The attachment grid is reset to five rows after each removal.
    ''' </summary>
    Private Sub sprAttachFile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprAttachFile.KeyDown
        With sprAttachFile.Sheets(0)
            Select Case e.KeyCode
                Case Keys.Delete
                    .RemoveRows(.ActiveRowIndex, 1)
                    .RowCount = 5
            End Select
        End With
    End Sub

    ''' <summary>
    ''' recipientHospitalInfoCheck fills hR. If it returns False, a message is shown and no window
    ''' opens.
    ''' </summary>
    Private Sub btnNotice_Click(sender As Object, e As EventArgs) Handles btnNotice.Click
        Dim hR As hospitalInfoRecord = New hospitalInfoRecord
        Dim frmCheck As Form = Nothing

        If recipientHospitalInfoCheck(hR) = False Then
            Msg("의뢰할 의료기관 정보를 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If

        ' Any open form named "frmHIENotice" is closed and disposed so only one notice window
        ' stays open.
        frmCheck = Application.OpenForms("frmHIENotice")
        If frmCheck IsNot Nothing Then
            frmCheck.Close()
            frmCheck.Dispose()
        End If

        ' The new notice window receives the recipient OID and is shown modeless, only if
        ' firstSetting returns True.
        Dim frm = New frmHIENotice
        frm.organizationID = hR.OID
        If frm.firstSetting = True Then
            frm.Show()
        End If
        ' Setting frm to Nothing drops only this local reference. A window that was shown stays
        ' open.
        frm = Nothing

    End Sub

    Private Sub sprHospital_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHospital.CellDoubleClick
        Dim institutionOID As String = ""

        ' Only row 1, column 0 acts. This test exits only when both the column and the row differ.
        ' For example, column 0, row 3 passes this test, fails the next one, and reaches the final
        ' Exit Sub.
        If e.Column <> 0 And e.Row <> 1 Then Exit Sub

        If e.Column = 0 And e.Row = 1 Then
            Dim seekInstitutionName As String = ""
            ' The OID is captured before the picker opens so that a new pick can be detected
            ' afterwards.
            Dim previousOID As String = sprHospital.Sheets(0).Cells(1, sprHospital.Sheets(0).Columns("OID").Index).Value

            ' A double-click pick writes row 1 without setting returnTrue, so the OID cell tells a new pick.
            hospitalShow(institutionOID, seekInstitutionName)
            institutionOID = sprHospital.Sheets(0).Cells(1, sprHospital.Sheets(0).Columns("OID").Index).Value
            ' hospitalInfoLoad runs only when the OID cell holds a different value. Cancelling or
            ' picking the same hospital leaves the loaded data as it is.
            If institutionOID <> previousOID Then hospitalInfoLoad(institutionOID)
            Exit Sub
        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' 의료기관 선택 화면을 보여준다.
    ''' </summary>
    ''' <param name="institutionOID">의료기관을 구분하기 위한 OID정보이며 이를 기준으로 조회함</param>
    ''' <param name="institutionName">의료기관 명을 반환하기 위한 변수</param>
    ''' 
    ''' <returns>의료기관 선택 여부</returns>
    Public Function hospitalShow(Optional ByRef institutionOID As String = "", Optional ByRef institutionName As String = "", Optional multiSelect As Boolean = False) As Boolean
        '2019-05-20
        Dim frmMedical As New frmHIEHospital()
        ' returnBoolean starts as False. If firstSetting fails, the dialog never shows, the
        ' function returns False, and the ByRef arguments stay as they were.
        Dim returnBoolean As Boolean

        With frmMedical
            .sprHospital.Sheets(0).Columns(0).Visible = False

            ' Each call builds a new picker, so these settings start from a known state. onechoice
            ' is always True, and multiSelect comes from the caller.
            .returnTrue = False
            .medicalInstitutionOID = bhR.organizationID
            .seekInstitutionOID = ""
            .seekInstitutionName = ""
            .onechoice = True
            .multiSelect = multiSelect

            If .firstSetting = True Then
                .public_main = Me
                ' ShowDialog blocks until the picker closes, so returnTrue and the seek fields
                ' read next hold the result of that pick.
                .ShowDialog()

                returnBoolean = .returnTrue
                ' institutionOID and institutionName are written only when the picker reports a
                ' selection. Otherwise the caller's values are kept.
                If returnBoolean = True Then
                    institutionOID = .seekInstitutionOID
                    institutionName = .seekInstitutionName
                End If
            End If
        End With
        ' Dispose comes after the picker's fields have been copied out, so it must stay below
        ' those reads.
        frmMedical.Dispose()

        hospitalShow = returnBoolean
    End Function

    Private Sub chk상종구조전환사업_CheckedChanged(sender As Object, e As EventArgs) Handles chk상종구조전환사업.CheckedChanged
        ' formLoaded stops CheckedChanged events that fire during initialisation from recomputing
        ' the number. The checkbox state is passed as the last argument to lastNumberSeek.
        If formLoaded = True Then
            txtLastNumber.Text = lastNumberSeek(documentType, bhR.Ymd, bhR.hosKiho, chk상종구조전환사업.Checked)
        End If
    End Sub
End Class
