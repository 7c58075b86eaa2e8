Imports RalveTia.WelvoVio

Namespace EB

    ''' <summary>
    ''' What every caller of the WelvoVio service shares: the credentials that frmStart checks, and
    ''' the rule that a False answer from the service is an error naming the call.
    ''' </summary>
    Friend Module modWebServ

        Friend Function NewAuthenticator() As Authenticator
            Dim auth As New Authenticator
            auth.UserName = "appclient"
            auth.Password = "<PASSWORD>"
            Return auth
        End Function

        Friend Sub CheckResult(ByVal result As Boolean, ByVal callName As String)
            If Not result Then
                Throw New Exception(callName & ": operazione non riuscita")
            End If
        End Sub

    End Module

End Namespace
