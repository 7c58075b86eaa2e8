Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The connection check runs before any other form exists. When it has not passed, the
        ''' program ends here and the main window never opens.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, _
                                          ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) _
                                          Handles Me.Startup
            Dim chk As frmStart = frmStart
            chk.ShowDialog()
            e.Cancel = Not chk.AllOk
        End Sub

    End Class

End Namespace
