' Holds a public OleDb connection to a Jet database in the data directory; ConnectToDatabase must
' run before conn is used.
Imports System.Data.OleDb
Public Class clData
    Public conn As New OleDbConnection

    Public Sub ConnectToDatabase()
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\HydraDB.mdb"
        conn.Open()
    End Sub
    Private Function getDataset(ByVal TableName As String) As DataTable
    End Function

End Class
