' Stand-in for the signature-pad device library (pelnodexEMRAuth.dll): the pad is a small dialog
' where the signature is drawn with the mouse and saved as JPEG. Pad setup only says it is a stand-in.
Imports System.Drawing
Imports System.Windows.Forms

Namespace pelnodexEMRAuth
    Public Class clsEMRAuth
        ' Returns True once the drawing is saved to signFile (its folder is made when missing).
        Public Function EMRSignRequest(ByRef signFile As String, APPPATH As String) As Boolean
            Dim pad As New Bitmap(400, 200)
            Dim last As Point = Nothing
            Using g As Graphics = Graphics.FromImage(pad), frm As New Form, pic As New PictureBox, cmdOk As New Button, cmdClear As New Button, pen As New Pen(Color.Black, 3)
                g.Clear(Color.White)
                frm.Text = "서명" : frm.ClientSize = New Size(424, 262)
                frm.FormBorderStyle = FormBorderStyle.FixedDialog : frm.StartPosition = FormStartPosition.CenterScreen
                pic.SetBounds(12, 12, 400, 200) : pic.BorderStyle = BorderStyle.FixedSingle : pic.Image = pad
                cmdClear.SetBounds(236, 222, 84, 28) : cmdClear.Text = "지우기"
                cmdOk.SetBounds(328, 222, 84, 28) : cmdOk.Text = "저장" : cmdOk.DialogResult = DialogResult.OK
                AddHandler pic.MouseDown, Sub(s, e) last = e.Location
                AddHandler pic.MouseMove, Sub(s, e)
                                              If e.Button <> MouseButtons.Left Then Return
                                              g.DrawLine(pen, last, e.Location) : last = e.Location : pic.Invalidate()
                                          End Sub
                AddHandler cmdClear.Click, Sub(s, e)
                                               g.Clear(Color.White) : pic.Invalidate()
                                           End Sub
                frm.Controls.AddRange({pic, cmdClear, cmdOk})
                If frm.ShowDialog() <> DialogResult.OK Then Return False
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(signFile))
                ' Through a stream: GDI+ would take the path's backslashes as part of the file name under Mono.
                Using fs As New IO.FileStream(signFile, IO.FileMode.Create)
                    pad.Save(fs, Imaging.ImageFormat.Jpeg)
                End Using
            End Using
            Return True
        End Function

        Public Sub EMRSignPadSetup(APPPATH As String)
            pelnodexModCommon.modCommon.Msg("서명패드는 대체 장치(마우스 서명)로 동작합니다." & vbCrLf & "설정할 항목이 없습니다.", vbOKOnly, 1, "서명패드 설정")
        End Sub
    End Class
End Namespace
