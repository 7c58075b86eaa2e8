Imports RalveTia.WelvoVio

Public Class frmMain

    ''' <summary>
    ''' Read by frmNews. Mode 0 opens an empty form for a new item; any other mode opens the item
    ''' given by frmNews.IdNews, which frmNews loads and saves through objNews. tbCulture holds the
    ''' site's languages: Item(0) the culture code, Item(1) the caption of its tab.
    ''' </summary>
    Public Mode As Integer = 0
    Public tbCulture As DataTable
    Public objNews As EB.tbNews

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        objNews = New EB.tbNews

        Try
            Dim webServ As New WelvoVioSoapClient
            tbCulture = webServ.GetTableLanguages(EB.NewAuthenticator()).Tables(0)
        Catch ex As System.Exception
            MessageBox.Show("ERRORE : " & ex.Message, "Errore Web Services", MessageBoxButtons.OK)
        End Try

        LoadNews()

    End Sub

    Private Sub LoadNews()
        Try
            objNews.GetRows("")
            DataGridView1.DataSource = objNews.MainTable
        Catch ex As System.Exception
            MessageBox.Show("ERRORE : " & ex.Message, "Errore Web Services", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' frmNews is modal, so Mode stays as set here until it closes; the list is then read again.
    ''' </summary>
    Private Sub OpenNews(ByVal vMode As Integer, ByVal vIdNews As Integer)
        Mode = vMode
        Dim frm As New frmNews
        frm.IdNews = vIdNews
        frm.ShowDialog(Me)
        LoadNews()
    End Sub

    Private Sub EditNews(ByVal vRow As DataGridViewRow)
        If vRow IsNot Nothing Then
            OpenNews(1, vRow.Cells("IdNews").Value)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button1.Click
        OpenNews(0, 0)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button2.Click
        EditNews(DataGridView1.CurrentRow)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, _
                                              ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                              Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then
            EditNews(DataGridView1.Rows(e.RowIndex))
        End If
    End Sub
End Class
