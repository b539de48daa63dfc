Imports System.Data.OleDb

''' <summary>
''' Lists the internet radio stations of Radio.mdb; adds new ones through RadioAddStation and
''' deletes the selected ones.
''' </summary>
Public Class RadioStationsManager
    Private Sub RadioStationsManager_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadStations()
    End Sub

    ''' <summary>
    ''' Clears the list, then adds one item per station row. The item text is the name column, and
    ''' its four subitems are location, format, website and uri in that order, sorted by format and
    ''' then by name. Any error while opening or reading is swallowed, which leaves the list holding
    ''' only the rows read so far, possibly none.
    ''' </summary>
    Private Sub LoadStations()
        lstStations.Items.Clear()
        Try
            Using conn As New OleDbConnection
                conn.ConnectionString = My.Settings.RadioConnectionString
                conn.Open()
                Dim cmd As New OleDbCommand
                cmd.Connection = conn
                cmd.CommandText = "SELECT name, location, format, website, uri FROM station ORDER BY format, name"
                Using rd As OleDbDataReader = cmd.ExecuteReader()
                    Do While rd.Read
                        Dim item As New ListViewItem(rd.Item(0).ToString)
                        For i As Integer = 1 To 4
                            item.SubItems.Add(rd.Item(i).ToString)
                        Next
                        lstStations.Items.Add(item)
                    Loop
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        Using f As New RadioAddStation
            f.ShowDialog(Me)
        End Using
        ' The list is reloaded however the dialog was closed, so a station it added shows up at
        ' once.
        LoadStations()
    End Sub

    ''' <summary>
    ''' Each selected item is deleted by its text, which LoadStations fills from the name column, so
    ''' every row with that name is removed. One connection serves all the deletions. An error stops
    ''' the remaining ones, but the list is still reloaded.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
        If lstStations.SelectedItems.Count = 0 Then Exit Sub
        Try
            Using conn As New OleDbConnection
                conn.ConnectionString = My.Settings.RadioConnectionString
                conn.Open()
                For Each item As ListViewItem In lstStations.SelectedItems
                    Dim cmd As New OleDbCommand
                    cmd.Connection = conn
                    cmd.CommandText = "DELETE FROM station WHERE name = ?"
                    ' OleDb binds parameters by position, so the "?" given as the name plays no
                    ' part in matching.
                    cmd.Parameters.AddWithValue("?", item.Text)
                    cmd.ExecuteNonQuery()
                Next
            End Using
        Catch ex As Exception
        End Try
        LoadStations()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
