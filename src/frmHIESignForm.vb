Imports pelnodexModCommon.modCommon
Imports System.Drawing.Imaging
Imports cspCalculateStructure.ModuleRtn

Public Class frmHIESignForm
    Dim Rubberbanding As Boolean

    Dim imageEdited As Boolean

    Public signFile As String

    Public imageFile As String

    Private Sub frmHIESignForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdClear_Click(sender As Object, e As EventArgs) Handles cmdClear.Click
        imageClear()
    End Sub
    Private Sub imageClear()
        imageEdited = False
        PB_sign.CreateGraphics().Clear(Color.White)
        ' CurrentLine stays Nothing until the first left-button press on the pad.
        If CurrentLine IsNot Nothing Then
            CurrentLine.Clear()
        End If
        DrawnLines.Clear()
    End Sub
    Private Sub cmdSign_Click(sender As Object, e As EventArgs) Handles cmdSign.Click
        If imageEdited = False Then
            Msg("사인 후 적용 버튼을 누르세요.!!", MessageBoxButtons.OK, 1, "진료정보교류사업")
            Exit Sub
        End If

        imageFile = BasePath + "\tmp\hiesign.jpg"

        ' Dir returns an empty string when the file is absent; the old signature is removed before
        ' saving to the same path.
        If Dir(imageFile) <> "" Then
            Kill(imageFile)
        End If

        Dim objBMP As Bitmap

        With PB_sign
            objBMP = New Bitmap(.Width, .Height)
            ' DrawToBitmap raises Paint, so the saved image holds the white background plus every
            ' stroke in DrawnLines.
            .DrawToBitmap(objBMP, New Rectangle(0, 0, .Width, .Height))
            Using fs As New IO.FileStream(imageFile, IO.FileMode.Create)
                objBMP.Save(fs, Imaging.ImageFormat.Jpeg)
            End Using
            objBMP.Dispose()
        End With

        imageFile = Nothing

        ' Disposing the form closes it.
        Me.Close()     ' Mono re-enables the owner of a modal dialog only when it is closed before it is disposed
        Me.Dispose()

    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PB_sign.MouseMove

        If Rubberbanding And e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' We are currently dragging the mouse; update variables as appropriate
            CurrentLine.Add(e.Location)

            ' Finally, invalidate the image region so we can redraw it
            PB_sign.Invalidate()
        End If


    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PB_sign.MouseDown

        ' First, set our status variables because we are now beginning to rubberband
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Rubberbanding = True
            imageEdited = True

            ' Initialize the first point in our current line and add it to the list of lines to be drawn
            CurrentLine = New List(Of System.Drawing.Point)()
            CurrentLine.Add(e.Location)
            ' The same list object is stored, so points added later in MouseMove show up in
            ' DrawnLines without re-adding.
            DrawnLines.Add(CurrentLine)

        End If


    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PB_sign.MouseUp

        ' Invalidate the image region so we can redraw it
        PB_sign.Invalidate()


    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PB_sign.Paint

        ' Set the smoothing so that it looks good
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality

        ' Loop through the lines to be drawn
        For Each line As List(Of Point) In DrawnLines

            ' Draw only lines of more than one point
            If line.Count > 1 Then
                e.Graphics.DrawLines(System.Drawing.Pens.Black, line.ToArray())
            End If
        Next line

    End Sub

    Private CurrentLine As List(Of Point)

    ''' <summary>
    ''' Each inner list is one stroke, begun by a left-button press.
    ''' </summary>
    Private DrawnLines As New List(Of List(Of Point))()

End Class
