Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What a test needs to use the program's windows as a person would: wait while the window
''' works, answer the modal window that a click opens, click a control, and make files to pick.
''' </summary>
Friend Module UiHelpers

    Friend Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(15)
        Do Until condition()
            If Date.Now > limit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Runs the action, from a timer, on the first visible open window that matches: the modal
    ''' window that the test's next click opens.
    ''' </summary>
    Friend Sub WhenOpen(ByVal match As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso match(f))
                                 If frm IsNot Nothing Then
                                     tmr.Stop()
                                     tmr.Dispose()
                                     action(frm)
                                 End If
                             End Sub
        tmr.Start()
    End Sub

    Friend Function IsMessageBox(ByVal frm As Form) As Boolean
        Return frm.GetType.Name = "MessageBoxForm"
    End Function

    ''' <summary>
    ''' Presses the message box's button with the given text, and returns the box's message.
    ''' </summary>
    Friend Function Answer(ByVal box As Form, ByVal buttonText As String) As String
        Dim message As String = box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
        box.Controls.OfType(Of Button).First(Function(b) b.Text = buttonText).PerformClick()
        Return message
    End Function

    ''' <summary>
    ''' Raises a click, or the named mouse event, on the control as the mouse would.
    ''' </summary>
    Friend Sub Click(ByVal ctl As Control, Optional ByVal handler As String = "OnClick", Optional ByVal args As EventArgs = Nothing)
        ctl.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {If(args, EventArgs.Empty)})
    End Sub

    Friend Function NewPicture(ByVal name As String, ByVal colour As Color) As String
        Dim percorso As String = Path.Combine(Path.GetTempPath, name)
        Using bmp As New Bitmap(64, 48)
            Graphics.FromImage(bmp).Clear(colour)
            bmp.Save(percorso, Imaging.ImageFormat.Jpeg)
        End Using
        Return percorso
    End Function

    Friend Function NewDocument(ByVal name As String) As String
        Dim percorso As String = Path.Combine(Path.GetTempPath, name)
        File.WriteAllText(percorso, "documento di prova")
        Return percorso
    End Function

End Module
