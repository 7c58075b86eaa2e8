Imports System.Configuration
Imports System.IO

''' <summary>
''' Writing, opening, changing and deleting news items, on the program's own windows against the
''' WelvoVio stand-in.
''' </summary>
Public Class NewsTests
    Implements IDisposable

    ''' <summary>
    ''' As the program's start does: no Windows Forms synchronization context on the UI thread.
    ''' </summary>
    Public Sub New()
        ' Set here, before the test creates any form, because creating a control while AutoInstall
        ' is still on installs the Windows Forms synchronization context, and in that context a
        ' service call on the UI thread waits forever under Mono, as the program's startup notes.
        WindowsFormsSynchronizationContext.AutoInstall = False
    End Sub

    ''' <summary>
    ''' A window that a failed test left open would stand in the next test's way.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied first because disposing a form takes it out of Application.OpenForms,
        ' and changing that collection during the loop would throw. frmMain is kept, since
        ' OpenNews and the last test show it again and frmNews reads its Mode.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not TypeOf frm Is frmMain Then frm.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Opens frmNews as frmMain.OpenNews does, with Mode set on frmMain and IdNews on the form
    ''' before it is shown. It uses Show instead of ShowDialog, so the test goes on while the window
    ''' is open.
    ''' </summary>
    Private Shared Function OpenNews(ByVal mode As Integer, ByVal idNews As Integer) As frmNews
        frmMain.Show()
        frmMain.Mode = mode
        Dim frm As New frmNews
        frm.IdNews = idNews
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Presses the button (Salva by default) and returns what the progress window says, then
    ''' closes that window as the user does.
    ''' </summary>
    Private Shared Function Press(ByVal frm As frmNews, Optional ByVal button As Button = Nothing) As String
        ' Last picks the most recently opened frmDialog. When the button opened none, Last throws,
        ' and the test fails here rather than on a later assertion.
        If button Is Nothing Then button = frm.Button1
        button.PerformClick()
        Dim dlg As frmDialog = Application.OpenForms.OfType(Of frmDialog).Last
        Dim esito As String = dlg.txtDialog.Text
        ' frmDialog's Button1 closes it, so no progress window is left open for the next step.
        dlg.Button1.PerformClick()
        Return esito
    End Function

    ''' <summary>
    ''' Presses the button and, in the file dialog it opens, types the path and presses Open.
    ''' </summary>
    Private Shared Sub PickFile(ByVal button As Button, ByVal percorso As String)
        ' The action is registered before the click because the dialog is modal and PerformClick
        ' returns only once it is closed. The dialog is found by its title, and its file name box
        ' is taken to be its first editable combo box.
        WhenOpen(Function(f) f.Text = "Open",
                 Sub(f)
                     f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = percorso
                     DirectCast(f.AcceptButton, Button).PerformClick()
                 End Sub)
        button.PerformClick()
    End Sub

    Private Shared Sub AddLink(ByVal frm As frmNews, ByVal testo As String, ByVal link As String)
        WhenOpen(Function(f) TypeOf f Is frmAddLink,
                 Sub(f)
                     DirectCast(f, frmAddLink).TextBox1.Text = testo
                     DirectCast(f, frmAddLink).TextBox2.Text = link
                     DirectCast(f, frmAddLink).Button1.PerformClick()
                 End Sub)
        frm.Button9.PerformClick()
    End Sub

    Private Shared Function Picture(ByVal frm As frmNews, ByVal index As Integer) As Control
        ' Controls(0) is the strip panel, the only control HListView adds to itself. Its children
        ' are the PictureBoxes in the order of ImageNameCollection, so index 1 is the second
        ' picture added.
        Return frm.HListView1.Controls(0).Controls(index)
    End Function

    ''' <summary>
    ''' A separate tbNews reads the row straight from the service, so the check does not depend on
    ''' what the form holds. GetRowByPrimaryKey throws when the item is gone.
    ''' </summary>
    Private Shared Function GetNews(ByVal idNews As Integer) As EB.tbNews
        Dim news As New EB.tbNews
        news.GetRowByPrimaryKey(idNews)
        Return news
    End Function

    ''' <summary>
    ''' Maps each culture to "Titolo|Testo|Documenti", so "Opening||%" is a title with empty text
    ''' and a documents list holding no name. Add throws on a second row of the same culture, so a
    ''' repeated language fails the test.
    ''' </summary>
    Private Shared Function GetDetails(ByVal idNews As Integer) As Dictionary(Of String, String)
        Dim det As New EB.tbNewsDetails
        det.GetRows(idNews)
        Dim ris As New Dictionary(Of String, String)
        For r As Integer = 0 To det.MainTable.Rows.Count - 1
            det.GetRowByIndex(r)
            ris.Add(det.UiCulture, det.Titolo & "|" & det.Testo & "|" & det.Documenti)
        Next
        Return ris
    End Function

    Private Shared Function LastIdNews() As Integer
        Dim news As New EB.tbNews
        news.GetRows("")
        ' Max over no rows gives DBNull, so an empty table yields 0. The tests take the highest
        ' IdNews as the item they have just saved.
        Dim idNews As Object = news.MainTable.Compute("Max(IdNews)", "")
        Return If(IsDBNull(idNews), 0, idNews)
    End Function

    ''' <summary>
    ''' Writes an item as an editor does: titles in the first two languages, a document in the
    ''' second, two pictures with the second as main picture, two links, top news. The files
    ''' are picked in the file dialog.
    ''' </summary>
    Private Shared Function SaveNewItem(ByVal prefix As String) As String
        Dim frm As frmNews = OpenNews(0, 0)
        frm.CntTabFields1.fTitolo = "Opening"
        frm.CntTabFields2.fTitolo = "Apertura"
        frm.CntTabFields2.fTesto = "Testo"
        frm.TabControl1.SelectedIndex = 1
        PickFile(frm.CntTabFields2.Button7, NewDocument(prefix & ".txt"))
        PickFile(frm.Button5, NewPicture(prefix & "1.jpg", Color.Red))
        PickFile(frm.Button5, NewPicture(prefix & "2.jpg", Color.Blue))
        ' Selects the second picture, index 1. Button10 then makes it the main picture, which the
        ' first test checks as nuova2.jpg.
        Click(Picture(frm, 1))
        frm.Button10.PerformClick()
        AddLink(frm, "Sito", "www.example.org")
        AddLink(frm, "Altro", "www.example.com")
        frm.CheckBox1.Checked = True
        Dim esito As String = Press(frm)
        ' After a successful save the form is closed and disposed. The progress text is passed as
        ' the failure message, so an error from the service shows in the test's output.
        Assert.True(frm.IsDisposed, esito)
        Return esito
    End Function

    <Fact>
    Public Sub NewItemIsSavedWithLanguagesPicturesLinksAndDocument()
        Assert.Contains("AGGIORNAMENTO WEB COMPLETATO", SaveNewItem("nuova"))

        Dim news As EB.tbNews = GetNews(LastIdNews())
        ' Pictures and Links keep each entry between % signs, and a link is stored as
        ' text|address.
        Assert.Equal("nuova2.jpg", news.MainPicture)
        Assert.Equal("%nuova1.jpg%nuova2.jpg%", news.Pictures)
        Assert.Equal("%Sito|www.example.org%Altro|www.example.com%", news.Links)
        Assert.Equal("A", news.LogName)
        ' The third language has no title, so it takes the second tab's content.
        Dim det As Dictionary(Of String, String) = GetDetails(news.IdNews)
        Assert.Equal("Opening||%", det("en-GB"))
        Assert.Equal("Apertura|Testo|%nuova.txt%", det("it-IT"))
        Assert.Equal("Apertura|Testo|%nuova.txt%", det("fr-FR"))
        ' The folder settings are joined to the file names with no separator, so each must end
        ' with one for these files to be found, as cntTabFields also does with WebDirDocuments.
        Assert.True(File.Exists(ConfigurationManager.AppSettings("WebPicturesDir") & "nuova2.jpg"))
        Assert.True(File.Exists(ConfigurationManager.AppSettings("WebDocumentsDir") & "nuova.txt"))
    End Sub

    <Fact>
    Public Sub StoredItemOpensWithEverythingItHad()
        SaveNewItem("riapri")
        Dim frm As frmNews = OpenNews(1, LastIdNews())

        Assert.Equal(2, frm.cntGridLinks.Rows.Count)
        Assert.Equal("Altro", frm.cntGridLinks.Rows(1).Cells(1).Value)
        Assert.Equal("www.example.com", frm.cntGridLinks.Rows(1).Cells(2).Value)
        Assert.Equal(New String() {"riapri1.jpg", "riapri2.jpg"}, frm.HListView1.ImageNameCollection)
        ' Empty local paths mark pictures read from the web folder. field01 "0" marks a document
        ' already on the site, unlike the "1" of a newly picked file.
        Assert.Equal(New String() {"", ""}, frm.HListView1.ImageLoacalPathCollection)
        Assert.NotNull(frm.PicBoxMain.Image)
        Assert.True(frm.CheckBox1.Checked)
        Assert.Equal("Opening", frm.CntTabFields1.fTitolo)
        ' The third tab shows the title that was copied from the second tab when the item was
        ' saved.
        Assert.Equal("Apertura", frm.CntTabFields3.fTitolo)
        Assert.Equal("riapri.txt", frm.CntTabFields2.ListView2.Items(0).Text)
        Assert.Equal("0", frm.CntTabFields2.fTableDocuments.Rows(0).Item("field01"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub EditedItemIsSavedWithoutRepeatingItsLanguages()
        SaveNewItem("modifica")
        Dim idNews As Integer = LastIdNews()
        Dim frm As frmNews = OpenNews(1, idNews)
        frm.CntTabFields1.fTitolo = "Opening, new"
        ' Removing the main picture makes the first remaining picture the main one.
        Click(Picture(frm, 1))
        ' Button4 removes the picture selected just before, modifica2.jpg, which was the main one.
        frm.Button4.PerformClick()
        frm.cntGridLinks.Rows(0).Selected = True
        ' Removes the first link row, Sito, leaving Altro alone in Links.
        frm.Button8.PerformClick()
        frm.TabControl1.SelectedIndex = 2
        frm.CntTabFields3.ListView2.Items(0).Selected = True
        ' Removes the document from the third language only; the second keeps modifica.txt, as the
        ' checks below show.
        frm.CntTabFields3.Button6.PerformClick()

        Assert.Contains("AGGIORNAMENTO WEB COMPLETATO", Press(frm))
        Dim news As EB.tbNews = GetNews(idNews)
        Assert.Equal("modifica1.jpg", news.MainPicture)
        Assert.Equal("%modifica1.jpg%", news.Pictures)
        Assert.Equal("%Altro|www.example.com%", news.Links)
        Dim det As Dictionary(Of String, String) = GetDetails(idNews)
        ' There is one row per language. A duplicate would already have made GetDetails throw, so
        ' this count also checks that no language is missing.
        Assert.Equal(3, det.Count)
        Assert.Equal("Opening, new||%", det("en-GB"))
        Assert.Equal("Apertura|Testo|%modifica.txt%", det("it-IT"))
        Assert.Equal("Apertura|Testo|%", det("fr-FR"))
    End Sub

    <Fact>
    Public Sub ItemIsDeletedWithItsLanguagesAfterConfirmation()
        SaveNewItem("cancella")
        Dim idNews As Integer = LastIdNews()
        Dim frm As frmNews = OpenNews(1, idNews)

        ' The confirmation box is modal, so it is answered OK by an action set before Button2 is
        ' pressed.
        WhenOpen(AddressOf IsMessageBox, Sub(box) Answer(box, "OK"))
        Assert.Contains("AGGIORNAMENTO WEB COMPLETATO", Press(frm, frm.Button2))
        Dim news As New EB.tbNews
        ' GetRows with a filter gives an empty table rather than throwing, unlike
        ' GetRowByPrimaryKey, so the deletion is checked by count.
        news.GetRows("IdNews = " & idNews)
        Assert.Equal(0, news.MainTable.Rows.Count)
        Assert.Empty(GetDetails(idNews))
    End Sub

    <Fact>
    Public Sub SaveWithNoTitleIsRefused()
        Dim before As Integer = LastIdNews()
        Dim frm As frmNews = OpenNews(0, 0)
        frm.CntTabFields2.fTesto = "Testo senza titolo"
        Dim message As String = Nothing
        ' The refusal comes as a message box before any progress window, so no frmDialog is open
        ' and no item was added.
        WhenOpen(AddressOf IsMessageBox, Sub(box) message = Answer(box, "OK"))
        frm.Button1.PerformClick()

        Assert.Equal("Inserire almeno un titolo", message)
        Assert.True(frm.Enabled)
        Assert.Empty(Application.OpenForms.OfType(Of frmDialog))
        Assert.Equal(before, LastIdNews())
        frm.Close()
    End Sub

    <Fact>
    Public Sub SaveOfAnItemDeletedMeanwhileShowsTheErrorAndKeepsTheForm()
        SaveNewItem("errore")
        Dim idNews As Integer = LastIdNews()
        Dim frm As frmNews = OpenNews(1, idNews)
        ' The item is deleted behind the form's back, so the update finds no row and the service
        ' answers False. CheckResult then throws "tbNews_UpdateRow: operazione non riuscita",
        ' which the progress window shows after "ERRORE : ".
        Call New EB.tbNews().DeleteRow(idNews)

        Assert.Contains("ERRORE : tbNews_UpdateRow", Press(frm))
        Assert.False(frm.IsDisposed)
        Assert.True(frm.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub PictureZoomsAndLinkOpens()
        SaveNewItem("zoom")
        Dim frm As frmNews = OpenNews(1, LastIdNews())
        Dim shown As String = Nothing
        WhenOpen(Function(f) TypeOf f Is frmImageView,
                 Sub(f)
                     shown = f.Text & "|" & (DirectCast(f, frmImageView).PictureBox1.Image IsNot Nothing)
                     f.Close()
                 End Sub)
        ' A double-click selects the picture and raises ZoomImage. frmImageView takes its title
        ' from ImageName, so the text names the zoomed picture.
        Click(Picture(frm, 1), "OnDoubleClick")
        Assert.Equal("zoom2.jpg|True", shown)

        WhenOpen(Function(f) TypeOf f Is frmBrowser,
                 Sub(f)
                     shown = DirectCast(f, frmBrowser).TextBox1.Text
                     f.Close()
                 End Sub)
        frm.cntGridLinks.Rows(1).Selected = True
        Click(frm.cntGridLinks, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 1))
        Assert.Equal("http://www.example.com", shown)
        frm.Close()
    End Sub

    <Fact>
    Public Sub MainWindowListsTheNewItemAndOpensTheSelectedOne()
        frmMain.Show()
        WhenOpen(Function(f) TypeOf f Is frmNews,
                 Sub(f)
                     ' A title alone: no picture, and no main picture chosen.
                     DirectCast(f, frmNews).CntTabFields1.fTitolo = "Dalla lista"
                     Press(DirectCast(f, frmNews))
                 End Sub)
        ' Button1 opens frmNews modally in mode 0, and the action above saves it while it is open.
        ' Once it closes, frmMain reads the list again, so the new item is in the grid.
        frmMain.Button1.PerformClick()

        Dim grid As DataGridView = frmMain.DataGridView1
        Dim lastRow As DataGridViewRow = grid.Rows(grid.Rows.Count - 1)
        Assert.Equal(LastIdNews(), lastRow.Cells("IdNews").Value)
        grid.CurrentCell = lastRow.Cells(0)
        Dim opened As String = Nothing
        WhenOpen(Function(f) TypeOf f Is frmNews,
                 Sub(f)
                     opened = DirectCast(f, frmNews).CntTabFields1.fTitolo
                     f.Close()
                 End Sub)
        ' Button2 opens the grid's current row in mode 1, so the title read back shows that the
        ' stored item was loaded.
        frmMain.Button2.PerformClick()
        Assert.Equal("Dalla lista", opened)
    End Sub

End Class
