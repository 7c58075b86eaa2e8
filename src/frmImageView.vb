Public Class frmImageView

    ''' <summary>
    ''' Set before the window is shown: the picture, and its name for the title.
    ''' </summary>
    Public ImageToShow As Bitmap
    Public ImageName As String = ""

    Private Sub frmImageView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = ImageToShow
        Me.Text = ImageName
    End Sub

    Private Sub frmImageView_FormClosed(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                        Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
