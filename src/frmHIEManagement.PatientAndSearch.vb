' Provides patient selection and the document-list searches for the health information exchange
' form. firstSetting sets the date pickers to today and selects tab 1. It fills cmbClassCode with
' document class codes, blanks the browser, and loads a patient when a chart is given. Patient
' data flows from injukRead and getMPIId through injukDisplay into the text boxes, which listLoad
' later reads together with the date pickers, the selected tab and cmbClassCode. listLoad branches
' on the tab: tabs 0 and 1 query sent or received notifications, and tab 2 runs an emergency query
' that needs one patient and a reason code, with results written row by row through spreadInsert
' or spreadInsertER.
Imports cspCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevComponents.DotNetBar
Imports System.IO
Imports System.Windows.Forms
Imports FarPoint.Win.Spread

Imports ezHIE.GLOBAL.Model.COM.CPX.InterfaceModel
Imports ezHIE.HIE.IHE.MSG
Imports ezHIE.GLOBAL.Model.COM.CPX

Partial Public Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Property _frmHIEReserveDate As frmHIEReserveDate

    ''' <summary>
    ''' Always returns True. A nonblank chart first unchecks chkAll, so chkAll_CheckValueChanged
    ''' re-enables the patient panel before the patient is loaded. The caption shows the hospital
    ''' name from WSREC and the service endpoint from bhR.
    ''' </summary>
    Function firstSetting(Chart As String) As Boolean
        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpYmd.Value = Format(Date.Now, "yyyy-MM-dd")
        SpreadSetCursor(Me)
        tabHie.SelectedTabIndex = 1
        classComboSet()
        webBrowserClear()
        If Trim(Chart) <> "" Then
            chkAll.Checked = False
            injukLoading(Chart)
        End If
        Me.Text = "진료정보교류 [" & WSREC.HosName & "] ♣ 서비스주소 : " & bhR.endPoint

        Return True
    End Function
    ''' <summary>
    ''' If injukRead fails, it returns False and leaves the patient fields untouched. The result of
    ''' getMPIId is ignored, so the fields are still shown when no MPI id comes back.
    ''' </summary>
    Private Function injukLoading(Chart As String) As Boolean
        Dim Suname As String = ""
        Dim Sex As String = ""
        Dim Age As String = ""
        Dim birthDay As String = ""
        Dim mpiID As String = ""


        If Not injukRead(Chart, Suname, Sex, Age, birthDay) Then
            Return False
        End If

        ' A patient without consent has no MPI id, so txtMpiID is blanked.
        Call getMPIId(Chart, mpiID)
        Call injukDisplay(Chart, Suname, Sex, Age, birthDay, mpiID)

        Return True
    End Function

    ''' <summary>
    ''' txtSex shows sex and age joined by "/". The birthday goes through Val and the "0000-00-00"
    ''' format, so an eight-digit yyyyMMdd string gains dashes after the year and month, and a
    ''' non-numeric value shows as all zeros.
    ''' </summary>
    Private Function injukDisplay(Chart As String, Suname As String, Sex As String, Age As String, birthDay As String, mpiID As String) As Boolean
        txtChart.Text = Chart
        txtSuname.Text = Suname
        txtSex.Text = Sex & "/" & Age
        txtBirthday.Text = Format(Val(birthDay), "0000-00-00")
        txtMpiID.Text = mpiID

        Return True
    End Function

    ''' <summary>
    ''' listLoad reads only the first seven characters of the chosen item. For the padded first
    ''' "all" entry these are spaces, which are not an accepted code, so no class code is sent.
    ''' </summary>
    Private Sub classComboSet()
        With cmbClassCode
            .Items.Clear()
            .Items.Add("        전체")
            .Items.Add("57133-1 진료의뢰서")
            .Items.Add("11488-4 진료회신서")
            .Items.Add("18761-7 진료회송서")
            .Items.Add("34133-9 진료기록 요약지")
            .Items.Add("18748-4 영상의학판독지")
            .Items.Add("51846-4 전원소견서")

        End With

    End Sub

    ''' <summary>
    ''' These codes are four characters followed by spaces, so the trimmed seven-character prefix
    ''' that listLoad reads is exactly C001 to C004. The padded first entry trims to blank and is
    ''' rejected on the emergency tab.
    ''' </summary>
    Private Sub erComboSet()
        With cmbClassCode
            .Items.Clear()
            .Items.Add("        전체")
            .Items.Add("C001    과거이력조회")
            .Items.Add("C002    투약이력 확인")
            .Items.Add("C003    기타 응급진료 중 필요")
            .Items.Add("C004    직접입력")

        End With

    End Sub

    ''' <summary>
    ''' Dir returns "" when the file is missing, so the blank page is written only once. APPPATH\tmp
    ''' must already exist, or the StreamWriter in blankHtmlMaking throws.
    ''' </summary>
    Private Sub webBrowserClear()
        Dim blankHtmlFile As String = APPPATH & "\tmp\blankhtml.html"

        If Dir(blankHtmlFile) = "" Then
            blankHtmlMaking(blankHtmlFile)
        End If
        WebBrowser1.Navigate(blankHtmlFile)
    End Sub

    Private Sub blankHtmlMaking(blankHtmlFile As String)
        Dim sW As New StreamWriter(blankHtmlFile)
        sW.WriteLine("<html>")
        sW.WriteLine("</html>")
        sW.Close()
    End Sub

    ''' <summary>
    ''' Calls InjukSearch late-bound on clsSeek, loaded from cspSeek.dll. If chart is nonblank after
    ''' the call, only its first eight characters are used as the chart number.
    ''' </summary>
    Private Sub cmdInjuk_Click(sender As Object, e As EventArgs) Handles cmdInjuk.Click
        Dim chart As String
        Dim oReflection As Object = DllReflection("cspSeek.dll", "clsSeek")

        chart = ""

        oReflection.InjukSearch(WSREC, myCon, "", chart)

        If Trim(chart) <> "" Then
            Call injukLoading(Strings.Left(chart, 8))
        End If
    End Sub

    Private Sub injukClear()
        txtChart.Text = ""
        txtSuname.Text = ""
        txtSex.Text = ""
        txtBirthday.Text = ""
        txtMpiID.Text = ""

    End Sub

    ''' <summary>
    ''' When checked, the search covers all patients: the patient fields are cleared and the patient
    ''' panel is disabled.
    ''' </summary>
    Private Sub chkAll_CheckValueChanged(sender As Object, e As EventArgs) Handles chkAll.CheckValueChanged
        If chkAll.Checked = True Then
            Call injukClear()
            cszInjuk.Enabled = False
        Else
            cszInjuk.Enabled = True
        End If
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The list is rebuilt on every drop-down, so it reflects the doctors active on the date
    ''' currently in dtpYmd.
    ''' </summary>
    Private Sub cmbJinchal_DropDown(sender As Object, e As EventArgs) Handles cmbJinchal.DropDown
        Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")

        jinchalComboSet(Ymd)

    End Sub

    ''' <summary>
    ''' Selects doctors active on Ymd: those with no stop date and a start on or before Ymd, or
    ''' those whose start and stop dates bracket Ymd. doctor_kwamok values of "80" and above
    ''' (compared as text) are excluded. Rows are ordered by code, newest start first, so the loop
    ''' keeps only the first row of each code. For example, two rows for code 01 with names A
    ''' (newer) and B (older) yield the single item "01 A".
    ''' </summary>
    Private Sub jinchalComboSet(Ymd As String)
        Dim DR As DataRow
        Dim DT As DataTable
        Dim swP As String

        Dim preJC As String = ""
        Dim nowJC As String = ""

        With cmbJinchal
            .Items.Clear()

            swP = Trim(CStr(.SelectedItem))

            swP = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
            swP = swP & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & Ymd & "' ) "
            swP = swP & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Ymd & "' AND doctor_jungji >= '" & Ymd & "' )) "
            swP = swP & " AND doctor_kwamok < '80' "
            swP = swP & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            DT = My_SELECT(myCon, swP, WSREC.DBDir)

            ' With no rows, the combo is left empty.
            If DT.Rows.Count = 0 Then
                DT = Nothing
                Exit Sub
            End If

            For Each DR In DT.Rows
                nowJC = Trim(CStr(DR("doctor_code") & ""))
                If Trim(preJC) = Trim(nowJC) Then
                Else
                    cmbJinchal.Items.Add(nowJC & " " & Trim(CStr(DR("doctor_myung") & "")))
                    preJC = Trim(nowJC)
                End If
            Next

            DT = Nothing

        End With
    End Sub

    Private Sub cmdDocument01_Click(sender As Object, e As EventArgs) Handles cmdDocument01.Click
        Call hieRequestShow("1")
    End Sub

    Private Sub cmdDocument02_Click(sender As Object, e As EventArgs) Handles cmdDocument02.Click
        Call hieRequestShow("2")
    End Sub

    ''' <summary>
    ''' Takes the first two characters of the combo text as the room code. Blank, non-numeric or
    ''' "00" values give Val below 1 and are rejected, as is a room that jinchalSaupSeek cannot map
    ''' to a value of 1 or more. On success, it stores the date in bhR.Ymd and then applies the
    ''' business and doctor settings, in that order.
    ''' </summary>
    Private Function jinchalCheck() As Boolean
        Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")

        Dim jin1 As String = Strings.Left(cmbJinchal.Text, 2)
        Dim jin2 As String

        If Val(jin1) < 1 Then
            Msg("진료실을 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If

        jin2 = jinchalSaupSeek(jin1, Ymd)

        If Val(jin2) < 1 Then
            Msg("진료실을 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Return False
        End If

        bhR.Ymd = Ymd
        hieSaupSetting(jin2)
        hieDoctorSetting(jin1)

        Return True
    End Function

    ''' <summary>
    ''' Empties every detail grid and the browser, then sets the room controls for the current tab.
    ''' Tab 0 shows the status panel and the room combo. Tab 1 hides and deselects it.
    ''' </summary>
    Private Sub documentClear()
        Dim index As Integer = tabHie.SelectedTabIndex

        txtAssessment.Text = ""
        sprProblem.Sheets(0).RowCount = 0
        sprMedication.Sheets(0).RowCount = 0
        sprLaboratory.Sheets(0).RowCount = 0
        sprProcedure.Sheets(0).RowCount = 0
        sprAllergy.Sheets(0).RowCount = 0
        sprImmunization.Sheets(0).RowCount = 0
        sprVitalSign.Sheets(0).RowCount = 0
        sprInfection.Sheets(0).RowCount = 0
        Call webBrowserClear()

        Select Case index
            Case 0
                cszStatus01.Visible = True
                ' Processes pending window messages so the status panel is painted before the
                ' database lookup that follows.
                Application.DoEvents()
                lblJinchal.Visible = True
                cmbJinchal.Visible = True
                cmbJinchal.Enabled = True
                If Trim(PJINCHAL) <> "" Then
                    jinchalComboSet(Format(dtpYmd.Value, "yyyyMMdd"))
                    ' The item text is built the same way as in jinchalComboSet (code, space,
                    ' name), so it can match an entry. The combo is then locked to PJINCHAL.
                    cmbJinchal.SelectedItem = PJINCHAL & " " & jinchalnameSeek(PJINCHAL, Format(dtpYmd.Value, "yyyyMMdd"))
                    cmbJinchal.Enabled = False
                End If

            Case 1
                cszStatus01.Visible = False
                lblJinchal.Visible = False
                cmbJinchal.Visible = False
                cmbJinchal.Enabled = True
                cmbJinchal.SelectedItem = Nothing

        End Select

        cszStatus02.Visible = False

        sprPACS.Sheets(0).RowCount = 0
        sprAttachFile.Sheets(0).RowCount = 0

    End Sub

    ''' <summary>
    ''' Only while tab index 1 is selected does choosing C004 reveal txtERReason and move focus to
    ''' it.
    ''' </summary>
    Private Sub cmbClassCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClassCode.Click
        If tabHie.SelectedTabIndex <> 1 Then
            Exit Sub
        End If

        If Trim(Strings.Left(cmbClassCode.Text, 7)) = "C004" Then
            txtERReason.Visible = True
            txtERReason.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Runs the list search first. Then, if a chart is entered, it refreshes sprPatList from the
    ''' patient's MPI id, or empties it when getMPIId fails.
    ''' </summary>
    Private Sub cmdSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeek.Click
        Dim mpiID As String
        listLoad()

        If Trim(txtChart.Text) <> "" Then
            mpiID = ""
            If getMPIId(Trim(txtChart.Text), mpiID) Then
                patListLoad(mpiID)
            Else
                sprPatList.Sheets(0).RowCount = 0
            End If
        End If

    End Sub

    Private Sub listLoad()
        Dim beginD As String = Format(dtpSymd.Value, "yyyy-MM-dd")
        Dim endD As String = Format(dtpEymd.Value, "yyyy-MM-dd")

        Dim patnam As String
        Dim classCode As String

        Dim xccd As String
        Dim tmpiID As String
        Dim xmpiID As String

        Dim KEYCODESTR As String

        ' Both dates are yyyy-MM-dd strings, so comparing them as text orders them the same way as
        ' comparing the dates.
        If Trim(beginD) > Trim(endD) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If

        Select Case tabHie.SelectedTabIndex
            Case 0, 1

                tmpiID = Trim(txtMpiID.Text)

                patnam = Trim(txtSuname.Text)

                classCode = Strings.Left(cmbClassCode.Text, 7)

                ' Any prefix outside this list, including the "all" entry, is replaced by an empty
                ' class code.
                Select Case Trim(classCode)
                    Case "57133-1", "11488-4", "18761-7", "34133-9", "18748-4", "51846-4", "57016-8"
                    Case Else
                        classCode = ""
                End Select
                sprList01.Sheets(0).RowCount = 0
                sprList02.Sheets(0).RowCount = 0

                Call HIEListLoad(tabHie.SelectedTabIndex, beginD, endD, patnam, tmpiID, classCode)

            Case 2
                xccd = ""
                xmpiID = ""

                ' When chkAll is checked, xccd stays blank and the next check rejects the search,
                ' so the emergency query always needs one selected patient. The value from
                ' wjJuminSeek is later passed as the SSN.
                If chkAll.Checked = False Then
                    xccd = Trim(txtChart.Text)
                    If Trim(xccd) = "" Then
                        Msg("환자를 선택 후 조회할 수 있습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                        Exit Sub
                    End If
                    xmpiID = wjJuminSeek(xccd, "")
                End If

                If Trim(xccd) = "" Then
                    Msg("환자를 선택 후 조회할 수 있습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                    Exit Sub
                End If

                classCode = Trim(Strings.Left(cmbClassCode.Text, 7))
                sprList(tabHie.SelectedTabIndex).Sheets(0).RowCount = 0

                KEYCODESTR = ""
                ' The reason code must be C001 to C004. C004 also requires free text from
                ' txtERReason, which becomes the reason text.
                Select Case UCase(classCode)
                    Case "C001", "C002", "C003", "C004"
                        Select Case UCase(classCode)
                            Case "C004"
                                KEYCODESTR = Trim(txtERReason.Text)
                                If Trim(KEYCODESTR) = "" Then
                                    Msg("직접입력인 경우는 응급조회사유를 입력하여야 합니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                                    Exit Sub
                                End If
                        End Select

                    Case Else
                        Msg("응급조회사유코드는 반드시 선택해야 합니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                        Exit Sub
                End Select

                Call hieERListLoad(xccd, xmpiID, classCode, KEYCODESTR, bhR.organizationID, bhR.userID, beginD, endD)

        End Select

    End Sub

    ''' <summary>
    ''' Tab index 1 requests RECEIVE; any other index requests SEND. Only "&amp;" in the MPI id is
    ''' escaped to %26, so an id such as "A&amp;B" is sent as "A%26B" and does not split the query
    ''' string. Returns False when no notifications come back.
    ''' </summary>
    Private Function HIEListLoad(Index As Integer, beginDate As String, endDate As String, patientName As String, tmpiID As String, classCode As String) As Boolean
        Dim nService As ezHIE.HIE.IHE.MSG.NotificationService = New ezHIE.HIE.IHE.MSG.NotificationService()
        Dim respModel As Object

        Dim reqUri As String
        Dim transferMode As String

        Dim xTmpiID As String
        Dim notificationResp As New notificationRespRecord

        respModel = Nothing

        Dim notification As New ezHIE.GLOBAL.Model.COM.CPX.NotificationService.Notification_INOUT
        transferMode = "SEND"
        If Index = 1 Then
            transferMode = "RECEIVE"
        End If
        xTmpiID = Replace(tmpiID, "&", "%26")

        reqUri = bhR.urlPullerService & "/GetNotificationInfo" + "?beginDate=" + beginDate + "&endDate=" + endDate + "&patientName=" + patientName + "&institutionOid=" + bhR.organizationID + "&classCode=" + classCode + "&transferMode=" + transferMode + "&mpiId=" + xTmpiID
        nService.GetNotificationInfo(reqUri, bhR.senderCertificatePath, bhR.certPassword)

        respModel = nService.RespModelGetNotificationInfo

        ' UBound of an empty array is -1, so an empty response skips the grid and returns False.
        If UBound(respModel) < 0 Then GoTo exitHIEListLoad

        For svi As Integer = 0 To UBound(respModel)
            notification = CType(respModel(svi), ezHIE.GLOBAL.Model.COM.CPX.NotificationService.Notification_INOUT)

            notificationResp = notificationRespLoading(notification)
            ' svi is passed as the row position, so the grid rows follow the response order.
            Call spreadInsert(Index, notificationResp, svi)

            notification = Nothing
        Next

        Return True

exitHIEListLoad:
        Return False
    End Function
    ''' <summary>
    ''' The service is built with the sender certificate and four endpoints. Two of them are derived
    ''' from the emergency support base URL. The search is filtered by patient, reason and
    ''' creation-date range. Returns False when no document entries come back; otherwise it writes
    ''' each entry into grid 2.
    ''' </summary>
    Private Function hieERListLoad(patientID As String, SSN As String, reasonCode As String, reasonText As String, organizationID As String, userID As String, creationTimeFrom As String, creationTimeTo As String) As Boolean

        Dim eService As New ezHIE.HIE.IHE.MSG.EmergencyHIESupportService(bhR.senderCertificatePath, bhR.certPassword, bhR.urlPIXManagerService, bhR.urlRegistryStoredQueryService, bhR.urlEmergencyHIESupportService & "/AddReasonEmergencyQuery", bhR.urlEmergencyHIESupportService & "/GetSummaryMedicalHistory")

        Dim respModel() As Object = Nothing

        With eService.ReqEmergencyDocumentMetaInfo
            .PatientID = patientID
            ' Val and the "000000-0000000" format insert a hyphen after the sixth digit and
            ' left-pad shorter numbers with zeros.
            .SSN = Format(Val(SSN), "000000-0000000")
            .ReasonCode = reasonCode
            .ReasonText = reasonText
            .OrganizationId = organizationID
            .UserId = userID
            ' Dashes are removed, so the yyyy-MM-dd strings from listLoad are sent as yyyyMMdd.
            .CreationTimeFrom = Replace(creationTimeFrom, "-", "")
            .CreationTimeTo = Replace(creationTimeTo, "-", "")
        End With

        eService.GetEmergencyDocumentMetaInfo()

        ReDim Preserve respModel(CType(eService.RespEmergencyDocumentMetaInfo, ITI18ExtractResponseObject).DocumentEntryList.Length - 1)
        ' The document entry list replaces the array as a whole, and its length decides whether
        ' any rows are inserted.
        respModel = CType(eService.RespEmergencyDocumentMetaInfo, ITI18ExtractResponseObject).DocumentEntryList

        If UBound(respModel) < 0 Then GoTo exitAdaption

        For svi As Integer = 0 To UBound(respModel)
            Call spreadInsertER(2, respModel(svi), svi)
        Next

        Return True

exitAdaption:
        Return False

    End Function

End Class
