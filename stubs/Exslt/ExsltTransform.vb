' Stand-in for Mvp.Xml's EXSLT transform (Mvp.Xml.Exslt.ExsltTransform, ExsltFunctionNamespace): the
' calls the program makes are handed on to System.Xml.Xsl.XslCompiledTransform. The EXSLT extension
' functions themselves are not supplied; SupportedFunctions and MultiOutput are kept only.
Imports System.IO
Imports System.Xml
Imports System.Xml.Xsl

Namespace Mvp.Xml.Exslt

    <Flags>
    Public Enum ExsltFunctionNamespace
        None = 0
        All = 4095
    End Enum

    Public Class ExsltTransform
        Private ReadOnly _xslt As New XslCompiledTransform()

        Public Property SupportedFunctions As ExsltFunctionNamespace = ExsltFunctionNamespace.All
        Public Property MultiOutput As Boolean

        ''' <summary>Loads the style sheet at this path or URL.</summary>
        Public Sub Load(stylesheetUri As String)
            _xslt.Load(LocalPath(stylesheetUri), XsltSettings.Default, New XmlUrlResolver())
        End Sub

        ''' <summary>Transforms the document at inputUri (path or URL) into the file resultsFile.</summary>
        Public Sub Transform(inputUri As String, resultsFile As String)
            _xslt.Transform(LocalPath(inputUri), LocalPath(resultsFile))
        End Sub

        ' The program builds paths with "\"; on Linux a path (not a URL) gets "/" instead.
        Private Shared Function LocalPath(s As String) As String
            If s Is Nothing OrElse Path.DirectorySeparatorChar = "\"c OrElse s.Contains("://") Then Return s
            Return s.Replace("\"c, "/"c)
        End Function
    End Class

End Namespace
