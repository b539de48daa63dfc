' A form for editing the flag names stored in the FeedFlags table. Loading fills the list from the
' table. Add inserts the text box value and appends it to the list. Remove deletes the first
' selected flag's rows, removes its list item and deletes that flag's template folder. Each
' handler opens its own connection from the HydraDBConnectionString setting.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar

Public Class RSSAddFlags

    Private Sub RSSAddFlags_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dbConnection As New OleDbConnection
        Dim dbreader As OleDbDataReader = Nothing
        Try
            Dim dbCommand As New OleDbCommand
            dbConnection.ConnectionString = My.Settings.HydraDBConnectionString

            ' The list is cleared before reading, so it shows only what the table holds now.
            lkpItems.Items.Clear()
            lkpItems.ResetHeaderHandler()
            txFlagName.Text = ""
            dbConnection.Open()
            dbCommand.Connection = dbConnection
            dbCommand.CommandText = "SELECT * FROM FeedFlags"
            dbreader = dbCommand.ExecuteReader
            While dbreader.Read = True
                ' Only the FlagName column is used; each row adds one list item.
                lkpItems.Items.Add(dbreader("FlagName"))
            End While
            dbreader.Close()
            dbConnection.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This also runs after the reader and connection were closed above; calling Close
            ' again has no effect.
            If dbreader IsNot Nothing Then dbreader.Close()
            dbConnection.Close()
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim dbConnection As New OleDbConnection
        Dim dbCommand As New OleDbCommand
        Try
            dbConnection.ConnectionString = My.Settings.HydraDBConnectionString

            dbConnection.Open()
            dbCommand.Connection = dbConnection
            ' OLE DB binds ? placeholders by position, so the parameter name is ignored and the
            ' order of AddWithValue calls is what counts.
            dbCommand.CommandText = "INSERT INTO FeedFlags([FlagName]) VALUES (?);"
            dbCommand.Parameters.AddWithValue("@FlagName", txFlagName.Text)
            dbCommand.ExecuteNonQuery()
            ' The list item is added only after the insert succeeds, so a failed insert leaves the
            ' list unchanged.
            lkpItems.Items.Add(txFlagName.Text)
            dbConnection.Close()
        Catch ex As Exception
            If MessageBoxEx.Show("Unexpected error just occured in the application!" & vbCrLf & "Would you like to send the error info to the developer?" & vbCrLf & "Error Description: " & ex.Message, "Unexpected error!", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                ' TargetSite.Name passes the name of the method that threw.
                AppManager.SendErrorInfo(ex.StackTrace, ex.Message, ex.TargetSite.Name)
            End If
        Finally
            dbConnection.Close()
        End Try
    End Sub

    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        Try
            ' Nothing happens when no item is selected or its text is empty; with several items
            ' selected, only the first is removed.
            If lkpItems.SelectedItems.Count > 0 AndAlso lkpItems.SelectedItems.Item(0).Text <> "" Then
                Dim flagName As String = lkpItems.SelectedItems.Item(0).Text
                Dim dbConnection As New OleDbConnection
                Dim dbCommand As New OleDbCommand
                dbConnection.ConnectionString = My.Settings.HydraDBConnectionString
                dbConnection.Open()
                dbCommand.Connection = dbConnection
                ' Every row with this name is deleted, so duplicate names all go at once.
                dbCommand.CommandText = "DELETE * FROM FeedFlags WHERE FlagName = ?;"
                dbCommand.Parameters.AddWithValue("@FlagName", flagName)
                dbCommand.ExecuteNonQuery()
                lkpItems.SelectedItems.Item(0).Remove()
                dbConnection.Close()
                ' For a flag named "News", the folder <StartupPath>\RSS\Reader Templates\News is
                ' deleted with all its contents. If this step fails, the database row and list
                ' item are already gone.
                If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\RSS\Reader Templates\" & flagName) = True Then
                    My.Computer.FileSystem.DeleteDirectory(Application.StartupPath & "\RSS\Reader Templates\" & flagName, FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If
            End If
        Catch ex As Exception
            If MessageBoxEx.Show("Unexpected error just occured in the application!" & vbCrLf & "Would you like to send the error info to the developer?" & vbCrLf & "Error Description: " & ex.Message, "Unexpected error!", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                AppManager.SendErrorInfo(ex.StackTrace, ex.Message, ex.TargetSite.Name)
            End If
        End Try
    End Sub
End Class
