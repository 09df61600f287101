' A form that shows a caller-supplied HTML string in its browser control and titles the window
' with a given name. Call firstSetting to load the page; one button prints the page and another
' disposes the form.
Option Explicit On


Public Class frmHIEHtmlDocument
    Public Function firstSetting(ByVal htmlStr As String, Optional ByVal docTypeName As String = "", Optional ByVal isTypePost As Boolean = False, Optional ByVal postData As String = "", Optional ByVal Header As String = "") As Boolean
        Dim oWebBrowser = Me.webbrowserCDA
        oWebBrowser.BringToFront()
        oWebBrowser.Navigate("about:blank")
        ' Navigate is asynchronous, so Document can still be Nothing here; the guard skips the
        ' direct write, and DocumentText below loads the HTML either way.
        If oWebBrowser.Document IsNot Nothing Then
            oWebBrowser.Document.Write(String.Empty)
            oWebBrowser.Document.Write(htmlStr)
        End If
        oWebBrowser.DocumentText = htmlStr

        ' The caption is blank when no name is passed.
        Me.Text = docTypeName
        Return True
    End Function
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Dispose closes the form and releases it, so this instance cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub cmdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdButton.Click
        Me.webbrowserCDA.Print()
    End Sub

    Private Sub webbrowserCDA_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles webbrowserCDA.DocumentCompleted

    End Sub
End Class
