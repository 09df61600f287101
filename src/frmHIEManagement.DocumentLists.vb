' Fills and drives three document-list grids on the HIE management form. sprList01 and sprList02
' hold notification records loaded from the notification service, and sprList03 holds ER document
' rows built from caret- and pipe-delimited source fields. Service objects are copied into
' notificationRespRecord. Helper loaders fill in the referral status, task entries and
' attachments, and pass the chosen task value and status and a tab-separated attachment summary
' back through ByRef parameters. spreadInsert then writes one record per grid row. Clicking a row
' in the first two grids loads that patient's history for the selected dates, double-clicking
' opens the document, and the tab handlers switch panels and combo contents between the
' notification tabs and the ER tab.
Imports pelnodexModCommon.modCommon
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports FarPoint.Win.Spread

Partial Public Class frmHIEManagement
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Appends one row to sprList03 from an ER response read late-bound. RowCount is raised before
    ''' the cells at Row are written, so the caller must pass Row equal to the row count before the
    ''' call (0 for an empty sheet). Organization ID, department code and department name start as
    ''' "" and are filled through ByRef by the parsing helpers, so they stay blank when a source
    ''' field has too few components.
    ''' </summary>
    Private Sub spreadInsertER(ByVal index As Integer, ByVal respMdl As Object, ByVal Row As Integer)
        Dim pmpiID As String
        Dim pPatientName As String
        Dim pHospitalname As String
        Dim pDeptCode As String = ""
        Dim pAuthorPerson As String
        Dim pDeptName As String = ""
        Dim pOrganizationID As String = ""
        pmpiID = patientIDMaking(respMdl.sourcePatientID)
        pPatientName = patientNameMaking(respMdl.sourcePatientInfo)
        pHospitalname = hospitalNameMaking(respMdl.authorInstitution, pOrganizationID)
        pAuthorPerson = authorNameMaking(respMdl.authorPerson, pDeptCode, pDeptName)

        With sprList03.Sheets(0)
            .RowCount += 1
            .Cells(Row, 0).Value = pmpiID
            .Cells(Row, 1).Value = pPatientName
            .Cells(Row, 2).Value = respMdl.patientUID
            .Cells(Row, 3).Value = respMdl.classCode
            .Cells(Row, 4).Value = respMdl.Title
            .Cells(Row, 5).Value = respMdl.repositoryID
            .Cells(Row, 6).Value = respMdl.documentUniqueID

            .Cells(Row, 7).Value = pHospitalname
            .Cells(Row, 8).Value = pOrganizationID
            .Cells(Row, 9).Value = pAuthorPerson
            .Cells(Row, 10).Value = pDeptCode
            .Cells(Row, 11).Value = pDeptName

        End With
    End Sub

    ''' <summary>
    ''' Returns the first caret-separated component, trimmed; " 12345^^^&amp;1.2&amp;ISO" gives
    ''' "12345". A string with no carets is returned whole, trimmed.
    ''' </summary>
    Private Function patientIDMaking(ByVal nStr As String) As String
        Dim sArray() As String

        sArray = Split(nStr, "^")
        If UBound(sArray) < 0 Then
            Return ""
        End If

        Return Trim(sArray(0))
    End Function

    ''' <summary>
    ''' Takes the fourth pipe-separated field and removes every caret, so "x|y|z|DOE^JOHN" becomes
    ''' "DOEJOHN". Fewer than four fields gives "".
    ''' </summary>
    Private Function patientNameMaking(ByVal nStr As String) As String
        Dim sArray() As String

        sArray = Split(nStr, "|")
        If UBound(sArray) < 3 Then
            Return ""
        End If

        Return Replace(sArray(3), "^", "")
    End Function

    ''' <summary>
    ''' Needs at least ten caret-separated components: component 0 is returned as the hospital name
    ''' and component 9 goes to organizationID, both trimmed. With fewer components it returns ""
    ''' and leaves organizationID as passed.
    ''' </summary>
    Private Function hospitalNameMaking(ByVal nStr As String, Optional ByRef organizationID As String = "") As String
        Dim sArray() As String

        sArray = Split(nStr, "^")
        If UBound(sArray) < 9 Then
            Return ""
        End If

        organizationID = Trim(sArray(9))
        Return Trim(sArray(0))
    End Function

    ''' <summary>
    ''' Needs at least 23 caret-separated components; otherwise it returns "" and leaves both ByRef
    ''' outputs as passed.
    ''' </summary>
    Private Function authorNameMaking(ByVal nStr As String, Optional ByRef deptCode As String = "", Optional ByRef deptName As String = "") As String
        Dim sArray() As String

        sArray = Split(nStr, "^")
        If UBound(sArray) < 22 Then
            Return ""
        End If

        ' Component 22 is read as a 4-character code, one separator character, then the name:
        ' "1234 Surgery" gives deptCode "1234" and deptName "Surgery", because the 1-based Mid at
        ' position 6 skips the fifth character.
        deptCode = Strings.Left(sArray(22), 4)
        deptName = Mid(sArray(22), 6)

        ' Components 1 and 2 are joined with no separator, so parts "DOE" and "JOHN" give
        ' "DOEJOHN".
        Return sArray(1) & sArray(2)
    End Function

    ''' <summary>
    ''' Copies a service notification into a notificationRespRecord, including the referral status
    ''' with its task list and each attachment, for spreadInsert and the double-click handler to
    ''' use.
    ''' </summary>
    Private Function notificationRespLoading(ByVal mdlR As NotificationService.Notification_INOUT) As notificationRespRecord
        Dim rValue As notificationRespRecord : rValue = New notificationRespRecord
        Dim aValue As Object
        Dim modelA As NotificationService.Attachment_INOUT : modelA = New NotificationService.Attachment_INOUT
        Dim ii As Integer

        nrRecordClear(rValue)

        rValue.ID = mdlR.id
        rValue.ReferralDocumentUniqueId = mdlR.referralDocumentUniqueId
        rValue.ptName = mdlR.ptname
        rValue.pID = mdlR.pid
        rValue.reqDr = mdlR.reqDr
        rValue.reqDrNm = mdlR.reqDrNm
        rValue.docType = mdlR.docType
        rValue.Title = mdlR.title
        rValue.regDate = mdlR.regDate
        rValue.repositoryUniqueID = mdlR.repositoryUniqueId
        rValue.uniqueID = mdlR.uniqueID
        rValue.downloadYN = mdlR.downloadYN
        rValue.deprecatedYN = mdlR.deprecatedYN
        rValue.kosInstanceUidArray = mdlR.kosInstanceUidArray
        rValue.intendedRecipientNM = mdlR.intendedRecipientNM
        rValue.intendedRecipientID = mdlR.intendedRecipientID
        rValue.intendedRecipientONM = mdlR.intendedRecipientONM
        rValue.intendedRecipientOID = mdlR.intendedRecipientOID
        rValue.intendedRecipientDeptNm = mdlR.intendedRecipientDeptNm
        rValue.intendedRecipientDeptID = mdlR.intendedRecipientDeptId
        rValue.transferMode = mdlR.transferMode
        rValue.reqInstituteNm = mdlR.reqInstituteNm
        rValue.reqInstituteDept = mdlR.reqInstituteDept
        rValue.reqInstitute = mdlR.reqInstitute
        rValue.hiraResultCode = mdlR.hiraResultCode
        rValue.hiraResultName = mdlR.hiraResultName

        ' taskValue and taskStatus are passed by reference so the task loaders can set the
        ' record's summary task. Without a referral status, both keep whatever nrRecordClear left.
        If Not mdlR.referralStatus Is Nothing Then rValue.rsR = referralStatusLoading(mdlR, rValue.taskValue, rValue.taskStatus)

        aValue = mdlR.attachments

        ' If attachments is Nothing, CType yields Nothing and UBound throws. The exception is
        ' swallowed, so the record comes back with no attachments. An exception partway through
        ' keeps the attachments already copied.
        Try
            If UBound(CType(aValue, Array)) >= 0 Then
                For ii = 0 To UBound(CType(aValue, Array))
                    modelA = aValue(ii)

                    ' attR grows by one slot per attachment, so its indexes match the service
                    ' array. Each attachmentLoading call also appends one line to
                    ' attachFileStrings.
                    ReDim Preserve rValue.attR(ii)
                    rValue.attR(ii) = attachmentLoading(modelA, rValue.attachFileStrings)

                    modelA = Nothing
                Next ii
            End If
        Catch ex As Exception

        End Try

        Return rValue
    End Function

    ''' <summary>
    ''' Appends one notification row to grid Index: 0 gives sprList01, 1 gives sprList02, and any
    ''' other value gives sprList03 via sprList. As in spreadInsertER, Row must equal the row count
    ''' before the call. Every cell is found through the string key passed to Columns, so each key
    ''' must match a column defined on the sheet.
    ''' </summary>
    Private Sub spreadInsert(ByVal Index As Integer, ByVal nrR As notificationRespRecord, ByVal Row As Integer)
        With sprList(Index).Sheets(0)
            .RowCount += 1
            .Cells(Row, .Columns("ID").Index).Value = nrR.ID
            .Cells(Row, .Columns("의뢰서ID01").Index).Value = nrR.ReferralDocumentUniqueId
            .Cells(Row, .Columns("수진자명").Index).Value = nrR.ptName
            .Cells(Row, .Columns("mpiID").Index).Value = nrR.pID
            ' The visible type column shows the name from docTypeNameSeek, while the raw code is
            ' also written to 문서종류 further down.
            .Cells(Row, .Columns("문서유형").Index).Value = docTypeNameSeek(nrR.docType)
            .Cells(Row, .Columns("저장소OID").Index).Value = nrR.repositoryUniqueID

            .Cells(Row, .Columns("문서조회여부").Index).Value = nrR.downloadYN
            ' Any trimmed value other than "안읽음", including blank, is painted blue.
            If Trim(nrR.downloadYN) <> "안읽음" Then .Cells(Row, .Columns("문서조회여부").Index).ForeColor = Color.Blue

            .Cells(Row, .Columns("문서취소여부").Index).Value = nrR.deprecatedYN
            If Trim(nrR.deprecatedYN) = "취소" Then .Cells(Row, .Columns("문서취소여부").Index).ForeColor = Color.Red

            .Cells(Row, .Columns("태스크유형").Index).Value = taskValueNameSeek(nrR.taskValue)
            ' The status name is looked up with both the task value and the status code.
            .Cells(Row, .Columns("태스크상태").Index).Value = taskStatusNameSeek(nrR.taskValue, nrR.taskStatus)
            .Cells(Row, .Columns("심평원전송").Index).Value = Trim(nrR.hiraResultCode)

            .Cells(Row, .Columns("등록일시").Index).Value = nrR.regDate

            .Cells(Row, .Columns("문서ID").Index).Value = nrR.uniqueID

            .Cells(Row, .Columns("OID01").Index).Value = nrR.reqInstitute
            .Cells(Row, .Columns("요양기관명칭01").Index).Value = nrR.reqInstituteNm

            .Cells(Row, .Columns("의료진명01").Index).Value = nrR.reqDrNm
            .Cells(Row, .Columns("의료진ID01").Index).Value = nrR.reqDr
            ' Shows the requesting department code followed by the name brNameSeek finds for "10"
            ' plus that code; code "01" is looked up as "1001".
            .Cells(Row, .Columns("진료과01").Index).Value = nrR.reqInstituteDept & " " & brNameSeek("10" & nrR.reqInstituteDept)

            .Cells(Row, .Columns("OID02").Index).Value = nrR.intendedRecipientOID
            .Cells(Row, .Columns("요양기관명칭02").Index).Value = nrR.intendedRecipientONM

            .Cells(Row, .Columns("의료진명02").Index).Value = nrR.intendedRecipientNM
            .Cells(Row, .Columns("의료진ID02").Index).Value = nrR.intendedRecipientID
            ' The recipient department uses the name sent with the notification, not a lookup.
            .Cells(Row, .Columns("진료과02").Index).Value = nrR.intendedRecipientDeptID & " " & nrR.intendedRecipientDeptNm

            .Cells(Row, .Columns("첨부파일").Index).Value = nrR.attachFileStrings

            .Cells(Row, .Columns("문서종류").Index).Value = nrR.docType
            .Cells(Row, .Columns("taskValue").Index).Value = nrR.taskValue
            .Cells(Row, .Columns("taskStatus").Index).Value = nrR.taskStatus

            ' The referral document ID is written to both 의뢰서ID01 and 의뢰서ID02.
            .Cells(Row, .Columns("의뢰서ID02").Index).Value = nrR.ReferralDocumentUniqueId
        End With
    End Sub

    ''' <summary>
    ''' Copies one attachment and adds its ten fields, tab-separated, as a line of
    ''' attachFileStrings. The first attachment sets the string and each later one is added after
    ''' vbCrLf, so two attachments give two lines. An accumulator holding only blanks is replaced
    ''' rather than appended to.
    ''' </summary>
    Private Function attachmentLoading(ByVal attachR As NotificationService.Attachment_INOUT, Optional ByRef attachFileStrings As String = "") As attachmentRecord
        Dim rValue As attachmentRecord : rValue = New attachmentRecord
        Dim mStr As String = ""

        attRecordClear(rValue)

        rValue.attachmentID = attachR.attachmentId
        rValue.notificationID = attachR.notificationId
        rValue.Title = attachR.title
        rValue.entryUID = attachR.entryUuid
        rValue.uniqueID = attachR.uniqueId
        rValue.repositoryUniqueID = attachR.repositoryUniqueId
        rValue.Size = attachR.size
        rValue.notificationUniqueID = attachR.notificationUniqueId
        rValue.regDate = attachR.regDate
        rValue.type = attachR.type

        mStr = rValue.attachmentID & vbTab & rValue.notificationID & vbTab & rValue.Title & vbTab & rValue.entryUID & vbTab & rValue.uniqueID & vbTab & rValue.repositoryUniqueID & vbTab & rValue.Size _
               & vbTab & rValue.notificationUniqueID & vbTab & rValue.regDate & vbTab & rValue.type

        If Trim(attachFileStrings) <> "" Then
            attachFileStrings = attachFileStrings & vbCrLf & mStr
        Else
            attachFileStrings = mStr
        End If

        Return rValue
    End Function

    ''' <summary>
    ''' referralStatus is read late-bound through Object, so a property missing at run time throws
    ''' and is handled by the Catch below.
    ''' </summary>
    Private Function referralStatusLoading(ByVal mdlR As NotificationService.Notification_INOUT, Optional ByRef taskValue As String = "", Optional ByRef taskStatus As String = "") As referralStatusRecord
        Dim rValue As referralStatusRecord : rValue = New referralStatusRecord
        Dim rsValue As Object, tsiValue As Object
        Dim modelTSI As NotificationService.TaskStatus : modelTSI = New NotificationService.TaskStatus
        Dim ii As Integer

        rsRecordClear(rValue)

        Try
            rsValue = mdlR.referralStatus

            rValue.referralStatusID = rsValue.referralStatusID
            rValue.referralStatusInstanceID = rsValue.referralStatusInstanceID
            rValue.ReferralDocumentUniqueId = rsValue.ReferralDocumentUniqueId
            rValue.repositoryID = rsValue.repositoryID
            rValue.mpiID = rsValue.mpiID
            rValue.patientName = rsValue.patientName
            rValue.patientBirthday = rsValue.patientBirthday
            rValue.reqDate = rsValue.regDate
            rValue.Status = rsValue.Status

            tsiValue = rsValue.TaskStatusInfo

            If UBound(CType(tsiValue, Array)) >= 0 Then
                For ii = 0 To UBound(CType(tsiValue, Array))
                    modelTSI = tsiValue(ii)
                    ' Task entries are stored from index 1, so after n tasks tsiR has n+1 slots
                    ' and tsiR(0) holds the default value. Code reading tsiR should start at 1.
                    ReDim Preserve rValue.tsiR(ii + 1)
                    rValue.tsiR(ii + 1) = taskStatusInfoLoading(modelTSI, taskValue, taskStatus)

                    modelTSI = Nothing
                Next ii
            End If
            Return rValue
        Catch ex As Exception
            MessageBox.Show("에러: " & ex.ToString)
            Return New referralStatusRecord
        End Try
    End Function

    ''' <summary>
    ''' Copies one task status entry and, when the caller's taskValue is still blank, hands this
    ''' task's value and status back by reference.
    ''' </summary>
    Private Function taskStatusInfoLoading(ByVal taskR As NotificationService.TaskStatus, Optional ByRef taskValue As String = "", Optional ByRef taskStatus As String = "") As taskStatusInfoRecord
        Dim rValue As taskStatusInfoRecord : rValue = New taskStatusInfoRecord

        tsiRecordClear(rValue)

        rValue.taskID = taskR.TaskId
        rValue.referralStatusID = taskR.ReferralStatusId
        rValue.taskValue = taskR.TaskValue
        rValue.statusValue = taskR.StatusValue
        rValue.eventDate = taskR.EventDate
        rValue.rsvDate = taskR.RsvDate
        rValue.Sequece = taskR.Sequence
        rValue.documentUniqueID = taskR.DocumentUniqueId
        rValue.repositoryID = taskR.RepositoryId
        rValue.Title = taskR.Title
        rValue.documentClassCode = taskR.DocumentClassCode
        rValue.Status = taskR.Status
        rValue.requestInstitutionOid = taskR.RequestInstitutionOid
        rValue.requestInstitutionName = taskR.RequestInstitutionName
        rValue.recipientInstitutionOid = taskR.RecipientInstitutionOid
        rValue.recipientInstitutionName = taskR.RecipientInstitutionName
        rValue.regDate = taskR.RegDate
        rValue.updateDate = taskR.UpdateDate
        rValue.Flag = taskR.Flag

        ' Whichever task first has a non-blank TaskValue supplies both outputs for the whole list.
        ' A task with a blank TaskValue may set taskStatus, but the next task still overwrites
        ' both.
        If Trim(taskValue) = "" Then
            taskValue = rValue.taskValue
            taskStatus = rValue.statusValue
        End If

        Return rValue
    End Function

    ''' <summary>
    ''' Maps a grid key to a spread: "0" and "1" pick sprList01 and sprList02, and any other value,
    ''' including "2", gives sprList03. Integer arguments arrive converted to their string form.
    ''' </summary>
    Private Function sprList(ByVal Gubun As String) As FarPoint.Win.Spread.FpSpread
        Dim rValue As FarPoint.Win.Spread.FpSpread

        Select Case Gubun
            Case "0"
                rValue = Me.sprList01
            Case "1"
                rValue = Me.sprList02
            Case Else
                rValue = Me.sprList03
        End Select
        Return rValue
    End Function

    ''' <summary>
    ''' ER tab: labels the combo for reasons, fills it through erComboSet, and shows pnlRightB01 in
    ''' place of the web browser.
    ''' </summary>
    Private Sub tabHie03_Click(sender As Object, e As EventArgs) Handles tabHie03.Click

        Call documentClear()
        lblClassCode.Text = "사유"
        txtERReason.Visible = False
        erComboSet()

        WebBrowser1.Visible = False
        pnlRightB01.Visible = True
        pnlRightB02.Visible = False

    End Sub

    ''' <summary>
    ''' Notification tabs 1 and 2 share this layout. They differ only in the label of sprPACS column
    ''' 5, which is upload here and download on tab 2.
    ''' </summary>
    Private Sub tabHie01_Click(sender As Object, e As EventArgs) Handles tabHie01.Click
        documentClear()

        lblClassCode.Text = "서식"
        txtERReason.Visible = False
        classComboSet()


        WebBrowser1.Visible = True
        pnlRightB02.Visible = True
        pnlRightB01.Visible = False

        sprPACS.Sheets(0).ColumnHeader.Columns(5).Label = "업로드"
    End Sub

    Private Sub tabHie02_Click(sender As Object, e As EventArgs) Handles tabHie02.Click
        documentClear()

        lblClassCode.Text = "서식"
        txtERReason.Visible = False
        classComboSet()


        WebBrowser1.Visible = True
        pnlRightB02.Visible = True
        pnlRightB01.Visible = False

        sprPACS.Sheets(0).ColumnHeader.Columns(5).Label = "다운로드"
    End Sub

    ''' <summary>
    ''' Only the first two grids load patient history on click.
    ''' </summary>
    Private Sub sprList01_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList01.CellClick
        Call sprListCellClick(0, e.Row)
    End Sub

    Private Sub sprList02_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList02.CellClick
        Call sprListCellClick(1, e.Row)
    End Sub

    ''' <summary>
    ''' Exits when the sheet has no data row or the clicked row has no mpiID, so clicking a blank
    ''' grid does nothing.
    ''' </summary>
    Private Sub sprListCellClick(ByVal index As Integer, ByVal row As Integer)
        Dim gubun As String

        With sprList(index).Sheets(0)
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub

            gubun = .Cells(row, .Columns("mpiID").Index).Value
            If Trim(gubun) = "" Then Exit Sub
        End With

        Call patListLoad(gubun)
    End Sub

    Private Sub patListLoad(ByVal pmpiID As String)
        Dim pSymd As String
        Dim pEymd As String

        ' Both dates are zero-padded year-month-day strings, so comparing them as text orders them
        ' by calendar date. A start after the end shows a message and loads nothing.
        pSymd = Format(dtpSymd.Value, "yyyy-MM-dd")
        pEymd = Format(dtpEymd.Value, "yyyy-MM-dd")

        If Trim(pSymd) > Trim(pEymd) Then
            Call Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If

        ' The patient list is emptied before patientHistoryList fills it, so rows from the
        ' previous patient do not remain.
        sprPatList.Sheets(0).RowCount = 0
        Call patientHistoryList(pmpiID, pSymd, pEymd)
    End Sub

    Private Sub sprList01_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList01.CellDoubleClick
        Call sprListDoubleClick(0, e.Row)
    End Sub

    Private Sub sprList02_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList02.CellDoubleClick
        Call sprListDoubleClick(1, e.Row)
    End Sub

    ''' <summary>
    ''' Opens the document for a double-clicked row: grids 0 and 1 go through the notification
    ''' record, and grid 2 uses the repository and document IDs in its cells.
    ''' </summary>
    Private Sub sprListDoubleClick(ByVal index As Integer, ByVal row As Integer)
        Dim pUniqueID As String
        Dim pRepositoryID As String
        Dim pPacs As String = ""

        Dim mStr As String = ""

        Select Case index
            Case 0, 1
                Call documentClear()

                ' spreadToType fills the form-level onrR from the row. Rows without a patient ID,
                ' document ID or requesting institute, or whose cancel flag is "취소", are skipped
                ' after the preview has already been cleared.
                onrR = spreadToType(index, row)
                If Trim(onrR.pID) = "" Then Exit Sub
                If Trim(onrR.uniqueID) = "" Then Exit Sub
                If Trim(onrR.reqInstitute) = "" Then Exit Sub
                If Trim(onrR.deprecatedYN) = "취소" Then Exit Sub

                Dim pOID As String

                ' Grid 0 fetches from the requesting institute and grid 1 from the intended
                ' recipient's OID. For either grid, the requesting institute must still be
                ' non-blank.
                pOID = onrR.reqInstitute
                If index = 1 Then
                    pOID = onrR.intendedRecipientOID
                End If

                ' documentLoading fills mStr and pPacs by reference. A False return stops before
                ' attachments and PACS images are loaded.
                If documentLoading(pOID, onrR.uniqueID, onrR.repositoryUniqueID, onrR.docType, mStr, pPacs) = False Then Exit Sub
                If Trim(onrR.attachFileStrings) <> "" Then Call attachFileLoading(onrR.attR)

                If Trim(pPacs) <> "" Then Call PACSListLoading(pPacs, onrR.pID, onrR.uniqueID)

                ' The extra controls below are shown only for grid 1.
                If index <> 1 Then Exit Sub

                mStr = ""
                Select Case Trim(onrR.docType)
                    Case "57133-1"
                        cszStatus02.Visible = True
                        lblJinchal.Visible = True
                        cmbJinchal.Visible = True
                    Case "18761-7", "11488-4"

                    Case Else

                End Select

                If Trim(mStr) <> "" Then

                End If

            Case 2
                With sprList(index).Sheets(0)
                    ' Grid 2 rows carry their IDs directly. A row without a document ID is ignored
                    ' before documentClear, so the current preview stays.
                    pRepositoryID = .Cells(row, .Columns("저장소OID").Index).Value
                    pUniqueID = .Cells(row, .Columns("문서ID").Index).Value
                    If Trim(pUniqueID) = "" Then Exit Sub
                End With

                Call documentClear()
                Call erdocumentSeek(pUniqueID, pRepositoryID)

        End Select
    End Sub

End Class
