' Stands in for System.Data.OleDb.OleDbType: the parameter types the program binds (see OleDbConnection.vb).
Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Boolean]
        [Date]
        [Integer]
        VarChar
    End Enum

End Namespace
