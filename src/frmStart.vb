' Startup form that checks remote connectivity and shows a progress log. Load creates the SOAP
' client, fills in the credentials and hides the retry button. Shown then runs ChkConnections,
' which first probes a web address with a plain HTTP request and, only if that succeeds, calls
' IsAuthenticate. It writes one status line per step into TextBox1 and sets AllOk. Button3 reruns
' the check, and Button1 hides the form.
Imports System.Net
Imports RalveTia.WelvoVio
Public Class frmStart
    Private webServ As WelvoVioSoapClient
    Private authenticator As New Authenticator
    ''' <summary>
    ''' Starts True and is overwritten by every ChkConnections run. It is public so code outside the
    ''' form can read the outcome.
    ''' </summary>
    Public AllOk As Boolean = True

    Private Sub frmStart_FormClosed(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                    Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmStart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        webServ = New WelvoVioSoapClient

        authenticator.UserName = "appclient"
        authenticator.Password = "<PASSWORD>"

        ' The retry button stays hidden until a check fails.
        Button3.Visible = False

    End Sub

    ''' <summary>
    ''' Returns True only when a response arrives and reports ContentLength above zero. A response
    ''' with unknown length (-1) or an empty body gives False. Any exception, such as a DNS failure,
    ''' timeout or error status, also gives False.
    ''' </summary>
    Function ConnectionOn() As Boolean
        Dim objUrl As New System.Uri("http://www.vendor.example/")
        Dim objWebReq As System.Net.WebRequest
        Dim objResp As System.Net.WebResponse = Nothing
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Try
            objResp = objWebReq.GetResponse
            If objResp.ContentLength > 0 Then
                objResp.Close()
                objWebReq = Nothing
                Return True
            Else
                objResp.Close()
                objWebReq = Nothing
                Return False
            End If
        Catch ex As Exception
            objWebReq = Nothing
            Return False
        End Try
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button1.Click
        Me.Visible = False
    End Sub

    Private Sub frmStart_Shown(ByVal sender As Object, _
                               ByVal e As System.EventArgs) Handles Me.Shown
        ChkConnections()
        If AllOk Then
            Button3.Visible = False
        Else
            Button3.Visible = True
        End If
    End Sub

    Private Sub ChkConnections()
        ' The check runs on the UI thread and blocks it, so each Refresh forces a repaint and each
        ' status line appears before the next slow step begins.
        Me.Refresh()
        TextBox1.Text = ""
        TextBox1.Text = "Controllo connessione al server remoto" & vbCrLf
        TextBox1.Refresh()
        If ConnectionOn() Then
            TextBox1.Text &= " > Connessione OK" & vbCrLf
            TextBox1.Refresh()
            TextBox1.Text &= "Controllo servizi Web" & vbCrLf
            TextBox1.Refresh()
            Try
                ' This step is reached only after the HTTP probe succeeds. A False result and a
                ' thrown exception both end the check early with AllOk set to False.
                If webServ.IsAuthenticate(authenticator) Then
                    TextBox1.Text &= " > Servizi disponibili" & vbCrLf
                Else
                    TextBox1.Text &= " > Autenticazione fallita" & vbCrLf
                    AllOk = False
                    Exit Sub
                End If
            Catch exSOAP As System.Web.Services.Protocols.SoapException
                TextBox1.Text &= " > Servizi non disponibili" & vbCrLf
                AllOk = False
                Exit Sub
            Catch ex As Exception
                TextBox1.Text &= " > Servizi non disponibili" & vbCrLf
                AllOk = False
                Exit Sub
            End Try

            TextBox1.Refresh()
            ' AllOk is set back to True only after both steps pass, so a retry clears an earlier
            ' failure.
            AllOk = True
        Else
            TextBox1.Text &= " > Connessione fallita" & vbCrLf
            AllOk = False
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button3.Click
        ' Reruns the full check and shows or hides the retry button from its result, the same way
        ' Shown does.
        ChkConnections()
        If AllOk Then
            Button3.Visible = False
        Else
            Button3.Visible = True
        End If
    End Sub
End Class
