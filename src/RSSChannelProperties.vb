' Shows one RSS feed's stored properties in a form and saves a subset of them back to the same
' row. The feed address given to the constructor is kept in feedAddress and serves as the key for
' both the SELECT run on load and the UPDATE run by the update button. Loading fills every box and
' the checkbox from the first matching row. Saving writes only the username, password, refresh
' interval, kept-item count, enclosure flag and schedule. Any exception in either path is shown in
' a message box.
Imports System.Data.OleDb

Public Class RSSChannelProperties

    Private feedAddress As String

    ''' <summary>
    ''' The address must be set here because the Load handler reads it to find the row.
    ''' </summary>
    Public Sub New(ByVal address As String)
        InitializeComponent()
        feedAddress = address
    End Sub

    Private Sub RSSChannelProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            Using conn As New System.Data.OleDb.OleDbConnection()
            Dim comm As New System.Data.OleDb.OleDbCommand

            conn.ConnectionString = My.Settings.HydraDBConnectionString
            conn.Open()

            comm.Connection = conn
            ' OleDb binds parameters by position to each ? mark, so the "@Address" name is not
            ' used for matching.
            comm.CommandText = "SELECT * FROM RssFeeds WHERE Address = ?"
            comm.Parameters.AddWithValue("@Address", feedAddress)

            ' Create the DataReader object
            Using dr As System.Data.OleDb.OleDbDataReader = comm.ExecuteReader()

            ' When no row has this address, the controls keep their designer values and no message
            ' is shown.
            If dr.HasRows Then
                dr.Read()

                Dim Title As String = dr("title")
                Dim Address As String = dr("Address")
                Dim link As String = dr("link")
                Dim Description As String = dr("Description")

                Dim Username As String = dr("Username")
                Dim Password As String = dr("Password")
                Dim Copyright As String = dr("Copyright")
                Dim TimeToLive As Integer = dr("TimeToLive")

                Dim PubDate As String = dr("PubDate")
                Dim DownloadEnclosures As Boolean = dr("DownloadEnclosures")
                Dim ScheduleEnclosures As String = dr("ScheduleEnclosures")

                Dim keepitems As Integer = 0
                ' Only KeepItems is checked for DBNull. A null in any other column read here jumps
                ' to the Catch, which shows the error, before any field is filled.
                If Not dr("KeepItems") Is System.DBNull.Value Then keepitems = dr("KeepItems")

                txCopyRight.Text = Copyright
                txTitle.Text = Title
                txUrl.Text = Address
                txDescription.Text = Description
                txPublishersURL.Text = link
                txUsername.Text = Username
                txPassword.Text = Password

                ' A null KeepItems therefore shows as "0".
                txKeepLast.Text = keepitems
                txPubDate.Text = PubDate
                txScheduledTime.Text = ScheduleEnclosures
                chkDownloadEnclosures.Checked = DownloadEnclosures
                txRefreshInterval.Text = TimeToLive

            End If
            End Using
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        Try

            Using conn As New System.Data.OleDb.OleDbConnection()
            Dim comm As New System.Data.OleDb.OleDbCommand

            conn.ConnectionString = My.Settings.HydraDBConnectionString
            conn.Open()

            comm.Connection = conn
            ' The row to update is matched on the Address the form was loaded with.
            comm.CommandText = "UPDATE RSSFeeds SET Username = ?, [Password] = ?,TimeToLive = ?" & _
            ",KeepItems = ?,DownloadEnclosures = ?,ScheduleEnclosures = ? WHERE Address = ?;"
            ' These must be added in the same order as the ? marks above, ending with Address.
            comm.Parameters.AddWithValue("@Username", txUsername.Text)
            comm.Parameters.AddWithValue("@Password", txPassword.Text)
            ' CInt throws on text such as "abc", so nothing is written. Text "2.5" is rounded to
            ' 2.
            comm.Parameters.AddWithValue("@TimeToLive", CInt(txRefreshInterval.Text))
            comm.Parameters.AddWithValue("@KeepItems", CInt(txKeepLast.Text))
            comm.Parameters.AddWithValue("@DownloadEnclosures", chkDownloadEnclosures.Checked)
            comm.Parameters.AddWithValue("@ScheduleEnclosures", txScheduledTime.Text)
            comm.Parameters.AddWithValue("@Address", feedAddress)
            ' The affected-row count is ignored, so a missing row updates nothing without any
            ' notice.
            comm.ExecuteNonQuery()

            conn.Close()
            End Using


        Catch ex As Exception
            ' The form stays open with the user's edits, so a failed save can be corrected and
            ' retried.
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
