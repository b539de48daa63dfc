' Stand-in for Xceed's zip component (Xceed.Zip.QuickZip and the types its calls name): zipping and
' unzipping are handed on to DotNetZip (Ionic.Zip), which also covers password-protected archives.
' Only the overloads the program calls are here.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Ionic.Zip

Namespace Xceed.Zip
    ' How a password-protected archive is encrypted (0 = traditional zip encryption).
    Public Enum EncryptionMethod
        Compatible = 0
        WinZipAes128 = 1
        WinZipAes256 = 2
    End Enum

    ' How the parts of a split archive are named (the program never splits: span size 0).
    Public Enum SplitNameFormat
        [Default] = 0
    End Enum

    Public NotInheritable Class QuickZip
        Public Delegate Function DiskRequiredCallback(zipFileName As String, diskNumber As Integer, userParams As Object) As Boolean
        Public Delegate Sub ByteProgressionCallback(currentItemName As String, currentItemsByteProcessed As Long, currentItemTotalBytes As Long, currentItemPercent As Byte, allItemsByteProcessed As Long, allItemsTotalBytes As Long, allItemsPercent As Byte, userParams As Object)
        Public Delegate Sub ItemProgressionCallback(currentItemName As String, itemProcessed As Long, totalItemCount As Long, totalItemPercent As Byte, ByRef abort As Boolean, userParams As Object)

        Private Sub New()
        End Sub

        ' The program builds its paths with backslashes.
        Private Shared Function LocalPath(file As String) As String
            If Path.DirectorySeparatorChar = "/"c AndAlso file IsNot Nothing Then Return file.Replace("\"c, "/"c)
            Return file
        End Function

        ' A file spec matches a name with * and ? wildcards, without regard to case; *.* matches all.
        Private Shared Function SpecMatches(name As String, spec As String) As Boolean
            If spec = "*.*" OrElse spec = "*" Then Return True
            Dim rx As String = "^" & Regex.Escape(spec).Replace("\*", ".*").Replace("\?", ".") & "$"
            Return Regex.IsMatch(name, rx, RegexOptions.IgnoreCase)
        End Function

        ' Unzips, replacing existing files, into subfolders as stored in the archive.
        Public Shared Sub Unzip(zipFileName As String, destFolder As String, ParamArray filesToUnzip As String())
            Unzip(zipFileName, destFolder, Nothing, True, True, True, filesToUnzip)
        End Sub

        Public Shared Sub Unzip(zipFileName As String, destFolder As String, replaceExistingFiles As Boolean, recursive As Boolean, preservePaths As Boolean, ParamArray filesToUnzip As String())
            Unzip(zipFileName, destFolder, Nothing, replaceExistingFiles, recursive, preservePaths, filesToUnzip)
        End Sub

        ' Extracts the entries whose names match a spec (entries in subfolders only when recursive);
        ' without preservePaths every file lands straight in destFolder. Folder entries are made (empty
        ' ones too) when subfolders and paths are kept.
        Public Shared Sub Unzip(zipFileName As String, destFolder As String, password As String, replaceExistingFiles As Boolean, recursive As Boolean, preservePaths As Boolean, ParamArray filesToUnzip As String())
            Dim dest As String = LocalPath(destFolder)
            If filesToUnzip Is Nothing OrElse filesToUnzip.Length = 0 Then filesToUnzip = New String() {"*"}
            Directory.CreateDirectory(dest)
            Using zip As ZipFile = ZipFile.Read(LocalPath(zipFileName))
                For Each entry As ZipEntry In zip.Entries
                    If entry.IsDirectory Then
                        If preservePaths AndAlso recursive Then Directory.CreateDirectory(Path.Combine(dest, entry.FileName.Replace("/"c, Path.DirectorySeparatorChar)))
                        Continue For
                    End If
                    Dim inFolder As Boolean = entry.FileName.Contains("/")
                    If inFolder AndAlso Not recursive Then Continue For
                    Dim name As String = entry.FileName.Substring(entry.FileName.LastIndexOf("/"c) + 1)
                    If Not filesToUnzip.Any(Function(s) SpecMatches(name, LocalPath(s)) OrElse SpecMatches(entry.FileName, LocalPath(s))) Then Continue For
                    Dim target As String = Path.Combine(dest, If(preservePaths, entry.FileName.Replace("/"c, Path.DirectorySeparatorChar), name))
                    If File.Exists(target) AndAlso Not replaceExistingFiles Then Continue For
                    Directory.CreateDirectory(Path.GetDirectoryName(target))
                    Using input As Stream = If(String.IsNullOrEmpty(password), entry.OpenReader(), entry.OpenReader(password)), output As FileStream = File.Create(target)
                        input.CopyTo(output)
                    End Using
                Next
            End Using
        End Sub

        ' Zips the given files (or wildcard specs, searched in subfolders when recurseDirectories),
        ' encrypted when a password is given. Callbacks report each item and its bytes; an item
        ' callback may abort. The program never splits the archive or makes it self-extracting.
        Public Shared Sub Zip(zipFileName As String, password As String, encryptionMethod As EncryptionMethod, overwriteExistingFiles As Boolean, recurseDirectories As Boolean, includeDirectoryNames As Boolean, spanSize As Long, spanNamingScheme As SplitNameFormat, sfxPrefix As Sfx.XceedSfxPrefix, diskRequired As DiskRequiredCallback, byteProgression As ByteProgressionCallback, itemProgression As ItemProgressionCallback, userParams As Object, ParamArray filesToZip As String())
            Dim target As String = LocalPath(zipFileName)
            Dim files As New List(Of String)
            For Each spec As String In filesToZip
                Dim s As String = LocalPath(spec)
                If Directory.Exists(s) Then
                    files.AddRange(Directory.GetFiles(s, "*", If(recurseDirectories, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly)))
                ElseIf s.IndexOfAny(New Char() {"*"c, "?"c}) >= 0 Then
                    Dim folder As String = Path.GetDirectoryName(s)
                    If folder = "" Then folder = "."
                    If Directory.Exists(folder) Then files.AddRange(Directory.GetFiles(folder, Path.GetFileName(s), If(recurseDirectories, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly)))
                ElseIf File.Exists(s) Then
                    files.Add(s)
                End If
            Next
            Dim total As Long = files.Sum(Function(f) New FileInfo(f).Length)
            Dim done As Long = 0
            Using zip As ZipFile = If(File.Exists(target) AndAlso Not overwriteExistingFiles, ZipFile.Read(target), New ZipFile())
                If Not String.IsNullOrEmpty(password) Then
                    zip.Password = password
                    Select Case encryptionMethod
                        Case EncryptionMethod.WinZipAes128 : zip.Encryption = EncryptionAlgorithm.WinZipAes128
                        Case EncryptionMethod.WinZipAes256 : zip.Encryption = EncryptionAlgorithm.WinZipAes256
                        Case Else : zip.Encryption = EncryptionAlgorithm.PkzipWeak
                    End Select
                End If
                For i As Integer = 0 To files.Count - 1
                    Dim f As String = files(i)
                    Dim abort As Boolean = False
                    If itemProgression IsNot Nothing Then itemProgression(f, i, files.Count, CByte(i * 100 \ files.Count), abort, userParams)
                    If abort Then Return
                    zip.UpdateFile(f, If(includeDirectoryNames, Path.GetDirectoryName(Path.GetFullPath(f)).TrimStart(Path.DirectorySeparatorChar), ""))
                    Dim size As Long = New FileInfo(f).Length
                    done += size
                    If byteProgression IsNot Nothing Then byteProgression(f, size, size, 100, done, total, CByte(If(total = 0, 100, done * 100 \ total)), userParams)
                Next
                If File.Exists(target) AndAlso overwriteExistingFiles Then File.Delete(target)
                zip.Save(target)
            End Using
        End Sub
    End Class
End Namespace

Namespace Xceed.Zip.Sfx
    ' The self-extractor prefix of an archive; the program passes Nothing (no self-extractor).
    Public Class XceedSfxPrefix
    End Class
End Namespace
