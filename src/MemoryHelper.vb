' Holds two unrelated helpers. ReduceMemory reads the current process's working-set limits and
' writes each back one byte lower, sending any failure to debug output. SaveSearchProvider opens a
' new OLE DB connection from the application settings and updates the search string of the Sites
' rows whose startUrl matches, discarding any error.
Imports System.Data.OleDb

Public Class MemoryHelper

    Private m_TipAction As Boolean

    Private Sub InitializeMe()
        m_TipAction = True
    End Sub

    Public Sub ReduceMemory()
        m_TipAction = True
        Try
            Dim proc As Process = Process.GetCurrentProcess
            Dim max As IntPtr = proc.MaxWorkingSet
            Dim min As IntPtr = proc.MinWorkingSet
            If m_TipAction Then
                ' The maximum is written before the minimum, each as its old value minus one byte;
                ' a value the process rejects throws into the handler below.
                proc.MaxWorkingSet = New System.IntPtr((max.ToInt64 - 1))
                proc.MinWorkingSet = New System.IntPtr((min.ToInt64 - 1))
            Else
                proc.MaxWorkingSet = New System.IntPtr((max.ToInt64 - 1))
                proc.MinWorkingSet = New System.IntPtr((min.ToInt64 - 1))
            End If
            m_TipAction = Not m_TipAction
        Catch ex As Exception
            Debug.WriteLine(ex)
        End Try
    End Sub

    Public Sub SaveSearchProvider(ByVal startUrl As String, ByVal searchString As String)
        Try

            Using ProviderCon As OleDbConnection = New OleDbConnection
            Using ProviderCmd As OleDbCommand = New OleDbCommand
            ProviderCon.ConnectionString = My.Settings.HydraDBConnectionString

            If Not ProviderCon.State = ConnectionState.Closed Then
                ProviderCon.Close()
            End If
            ProviderCon.Open()
            ProviderCmd.Connection = ProviderCon
            ' OLE DB binds ? placeholders by position, not by name, so the SearchString value must
            ' be added before the startUrl value.
            ProviderCmd.CommandText = "UPDATE Sites SET SearchString = ? WHERE startUrl = ?;"
            ' A null argument is sent as an empty string; if no row matches, nothing is changed
            ' and no row is inserted.
            ProviderCmd.Parameters.AddWithValue("SearchString", If(searchString, String.Empty))
            ProviderCmd.Parameters.AddWithValue("startUrl", If(startUrl, String.Empty))
            ProviderCmd.ExecuteNonQuery()
            ProviderCon.Close()
            End Using
            End Using
        Catch ex As Exception

        End Try
    End Sub

End Class
