Public Class frmDialog

    ''' <summary>
    ''' Raised when the window closes, by its button or by its close box.
    ''' </summary>
    Public Event OnClose()

    Private Sub Button1_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub frmDialog_FormClosed(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                     Handles Me.FormClosed
        RaiseEvent OnClose()
    End Sub
End Class
