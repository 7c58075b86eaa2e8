''' <summary>
''' Support table for the links grid and for the documents of each language tab. IdRow is
''' numbered automatically and is the key that DeleteRow takes; field01 to field04 hold the values
''' given to AddRow, in that order.
''' </summary>
Public Class clsTableSupp
    Inherits DataTable

    Public Sub New()
        Dim colId As DataColumn = Columns.Add("IdRow", GetType(Integer))
        colId.AutoIncrement = True
        colId.AutoIncrementSeed = 1
        Columns.Add("field01", GetType(String))
        Columns.Add("field02", GetType(String))
        Columns.Add("field03", GetType(String))
        Columns.Add("field04", GetType(String))
        PrimaryKey = New DataColumn() {colId}
    End Sub

    Public Sub AddRow(ByVal f1 As String, ByVal f2 As String, ByVal f3 As String, ByVal f4 As String)
        Rows.Add(Nothing, f1, f2, f3, f4)
    End Sub

    ''' <summary>
    ''' The row is removed, not marked deleted, so Rows keeps only live rows for the pack loops.
    ''' </summary>
    Public Sub DeleteRow(ByVal IdRow As Integer)
        Dim r As DataRow = Rows.Find(IdRow)
        If r IsNot Nothing Then
            Rows.Remove(r)
        End If
    End Sub
End Class
