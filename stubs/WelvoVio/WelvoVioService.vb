' The WelvoVioSoap operations of the stand-in, on one DataSet saved to <dataDir>/WelvoVio.xml.
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Single, IncludeExceptionDetailInFaults:=True)>
Public Class WelvoVioService
    Implements WelvoVio.WelvoVioSoap

    Private ReadOnly dataDir, userName, password, dataFile As String
    Private ReadOnly ds As New DataSet("WelvoVio")
    Private ReadOnly logins As New Dictionary(Of String, Integer)
    Private ReadOnly News, Details As DataTable

    Public Sub New(ByVal dataDir As String, ByVal userName As String, ByVal password As String)
        Me.dataDir = dataDir
        Me.userName = userName
        Me.password = password
        dataFile = Path.Combine(dataDir, "WelvoVio.xml")
        News = ds.Tables.Add("tbNews")
        News.Columns.Add("IdNews", GetType(Integer))
        News.Columns.Add("DateNews", GetType(Date))
        For Each c In {"MainPicture", "Pictures", "Links", "LogName"}
            News.Columns.Add(c, GetType(String))
        Next
        Details = ds.Tables.Add("tbNewsDetails")
        Details.Columns.Add("IdNews", GetType(Integer))
        For Each c In {"UiCulture", "Titolo", "Commento", "Testo", "Documenti"}
            Details.Columns.Add(c, GetType(String))
        Next
        If File.Exists(dataFile) Then ds.ReadXml(dataFile, XmlReadMode.ReadSchema)
        ds.AcceptChanges()
    End Sub

    Private Sub Save()
        ds.AcceptChanges()
        ds.WriteXml(dataFile, XmlWriteMode.WriteSchema)
    End Sub

    ' Mono never fills request.Authenticator, so the header is read here, by local names only:
    ' UserName/Password from a standard client, userNameField/passwordField from Mono's.
    Private Function LoggedIn() As Boolean
        Dim headers = OperationContext.Current.IncomingMessageHeaders
        For i = 0 To headers.Count - 1
            If headers(i).Name = "Authenticator" Then
                Dim node = New XmlDocument().ReadNode(headers.GetReaderAtHeader(i))
                Dim user As String = Nothing, pwd As String = Nothing
                For Each child As XmlNode In node.ChildNodes
                    Select Case child.LocalName
                        Case "UserName", "userNameField" : user = child.InnerText
                        Case "Password", "passwordField" : pwd = child.InnerText
                    End Select
                Next
                Return user = userName AndAlso pwd = password
            End If
        Next
        Return False
    End Function

    Private Sub CheckLogin()
        If Not LoggedIn() Then Throw New FaultException("Autenticazione fallita")
    End Sub

    Public Function IsAuthenticate(ByVal request As WelvoVio.IsAuthenticateRequest) As WelvoVio.IsAuthenticateResponse Implements WelvoVio.WelvoVioSoap.IsAuthenticate
        If Not LoggedIn() Then Return New WelvoVio.IsAuthenticateResponse(False)
        logins(userName) = If(logins.ContainsKey(userName), logins(userName), 0) + 1
        Return New WelvoVio.IsAuthenticateResponse(True)
    End Function

    Public Function GetLoginCount(ByVal request As WelvoVio.GetLoginCountRequest) As WelvoVio.GetLoginCountResponse Implements WelvoVio.WelvoVioSoap.GetLoginCount
        CheckLogin()
        Dim result As New DataSet()
        Dim t = result.Tables.Add("tbLoginCount")
        t.Columns.Add("UserName", GetType(String))
        t.Columns.Add("Logins", GetType(Integer))
        For Each kv In logins
            t.Rows.Add(kv.Key, kv.Value)
        Next
        result.AcceptChanges()
        Return New WelvoVio.GetLoginCountResponse(result)
    End Function

    Public Function GetTableLanguages(ByVal request As WelvoVio.GetTableLanguagesRequest) As WelvoVio.GetTableLanguagesResponse Implements WelvoVio.WelvoVioSoap.GetTableLanguages
        CheckLogin()
        Dim result As New DataSet()
        Dim t = result.Tables.Add("tbLanguages")
        t.Columns.Add("UiCulture", GetType(String))
        t.Columns.Add("Descrizione", GetType(String))
        t.Rows.Add("en-GB", "English")
        t.Rows.Add("it-IT", "Italiano")
        t.Rows.Add("fr-FR", "Français")
        result.AcceptChanges()
        Return New WelvoVio.GetTableLanguagesResponse(result)
    End Function

    Private Sub SetNews(ByVal row As DataRow, ByVal dateNews As Date, ByVal mainPicture As String, ByVal pictures As String, ByVal links As String, ByVal logName As String)
        row("DateNews") = dateNews
        row("MainPicture") = If(mainPicture, "")
        row("Pictures") = If(pictures, "")
        row("Links") = If(links, "")
        row("LogName") = If(logName, "")
    End Sub

    Private Function FindNews(ByVal idNews As Integer) As DataRow
        Dim rows = News.Select("IdNews = " & idNews)
        Return If(rows.Length > 0, rows(0), Nothing)
    End Function

    Public Function tbNews_AddRow(ByVal request As WelvoVio.tbNews_AddRowRequest) As WelvoVio.tbNews_AddRowResponse Implements WelvoVio.WelvoVioSoap.tbNews_AddRow
        CheckLogin()
        Dim id = 1
        For Each r As DataRow In News.Rows
            id = Math.Max(id, CInt(r("IdNews")) + 1)
        Next
        Dim row = News.NewRow()
        row("IdNews") = id
        With request
            SetNews(row, .DateNews, .MainPicture, .Pictures, .Links, .LogName)
        End With
        News.Rows.Add(row)
        Save()
        Return New WelvoVio.tbNews_AddRowResponse(True, id)
    End Function

    Public Function tbNews_UpdateRow(ByVal request As WelvoVio.tbNews_UpdateRowRequest) As WelvoVio.tbNews_UpdateRowResponse Implements WelvoVio.WelvoVioSoap.tbNews_UpdateRow
        CheckLogin()
        Dim row = FindNews(request.IdNews)
        If row Is Nothing Then Return New WelvoVio.tbNews_UpdateRowResponse(False)
        With request
            SetNews(row, .DateNews, .MainPicture, .Pictures, .Links, .LogName)
        End With
        Save()
        Return New WelvoVio.tbNews_UpdateRowResponse(True)
    End Function

    Public Function tbNews_DeleteRow(ByVal request As WelvoVio.tbNews_DeleteRowRequest) As WelvoVio.tbNews_DeleteRowResponse Implements WelvoVio.WelvoVioSoap.tbNews_DeleteRow
        CheckLogin()
        Dim row = FindNews(request.IdNews)
        If row Is Nothing Then Return New WelvoVio.tbNews_DeleteRowResponse(False)
        row.Delete()
        For Each d In Details.Select("IdNews = " & request.IdNews)
            d.Delete()
        Next
        Save()
        Return New WelvoVio.tbNews_DeleteRowResponse(True)
    End Function

    Private Function Copy(ByVal table As DataTable, ByVal filter As String) As DataTable
        Dim result = table.Clone()
        For Each r In table.Select(filter, "IdNews")
            result.ImportRow(r)
        Next
        result.AcceptChanges()
        Return result
    End Function

    Public Function tbNews_GetRows(ByVal request As WelvoVio.tbNews_GetRowsRequest) As WelvoVio.tbNews_GetRowsResponse Implements WelvoVio.WelvoVioSoap.tbNews_GetRows
        CheckLogin()
        Return New WelvoVio.tbNews_GetRowsResponse(Copy(News, If(request.WhereString, "")))
    End Function

    Public Function tbNewsDetails_GetRows(ByVal request As WelvoVio.tbNewsDetails_GetRowsRequest) As WelvoVio.tbNewsDetails_GetRowsResponse Implements WelvoVio.WelvoVioSoap.tbNewsDetails_GetRows
        CheckLogin()
        Return New WelvoVio.tbNewsDetails_GetRowsResponse(Copy(Details, "IdNews = " & request.IdNews))
    End Function

    Public Function tbNewsDetails_Update(ByVal request As WelvoVio.tbNewsDetails_UpdateRequest) As WelvoVio.tbNewsDetails_UpdateResponse Implements WelvoVio.WelvoVioSoap.tbNewsDetails_Update
        CheckLogin()
        For Each d In Details.Select("IdNews = " & request.IdNews)
            d.Delete()
        Next
        If request.tbDetails IsNot Nothing Then
            For Each sent As DataRow In request.tbDetails.Rows
                If sent.RowState = DataRowState.Deleted Then Continue For
                Dim row = Details.NewRow()
                For Each c As DataColumn In Details.Columns
                    If request.tbDetails.Columns.Contains(c.ColumnName) Then row(c) = sent(c.ColumnName)
                Next
                row("IdNews") = request.IdNews
                Details.Rows.Add(row)
            Next
        End If
        Save()
        Return New WelvoVio.tbNewsDetails_UpdateResponse(True)
    End Function

    Public Function UploadPicture(ByVal request As WelvoVio.UploadPictureRequest) As WelvoVio.UploadPictureResponse Implements WelvoVio.WelvoVioSoap.UploadPicture
        CheckLogin()
        File.WriteAllBytes(Path.Combine(dataDir, "pictures", Path.GetFileName(request.ImgName)), If(request.Img, New Byte() {}))
        Return New WelvoVio.UploadPictureResponse(True)
    End Function

    Public Function UploadDocument(ByVal request As WelvoVio.UploadDocumentRequest) As WelvoVio.UploadDocumentResponse Implements WelvoVio.WelvoVioSoap.UploadDocument
        CheckLogin()
        File.WriteAllBytes(Path.Combine(dataDir, "documents", Path.GetFileName(request.DocumentName)), If(request.DocumentFile, New Byte() {}))
        Return New WelvoVio.UploadDocumentResponse(True)
    End Function

End Class
