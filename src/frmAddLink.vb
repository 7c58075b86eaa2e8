Public Class frmAddLink

    ''' <summary>
    ''' True only when the link was confirmed with Ok; closing the window any other way leaves it
    ''' False. TextBox1 holds the link's text and TextBox2 its address without "http://".
    ''' </summary>
    Public ok As Boolean = False

    Private Sub Button1_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button1.Click
        ok = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
