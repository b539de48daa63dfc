' Snapshots the clipboard. ClipItem stores text and an image through plain properties, and its
' Scrap structure pairs a kind label with content. Each read of scrapped1 first refreshes that
' structure from the current clipboard, so the value reflects the clipboard at the moment of the
' read.
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.xml.XPath

Public Class ClipCollection

End Class
Public Class ClipItem
    Private mCliptext As String
    Private mClipImage As Image
    Public Structure Scrap
        Dim Tip As String
        Dim Content As Object

    End Structure
    Private scrapped As Scrap
    Public Property ClipImage() As Image
        Get

            Return mClipImage

        End Get
        Set(ByVal value As Image)
            mClipImage = value
        End Set
    End Property
    Public Property Cliptext() As String
        Get
            Return mCliptext
        End Get
        Set(ByVal value As String)
            mCliptext = value
        End Set
    End Property
    Public Property scrapped1() As Scrap
        Get
            Call SetScrape()
            Return scrapped
        End Get
        Set(ByVal nValue As Scrap)
            scrapped = nValue
        End Set
    End Property
    ''' <summary>
    ''' Text is checked first, so clipboard data that offers both text and an image is labelled
    ''' Text.
    ''' </summary>
    Friend Function GetClipboardTip() As String
        If My.Computer.Clipboard.ContainsText Then
            Return "Text"
        ElseIf My.Computer.Clipboard.ContainsImage Then
            Return "Image"
        Else
            Return "Other"
        End If
    End Function
    ''' <summary>
    ''' When the clipboard holds neither text nor an image, neither field is written, so the
    ''' structure keeps what it held from an earlier read or set.
    ''' </summary>
    Private Sub SetScrape()
        Dim sTip As String
        sTip = GetClipboardTip()
        If sTip = "Text" Then
            scrapped.Tip = "Text"
            scrapped.Content = My.Computer.Clipboard.GetText
        ElseIf sTip = "Image" Then
            scrapped.Tip = "Image"
            scrapped.Content = My.Computer.Clipboard.GetImage
        End If
    End Sub
End Class
