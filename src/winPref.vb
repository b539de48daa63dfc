Option Strict Off
Option Explicit On

Imports Chilkat
Public Class winPref

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave1.Click
        ' Any exception, such as CInt overflowing on a very large count or the folder failing to
        ' be created, ends the handler with an error message and the dialog left open.
        Try
            ' save the path and number of clients
            ' save these items in a file
            ' make the file that holds the settings
            Dim documentElement As Xml

            ' CInt rounds, so "0" and "0.4" both give 0; either is raised to one client before the
            ' checks below.
            If IsNumeric(txMaxClients.Text) AndAlso CInt(txMaxClients.Text) = 0 Then
                txMaxClients.Text = "1"
            End If
            ' An empty path or a non-numeric count shows the warning and keeps the dialog open.
            If Not txtSavePath.Text = "" And IsNumeric(txMaxClients.Text) Then
                If My.Computer.FileSystem.DirectoryExists(txtSavePath.Text) Then
                    ' directory exist
                    GLO_PATH_SAVE = txtSavePath.Text
                Else
                    ' create this dir

                    My.Computer.FileSystem.CreateDirectory(txtSavePath.Text)
                    GLO_PATH_SAVE = txtSavePath.Text
                End If
                ' Negative input is accepted and made positive, so "-3" saves as 3 clients.
                GLO_MAX_CLIENT = Math.Abs(CInt(txMaxClients.Text))
                My.Settings.DownloadMaxClients = GLO_MAX_CLIENT
                My.Forms.HydraMain.DownloadSavePath = GLO_PATH_SAVE

                ' save path in settings.xml
                ' this file exists for every user that logged in

                If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
                    ' Settings.xml is only updated when it already exists; otherwise the path is
                    ' kept only in GLO_PATH_SAVE and on HydraMain.
                    documentElement = New Xml
                    ' This will load it and set the tag pointer to the root.
                    documentElement.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    documentElement.UpdateChildContent("downloadsavepath", GLO_PATH_SAVE)
                    ' Reset to the top of the document.
                    documentElement.GetRoot2()
                    documentElement.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")

                End If

                Me.Close()
            Else
                DevComponents.DotNetBar.MessageBoxEx.Show(msgDnlPrefsFillInTheData.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception ' Catch any other exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
    End Sub

    Private Sub WinPref_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Retrieve previous settings
        txtSavePath.text = GLO_PATH_SAVE
        txMaxClients.text = GLO_MAX_CLIENT
    End Sub

    Private Sub btnSavePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePath1.Click
        ' The path text changes only when the user confirms the folder dialog.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            txtSavePath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel1.Click
        'no changes only exit
        Me.Close()
    End Sub
End Class
