Imports System.IO

Public Class cntTabFields

    ''' <summary>
    ''' The documents of this language. field01 is "1" for a file still to be sent and "0" for one
    ''' already on the site, field02 is the file name and field03 the local path of a new file.
    ''' </summary>
    Public fTableDocuments As New clsTableSupp

    ''' <summary>
    ''' The folder that holds the site's documents. File names are appended to it directly.
    ''' </summary>
    Public Property WebDirDocuments As String

    Public Property fTitolo() As String
        Get
            Return TextBox6.Text
        End Get
        Set(ByVal value As String)
            TextBox6.Text = value
        End Set
    End Property

    Public Property fCommento() As String
        Get
            Return TextBox5.Text
        End Get
        Set(ByVal value As String)
            TextBox5.Text = value
        End Set
    End Property

    Public Property fTesto() As String
        Get
            Return TextBox4.Text
        End Get
        Set(ByVal value As String)
            TextBox4.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Lists the documents of fTableDocuments; each item keeps its row's IdRow in Tag.
    ''' </summary>
    Public Overrides Sub Refresh()
        ListView2.Items.Clear()
        For Each r As DataRow In fTableDocuments.Rows
            ListView2.Items.Add(r.Item("field02").ToString, 0).Tag = r.Item("IdRow")
        Next
        MyBase.Refresh()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button7.Click
        Dim myFile As New OpenFileDialog
        If myFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' "1" marks a new document: the save copies it from its local path and sends it.
            fTableDocuments.AddRow("1", Path.GetFileName(myFile.FileName), myFile.FileName, "")
            Refresh()
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button6.Click
        If ListView2.SelectedItems.Count > 0 Then
            fTableDocuments.DeleteRow(ListView2.SelectedItems(0).Tag)
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' A new document opens from its local path, a stored one from the web folder.
    ''' </summary>
    Private Sub ListView2_DoubleClick(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles ListView2.DoubleClick
        If ListView2.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim r As DataRow = fTableDocuments.Rows.Find(ListView2.SelectedItems(0).Tag)
        Dim percorso As String = WebDirDocuments & r.Item("field02").ToString
        If r.Item("field01").ToString = "1" Then
            percorso = r.Item("field03").ToString
        End If
        Try
            Process.Start(percorso)
        Catch ex As System.Exception
            MessageBox.Show("ERRORE : " & ex.Message, "", MessageBoxButtons.OK)
        End Try
    End Sub
End Class
