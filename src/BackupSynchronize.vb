Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Backs up the profile's data files into one zip in the profile folder ("Backup my data") and
''' restores them from it, reporting each file to the progress form (which may be Nothing).
''' </summary>
Public Class BackupSynchronize
    ' The profile files a backup holds (the same list as UnzipRestore and FTPProgressForm).
    Friend Shared ReadOnly ProfileFiles As String() = {"blockedpopups.xml", "blockedads.xml", "Settings.xml", "bookmarklets.xml", "history.xml", "Identities.xml", "logins.xml", "MyFavorites.xml", "Presets.xml", "Providers.xml", "Search Items.xml", "Session.xml", "Tabs.xml", "WebForms.xml"}

    Private ReadOnly progress As ZipProgessForm

    Public Sub New(ByVal progressForm As ZipProgessForm)
        progress = progressForm
    End Sub

    Friend Shared Function ProfileFolder(ByVal username As String) As String
        Return Application.StartupPath & "\profiles\" & username & "\"
    End Function

    Friend Shared Function BackupFile(ByVal username As String) As String
        Return ProfileFolder(username) & username & "_backup.zip"
    End Function

    ''' <summary>
    ''' Writes the profile files that exist into profiles\user\user_backup.zip, replacing an older
    ''' backup.
    ''' </summary>
    Public Sub ZipFiles(ByVal username As String)
        Dim folder As String = ProfileFolder(username)
        Dim zipPath As String = BackupFile(username)
        If File.Exists(zipPath) Then File.Delete(zipPath)
        Using fs As FileStream = File.Create(zipPath), zip As New ZipArchive(fs, ZipArchiveMode.Create)
            For i As Integer = 0 To ProfileFiles.Length - 1
                Report(ProfileFiles(i), i)
                If File.Exists(folder & ProfileFiles(i)) Then
                    Dim entry As ZipArchiveEntry = zip.CreateEntry(ProfileFiles(i))
                    Using src As FileStream = File.OpenRead(folder & ProfileFiles(i)), dst As Stream = entry.Open()
                        src.CopyTo(dst)
                    End Using
                End If
            Next
        End Using
        Report("", ProfileFiles.Length)
    End Sub

    ''' <summary>
    ''' Puts the profile files held in profiles\user\user_backup.zip back into the profile folder,
    ''' overwriting the current ones. Other entries of the zip are left out.
    ''' </summary>
    Public Sub UnzipFiles(ByVal username As String)
        Dim folder As String = ProfileFolder(username)
        Using fs As FileStream = File.OpenRead(BackupFile(username)), zip As New ZipArchive(fs, ZipArchiveMode.Read)
            For i As Integer = 0 To ProfileFiles.Length - 1
                Report(ProfileFiles(i), i)
                Dim entry As ZipArchiveEntry = zip.GetEntry(ProfileFiles(i))
                If entry IsNot Nothing Then
                    Using src As Stream = entry.Open(), dst As FileStream = File.Create(folder & ProfileFiles(i))
                        src.CopyTo(dst)
                    End Using
                End If
            Next
        End Using
        Report("", ProfileFiles.Length)
    End Sub

    Private Sub Report(ByVal fileName As String, ByVal done As Integer)
        If progress Is Nothing Then Exit Sub
        progress.ShowProgress(fileName, CInt(done * 100 / ProfileFiles.Length))
        Application.DoEvents()
    End Sub
End Class
