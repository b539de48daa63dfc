''' <summary>
''' MDI child that shows a local document (text, HTML source or RTF) for reading and editing.
''' </summary>
Public Class frmDocument
    Private m_FileName As String = ""
    Private m_Loading As Boolean

    ''' <summary>
    ''' The file the document is saved to; "" for a document not saved yet.
    ''' </summary>
    Public Property FileName() As String
        Get
            Return m_FileName
        End Get
        Set(ByVal value As String)
            m_FileName = value
            If value <> "" Then Me.Text = value
        End Set
    End Property

    ''' <summary>
    ''' True when the text was edited since it was opened or saved.
    ''' </summary>
    Public Property DocumentChanged As Boolean

    Private Shared Function IsRtf(ByVal path As String) As Boolean
        Return IO.Path.GetExtension(path).ToLower = ".rtf"
    End Function

    Public Sub OpenFile(ByVal path As String)
        m_Loading = True
        Try
            If IsRtf(path) Then
                rtbDocument.Rtf = IO.File.ReadAllText(path)
            Else
                rtbDocument.Text = IO.File.ReadAllText(path)
            End If
        Finally
            m_Loading = False
        End Try
        FileName = path
        DocumentChanged = False
    End Sub

    Public Sub SaveFile()
        If IsRtf(m_FileName) Then
            IO.File.WriteAllText(m_FileName, rtbDocument.Rtf)
        Else
            IO.File.WriteAllText(m_FileName, rtbDocument.Text)
        End If
        DocumentChanged = False
    End Sub

    ''' <summary>
    ''' Runs a command of the main window on the document. "bFind" selects the next occurrence of
    ''' arg after the current selection, starting again from the top when none is left.
    ''' </summary>
    Public Sub ExecuteCommand(ByVal cmd As String, ByVal arg As String)
        Select Case cmd
            Case "bFind"
                If arg = "" Then Exit Sub
                Dim start As Integer = rtbDocument.SelectionStart + rtbDocument.SelectionLength
                Dim found As Integer = rtbDocument.Text.IndexOf(arg, Math.Min(start, rtbDocument.TextLength), StringComparison.CurrentCultureIgnoreCase)
                If found < 0 Then found = rtbDocument.Text.IndexOf(arg, StringComparison.CurrentCultureIgnoreCase)
                If found >= 0 Then
                    rtbDocument.Select(found, arg.Length)
                    rtbDocument.ScrollToCaret()
                End If
        End Select
    End Sub

    Private Sub rtbDocument_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rtbDocument.TextChanged
        If Not m_Loading Then DocumentChanged = True
    End Sub
End Class
