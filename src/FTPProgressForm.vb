Imports System.ComponentModel
Imports System.Net
Imports Xceed.Zip

''' <summary>
''' A wizard that backs up or restores a fixed set of profile XML files through a sync server. The
''' first page's Next handler records the direction in two flags, and the user-info page's Next
''' handler reads them. Before either action, that handler writes the entered user name into
''' Settings.xml. Export checks that the user is registered on the server, zips the files with
''' AES-256 using the entered password, and uploads the zip. Import downloads the user's zip,
''' extracts the same file names into the profile folder, closes the form and shows Login.
''' </summary>
Public Class FTPProgressForm
  ''' <summary>
  ''' The flags are set only by the first page's Next handler, which makes exactly one of them True;
  ''' until then both are False, and the later handler takes the import branch.
  ''' </summary>
  Dim export As Boolean
  Dim Import As Boolean

  Private Sub wizSpecifyAction_NextButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wizSpecifyAction.NextButtonClick
    ' Only the checkbox decides the direction. e.Cancel is not touched, so this handler never
    ' holds the wizard on the page.
    If chkExport.Checked = True Then
      export = True
      Import = False
    Else
      export = False
      Import = True
    End If
  End Sub

  Private Sub wizUserInfo_AfterPageDisplayed(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.WizardPageChangeEventArgs) Handles wizUserInfo.AfterPageDisplayed
    Try
      ' The fields are cleared every time the page is shown, so a second pass through the wizard
      ' starts with empty credentials.
      txPassword.Text = ""
      txUserName.Text = ""
      txUserName.Focus()
    Catch ex As Exception
    End Try
  End Sub

  Private Sub wizUserInfo_NextButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wizUserInfo.NextButtonClick
    Try
      Dim zpf As ZipProgessForm = Nothing
      Dim bs As BackupSynchronize = New BackupSynchronize(zpf)
      Dim username As String = txUserName.Text
      Dim password As String = txPassword.Text
      ' If either field is blank, nothing is written, sent or downloaded.
      If username = "" Or password = "" Then
        MsgBox("Please fill in the data required (user name and password)!")
      Else
        'update settings.xml with hydrausername
        If (System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\" & "Settings.xml") = True) Then
          ' The user name is saved only if the profile already has a Settings.xml. This happens
          ' before the export/import branch, so it runs in both directions.
          Dim xmlSettings As Chilkat.Xml
          xmlSettings = New Chilkat.Xml
          xmlSettings.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\" & "Settings.xml")
          xmlSettings.UpdateChildContent("hydrausername", username)
          xmlSettings.GetRoot2()
          xmlSettings.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\" & "Settings.xml")
        End If
        If export = True Then
          Try
            Dim req As HttpWebRequest
            ' A user counts as registered when the server returns a non-empty reg.html under their
            ' folder. A ContentLength of 0, or -1 when the length is unknown, gives False. A
            ' missing page or a response slower than 1000 ms makes GetResponse throw, which the
            ' inner Catch reports as a failed export.
            req = HttpWebRequest.Create(My.Settings.ProfileSyncServer & "/profiles/" & username & "/reg.html")
            req.Timeout = 1000
            Dim resp As HttpWebResponse
            resp = req.GetResponse
            Dim userExists As Boolean = resp.ContentLength > 0
            resp.Close()
            If userExists Then
              resp.Close() ' frees the connection for the upload (two per server)
              ' The backup is written into the same profile folder it archives, named after the
              ' server user name rather than the local profile.
              Dim backuppath As String = Application.StartupPath & "\profiles\" & CurUserName & "\" & username & "_backup.zip"
              Dim filesfolder As String = Application.StartupPath & "\profiles\" & CurUserName & "\"
              Dim encryption As EncryptionMethod
              Dim includeDirectoryNames, overwriteExistingFiles, recurseDirectories As Boolean
              Dim spanNamingScheme As SplitNameFormat
              Dim spanSize As Long
              Dim sfxPrefix As Xceed.Zip.Sfx.XceedSfxPrefix

              ' Span size 0 means one archive file, and no self-extractor prefix is added.
              ' Directory names are dropped, so entries are stored by file name alone, which is
              ' how the import's name list finds them.
              spanNamingScheme = SplitNameFormat.Default
              spanSize = 0
              sfxPrefix = Nothing
              includeDirectoryNames = False
              recurseDirectories = True
              overwriteExistingFiles = True
              ' AES-256 uses the entered password, so a restore only succeeds with that same
              ' password.
              encryption = EncryptionMethod.WinZipAes256
              Dim sourceFiles As String()
              ' These fourteen names must stay in step with the filesToUnzip lists in both import
              ' paths.
              sourceFiles = New String() {filesfolder & "blockedpopups.xml", filesfolder & "blockedads.xml", filesfolder & "Settings.xml", filesfolder & "bookmarklets.xml", filesfolder & "history.xml", filesfolder & "Identities.xml", filesfolder & "logins.xml", filesfolder & "MyFavorites.xml", filesfolder & "Presets.xml", filesfolder & "Providers.xml", filesfolder & "Search Items.xml", filesfolder & "Session.xml", filesfolder & "Tabs.xml", filesfolder & "WebForms.xml"}
              QuickZip.Zip(backuppath, password, encryption, overwriteExistingFiles, recurseDirectories, includeDirectoryNames, spanSize, spanNamingScheme, sfxPrefix, New QuickZip.DiskRequiredCallback(AddressOf OnDiskRequired), New QuickZip.ByteProgressionCallback(AddressOf OnByteProgression), New QuickZip.ItemProgressionCallback(AddressOf OnItemProgression), Nothing, sourceFiles)
              ' This blocking call sends the zip to receiver.php on the same server used for the
              ' registration check.
              My.Computer.Network.UploadFile(Application.StartupPath & "\profiles\" & CurUserName & "\" & username & "_backup.zip", My.Settings.ProfileSyncServer & "/receiver.php")
            Else
              ' Exit Sub skips the zip and the upload for an unregistered name.
              DevComponents.DotNetBar.MessageBoxEx.Show("There is no such user on server! Please register with www.profilesync.example in order to use this functionality! Thank you!", "Invalid user!", MessageBoxButtons.OK)
              Exit Sub
            End If
          Catch ex As Exception
            ' This catches failures from the probe, the zip and the upload, and leaves the wizard
            ' open.
            DevComponents.DotNetBar.MessageBoxEx.Show("The profile could not be backed up: " & ex.Message, "Export failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
          End Try
        Else
          'import...download username.zip from server...unzip/overwrite all profile files
          If My.Computer.FileSystem.FileExists(Application.StartupPath & "\profiles\" & CurUserName & "\" & username & "_backup.zip") = True Then
            Dim answer As DialogResult
            ' Answering No leaves the existing zip and the profile untouched, and the form stays
            ' open.
            answer = DevComponents.DotNetBar.MessageBoxEx.Show("It seems that the backup file already exists in your profile folder. Overwrite?", "OverWrite file?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If answer = Windows.Forms.DialogResult.Yes Then
              ' The old file is deleted first because this DownloadFile overload does not
              ' overwrite and would throw on an existing file.
              My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\profiles\" & CurUserName & "\" & username & "_backup.zip")
              My.Computer.Network.DownloadFile(My.Settings.ProfileSyncServer & "/profiles/" & username & "_backup.zip", Application.StartupPath & "\profiles\" & CurUserName & "\" & username & "_backup.zip", "backup@profilesync.example", "YOUR_DOWNLOAD_PASSWORD")
              Dim zipname As String = Application.StartupPath & "\profiles\" & CurUserName & "\" & username & "_backup.zip"
              Dim filesToUnzip As String() = New String() {"blockedpopups.xml", "blockedads.xml", "Settings.xml", "bookmarklets.xml", "history.xml", "Identities.xml", "logins.xml", "MyFavorites.xml", "Presets.xml", "Providers.xml", "Search Items.xml", "Session.xml", "Tabs.xml", "WebForms.xml"}
              ' Only the listed names are extracted into the profile folder, using the entered
              ' password.
              QuickZip.Unzip(zipname, Application.StartupPath & "\profiles\" & CurUserName & "\", password, True, True, False, filesToUnzip)
              ' After a restore the form closes and the Login form is shown.
              Me.Close()
              Login.Show()
            End If
          Else
            ' No local copy exists, so the download goes straight to the backup path.
            My.Computer.Network.DownloadFile(My.Settings.ProfileSyncServer & "/profiles/" & username & "_backup.zip", Application.StartupPath & "\profiles\" & CurUserName & "\" & username & "_backup.zip", "backup@profilesync.example", "YOUR_DOWNLOAD_PASSWORD")
            Dim zipname As String = Application.StartupPath & "\profiles\" & CurUserName & "\" & username & "_backup.zip"
            Dim filesToUnzip As String() = New String() {"blockedpopups.xml", "blockedads.xml", "Settings.xml", "bookmarklets.xml", "history.xml", "Identities.xml", "logins.xml", "MyFavorites.xml", "Presets.xml", "Providers.xml", "Search Items.xml", "Session.xml", "Tabs.xml", "WebForms.xml"}
            QuickZip.Unzip(zipname, Application.StartupPath & "\profiles\" & CurUserName & "\", password, True, True, False, filesToUnzip)
            Me.Close()
            Login.Show()
          End If
        End If
      End If
    Catch ex As Exception
      ' This outer catch reports errors from the Settings.xml update and from both import paths.
      DevComponents.DotNetBar.MessageBoxEx.Show("The operation could not be completed: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Always returns True, so the zip operation is never stopped from here.
  ''' </summary>
  Public Function OnDiskRequired(ByVal zipFileName As String, ByVal diskNumber As Integer, ByVal userParams As Object) As Boolean
    Return True
  End Function

  Public Sub OnByteProgression(ByVal currentItemName As String, ByVal currentItemsByteProcessed As Long, ByVal currentItemTotalBytes As Long, ByVal currentItemPercent As Byte, ByVal allItemsByteProcessed As Long, ByVal allItemsTotalBytes As Long, ByVal allItemsPercent As Byte, ByVal userParams As Object)
    ' The zip runs on the UI thread, and pumping messages here keeps the form responsive. The
    ' progress values are not used.
    Application.DoEvents()
  End Sub

  Public Sub OnItemProgression(ByVal currentItemName As String, ByVal itemProcessed As Long, ByVal totalItemCount As Long, ByVal totalItemPercent As Byte, ByRef abort As Boolean, ByVal userParams As Object)
    ' abort is never set, so item progress cannot cancel the operation.
    Application.DoEvents()
  End Sub

  Private Sub WizardPage2_FinishButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardPage2.FinishButtonClick
    Me.Close()
  End Sub

  Private Sub FTPProgressForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The wizard always opens on the first page, whatever page the designer left selected.
    Wizard1.SelectedPage = WizardPage1
  End Sub
End Class
