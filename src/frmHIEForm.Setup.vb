' Sets up the consent or withdrawal form for document code "57016-8" and sends it. firstSetting
' picks the spread sheet (0 for consent, 1 for withdrawal), then consentSetting shows that sheet,
' refills every combo through ComboSet, copies values from wjR and bhR into tagged cells, and for
' a withdrawal loads the tab-separated OID and department lists into side grids. Combo change
' handlers then switch panels as the user picks a policy, relation or signing method. The shared
' sheetIndex and consentAbolition flags must be set before consentSetting runs, because every step
' reads them.
Imports pelnodexModComSpread
Imports pelnodexModCommon

Partial Public Class frmHIEForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid of withdrawn institutions; sheet 0 gets one appended row per OID from
    ''' abolitionOIDToSpread, with the name in column 0 and the OID in column 1.
    ''' </summary>
    Public WithEvents sprHospital As FarPoint.Win.Spread.FpSpread

    ''
    ''--- 문서관련 변수

    ''
    Public Function firstSetting(Optional abolitionOIDs As String = "", Optional abolitionDepts As String = "") As Boolean
        Call modComSpread.SpreadSetCursor(Me)
        sendTrue = False

        Select Case Trim(documentCode)

            ' sheetIndex has to be chosen before consentSetting, which shows that sheet and writes
            ' every tagged value into it.
            Case "57016-8" '동의철회서
                sheetIndex = 0
                If consentAbolition Then sheetIndex = 1
                Call consentSetting(Format(Now, "yyyyMMdd"), abolitionOIDs, abolitionDepts)
                If consentAbolition Then
                    Text = "철회서 작성 ♣ 서비스 주소 : " & bhR.endPoint
                Else
                    Text = "동의서 작성 ♣ 서비스 주소 : " & bhR.endPoint
                End If
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Handles only sheets 0 and 1: it makes the requested sheet visible, then hides the other one.
    ''' </summary>
    Private Sub sheetVisibled(oSheet As Integer)
        Dim i As Integer
        With sprForm
            .Sheets(oSheet).Visible = True
            For i = 0 To 1 '스프레드 문서 종류
                If i = oSheet Then
                Else
                    .Sheets(i).Visible = False
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Every combo is cleared before it is filled, so running this again does not duplicate items.
    ''' The change handlers later read the code from the first two characters of an item, so the
    ''' padding in these texts has to stay as it is.
    ''' </summary>
    Private Sub ComboSet()
        With cmbSign.Items
            .Clear()
            .Add("전자서명")
            .Add("서면동의")
            .Add("온라인동의")
            .Add("마우스서명")
            ' Setting the index raises cmbSign_SelectedIndexChanged, so the "전자서명" layout with the
            ' sign pad button is shown by default.
            cmbSign.SelectedIndex = 0
        End With

        With cmbRelation.Items '수신자 : 수진자와 환자 관계
            .Clear()
            .Add("0" & Space(2) & relationTypeNameSeek("0"))
            .Add("1" & Space(2) & relationTypeNameSeek("1"))
            .Add("2" & Space(2) & relationTypeNameSeek("2"))
            .Add("3" & Space(2) & relationTypeNameSeek("3"))
        End With

        With cmbGuardianRelation.Items '수진자와 대리인 관계
            .Clear()
            .Add(" 0" & Space(2) & "아버지")
            .Add(" 1" & Space(2) & "어머니")
            .Add(" 2" & Space(2) & "할머니")
            .Add(" 3" & Space(2) & "할아버지")
            .Add(" 4" & Space(2) & "부인")
            .Add(" 5" & Space(2) & "남편")
            .Add(" 6" & Space(2) & "가족")
            .Add(" 7" & Space(2) & "아들")
            .Add(" 8" & Space(2) & "딸")
            .Add(" 9" & Space(2) & "손녀")
            .Add("10" & Space(2) & "손자")
            .Add("11" & Space(2) & "이웃")
            .Add("12" & Space(2) & "동거인")
            .Add("13" & Space(2) & "본인")
        End With

        With cmbPolicyType.Items '정책유형
            .Clear()
            .Add(" 2  " & modHIBase.policyTypeNameSeek("2"))
            .Add(" 3  " & modHIBase.policyTypeNameSeek("3"))

        End With

        With cmbRoleType.Items '대리인 관계 유형
            .Clear()
            .Add(" 0  " & roleTypeNameSeek("0"))
            .Add(" 1  " & roleTypeNameSeek("1"))
            .Add(" 2  " & roleTypeNameSeek("2"))
        End With

    End Sub

    ''' <summary>
    ''' Ymd only feeds the date picker; the date fields on the sheet are split from bhR.Ymd instead.
    ''' </summary>
    Private Sub consentSetting(Ymd As String, Optional abolitionOIDs As String = "", Optional abolitionDepts As String = "")
        sheetVisibled(sheetIndex)
        Call ComboSet()
        If consentAbolition Then
            lblch.Visible = True
            pnlchback.Visible = True
            cmdButton.Text = "철회"
        Else
            lblch.Visible = False
            pnlchback.Visible = False
            cmdButton.Text = "동의"
        End If

        ' An 8-digit yyyyMMdd value goes through Val and the digit mask and comes out as
        ' yyyy-MM-dd for the picker.
        dtpYmd.Value = Format(Val(Ymd), "0000-00-00")

        txtSuname.Text = wjR.Suname

        ' Selecting the relation raises cmbRelation_SelectedIndexChanged, which runs
        ' guardianSetting and sets cmbRoleType.
        cmbRelation.SelectedItem = relationNameSeek(wjR.Kwange) '수진자와 환자 관계 dropdown

        txtGuardianName.Text = wjR.Piboname

        ' Runs after the relation selection, so this role choice replaces the one guardianSetting
        ' made.
        If Val(wjR.Kwange) = "1" Then
            cmbRoleType.SelectedIndex = 0
        Else
            cmbRoleType.SelectedIndex = 1
        End If


        With sprForm.Sheets(sheetIndex)
            If consentAbolition Then
                call abolitionOIDToSpread(abolitionOIDs)
                call abolitionDeptToSpread(abolitionDepts)
                ' If either list has entries, the withdrawal is partial (policy "3") and the
                ' matching part checkboxes are ticked; if both are blank it is a full withdrawal
                ' (policy "2") with "전체선택" ticked.
                If Trim(abolitionOIDs) <> "" Or Trim(abolitionDepts) <> "" Then
                    cmbPolicyType.Text = " 3  " & modHIBase.policyTypeNameSeek("3")
                    ' Called directly, so the panels switch even if assigning Text does not raise
                    ' the combo's change event.
                    policySetting("3")
                    If Trim(abolitionOIDs) <> "" Then
                        modHIBase.spreadCheckSetFromTag(sprForm, sheetIndex, "부분의료기관선택", True)
                    End If
                    If Trim(abolitionDepts) <> "" Then
                        modHIBase.spreadCheckSetFromTag(sprForm, sheetIndex, "부분진료과선택", True)
                    End If
                Else
                    cmbPolicyType.Text = " 2  " & modHIBase.policyTypeNameSeek("2")
                    policySetting("2")
                    modHIBase.spreadCheckSetFromTag(sprForm, sheetIndex, "전체선택", True)
                End If 'Trim(abolitionOIDs) <> "" or Trim(abolitionDepts)<>""
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "접수일", Format(Val(modHIBase.bhR.Ymd), "0000-00-00"))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "접수기관", modHIBase.bhR.hosName)
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "수진자명", Trim(modHIBase.wjR.Suname))
                ' Uses wjR.Wj4 as the contact when it is non-blank and falls back to wjR.Tel. IIf
                ' evaluates both arguments either way.
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "수진자연락처", IIf(Trim(modHIBase.wjR.Wj4) <> "", modHIBase.wjR.Wj4, modHIBase.wjR.Tel))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "수진자주민등록번호", Format(Val(modHIBase.wjR.BirthDay), "0000-00-00"))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "수진자주소", Trim(modHIBase.wjR.Wj15))
                ' Splits bhR.Ymd as yyyyMMdd: the first 4 characters are the year, characters 5-6
                ' the month and 7-8 the day.
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "작성년도", Strings.Left(modHIBase.bhR.Ymd, 4))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "작성월", Mid(modHIBase.bhR.Ymd, 5, 2))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "작성일", Mid(modHIBase.bhR.Ymd, 7, 2))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "동의자성명", Trim(modHIBase.wjR.Suname))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "동의자연락처", IIf(Trim(modHIBase.wjR.Wj4) <> "", modHIBase.wjR.Wj4, modHIBase.wjR.Tel))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "동의자관계", "본인")

            Else
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "수진자명", Trim(modHIBase.wjR.Suname))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "수진자연락처", IIf(Trim(modHIBase.wjR.Wj4) <> "", modHIBase.wjR.Wj4, modHIBase.wjR.Tel))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "수진자주민등록번호", Format(Val(modHIBase.wjR.BirthDay), "0000-00-00"))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "수진자주소", Trim(modHIBase.wjR.Wj15))

                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "작성년도", Strings.Left(modHIBase.bhR.Ymd, 4))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "작성월", Mid(modHIBase.bhR.Ymd, 5, 2))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "작성일", Mid(modHIBase.bhR.Ymd, 7, 2))
                modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "동의자성명", Trim(modHIBase.wjR.Suname))
            End If
        End With

    End Sub

    ''' <summary>
    ''' Items look like " 2  name", so the trimmed first two characters give the policy code "2" or
    ''' "3".
    ''' </summary>
    Private Sub cmbPolicyType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPolicyType.SelectedIndexChanged
        Dim s As String
        s = Trim(Strings.Left(cmbPolicyType.SelectedItem, 2))

        Call policySetting(s)

    End Sub
    ''' <summary>
    ''' Policy "3" hides the withdrawal-reason input and shows the part-selection panel. Any other
    ''' code does the reverse.
    ''' </summary>
    Private Sub policySetting(policyType As String)
        Select Case Trim(policyType)
            Case "3" '부분철회
                lblWithdrawalReason.Visible = False
                txtWithdrawalReason.Visible = False
                pnlchbackback02.Visible = True

            Case Else
                lblWithdrawalReason.Visible = True
                txtWithdrawalReason.Visible = True
                pnlchbackback02.Visible = False
        End Select

    End Sub
    ''' <summary>
    ''' Input is a tab-separated list of OIDs. For example, two OIDs give two appended rows, and the
    ''' looked-up names are joined into "nameA, nameB" in the "의료기관명칭" cell. A blank list leaves
    ''' both the grid and the cell untouched.
    ''' </summary>
    Private Sub abolitionOIDToSpread(abolitionOIDs As String)
        Dim wOIDs() As String
        Dim otmp As String
        Dim oName As String

        Dim j, i As Integer

        otmp = ""

        If Trim(abolitionOIDs) <> "" Then
            wOIDs = Split(abolitionOIDs, vbTab)

            With sprHospital.Sheets(0)
                For i = 0 To UBound(wOIDs)
                    .RowCount += 1
                    oName = getMedicalInstitutionName("", "", wOIDs(i))
                    ' Checking for an empty otmp keeps a blank first name from leaving a leading
                    ' comma.
                    If Trim(otmp) = "" Then
                        otmp = oName
                    Else
                        otmp = otmp & ", " & oName
                    End If
                    .Cells(j, 0).Value = oName
                    .Cells(j, 1).Value = wOIDs(i)
                    j += 1
                Next

            End With
            Call modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "의료기관명칭", otmp)
        End If
    End Sub

    ''' <summary>
    ''' Writes the tab-separated department codes from row 0 down, overwriting existing cells rather
    ''' than adding rows. It stops after 25 codes. Names are looked up with a "10" prefix and joined
    ''' with ", " into the "진료과명" cell.
    ''' </summary>
    Private Sub abolitionDeptToSpread(abolitionDepts As String)
        Dim i, j As Integer
        Dim wDepts() As String
        Dim otmp As String
        Dim dName As String

        If Trim(abolitionDepts) <> "" Then
            wDepts = Split(abolitionDepts, vbTab)
            otmp = ""
            With sprKwamok.Sheets(0)
                For i = 0 To UBound(wDepts)
                    If j > 24 Then Exit For
                    dName = brNameSeek("10" & wDepts(i))
                    If Trim(otmp) = "" Then
                        otmp = dName
                    Else
                        otmp = otmp & ", " & dName
                    End If
                    If j = 0 Then .Cells(j, 0).CellType = Nothing
                    .Cells(j, 0).Value = wDepts(i)
                    .Cells(j, 1).Value = brNameSeek("10" & wDepts(i))
                    j += 1
                Next
            End With
            Call modHIBase.spreadValueSetFromTag(sprForm, sheetIndex, "진료과명", otmp)
        End If
    End Sub

    Private Sub cmbRelation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRelation.SelectedIndexChanged
        Call guardianSetting()

    End Sub
    ''' <summary>
    ''' Relation codes "1" to "3" enable the guardian panel and pick role index 1. Code "0" or no
    ''' selection disables the panel and picks role index 0.
    ''' </summary>
    Private Sub guardianSetting()
        Dim s As String
        s = Trim(Strings.Left(cmbRelation.SelectedItem, 2))
        Select Case s
            Case "1", "2", "3"
                pnlGdBack.Enabled = True
                cmbRoleType.SelectedIndex = 1
            Case Else
                pnlGdBack.Enabled = False
                cmbRoleType.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' Each signing method shows only its own control. The two methods with an extra panel ("온라인동의"
    ''' and "마우스서명") grow pnl_R01 from 68 to 186 pixels high.
    ''' </summary>
    Private Sub cmbSign_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSign.SelectedIndexChanged
        Select Case cmbSign.SelectedItem
            Case "전자서명"
                cmdPad.Visible = True
                cmdInfo.Visible = False
                pnlSMS.Visible = False
                pnlMouseSign.Visible = False
                pnl_R01.Size = New Size(360, 68)
            Case "서면동의"
                cmdPad.Visible = False
                cmdInfo.Visible = True
                pnlSMS.Visible = False
                pnlMouseSign.Visible = False
                pnl_R01.Size = New Size(360, 68) '360, 68
            Case "온라인동의"
                cmdPad.Visible = False
                cmdInfo.Visible = False
                pnlSMS.Visible = True
                pnlMouseSign.Visible = False
                pnl_R01.Size = New Size(360, 186) '360, 186
                ' Fills the phone boxes each time online consent is chosen, overwriting anything
                ' typed before.
                Call phoneSetting()
            Case "마우스서명"
                cmdPad.Visible = False
                cmdInfo.Visible = False
                pnlSMS.Visible = False
                pnlMouseSign.Visible = True
                pnl_R01.Size = New Size(360, 186) '360, 186
        End Select
    End Sub

    Private Sub cmdInfo_Click(sender As Object, e As EventArgs) Handles cmdInfo.Click
        consentPrint()
    End Sub

    Private Sub cmdPad_Click(sender As Object, e As EventArgs) Handles cmdPad.Click
        Call signPadSetup()
    End Sub

    Private Sub signPadSetup()
        ' Loads clsEMRAuth from pelnodexEMRAuth.dll through DllReflection and runs its pad setup
        ' with APPPATH.
        Call DllReflection("pelnodexEMRAuth.dll", "clsEMRAuth").EMRSignPadSetup(APPPATH)
    End Sub

    ''' <summary>
    ''' Tries wjR.Wj4, then wjR.Tel, with dashes removed, and uses "01000000000" when neither passes
    ''' isHpPhoneNumber. A 10-digit number splits 3-3-4, so "0101234567" gives "010", "123" and
    ''' "4567". Any other length splits 3-4-4, so "01012345678" gives "010", "1234" and "5678".
    ''' </summary>
    Private Sub phoneSetting()
        Dim sPhone As String
        Dim sArr(2) As String

        sPhone = Replace(wjR.Wj4, "-", "")
        If Not isHpPhoneNumber(sPhone) Then
            sPhone = Replace(wjR.Tel, "-", "")
            If Not isHpPhoneNumber(sPhone) Then
                sPhone = "01000000000"
            End If
        End If
        sArr(0) = Strings.Left(sPhone, 3) '' 앞번호
        If Len(sPhone) = 10 Then
            sArr(1) = Mid(sPhone, 4, 3) ''중간번호
            sArr(2) = Mid(sPhone, 7, 4) ''뒷번호
        Else
            sArr(1) = Mid(sPhone, 4, 4) ''중간번호
            sArr(2) = Mid(sPhone, 8, 4) ''뒷번호
        End If

        Me.txtPhone01.Text = sArr(0)
        Me.txtPhone02.Text = sArr(1)
        Me.txtPhone03.Text = sArr(2)

    End Sub

    ''' <summary>
    ''' The Boolean result of documentSend is discarded here.
    ''' </summary>
    Private Sub cmdButton_Click(sender As Object, e As EventArgs) Handles cmdButton.Click
        Call documentSend()

    End Sub
    ''' <summary>
    ''' Sends through consentSend only for code "57016-8"; any other code returns False without
    ''' sending.
    ''' </summary>
    Private Function documentSend() As Boolean
        Select Case Trim(documentCode)
            Case "57016-8"
                Return consentSend()


            Case Else
                Return False

        End Select

    End Function
End Class
