Imports System.IO
Imports RalveTia.WelvoVio

Namespace EB

    ''' <summary>
    ''' One row of the service's News table, plus MainTable for the list in frmMain. Each instance
    ''' talks to the service through its own client and credentials.
    ''' </summary>
    Public Class tbNews

        Public IdNews As Integer
        Public DateNews As Date
        Public MainPicture As String = ""
        Public Pictures As String = ""
        Public Links As String = ""
        Public LogName As String = ""
        Public MainTable As DataTable

        Private webServ As New WelvoVioSoapClient
        Private authenticator As Authenticator = NewAuthenticator()

        ''' <summary>
        ''' Fills MainTable with the rows that match the filter; an empty filter gives every row.
        ''' </summary>
        Public Sub GetRows(ByVal WhereString As String)
            MainTable = webServ.tbNews_GetRows(authenticator, WhereString)
        End Sub

        Public Sub GetRowByPrimaryKey(ByVal IdNews As Integer)
            Dim tb As DataTable = webServ.tbNews_GetRows(authenticator, "IdNews = " & IdNews)
            If tb Is Nothing OrElse tb.Rows.Count = 0 Then
                Throw New Exception("tbNews_GetRows: news " & IdNews & " non trovata")
            End If
            With tb.Rows(0)
                Me.IdNews = .Item("IdNews")
                DateNews = .Item("DateNews")
                MainPicture = .Item("MainPicture").ToString
                Pictures = .Item("Pictures").ToString
                Links = .Item("Links").ToString
                LogName = .Item("LogName").ToString
            End With
        End Sub

        ''' <summary>
        ''' The service returns the new item's key in IdNews.
        ''' </summary>
        Public Sub AddNewRow()
            CheckResult(webServ.tbNews_AddRow(authenticator, IdNews, DateNews, MainPicture, Pictures, Links, LogName), "tbNews_AddRow")
        End Sub

        Public Sub UpdateRow()
            CheckResult(webServ.tbNews_UpdateRow(authenticator, IdNews, DateNews, MainPicture, Pictures, Links, LogName), "tbNews_UpdateRow")
        End Sub

        Public Sub DeleteRow(ByVal IdNews As Integer)
            CheckResult(webServ.tbNews_DeleteRow(authenticator, IdNews), "tbNews_DeleteRow")
        End Sub

        Public Sub UploadDoc(ByVal DocumentName As String, ByVal LocalPath As String)
            CheckResult(webServ.UploadDocument(authenticator, DocumentName, File.ReadAllBytes(LocalPath)), "UploadDocument")
        End Sub

        Public Sub UploadImage(ByVal ImgName As String, ByVal LocalPath As String)
            CheckResult(webServ.UploadPicture(authenticator, ImgName, File.ReadAllBytes(LocalPath)), "UploadPicture")
        End Sub

    End Class

End Namespace
