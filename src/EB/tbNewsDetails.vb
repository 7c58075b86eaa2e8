Imports RalveTia.WelvoVio

Namespace EB

    ''' <summary>
    ''' The language rows of one news item. GetRowByIndex copies a row of MainTable into the
    ''' fields; AddNewRow adds a row from them.
    ''' </summary>
    Public Class tbNewsDetails

        Public IdNews As Integer
        Public UiCulture As String = ""
        Public Titolo As String = ""
        Public Commento As String = ""
        Public Testo As String = ""
        Public Documenti As String = ""
        Public MainTable As New DataTable("tbNewsDetails")

        Private webServ As New WelvoVioSoapClient
        Private authenticator As Authenticator = NewAuthenticator()

        Public Sub New()
            MainTable.Columns.Add("IdNews", GetType(Integer))
            For Each colName As String In New String() {"UiCulture", "Titolo", "Commento", "Testo", "Documenti"}
                MainTable.Columns.Add(colName, GetType(String))
            Next
        End Sub

        ''' <summary>
        ''' The loaded rows count as unchanged, so Update does not send them again.
        ''' </summary>
        Public Sub GetRows(ByVal IdNews As Integer)
            MainTable = webServ.tbNewsDetails_GetRows(authenticator, IdNews)
            MainTable.AcceptChanges()
        End Sub

        Public Sub GetRowByIndex(ByVal index As Integer)
            With MainTable.Rows(index)
                IdNews = .Item("IdNews")
                UiCulture = .Item("UiCulture").ToString
                Titolo = .Item("Titolo").ToString
                Commento = .Item("Commento").ToString
                Testo = .Item("Testo").ToString
                Documenti = .Item("Documenti").ToString
            End With
        End Sub

        Public Sub AddNewRow()
            MainTable.Rows.Add(IdNews, UiCulture, Titolo, Commento, Testo, Documenti)
        End Sub

        ''' <summary>
        ''' Sends the rows added since the last load or update; the service replaces the item's
        ''' details with them. They count as sent even when the call fails, so a second try sends
        ''' only the rows it adds itself.
        ''' </summary>
        Public Sub Update(ByVal IdNews As Integer)
            Dim tbAdded As DataTable = MainTable.GetChanges(DataRowState.Added)
            If tbAdded Is Nothing Then
                tbAdded = MainTable.Clone
            End If
            Try
                CheckResult(webServ.tbNewsDetails_Update(authenticator, IdNews, tbAdded), "tbNewsDetails_Update")
            Finally
                MainTable.AcceptChanges()
            End Try
        End Sub

    End Class

End Namespace
