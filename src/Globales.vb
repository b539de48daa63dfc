' Shared helpers for the rest of the program: the connection string and folder paths, functions
' that insert, update and delete rows in the Downloads and Downloaded tables of an OLE DB
' database, and text helpers for sizes, file names and URLs. Each database function opens its own
' connection, runs one parameterized command, and closes and disposes the connection in Finally
' blocks, so no connection is held between calls. Downloads rows are found by their Filename
' column, which acts as the key for SetStatus, SetTagAndDescription and DeleteLink. Most of these
' functions show an exception in a message box and give False.
Imports System.IO
Imports System.Data.OleDb

Module Globales
    Public sConn As String = My.Settings.HydraDBConnectionString
    ''' <summary>
    ''' Ends with a backslash so a file name can be appended directly; AddNewDownload creates its
    ''' .temp marker files here.
    ''' </summary>
    Public sTemp As String = Application.StartupPath & "\Temp\"

    Public sMyDown As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\My Downloads"

    ''' <summary>
    ''' OLE DB binds '?' placeholders by position, not by parameter name, so the order of the twelve
    ''' Add calls must match the column order of the Downloads table. UseProxy is always stored as
    ''' False. IsRapidshareItem is not stored at all; it only decides whether a marker file is
    ''' created.
    ''' </summary>
    Public Function AddNewDownload(ByVal sUrl As String, ByVal sFilename As String, ByVal iSize As Integer, ByVal iStatus As Integer, ByVal dDate As Date, ByVal sProxy As String, ByVal iProxyPort As Integer, ByVal sDescription As String, ByVal sTag As String, ByVal sType As String, ByVal IsRapidshareItem As Boolean, ByVal IsGoogleVideo As Boolean) As Boolean
        Dim Connection As New OleDbConnection(sConn)
        Try
            Using Command As New OleDbCommand
                Try
                    Connection.Open()
                    Command.Connection = Connection
                    Command.CommandText = "INSERT INTO Downloads VALUES(?,?,?,?,?,?,?,?,?,?,?,?)"
                    Command.Parameters.Add("@Url", OleDbType.VarChar).Value = sUrl
                    Command.Parameters.Add("@Filename", OleDbType.VarChar).Value = sFilename
                    Command.Parameters.Add("@Size", OleDbType.Integer).Value = iSize
                    Command.Parameters.Add("@Status", OleDbType.VarChar).Value = iStatus
                    Command.Parameters.Add("@DateX", OleDbType.Date).Value = dDate
                    Command.Parameters.Add("@Proxy", OleDbType.VarChar).Value = sProxy
                    Command.Parameters.Add("@ProxyPort", OleDbType.Integer).Value = iProxyPort
                    Command.Parameters.Add("@UseProxy", OleDbType.Boolean).Value = False
                    Command.Parameters.Add("@Description", OleDbType.VarChar).Value = sDescription
                    Command.Parameters.Add("@Tag", OleDbType.VarChar).Value = sTag
                    Command.Parameters.Add("@Type", OleDbType.VarChar).Value = sType
                    Command.Parameters.Add("@IsGoogleVideo", OleDbType.Boolean).Value = IsGoogleVideo

                    If Command.ExecuteNonQuery > 0 Then
                        If Not IsRapidshareItem Then
                            ' Creates and at once closes an empty marker named after the file part
                            ' only; for example sFilename 'C:\Videos\clip.flv' gives sTemp &
                            ' 'clip.flv.temp'.
                            File.Create(sTemp & Path.GetFileName(sFilename) & ".temp").Close()
                        End If
                        Return True
                    End If
                    Return False
                Catch ex As Exception
                    ' Fails silently, unlike the other database functions, which show the
                    ' exception first.
                    Return False
                Finally
                    ' Closes the connection even on the Return paths above; the outer Finally then
                    ' disposes it, and Using disposes the command.
                    Connection.Close()
                End Try
            End Using
        Finally
            If Not Connection Is Nothing Then
                Connection.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' The parameters are untyped, so values are converted only when the command binds them; the
    ''' six positional values must follow the Downloaded column order.
    ''' </summary>
    Public Function AddNewDownloaded(ByVal sUrl, ByVal sFilename, ByVal iSize, ByVal dDate, ByVal sDescription, ByVal sTag) As Boolean
        Dim Connection As New OleDbConnection(sConn)
        Try
            Using Command As New OleDbCommand
                Try
                    If Connection.State <> ConnectionState.Closed Then
                        Connection.Close()
                    End If
                    Connection.Open()
                    Command.Connection = Connection
                    Command.CommandText = "INSERT INTO Downloaded VALUES(?,?,?,?,?,?)"
                    Command.Parameters.Add("@Url", OleDbType.VarChar).Value = sUrl
                    Command.Parameters.Add("@Filename", OleDbType.VarChar).Value = sFilename
                    Command.Parameters.Add("@Size", OleDbType.Integer).Value = iSize
                    Command.Parameters.Add("@DateX", OleDbType.Date).Value = dDate
                    Command.Parameters.Add("@Description", OleDbType.VarChar).Value = sDescription
                    Command.Parameters.Add("@Tag", OleDbType.VarChar).Value = sTag
                    If Command.ExecuteNonQuery > 0 Then
                        Return True
                    End If
                    Return False
                Catch ex As Exception
                    MsgBox(ex.ToString)
                    Return False
                Finally
                    Connection.Close()
                End Try
            End Using
        Finally
            If Not Connection Is Nothing Then
                Connection.Dispose()
            End If
        End Try
    End Function

    Public Function SetTagAndDescription(ByVal sDescription As String, ByVal sTag As String, ByVal sFileName As String) As Boolean
        Dim Connection As New OleDbConnection(sConn)
        Try
            Using Command As New OleDbCommand
                Try
                    If Connection.State <> ConnectionState.Closed Then
                        Connection.Close()
                    End If
                    Connection.Open()
                    Command.Connection = Connection
                    ' Updates every row with this Filename, so duplicates all change, and the
                    ' result is True when at least one row was affected.
                    Command.CommandText = "UPDATE Downloads SET Description=?, Tag=? Where Filename=?"
                    Command.Parameters.Add("@Description", OleDbType.VarChar).Value = sDescription
                    Command.Parameters.Add("@Tag", OleDbType.VarChar).Value = sTag
                    Command.Parameters.Add("@Filename", OleDbType.VarChar).Value = sFileName
                    If Command.ExecuteNonQuery > 0 Then
                        Return True
                    End If
                    Return False
                Catch ex As Exception
                    ' After the message box the function ends without Return, which yields the
                    ' Boolean default False; the same holds in SetStatus and DeleteLink.
                    MsgBox(ex.ToString)
                Finally
                    Connection.Close()
                End Try
            End Using
        Finally
            If Not Connection Is Nothing Then
                Connection.Dispose()
            End If
        End Try
    End Function

    Public Function SetStatus(ByVal iStatus As Integer, ByVal sFileName As String) As Boolean
        Dim Connection As New OleDbConnection(sConn)
        Try
            Using Command As New OleDbCommand
                Try
                    If Connection.State <> ConnectionState.Closed Then
                        Connection.Close()
                    End If
                    Connection.Open()
                    Command.Connection = Connection
                    Command.CommandText = "UPDATE Downloads SET Status=? Where Filename=?"
                    Command.Parameters.Add("@Status", OleDbType.Integer).Value = iStatus
                    Command.Parameters.Add("@Filename", OleDbType.VarChar).Value = sFileName
                    If Command.ExecuteNonQuery > 0 Then
                        Return True
                    End If
                    Return False
                Catch ex As Exception
                    MsgBox(ex.ToString)
                Finally
                    Connection.Close()
                End Try
            End Using
        Finally
            If Not Connection Is Nothing Then
                Connection.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Removes only the database rows with that Filename; any marker file in sTemp is left in
    ''' place.
    ''' </summary>
    Public Function DeleteLink(ByVal sFile As String) As Boolean
        Dim Connection As New OleDbConnection(sConn)
        Try
            Using Command As New OleDbCommand
                Try
                    If Connection.State <> ConnectionState.Closed Then
                        Connection.Close()
                    End If
                    Connection.Open()
                    Command.Connection = Connection
                    Command.CommandText = "Delete from Downloads Where Filename=?"
                    Command.Parameters.Add("@Filename", OleDbType.VarChar).Value = sFile
                    If Command.ExecuteNonQuery > 0 Then
                        Return True
                    End If
                    Return False
                Catch ex As Exception
                    MsgBox(ex.ToString)
                Finally
                    Connection.Close()
                End Try
            End Using
        Finally
            If Not Connection Is Nothing Then
                Connection.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Picks the largest 1024-based unit the value reaches and formats it with two decimals. For
    ''' example, 1536 gives 1536 / 1024 = 1.5, shown as '1.50 KB', and 500 gives '500 Bytes' after
    ''' Fix drops any fraction. The argument is untyped, so a value that cannot be compared as a
    ''' number throws, and the Catch returns '0 Bytes'.
    ''' </summary>
    Public Function SetBytes(ByVal Bytes) As String
        Try
            If Bytes >= 1073741824 Then
                Return Format(Bytes / 1024 / 1024 / 1024, "#0.00") & " GB"
            ElseIf Bytes >= 1048576 Then
                Return Format(Bytes / 1024 / 1024, "#0.00") & " MB"
            ElseIf Bytes >= 1024 Then
                Return Format(Bytes / 1024, "#0.00") & " KB"
            ElseIf Bytes < 1024 Then
                Return Fix(Bytes) & " Bytes"
            Else
                Return "Unknown"
            End If
        Catch ex As Exception
            Return "0 Bytes"
        End Try
    End Function

    ''' <summary>
    ''' Strips the same characters as GetVideoLink.MakeFileNameValid.
    ''' </summary>
    Public Function MakeFileNameValid(ByVal sFile As String) As String
        Dim sQuote As String = ControlChars.Quote
        Return sFile.Replace(":", "").Replace("*", "").Replace("/", "").Replace("\", "").Replace("?", "").Replace("<", "").Replace(">", "").Replace("|", "").Replace(sQuote, "")
    End Function

    Public Function IsURL(ByVal S As String) As Boolean
        If System.Text.RegularExpressions.Regex.Match(S, "(?<Protocol>\w+):\/\/(?<Domain>[\w.]+\/?)\S*").ToString() <> String.Empty Then
            Return True
        Else
            If S.StartsWith("www.") Or S.StartsWith("http") Then
                Return True
            End If
        End If
    End Function
End Module
