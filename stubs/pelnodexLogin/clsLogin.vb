' Stand-in for the maker's sign-in library (pelnodexLogin.dll): a small sign-in dialog that sets
' pelnodexModCommon.modCommon.USERNAME. No password is checked; userCheck then looks the id up in
' member. With the environment variable GARBERIX_USER set, that id is taken without a dialog.
Imports System.Drawing
Imports System.Windows.Forms

Namespace pelnodexLogin
    Public Class clsLogin
        Public Sub LogShow(WSREC As Object, nProgram As Object, myCon As Object, APPPATH As Object)
            Dim userID As String = Environment.GetEnvironmentVariable("GARBERIX_USER")
            If String.IsNullOrEmpty(userID) Then
                Using frm As New Form, txtUser As New TextBox, cmdOk As New Button
                    frm.Text = "로그인" : frm.ClientSize = New Size(260, 64)
                    frm.FormBorderStyle = FormBorderStyle.FixedDialog : frm.StartPosition = FormStartPosition.CenterScreen
                    frm.MaximizeBox = False : frm.MinimizeBox = False
                    txtUser.SetBounds(12, 20, 150, 22)
                    cmdOk.SetBounds(172, 18, 76, 26) : cmdOk.Text = "확인" : cmdOk.DialogResult = DialogResult.OK
                    frm.Controls.AddRange({txtUser, cmdOk})
                    frm.AcceptButton = cmdOk
                    If frm.ShowDialog() = DialogResult.OK Then userID = txtUser.Text
                End Using
            End If
            pelnodexModCommon.modCommon.USERNAME = Trim(userID & "")
        End Sub
    End Class
End Namespace
