' Manages the RssTemplates table through a form. Loading fills the list with every template name.
' The add button inserts a name and file path, with the path picked through an open-file dialog.
' The remove button deletes rows matching the selected name. Each handler opens its own OleDb
' connection from the HydraDBConnectionString setting and shows any exception in a message box.
' After a delete the load handler runs again to refresh the list, while an insert leaves the list
' as it is.
Imports DevComponents.DotNetBar
Imports System.Data.OleDb


Public Class RssTemplateAdd
    Private Sub RssTemplateAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txName.Text = ""
            txFile.Text = ""

            ' Clearing first keeps a reload after a delete from listing names twice.
            lstTemplates.Items.Clear()
            lstTemplates.ResetHeaderHandler()

            Dim Cmd As OleDb.OleDbCommand
            Using Con As New OleDb.OleDbConnection()
            Cmd = New OleDb.OleDbCommand
            Dim reader As OleDb.OleDbDataReader

            Con.ConnectionString = My.Settings.HydraDBConnectionString
            Con.Open()
            Cmd.Connection = Con
            Cmd.CommandText = "Select * From RSSTemplates;"
            reader = Cmd.ExecuteReader

            While reader.Read
                ' Only the TemplateName column is listed; the stored path is not shown.
                lstTemplates.Items.Add(reader("TemplateName"))
            End While

            Con.Close()
            End Using
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Hydra RSS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Any error raised by the dialog is skipped silently.
        On Error Resume Next

        open1.FileName = ""
        open1.ShowDialog()
        ' Because FileName was reset just above, cancelling leaves it empty and txFile keeps its
        ' earlier value.
        If open1.FileName = "" Then Exit Sub
        txFile.Text = open1.FileName
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try

            ' Both name and path must be non-empty before anything is written.
            If txName.Text <> "" And txFile.Text <> "" Then
                Using Con As New OleDb.OleDbConnection()
                Dim Cmd As New OleDb.OleDbCommand

                Con.ConnectionString = My.Settings.HydraDBConnectionString
                Con.Open()
                Cmd.Connection = Con
                ' OleDb binds ? placeholders by position, not by parameter name, so the order of
                ' the two AddWithValue calls decides which column gets which value.
                Cmd.CommandText = "INSERT INTO RssTemplates([TemplateName],[templatePath]) VALUES (?,?);"
                Cmd.Parameters.AddWithValue("@TemplateName", txName.Text)
                Cmd.Parameters.AddWithValue("@templatePath", txFile.Text)
                Cmd.ExecuteNonQuery()
                Con.Close()
                End Using
            Else
                MessageBoxEx.Show(msgRSSTemplateDataMissing.Text, "Hydra RSS", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Hydra RSS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
        If MessageBoxEx.Show(msgRSSTemplateDelete.Text, "Hydra RSS", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' With no row selected, SelectedItems(0) throws and the Catch below shows the message.
            If lstTemplates.SelectedItems(0).Text <> "" Then

                Dim Cmd As OleDb.OleDbCommand
                Using Con As New OleDb.OleDbConnection()
                Cmd = New OleDb.OleDbCommand

                Con.ConnectionString = My.Settings.HydraDBConnectionString
                Con.Open()
                Cmd.Connection = Con
                ' Every row with this name is deleted, so duplicate names are all removed
                ' together.
                Cmd.CommandText = "DELETE * FROM RssTemplates WHERE TemplateName = ?;"
                Cmd.Parameters.AddWithValue("@TemplateName", lstTemplates.SelectedItems(0).Text)
                Cmd.ExecuteNonQuery()
                Con.Close()
                End Using

                ' Calling the load handler directly re-queries the table and rebuilds the list.
                RssTemplateAdd_Load(Me, EventArgs.Empty)
            End If
        End If
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Hydra RSS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub
End Class
