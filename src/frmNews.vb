' Edits one news item in a desktop form: its date, pictures, links, main picture, a flag, and
' per-culture title, comment, text and documents on up to five tabs. On load, the tabs are named
' from frmMain.tbCulture; in edit mode the controls are filled from frmMain.objNews and from the
' detail rows that objDet fetches. Saving first copies new documents and images to the local web
' folders and uploads them through objNews, then writes the News row, then the detail rows.
' Pictures, links and documents are stored as single strings delimited by "%", built by the Pack
' functions and split by the Unpack ones. frmDialog shows progress, and its OnClose event
' re-enables the form and closes it only when TrasfErrors is still False.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Configuration
Imports System.Web.Services.Protocols


Public Class frmNews

    ''' <summary>
    ''' Links of the item, shown in cntGridLinks; PackLinks reads columns 1 and 2 of each row, and
    ''' DeleteRow is given the value of the grid's column 0.
    ''' </summary>
    Private TableLinks As New clsTableSupp
    ''' <summary>
    ''' Key of the item to load and then update or delete; the caller must set it before the form
    ''' loads when frmMain.Mode is not 0.
    ''' </summary>
    Public IdNews As Integer
    ''' <summary>
    ''' Declared WithEvents so frmDialog_OnClose can react when the progress window closes; a new
    ''' one is created for each save or delete.
    ''' </summary>
    Private WithEvents frmDialog As frmDialog

    Private objNews As EB.tbNews
    Private objDet As EB.tbNewsDetails
    Private LocalWebDocumentsDir As String = ""
    Private LocalWebPicturesDir As String = ""
    ''' <summary>
    ''' Set by any failing step of a save or delete; frmDialog_OnClose reads it to decide whether
    ''' this form closes.
    ''' </summary>
    Private TrasfErrors As Boolean = False
    ''' <summary>
    ''' File name of the chosen main picture, relative to LocalWebPicturesDir; an empty value lets
    ''' SaveNews fall back to the first image in HListView1.
    ''' </summary>
    Private MainPicture As String = ""

    Private Sub frmNews_Load(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles MyBase.Load

        ' Both folders are joined to file names by plain concatenation, so each setting must end
        ' with a path separator: a folder "...\pics\" plus "a.jpg" gives "...\pics\a.jpg". A
        ' missing key returns Nothing, and ToString then throws.
        LocalWebDocumentsDir = ConfigurationManager.AppSettings("WebDocumentsDir").ToString
        LocalWebPicturesDir = ConfigurationManager.AppSettings("WebPicturesDir").ToString

        objNews = New EB.tbNews
        objDet = New EB.tbNewsDetails

        CntTabFields1.WebDirDocuments = LocalWebDocumentsDir
        CntTabFields2.WebDirDocuments = LocalWebDocumentsDir
        CntTabFields3.WebDirDocuments = LocalWebDocumentsDir
        CntTabFields4.WebDirDocuments = LocalWebDocumentsDir
        CntTabFields5.WebDirDocuments = LocalWebDocumentsDir

        ' Runs before RowToControls, because loading matches each detail row to a tab by the
        ' culture code this call stores in the tab's Tag.
        SetCultureTab()

        ' Mode 0 means a new item: there is nothing to delete and no link yet, so the delete
        ' button is hidden and the remove-link button is disabled.
        If frmMain.Mode = 0 Then
            Button2.Visible = False
            Button8.Enabled = False
        Else
            RowToControls(IdNews)
            Button2.Visible = True
        End If

    End Sub

    Private Sub frmNews_FormClosed(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                    Handles Me.FormClosed
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Starts by hiding every tab's controls and clearing its Tag, then fills tabs in order from
    ''' the culture table, giving each one column 1 as its caption and column 0 as its code. With
    ''' three culture rows, tabs 0 to 2 come into use, and tabs 3 and 4 keep an empty Tag that the
    ''' load and save loops skip.
    ''' </summary>
    Private Sub SetCultureTab()

        Dim vRow As Integer = 0
        For iTab As Integer = 0 To TabControl1.TabPages.Count - 1
            TabControl1.TabPages(iTab).Text = ""
            For Each ctl As Control In TabControl1.TabPages(iTab).Controls
                ctl.Visible = False
            Next
            TabControl1.TabPages(iTab).Tag = ""
        Next

        For Each r As DataRow In frmMain.tbCulture.Rows
            TabControl1.TabPages(vRow).Text = r.Item(1).ToString
            TabControl1.TabPages(vRow).Tag = r.Item(0).ToString
            For Each ctl As Control In TabControl1.TabPages(vRow).Controls
                ctl.Visible = True
            Next
            vRow = vRow + 1

        Next


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs)
        frmBrowser.HTML_text = "<a href='http:\\www.google.com'> Google </a>"
        frmBrowser.ShowDialog()
    End Sub


    ''' <summary>
    ''' Fills the controls from frmMain.objNews and then from objDet's detail rows; MainPicture is
    ''' reset first so a value from an earlier load cannot survive.
    ''' </summary>
    Private Sub RowToControls(ByVal IdNews As Integer)

        MainPicture = ""

        With frmMain.objNews
            .GetRowByPrimaryKey(IdNews)
            DateTimePicker1.Value = .DateNews

            ' Links and pictures come back as the delimited strings that PackLinks and
            ' PackPictures write on save.
            UnpackLinks(.Links)
            cntGridLinks.DataSource = TableLinks
            Button8.Enabled = TableLinks.Rows.Count > 0

            MainPicture = .MainPicture
            UnpackPictures(.Pictures)

            ' The check box is stored as the single letter "A" when ticked and "B" otherwise (see
            ' SaveNews).
            CheckBox1.Checked = (.LogName = "A")


        End With

        ' From here on, this form uses the same object that was just read, so a later UpdateRow
        ' works on the loaded row.
        objNews = frmMain.objNews


        If MainPicture.Trim <> String.Empty Then
            ' If the main picture file cannot be opened, the error is swallowed and the preview
            ' stays empty, while MainPicture keeps its name.
            Try
                PicBoxMain.Image = New Bitmap(LocalWebPicturesDir + MainPicture)
            Catch ex As Exception

            End Try
        End If

        ' On a failed fetch, the message is shown and the method returns, leaving every tab's text
        ' fields empty.
        Try
            objDet.GetRows(IdNews)
        Catch ex As System.Web.Services.Protocols.SoapException

            MessageBox.Show("ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, ""), "Errore Web Services", MessageBoxButtons.OK)
            Exit Sub

        Catch ex As System.Exception

            MessageBox.Show("ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, ""), "Errore Web Services", MessageBoxButtons.OK)
            Exit Sub

        End Try

        Dim cnt As New cntTabFields

        ' Each detail row is written into the tab whose Tag equals its UiCulture; a row whose
        ' culture has no tab is not shown.
        For rDet As Integer = 0 To objDet.MainTable.Rows.Count - 1
            objDet.GetRowByIndex(rDet)
            For t As Integer = 0 To TabControl1.TabPages.Count - 1

                If TabControl1.TabPages(t).Tag = objDet.UiCulture Then
                    Select Case t
                        Case 0
                            cnt = CntTabFields1
                        Case 1
                            cnt = CntTabFields2
                        Case 2
                            cnt = CntTabFields3
                        Case 3
                            cnt = CntTabFields4
                        Case 4
                            cnt = CntTabFields5
                    End Select
                    cnt.fTitolo = objDet.Titolo
                    cnt.fCommento = objDet.Commento
                    cnt.fTesto = objDet.Testo
                    ' Restores the tab's document list from the stored names; those rows get flag
                    ' "0", so TrasferimentoRisorse will not copy or upload them again.
                    UnpackDocumenti(objDet.Documenti, cnt)

                End If

            Next

        Next

    End Sub


    Private Sub AddLink_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button9.Click

        Dim frmLinks As New frmAddLink

        frmLinks.ShowDialog()

        ' The two text boxes of the add dialog become the link's two values; the other two columns
        ' stay empty, as UnpackLinks also leaves them.
        If frmLinks.ok Then
            TableLinks.AddRow(frmLinks.TextBox1.Text, frmLinks.TextBox2.Text, "", "")
            cntGridLinks.DataSource = TableLinks
            Button8.Enabled = True
        End If
        frmLinks.Dispose()

    End Sub

    Private Sub DelLink_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button8.Click


        ' Removes the link of the first selected grid row, found by the value in its column 0,
        ' then enables the button only if rows remain.
        If cntGridLinks.Rows.Count > 0 AndAlso cntGridLinks.SelectedRows.Count > 0 Then
            TableLinks.DeleteRow(cntGridLinks.Rows(cntGridLinks.SelectedRows(0).Index).Cells(0).Value)
            cntGridLinks.DataSource = TableLinks
        End If
        Button8.Enabled = (cntGridLinks.Rows.Count > 0)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button1.Click

        SaveNews()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles Button2.Click

        DeleteNews()

    End Sub

    ''' <summary>
    ''' Checks the titles, fills empty cultures from the second tab, uploads new resources, then
    ''' writes the News row and the detail rows. Each failure writes to frmDialog, sets TrasfErrors
    ''' and returns, so later steps never run after an earlier one fails.
    ''' </summary>
    Private Sub SaveNews()

        Dim cnt As New cntTabFields
        Dim vControlli As Boolean = False

        '  almeno un titolo obbligatorio
        vControlli = CntTabFields1.fTitolo.Trim <> String.Empty Or
                     CntTabFields2.fTitolo.Trim <> String.Empty Or
                     CntTabFields3.fTitolo.Trim <> String.Empty Or
                     CntTabFields4.fTitolo.Trim <> String.Empty Or
                     CntTabFields5.fTitolo.Trim <> String.Empty

        ' An empty check returns before the form is disabled, so the user can keep editing.
        If vControlli = False Then
            MessageBox.Show("Inserire almeno un titolo", "", MessageBoxButtons.OK)
            Exit Sub
        End If


        ' The second tab is the source language: each other tab in use that has an empty title
        ' gets its title, comment, text and document table. Case 1 is left empty because that tab
        ' is the source.
        If CntTabFields2.fTitolo.Trim <> String.Empty Then

            ' News in Italiano, travaso eventuali campi non compilati
            For t As Integer = 0 To TabControl1.TabPages.Count - 1
                If TabControl1.TabPages(t).Tag <> "" Then
                    Select Case t
                        Case 0
                            If CntTabFields1.fTitolo.Trim = String.Empty Then
                                CntTabFields1.fTitolo = CntTabFields2.fTitolo
                                CntTabFields1.fCommento = CntTabFields2.fCommento
                                CntTabFields1.fTesto = CntTabFields2.fTesto
                                CntTabFields1.fTableDocuments = CntTabFields2.fTableDocuments
                            End If
                        Case 1

                        Case 2
                            If CntTabFields3.fTitolo.Trim = String.Empty Then
                                CntTabFields3.fTitolo = CntTabFields2.fTitolo
                                CntTabFields3.fCommento = CntTabFields2.fCommento
                                CntTabFields3.fTesto = CntTabFields2.fTesto
                                CntTabFields3.fTableDocuments = CntTabFields2.fTableDocuments
                            End If
                        Case 3
                            If CntTabFields4.fTitolo.Trim = String.Empty Then
                                CntTabFields4.fTitolo = CntTabFields2.fTitolo
                                CntTabFields4.fCommento = CntTabFields2.fCommento
                                CntTabFields4.fTesto = CntTabFields2.fTesto
                                CntTabFields4.fTableDocuments = CntTabFields2.fTableDocuments
                            End If
                        Case 4
                            If CntTabFields5.fTitolo.Trim = String.Empty Then
                                CntTabFields5.fTitolo = CntTabFields2.fTitolo
                                CntTabFields5.fCommento = CntTabFields2.fCommento
                                CntTabFields5.fTesto = CntTabFields2.fTesto
                                CntTabFields5.fTableDocuments = CntTabFields2.fTableDocuments
                            End If
                    End Select
                End If

            Next

        End If


        ' The form stays disabled until frmDialog raises OnClose; that handler re-enables it
        ' whether the save succeeded or not.
        Me.Enabled = False
        frmDialog = New frmDialog
        frmDialog.Show()

        TrasfErrors = False

        ' aggiornamento tabella NEWS
        ' trasferimento documenti 
        TrasferimentoRisorse()
        If TrasfErrors Then
            Exit Sub
        End If

        frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "Aggiornamento tabella News" & vbCrLf
        frmDialog.Refresh()

        With objNews
            .DateNews = DateTimePicker1.Value


            ' Example: with no main picture chosen and images "a.jpg" and "b.jpg" in the list,
            ' "a.jpg" becomes the main picture; with no images, it is empty.
            If MainPicture.Trim = String.Empty Then
                If HListView1.ImageNameCollection.Count > 0 Then
                    .MainPicture = HListView1.ImageNameCollection(0).ToString.Trim
                Else
                    .MainPicture = ""
                End If
            Else
                .MainPicture = MainPicture
            End If

            .Pictures = PackPictures()
            .Links = PackLinks()
            .LogName = IIf(CheckBox1.Checked, "A", "B")


        End With
       

        Try
            ' Mode 0 adds a new News row; any other mode writes over the row of IdNews.
            If frmMain.Mode = 0 Then
                objNews.AddNewRow()
            Else
                objNews.IdNews = IdNews
                objNews.UpdateRow()
            End If
        Catch ex As System.Web.Services.Protocols.SoapException
            frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
            TrasfErrors = True
            Exit Sub
        Catch ex As System.Exception
            frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
            TrasfErrors = True
            Exit Sub
        End Try

        frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "Aggiornamento tabella NewsDetails" & vbCrLf
        frmDialog.Refresh()

        ' One detail row is staged for each tab in use and carrying a title; objDet.IdNews is read
        ' from objNews after the add or update call above.
        For t As Integer = 0 To TabControl1.TabPages.Count - 1
            If TabControl1.TabPages(t).Tag <> "" Then

                objDet.IdNews = objNews.IdNews
                objDet.UiCulture = TabControl1.TabPages(t).Tag

                Select Case t

                    Case 0
                        cnt = CntTabFields1
                    Case 1
                        cnt = CntTabFields2
                    Case 2
                        cnt = CntTabFields3
                    Case 3
                        cnt = CntTabFields4
                    Case 4
                        cnt = CntTabFields5
                End Select

                objDet.Titolo = cnt.fTitolo
                objDet.Commento = cnt.fCommento
                objDet.Testo = cnt.fTesto
                objDet.Documenti = PackDocumenti(cnt.fTableDocuments)
                If objDet.Titolo.Trim <> String.Empty Then
                    objDet.AddNewRow()
                End If

            End If

        Next

        ' The staged detail rows are written in one call keyed by the news id; a failure here
        ' comes after the News row has already been saved.
        Try
            objDet.Update(objNews.IdNews)
        Catch ex As System.Web.Services.Protocols.SoapException
            frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
            frmDialog.Refresh()
            TrasfErrors = True
            Exit Sub
        Catch ex As System.Exception
            frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
            frmDialog.Refresh()
            TrasfErrors = True
            Exit Sub
        End Try

        frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & vbCrLf & "AGGIORNAMENTO WEB COMPLETATO" & vbCrLf
        frmDialog.Refresh()

    End Sub

    ''' <summary>
    ''' Only the News row of IdNews is deleted here; cancelling the confirmation returns before the
    ''' form is disabled or a dialog is opened.
    ''' </summary>
    Private Sub DeleteNews()

        If MessageBox.Show("Confermi la cancellazione?", _
                            "", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Me.Enabled = False
        frmDialog = New frmDialog
        frmDialog.Show()

        TrasfErrors = False

        frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "Aggiornamento tabella News" & vbCrLf
        frmDialog.Refresh()

        Try

            objNews.IdNews = IdNews
            objNews.DeleteRow(IdNews)
        Catch ex As System.Web.Services.Protocols.SoapException
            frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
            frmDialog.Refresh()
            TrasfErrors = True
            Exit Sub
        Catch ex As System.Exception
            frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
            frmDialog.Refresh()
            TrasfErrors = True
            Exit Sub
        End Try

        frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & vbCrLf & "AGGIORNAMENTO WEB COMPLETATO" & vbCrLf
        frmDialog.Refresh()

    End Sub

    ''' <summary>
    ''' Copies each new file into the local web folder, overwriting any file of the same name, then
    ''' uploads it with objNews. Documents count as new when their column 1 is "1", with the name in
    ''' column 2 and the source path in column 3. Images count as new when they have a non-empty
    ''' local path. The first failure sets TrasfErrors and stops all further transfers.
    ''' </summary>
    Private Sub TrasferimentoRisorse()

        Dim cnt As New cntTabFields
        Dim nomeDoc, dirDoc As String
        Dim nomeImg, dirImg As String

        frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "Trasferimento Documenti" & vbCrLf

        frmDialog.Refresh()

        For t As Integer = 0 To TabControl1.TabPages.Count - 1
            If TabControl1.TabPages(t).Tag <> "" Then
                Select Case t
                    Case 0
                        cnt = CntTabFields1
                    Case 1
                        cnt = CntTabFields2
                    Case 2
                        cnt = CntTabFields3
                    Case 3
                        cnt = CntTabFields4
                    Case 4
                        cnt = CntTabFields5
                End Select

                For riga As Integer = 0 To cnt.fTableDocuments.Rows.Count - 1

                    ' Rows restored by UnpackDocumenti carry "0" here, so only documents added in
                    ' this session are transferred.
                    If cnt.fTableDocuments.Rows(riga).Item(1) = "1" Then
                        nomeDoc = cnt.fTableDocuments.Rows(riga).Item(2)
                        dirDoc = cnt.fTableDocuments.Rows(riga).Item(3)

                        frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & " > " & dirDoc
                        frmDialog.Refresh()

                        Try

                            File.Copy(dirDoc, LocalWebDocumentsDir & nomeDoc, True)
                            objNews.UploadDoc(nomeDoc, dirDoc)

                            frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "  Trasferito" & vbCrLf
                            frmDialog.Refresh()

                        Catch ex As System.Web.Services.Protocols.SoapException
                            frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & vbCrLf & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
                            frmDialog.Refresh()
                            TrasfErrors = True
                            Exit Sub

                        Catch ex As System.Exception
                            frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & vbCrLf & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
                            frmDialog.Refresh()
                            TrasfErrors = True
                            Exit Sub

                        End Try
                    End If
                Next
            End If
        Next

        frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "Trasferimento Immagini" & vbCrLf

        For riga As Integer = 0 To HListView1.ImageNameCollection.Count - 1
            nomeImg = HListView1.ImageNameCollection(riga).ToString.Trim
            dirImg = HListView1.ImageLoacalPathCollection(riga).ToString.Trim

            ' Images loaded from the web folder were added with an empty local path, so only
            ' images picked with Button5 are copied and uploaded.
            If dirImg <> String.Empty Then
                frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & " > " & dirImg
                frmDialog.Refresh()
                Try

                    ' The target name is only the file name, so two images picked from different
                    ' folders with the same name end up as one file in the web folder.
                    File.Copy(dirImg, LocalWebPicturesDir & nomeImg, True)
                    objNews.UploadImage(nomeImg, dirImg)

                    frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & "  Trasferita" & vbCrLf
                    frmDialog.Refresh()
                Catch ex As System.Web.Services.Protocols.SoapException
                    frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & vbCrLf & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
                    frmDialog.Refresh()
                    TrasfErrors = True
                    Exit Sub
                Catch ex As System.Exception
                    frmDialog.txtDialog.Text = frmDialog.txtDialog.Text & vbCrLf & "ERRORE : " & ex.Message & " " & If(ex.InnerException IsNot Nothing, ex.InnerException.Message, "") & vbCrLf
                    frmDialog.Refresh()
                    TrasfErrors = True
                    Exit Sub
                End Try
            End If
        Next



    End Sub

    ''' <summary>
    ''' Joins the image names with "%" and puts one at each end: "a.jpg" and "b.jpg" give
    ''' "%a.jpg%b.jpg%", and no images give "%".
    ''' </summary>
    Private Function PackPictures() As String

        Dim ris As String = "%"
        For riga As Integer = 0 To HListView1.ImageNameCollection.Count - 1
            ris = ris & HListView1.ImageNameCollection(riga).ToString.Trim & "%"
        Next

        Return ris

    End Function

    ''' <summary>
    ''' Splitting "%a.jpg%b.jpg%" gives an empty piece at each end; those pieces, and any name with
    ''' no file under LocalWebPicturesDir, are skipped by the File.Exists test. Loaded images get an
    ''' empty local path.
    ''' </summary>
    Private Sub UnpackPictures(ByVal sPic As String)

        Dim vPic() As String
        Dim vSep() As Char = {"%"c}

        If sPic.Trim = String.Empty Then
            Exit Sub
        End If

        vPic = sPic.Split(vSep)
        Dim nline As Integer
        For nline = 0 To vPic.Length - 1
            If File.Exists(LocalWebPicturesDir & vPic(nline)) Then
                HListView1.Add(New Bitmap(LocalWebPicturesDir & vPic(nline)), vPic(nline), "")
            End If
        Next

    End Sub


    ''' <summary>
    ''' Each link is stored as column 1, "|", column 2, followed by "%": links A/B and C/D give
    ''' "%A|B%C|D%".
    ''' </summary>
    Private Function PackLinks() As String

        Dim ris As String = "%"
        For riga As Integer = 0 To TableLinks.Rows.Count - 1
            ris = ris + (TableLinks.Rows(riga).Item(1) + "|" + TableLinks.Rows(riga).Item(2) + "%")
        Next

        Return ris

    End Function

    ''' <summary>
    ''' Pieces that are empty after trimming (the ends of the string) are skipped, and each other
    ''' piece gives the two values on either side of its first "|".
    ''' </summary>
    Private Sub UnpackLinks(ByVal sLinks As String)

        Dim vLinks() As String
        Dim vSep() As Char = {"%"c}
        Dim vSep1() As Char = {"|"c}
        Dim treadRow() As String

        If sLinks.Trim = String.Empty Then
            Exit Sub
        End If
        vLinks = sLinks.Split(vSep)
        Dim nline As Integer
        For nline = 0 To vLinks.Length - 1
            If vLinks(nline).Trim <> String.Empty Then
                treadRow = vLinks(nline).Split(vSep1)
                TableLinks.AddRow(treadRow(0), treadRow(1), "", "") ' trascurare il 3-4 campo
            End If
        Next
    End Sub


    ''' <summary>
    ''' Only the document name in column 2 is stored, so the flag and local path are not kept after
    ''' a save.
    ''' </summary>
    Private Function PackDocumenti(ByVal tbDoc As DataTable) As String

        Dim ris As String = "%"
        For riga As Integer = 0 To tbDoc.Rows.Count - 1
            ris = ris + (tbDoc.Rows(riga).Item(2) + "%")
        Next

        Return ris

    End Function


    ''' <summary>
    ''' Each non-empty piece becomes a document row with flag "0" and empty extra columns;
    ''' cnt.Refresh is then called so the tab shows the new rows.
    ''' </summary>
    Private Sub UnpackDocumenti(ByVal sDoc As String, ByRef cnt As cntTabFields)

        Dim vDoc() As String
        Dim vSep() As Char = {"%"c}

        If sDoc.Trim = String.Empty Then
            Exit Sub
        End If


        vDoc = sDoc.Split(vSep)
        Dim nline As Integer
        For nline = 0 To vDoc.Length - 1
            If vDoc(nline) <> String.Empty Then
                cnt.fTableDocuments.AddRow("0", vDoc(nline), "", "")
            End If
        Next

        cnt.Refresh()

    End Sub


    ''' <summary>
    ''' On error, the form is re-enabled but stays open, so the entered data can be corrected and
    ''' saved again.
    ''' </summary>
    Private Sub frmDialog_OnClose() Handles frmDialog.OnClose
        Me.Enabled = True
        If TrasfErrors = False Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Adds an image chosen from disk, keeping its full path so TrasferimentoRisorse will copy and
    ''' upload it; the remove and set-main buttons are enabled only while the list has images.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button5.Click

        Dim myFile As OpenFileDialog = New OpenFileDialog
        Dim percorso, nome As String
        Dim vPercorso() As String


        myFile.Filter = "Pdf files (*.jpg)|*.jpg"

        If myFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            percorso = myFile.FileName
            ' The file name is the part after the last backslash or slash. It becomes the name used
            ' in the web folder.
            vPercorso = percorso.Split(New [Char]() {"\"c, "/"c})
            ' Example: "C:\img\a.jpg" splits into "C:", "img" and "a.jpg", and the last piece is
            ' the name.
            nome = vPercorso(vPercorso.Length - 1)
            HListView1.Add(New Bitmap(myFile.FileName), nome, myFile.FileName)

        End If

        Button4.Enabled = (HListView1.Count > 0)

        Button10.Enabled = (HListView1.Count > 0)

    End Sub

    ''' <summary>
    ''' Removes the selected image; if it was the main picture, the preview and MainPicture are
    ''' cleared so SaveNews falls back to the first remaining image.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles Button4.Click

        If HListView1.Count > 0 AndAlso HListView1.SelectedIndex >= 0 Then
            Dim nomefile As String = HListView1.ImageNameCollection.Item(HListView1.SelectedIndex)

            If nomefile = MainPicture Then
                PicBoxMain.Image = Nothing
                MainPicture = ""
            End If

            HListView1.RemoveAt(HListView1.SelectedIndex)

        End If

        Button4.Enabled = (HListView1.Count > 0)
        Button10.Enabled = (HListView1.Count > 0)
    End Sub

    ''' <summary>
    ''' A picked image is opened from its local path, and one loaded from the web folder is opened
    ''' by its name under LocalWebPicturesDir.
    ''' </summary>
    Private Sub HListView1_ZoomImage() Handles HListView1.ZoomImage
        Dim Ris As Bitmap = Nothing

        If HListView1.Count > 0 Then
            If HListView1.SelectedIndex >= 0 Then

                Dim nomefile As String = HListView1.ImageNameCollection.Item(HListView1.SelectedIndex)
                Dim percorso As String = HListView1.ImageLoacalPathCollection.Item(HListView1.SelectedIndex)

                If percorso.Trim = String.Empty Then
                    Ris = New Bitmap(LocalWebPicturesDir & nomefile)
                Else
                    Ris = New Bitmap(percorso)
                End If

                frmImageView.ImageToShow = Ris
                frmImageView.ImageName = nomefile

                frmImageView.ShowDialog()

            End If
        End If

    End Sub

    Private Sub cntGridLinks_CellDoubleClick(ByVal sender As System.Object, _
                                             ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                             Handles cntGridLinks.CellDoubleClick
        Dim locLink As String
        If cntGridLinks.Rows.Count > 0 AndAlso cntGridLinks.SelectedRows.Count > 0 Then
            locLink = "http://" + cntGridLinks.Rows(cntGridLinks.SelectedRows(0).Index).Cells(2).Value
            frmBrowser.Url = locLink
            frmBrowser.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Makes the selected image the main picture and shows it, reading from the local path if there
    ''' is one and otherwise from the web folder. A failure to open it is ignored, but MainPicture
    ''' has already changed.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles Button10.Click

        If HListView1.SelectedIndex >= 0 Then

            Dim nomefile As String = HListView1.ImageNameCollection.Item(HListView1.SelectedIndex)
            MainPicture = nomefile
            If MainPicture.Trim <> String.Empty Then
                Try

                    If HListView1.ImageLoacalPathCollection.Item(HListView1.SelectedIndex).ToString.Trim <> String.Empty Then

                        PicBoxMain.Image = New Bitmap(HListView1.ImageLoacalPathCollection.Item(HListView1.SelectedIndex).ToString.Trim)
                    Else

                        PicBoxMain.Image = New Bitmap(LocalWebPicturesDir + MainPicture)
                    End If


                Catch ex As System.Exception

                End Try
            End If
        End If

    End Sub
End Class
