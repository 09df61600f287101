' Stand-in for the maker's patient search library (cspSeek.dll): searches wj by name or chart in a
' small dialog and hands back the chosen chart number.
Imports System.Drawing
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace cspSeek
    Public Class clsSeek
        Public Sub InjukSearch(WSREC As Object, myCon As Object, seekText As String, ByRef chart As String)
            Dim con As MySqlConnection = myCon
            Dim db As String = WSREC.DBDir
            Using frm As New Form, txtSeek As New TextBox, cmdSeek As New Button, lst As New ListView, cmdOk As New Button
                frm.Text = "환자 검색" : frm.ClientSize = New Size(420, 320)
                frm.FormBorderStyle = FormBorderStyle.FixedDialog : frm.StartPosition = FormStartPosition.CenterScreen
                txtSeek.SetBounds(12, 12, 300, 22) : txtSeek.Text = seekText
                cmdSeek.SetBounds(320, 10, 88, 26) : cmdSeek.Text = "검색"
                lst.SetBounds(12, 44, 396, 230) : lst.View = View.Details : lst.FullRowSelect = True : lst.MultiSelect = False
                lst.Columns.Add("차트번호", 90) : lst.Columns.Add("성명", 120) : lst.Columns.Add("성별", 50) : lst.Columns.Add("생년월일", 110)
                cmdOk.SetBounds(320, 282, 88, 28) : cmdOk.Text = "선택" : cmdOk.DialogResult = DialogResult.OK
                ' Name or chart, both matched as "contains".
                Dim seek = Sub()
                               lst.Items.Clear()
                               For Each r As DataRow In My_SELECT(con, "SELECT wj_chart, wj_suname, wj_sex, wj_birthday FROM wj WHERE wj_chart LIKE @p0 OR wj_suname LIKE @p0 ORDER BY wj_suname, wj_chart LIMIT 500", db, "%" & Trim(txtSeek.Text) & "%").Rows
                                   lst.Items.Add(New ListViewItem({r(0) & "", r(1) & "", r(2) & "", r(3) & ""}))
                               Next
                               If lst.Items.Count > 0 Then lst.Items(0).Selected = True
                           End Sub
                AddHandler cmdSeek.Click, Sub(s, e) seek()
                AddHandler lst.DoubleClick, Sub(s, e) frm.DialogResult = DialogResult.OK
                frm.Controls.AddRange({txtSeek, cmdSeek, lst, cmdOk})
                frm.AcceptButton = cmdSeek
                If Trim(seekText) <> "" Then seek()
                If frm.ShowDialog() = DialogResult.OK AndAlso lst.SelectedItems.Count > 0 Then chart = lst.SelectedItems(0).Text
            End Using
        End Sub
    End Class
End Namespace
