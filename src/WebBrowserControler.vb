Imports System.Runtime.CompilerServices

''' <summary>Download-control flags a browser host gives its page engine (what a page may load or run).</summary>
<Flags()> _
Public Enum DLCTL As Integer
    DLIMAGES = &H10
    VIDEOS = &H20
    BGSOUNDS = &H40
    NO_SCRIPTS = &H80
    NO_JAVA = &H100
    NO_RUNACTIVEXCTLS = &H200
    NO_DLACTIVEXCTLS = &H400
    NO_FRAMEDOWNLOAD = &H1000
    NO_BEHAVIORS = &H8000
    NO_CLIENTPULL = &H20000000
End Enum

''' <summary>
''' Holds a browser's download-control flags (DLCTL). The flags belong to the browser, so every
''' controller made for the same browser reads and changes the same value. A page engine that asks
''' its host for them gets them from here; where there is no engine they are only kept.
''' </summary>
Public Class WebBrowserControler
    Private Class Flags
        Public Value As Integer = DLCTL.DLIMAGES Or DLCTL.VIDEOS Or DLCTL.BGSOUNDS
    End Class

    Private Shared ReadOnly table As New ConditionalWeakTable(Of WebBrowser, Flags)
    Private ReadOnly browserFlags As Flags

    Public Sub New(ByVal browser As WebBrowser)
        browserFlags = table.GetValue(browser, Function(b) New Flags)
    End Sub

    Public Property DlControl() As Integer
        Get
            Return browserFlags.Value
        End Get
        Set(ByVal value As Integer)
            browserFlags.Value = value
        End Set
    End Property
End Class
