' Collects a future reservation date and time. firstSetting seeds both pickers with the current
' moment, and OK stores the choice in reserveDate only if it is not in the past, then closes, so
' callers read that field after the dialog closes.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Public Class frmHIEReserveDate
    Public reserveDate As String

    Public Function firstSetting() As Boolean
        dtpSymd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        tdbTime.Value = CDate(Format(Date.Now, "tt hh:mm"))
        SpreadSetCursor(Me)

        Return True
    End Function

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()     ' Mono re-enables the owner of a modal dialog only when it is closed before it is disposed
        Dispose()
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        Dim reserveYmd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim reserveTime As String = Format(tdbTime.Value, "HHmm") & "01"
        Dim compareDate As String = Format(Date.Now, "yyyyMMddHHmmss")
        ' Both sides are 14-digit timestamps, so text comparison follows time order; seconds are
        ' fixed at 01, so the current minute passes only within its first second.
        If Trim(reserveYmd & reserveTime) < Trim(compareDate) Then
            Msg("예약일시가 현재일시보다 작습니다.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If

        reserveDate = reserveYmd & reserveTime
        Call cmdExit_Click(sender, e)
    End Sub
End Class
