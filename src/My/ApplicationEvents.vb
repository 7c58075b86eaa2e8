Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The connection check runs before any other form exists. When it has not passed, the
        ''' program ends here and the main window never opens. The service is called on the UI
        ''' thread and waits for its answer; under Mono that wait never ends when the answer is
        ''' handed to a Windows Forms synchronization context, so none is installed.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, _
                                          ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) _
                                          Handles Me.Startup
            WindowsFormsSynchronizationContext.AutoInstall = False
            Dim chk As frmStart = frmStart
            chk.ShowDialog()
            e.Cancel = Not chk.AllOk
        End Sub

    End Class

End Namespace
