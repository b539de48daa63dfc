' A form for adding a radio station to the database. On load it fills the category box with the
' formats already in the Station table and selects the first one. Saving first checks that name,
' URI, category and website are filled in, then inserts the five fields as a new row. Load and
' save each open and close their own connection from the configured connection string.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar

Public Class RadioAddStation

    Private Sub RadioAddStation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim conn As New OleDbConnection
            Dim cmd As New OleDbCommand
            Dim rd As OleDbDataReader

            conn.ConnectionString = My.Settings.RadioConnectionString

            If conn.State <> ConnectionState.Closed Then
                conn.Close()
            End If

            conn.Open()
            ' GROUP BY format returns one row per distinct format, so each category appears once
            ' in the list.
            cmd.CommandText = "SELECT format FROM Station GROUP BY format "
            cmd.Connection = conn
            rd = cmd.ExecuteReader()

            Do While rd.Read
                cbCategory.Items.Add(rd.Item(0))
            Loop
            rd.Close()
            conn.Close()


            ' With no rows, Items.Item(0) throws and the empty Catch hides it, leaving the box
            ' blank; any other load error does the same.
            cbCategory.Text = cbCategory.Items.Item(0).ToString

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If CheckData() = False Then
                MessageBoxEx.Show("You have to fill in the name, website, URI and category data!", "Data Missing!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                Saveradio()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Function CheckData() As Boolean
        Dim result As Boolean = True
        ' Location is not checked, so it may be saved empty, and whitespace-only text passes
        ' because only "" is compared.
        If txName.Text <> "" And txURI.Text <> "" And _
            cbCategory.Text <> "" And txwebsite.Text <> "" Then
            result = True
        Else
            result = False

        End If

        Return result
    End Function


    Sub Saveradio()
        Try
            ' Save the new radio
            Dim strName As String = txName.Text
            Dim strLocation As String = txLocation.Text
            Dim strFormat As String = cbCategory.Text
            Dim strUri As String = txURI.Text
            Dim strWebsite As String = txwebsite.Text

            Dim conn As New OleDbConnection
            Dim cmd As New OleDbCommand

            conn.ConnectionString = My.Settings.RadioConnectionString

            If conn.State <> ConnectionState.Closed Then
                conn.Close()
            End If
            conn.Open()

            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls must
            ' follow this column order, with website before uri.
            cmd.CommandText = "INSERT INTO station([name],[location],[format],[website],[uri]) VALUES (?,?,?,?,?);"
            cmd.Parameters.AddWithValue("?", strName)
            cmd.Parameters.AddWithValue("?", strLocation)
            cmd.Parameters.AddWithValue("?", strFormat)
            cmd.Parameters.AddWithValue("?", strWebsite)
            cmd.Parameters.AddWithValue("?", strUri)
            cmd.Connection = conn
            Try
                cmd.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try

        Catch ex As Exception
            MessageBoxEx.Show("The station could not be saved: " & ex.Message, "Save Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
