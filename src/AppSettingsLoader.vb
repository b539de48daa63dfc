' Reads and writes an ApplicationSettings object as XML through XmlSerializer, with two shared
' functions that each build their own serializer and file stream. LoadFromFile falls back to a new
' default ApplicationSettings whenever the file is missing or cannot be read, so callers always
' receive an object, while SaveToFile reports success as a Boolean. Both show a message box on
' failure instead of raising, and both close the stream in Finally.
Imports System
Imports System.IO
Imports System.Xml.Serialization

Public Class AppSettingsLoader

    ' Turn an XML serialized file into an ApplicationSettings object
    Public Shared Function LoadFromFile(ByVal fileName As String) As ApplicationSettings

        ' A missing file is not an error: it yields default settings before any serializer is
        ' built.
        If Not File.Exists(fileName) Then
            Return New ApplicationSettings
        End If

        Dim s As XmlSerializer = Nothing
        Dim fs As FileStream = Nothing
        Dim fi As FileInfo = Nothing

        Try
            s = New XmlSerializer(GetType(ApplicationSettings))
            fi = New FileInfo(fileName)

            If fi.Exists Then

                fs = fi.OpenRead()

                ' Any failure while deserializing, such as malformed XML, lands in the Catch and
                ' also yields defaults.
                Return CType(s.Deserialize(fs), ApplicationSettings)

            Else
                Return New ApplicationSettings
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format("Unable to load file [{0}]", fileName))
            Return New ApplicationSettings
        Finally
            If Not fs Is Nothing _
            Then fs.Close()
        End Try

    End Function


    ' Save an ApplicationSettings object into an XML serialized file
    Public Shared Function SaveToFile(ByVal fileName As String, ByVal value As ApplicationSettings) As Boolean

        Dim s As XmlSerializer = Nothing
        Dim fs As FileStream = Nothing
        Dim fi As FileInfo = Nothing

        Try
            s = New XmlSerializer(GetType(ApplicationSettings))
            fi = New FileInfo(fileName)

            If fi.Exists Then
                ' The old file is removed before Create, so a failure inside Serialize can leave
                ' no file or a partial one.
                fi.Delete()
            End If

            fs = fi.Create()
            s.Serialize(fs, value)

            Return True

        Catch ex As Exception
            MessageBox.Show(String.Format("Unable to save file [{0}]", fileName))
            Return False
        Finally
            If Not fs Is Nothing _
            Then fs.Close()
        End Try

    End Function

End Class
