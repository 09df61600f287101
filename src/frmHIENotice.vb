' Shows the notices for the organization in organizationID in a spread grid, and shows the content
' of a selected notice in rtxNotice. The caller sets organizationID and then calls firstSetting,
' which fills the search-type combo, sets the grid cursor and loads the unfiltered list. The
' search button and the Enter key in the keyword box both reload the list with the chosen type
' code and the trimmed keyword. Clicking a row reads its key column and fetches that notice's
' content.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports ezHIE.GLOBAL.Model.COM.CPX

Public Class frmHIENotice
    ''' <summary>
    ''' Must be set before firstSetting, because every list and detail request passes it.
    ''' </summary>
    Public organizationID As String

    Public Function firstSetting() As Boolean
        Call searchTypeComboSet()
        Call SpreadSetCursor(Me)

        ' Returns False when the first list request fails.
        firstSetting = noticeLoad()
    End Function

    Private Sub searchTypeComboSet()
        With cmbSearchType
            ' The first character of each item is the search-type code that listLoad extracts, so
            ' new items must keep that leading digit.
            .Items.Add("0  제목+내용")
            .Items.Add("1  제목")
            .Items.Add("2  내용")
            .SelectedIndex = 0
        End With
    End Sub

    Private Sub listLoad()
        Dim vSearchType As String
        Dim vKeyWord As String

        ' Takes only the code, for example "1" from "1  제목".
        vSearchType = Microsoft.VisualBasic.Left(cmbSearchType.Text, 1)
        vKeyWord = Trim(txtSearchKeyword.Text)
        noticeLoad(vSearchType, vKeyWord)

    End Sub

    Private Function noticeLoad(Optional searchType As String = "0", Optional searchkKeyword As String = "") As Boolean
        Dim rtnNoticeList() As SupportCommonService.NoticeForHospitalHeaderModel = Nothing
        Dim i As Integer

        ' Rows are cleared first, so a failed request leaves the grid empty instead of showing old
        ' results.
        sprNotice.Sheets(0).RowCount = 0

        If getNoticeListForHospital(organizationID, rtnNoticeList, searchType, searchkKeyword, USERNAME) = False Then
            Return False
        Else
            With sprNotice.Sheets(0)
                ' Makes one row per returned element, because UBound gives the last zero-based
                ' index.
                .RowCount = UBound(rtnNoticeList) + 1
                For i = 0 To UBound(rtnNoticeList)
                    .Cells(i, .Columns("알림정보제목").Index).Value = rtnNoticeList(i).NoticeTitle
                    .Cells(i, .Columns("알림시작일자").Index).Value = rtnNoticeList(i).NoticeStartDate
                    .Cells(i, .Columns("알림종료일자").Index).Value = rtnNoticeList(i).NoticeEndDate
                    .Cells(i, .Columns("알림등록일시").Index).Value = rtnNoticeList(i).NoticeRegisteredDate
                    .Cells(i, .Columns("확인여부").Index).Value = rtnNoticeList(i).IsReceivedYn
                    ' Stores the id in the key column that sprNotice_CellClick reads back.
                    .Cells(i, .Columns("알림정보Key").Index).Value = rtnNoticeList(i).NoticeId
                Next
            End With

            Return True
        End If
    End Function


    Private Sub sprNotice_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprNotice.CellClick
        If sprNotice.Sheets(0).RowCount < 1 Then Exit Sub

        Dim vNoticeID As String

        With sprNotice.Sheets(0)
            vNoticeID = CStr(.Cells(e.Row, .Columns("알림정보Key").Index).Value)
        End With

        ' A row without an id is ignored, and the content already shown stays in place.
        If Trim(vNoticeID) = "" Then Exit Sub

        rtxNotice.Text = noticeDetailLoad(vNoticeID)
    End Sub

    Private Function noticeDetailLoad(noticeID As String) As String
        Dim rtnNoticeContent As String = ""

        ' Clears the text box before the request, and on failure the caller then writes the empty
        ' string returned here.
        rtxNotice.Text = ""

        If getNoticeDetailForHospital(organizationID, noticeID, rtnNoticeContent, USERNAME) = False Then
            Return ""
        Else
            Return rtnNoticeContent
        End If
    End Function

    Private Sub txtSearchKeyword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearchKeyword.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call listLoad()
        End Select
    End Sub

    Private Sub cmdSeek_Click(sender As Object, e As EventArgs) Handles cmdSeek.Click
        Call listLoad()
    End Sub
End Class
