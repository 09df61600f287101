' Handles the consent form's events. It fills a consent record on the first CDA object from the
' relationship combo and the date picker, sends an SMS to a checked mobile number, and captures a
' signature image through a modal signing dialog. It also adds chosen institutions to the hospital
' grid without repeating an OID, and fills a department combo from the database. The signature
' flow shares one temp file under BasePath: pictureClear deletes it, the dialog may write it, and
' signFormShow loads it only if it exists.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports ezHIE.HIE.IHE.MSG
Imports ezHIE.GLOBAL.Model.CDA.CUS
Imports System.IO
Imports ezHIE.GLOBAL.Model.XDSb.CUS
Imports ezHIE.GLOBAL.Model.COM.CPX
Imports FarPoint.Win
Imports pelnodexModCommon
Partial Public Class frmHIEForm
    Inherits System.Windows.Forms.Form

#Region "변수 선언"
#End Region

#Region "스탠다드 공통메세지 모듈"


    ''' <summary>
    ''' 환자 CDA문서 정보를 설정한다.
    ''' </summary>
    Private Function consentRecordInsert(ByRef cdaO() As CDAObject, consentMethod As String) As Boolean
        Dim role(1) As String
        Dim scope(1) As String
        Dim relation As String = cmbRelation.SelectedItem
        Dim guardianRelation As String = cmbGuardianRelation.SelectedItem

        Dim str() As String
        ' The combo text is split on two spaces and only the leading number is used; for example
        ' "0  ..." gives code 0 and the "Myself" label.
        str = Split(relation, Space(2))

        With cdaO(0)
            ' The new ConsentObject is attached before the code is checked, so a rejected code
            ' still replaces any earlier consent on cdaO(0).
            .Consent = New ConsentObject()

            ' Only codes 0 to 3 are accepted; any other code shows a message and returns False so
            ' the caller can stop.
            Select Case Val(str(0))
                Case 0, 1, 2, 3
                    If Val(str(0)) = 0 Then
                        .Consent.RelationshipString = "Myself"
                    End If
                    .Consent.Relationship = Val(str(0))
                Case Else
                    Msg("보호자정보 환자와의 관계를 확인하세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
                    Return False
            End Select

            .Consent.ConsentTime = Format(dtpYmd.Value, "yyyyMMdd")
            .Consent.PolicyType = 0 'opt-in(default)

            .Consent.ConsentMethod = consentMethod '방법 W:서명, V:문서관리번호, N:동의없음
        End With

        Return True
    End Function

#End Region


#Region "Form Control Event"
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        Dim phone(2) As String

        '사용자 입력 번호 확인
        Dim num As String

        phone(0) = Trim(txtPhone01.Text)
        phone(1) = Trim(txtPhone02.Text)
        phone(2) = Trim(txtPhone03.Text)

        ' The three parts are joined with no separator; for example "010", "1234" and "5678"
        ' become "01012345678" before the mobile-number check.
        num = phone(0) & phone(1) & phone(2)

        If isHpPhoneNumber(num) = False Then
            Msg("휴대폰 번호를 확인하세요", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If

        ' The SMS panel is hidden only when the message was added; on failure it stays open for
        ' another try.
        If addSMSMessage(num) = True Then
            pnlSMS.Visible = False
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        txtPhone01.Text = ""
        txtPhone02.Text = ""
        txtPhone03.Text = ""
    End Sub

    Private Sub cmdSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSign.Click

        pictureClear()

        Call signFormShow()
    End Sub
    Private Sub pictureClear()

        ' The old image is disposed and the temp file deleted, so a cancelled signing dialog
        ' cannot leave an earlier signature to be loaded again.
        If Not imgSign.Image Is Nothing Then imgSign.Image.Dispose()
        imgSign.Image = Nothing
        imgSign.Tag = Nothing

        Dim signImagePath As String = BasePath & "\tmp\hiesign.jpg"

        If File.Exists(signImagePath) Then
            File.Delete(signImagePath)
        End If

    End Sub
    Private Sub signFormShow()
        Dim frm As New frmHIESignForm

        frm.ShowDialog()

        Dim imageUrls As String = Nothing
        imageUrls = BasePath & "\tmp\hiesign.jpg"


        ' The file exists only when the signing dialog was closed by 적용; it is read after the
        ' dialog has closed.
        If Not File.Exists(imageUrls) Then Exit Sub
        Dim fs As New System.IO.FileStream(imageUrls, IO.FileMode.Open, IO.FileAccess.Read)
        ' The image is copied into a new Bitmap because an image from FromStream needs its stream
        ' kept open; the copy lets fs be closed and the file deleted later.
        Using tmpImage As Image = Image.FromStream(fs)
            imgSign.Image = New Bitmap(tmpImage)
        End Using
        imgSign.Tag = imageUrls

        fs.Close()
    End Sub

    Private Sub btnHPsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHPsearch.Click
        Dim part_code As String = ""
        Dim part_name As String = ""
        Dim getSend() As String = Nothing
        Dim getTitle() As String = Nothing

        Dim i As Integer
        Dim k As Integer


        Dim sp As FarPoint.Win.Spread.SheetView

        If Not hospitalShow(part_code, part_name, True) Then Exit Sub

        ' hospitalShow returns OIDs and names as tab-joined strings in matching order.
        getTitle = Split(part_code, vbTab)
        getSend = Split(part_name, vbTab)

        sp = sprHospital.Sheets(0)

        k = sp.RowCount

        ' The loop stops before the last split element; for example "A<tab>B<tab>" splits into
        ' three parts and only A and B are read.
        For i = 0 To UBound(getTitle) - 1
            If sp.RowCount = 0 Then
            Else
                ' An OID already in the grid is skipped. k still points at the next empty row, so
                ' the rows added stay contiguous.
                If spreadExist(getTitle(i)) Then
                    Continue For
                End If
            End If

            sp.RowCount += 1

            sp.Cells(k, 0).Value = getSend(i)
            sp.Cells(k, 1).Value = getTitle(i)

            k += 1
        Next


        sp = Nothing

    End Sub

    ''' <summary>
    ''' Returns False without showing the picker when firstSetting fails. The ByRef outputs change
    ''' only when the dialog reports a selection.
    ''' </summary>
    Public Function hospitalShow(Optional ByRef institutionOID As String = "", Optional ByRef institutionName As String = "", Optional multiSelect As Boolean = False) As Boolean

        '서식1 화면 호출

        Dim frm As frmHIEHospital
        Dim tf As Boolean

        frm = New frmHIEHospital
        frm.returnTrue = False
        frm.medicalInstitutionOID = bhR.organizationID
        frm.seekInstitutionOID = ""
        frm.seekInstitutionName = ""
        frm.multiSelect = multiSelect

        If frm.firstSetting Then
            frm.public_main = Me
            frm.ShowDialog()
            tf = frm.returnTrue
            If tf = True Then
                institutionOID = frm.seekInstitutionOID
                institutionName = frm.seekInstitutionName
            End If
        End If
        frm.Dispose()

        frm = Nothing

        Return tf
    End Function

    Private Function spreadExist(ByVal insOID As String) As Boolean
        Dim sp As FarPoint.Win.Spread.SheetView
        sp = sprHospital.Sheets(0)
        For i As Integer = 0 To sp.RowCount - 1
            ' Matches on the trimmed OID against the column named "OID", which is column 1 as
            ' filled by btnHPsearch_Click.
            If Trim(insOID) = sp.Cells(i, sp.Columns("OID").Index).Value Then
                Return True
            End If
        Next
        sp = Nothing

        Return False
    End Function

    Private Sub sprKwamok_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprKwamok.ComboCloseUp
        Dim sp As FarPoint.Win.Spread.SheetView
        Dim co As String
        sp = sprKwamok.ActiveSheet
        ' The first four characters are dropped to strip the code prefix built in
        ' kwamokSpreadComboSet; for example "0100 X" becomes "X".
        co = Trim(Mid(sp.Cells(e.Row, 0).Value, 5))
        sp.Cells(e.Row, 1).Value = co

    End Sub

    Private Sub sprKwamok_ComboDropDown(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprKwamok.ComboDropDown
        kwamokSpreadComboSet(e.Row, bhR.Ymd)
    End Sub

    Private Sub kwamokSpreadComboSet(ByVal row As Integer, ByVal Ymd As String)
        Dim sql As String
        Dim Db As DataTable
        Dim dr As DataRow
        Dim list() As String
        Dim i As Integer
        Dim ct As FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim sp As FarPoint.Win.Spread.SheetView

        ' The date is escaped because it is concatenated straight into the SQL text.
        Ymd = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Ymd, ""))

        sql = " SELECT DISTINCT doctor_kwamok, doctor_skwamok, br_myung FROM doctor, br "
        sql = sql & " WHERE CONCAT( '10', doctor_kwamok, doctor_skwamok ) = br_code "
        ' A doctor counts on the date if they started on or before it and either have no stop date
        ' or stop on or after it; codes are compared as strings.
        sql = sql & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & Ymd & "' ) "
        sql = sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Ymd & "' AND doctor_jungji >= '" & Ymd & "' )) "
        sql = sql & " AND doctor_kwamok < '80' "
        sql = sql & " ORDER BY doctor_kwamok ASC, doctor_skwamok ASC "

        Db = My_SELECT(myCon, sql, WSREC.DBDir)
        ' With no rows the cell keeps its previous combo items.
        If Db.Rows.Count = 0 Then Db = Nothing : Exit Sub

        ct = New FarPoint.Win.Spread.CellType.ComboBoxCellType

        ReDim Preserve list(Db.Rows.Count - 1)

        sp = sprKwamok.Sheets(0)

        i = 0
        For Each dr In Db.Rows
            list(i) = Trim(dr("doctor_kwamok") & "") & Trim(dr("doctor_skwamok") & "") & " " & Trim(dr("br_myung") & "")
            i += 1
        Next

        ' Items are set after the cell type is assigned. This works because the cell holds a
        ' reference to ct.
        sp.Cells(row, 0).CellType = ct
        ct.Items = list

        sp = Nothing

    End Sub

#End Region
End Class
