''' <summary>
''' A horizontal strip of pictures. Each picture keeps its name and its local path, which is empty
''' for a picture already in the web folder. A click selects a picture; a double-click selects it
''' and raises ZoomImage.
''' </summary>
Public Class HListView
    Inherits UserControl

    Public Event ZoomImage()

    Public ImageNameCollection As New List(Of String)
    Public ImageLoacalPathCollection As New List(Of String)

    Private vSelectedIndex As Integer = -1
    Private pnlStrip As New FlowLayoutPanel

    Public Sub New()
        pnlStrip.Dock = DockStyle.Fill
        pnlStrip.WrapContents = False
        pnlStrip.AutoScroll = True
        pnlStrip.BorderStyle = BorderStyle.FixedSingle
        pnlStrip.BackColor = Color.White
        Controls.Add(pnlStrip)
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return ImageNameCollection.Count
        End Get
    End Property

    ''' <summary>
    ''' The index of the selected picture, or -1 when none is selected.
    ''' </summary>
    Public ReadOnly Property SelectedIndex() As Integer
        Get
            Return vSelectedIndex
        End Get
    End Property

    Public Sub Add(ByVal img As Bitmap, ByVal name As String, ByVal localPath As String)
        Dim pic As New PictureBox
        pic.Image = img
        pic.SizeMode = PictureBoxSizeMode.Zoom
        pic.Size = New Size(100, 75)
        pic.Padding = New Padding(3)
        AddHandler pic.Click, AddressOf Picture_Click
        AddHandler pic.DoubleClick, AddressOf Picture_DoubleClick
        pnlStrip.Controls.Add(pic)
        ImageNameCollection.Add(name)
        ImageLoacalPathCollection.Add(localPath)
    End Sub

    Public Sub RemoveAt(ByVal index As Integer)
        Dim pic As Control = pnlStrip.Controls(index)
        pnlStrip.Controls.Remove(pic)
        pic.Dispose()
        ImageNameCollection.RemoveAt(index)
        ImageLoacalPathCollection.RemoveAt(index)
        SelectPicture(-1)
    End Sub

    Private Sub SelectPicture(ByVal index As Integer)
        vSelectedIndex = index
        For i As Integer = 0 To pnlStrip.Controls.Count - 1
            pnlStrip.Controls(i).BackColor = If(i = index, Color.Orange, Color.White)
        Next
    End Sub

    Private Sub Picture_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectPicture(pnlStrip.Controls.IndexOf(sender))
    End Sub

    Private Sub Picture_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        SelectPicture(pnlStrip.Controls.IndexOf(sender))
        RaiseEvent ZoomImage()
    End Sub

End Class
