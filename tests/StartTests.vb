''' <summary>
''' The start-up check. The README's test command runs the traits' tests in their own rounds:
''' with the stand-in given another password, and with it stopped.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' As the program's start does: no Windows Forms synchronization context on the UI thread.
    ''' </summary>
    Public Sub New()
        WindowsFormsSynchronizationContext.AutoInstall = False
    End Sub

    Private Shared Function RunCheck() As frmStart
        Dim frm As New frmStart
        frm.Show()
        WaitFor(Function() frm.TextBox1.Text.Contains("disponibili") OrElse frm.TextBox1.Text.Contains("fallita"))
        Return frm
    End Function

    <Fact>
    Public Sub CheckPassesWithTheServiceRunning()
        Dim frm As frmStart = RunCheck()
        Assert.Contains(" > Servizi disponibili", frm.TextBox1.Text)
        Assert.True(frm.AllOk)
        Assert.False(frm.Button3.Visible)
        frm.Close()
    End Sub

    <Fact, Trait("Stand-in", "WrongPassword")>
    Public Sub CheckFailsOnAWrongPasswordAndOffersRiprova()
        Dim frm As frmStart = RunCheck()
        Assert.Contains(" > Autenticazione fallita", frm.TextBox1.Text)
        Assert.False(frm.AllOk)
        Assert.True(frm.Button3.Visible)
        frm.Close()
    End Sub

    <Fact, Trait("Stand-in", "Stopped")>
    Public Sub CheckFailsWithNoServer()
        Dim frm As frmStart = RunCheck()
        Assert.Contains(" > Connessione fallita", frm.TextBox1.Text)
        Assert.False(frm.AllOk)
        Assert.True(frm.Button3.Visible)
        frm.Close()
    End Sub

End Class
