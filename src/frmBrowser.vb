Public Class frmBrowser

    ''' <summary>
    ''' Set before the window is shown: the HTML, when given, is shown in place of the page at Url.
    ''' </summary>
    Public Url As String = ""
    Public HTML_text As String = ""

    Private Sub frmBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Url
        If HTML_text <> "" Then
            WebBrowser1.DocumentText = HTML_text
        Else
            WebBrowser1.Navigate(Url)
        End If
    End Sub

    ''' <summary>
    ''' The default instance is disposed on close, so the next use starts from a new window.
    ''' </summary>
    Private Sub frmBrowser_FormClosed(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                      Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
