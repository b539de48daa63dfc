''' <summary>
''' A dialog that collects a download source, a local target path, optional credentials and a
''' transfer type of HTTP or FTP, and returns them as a five-element string array in ReturnValue.
''' When it is built with a source string, AddSource picks the type from that text and proposes a
''' target made of GLO_PATH_SAVE plus the source's file name. The Resume box follows whether the
''' target file already exists, and FTP mode hides it. On OK, if the downloader is running, the
''' entry is also pushed to each open Download form. Cancel leaves ReturnValue as Nothing.
''' </summary>
Public Class winAdd_HttpDownload
    ''' <summary>
    ''' Holds Nothing until OK succeeds. After that it holds the source, target, user name, password
    ''' and type, in that order, for the caller to read after the dialog closes.
    ''' </summary>
    Public ReturnValue As Object = Nothing
    Private Loc_UserName As String = ""
    Private Loc_Password As String = ""

    Private Function getDownType() As String
        Try
            Dim c_Type As String = "HTTP"
            ' HTTP is also the default. FTP wins if both are checked because its test runs last.
            If txtHttp.Checked Then c_Type = "HTTP"
            If txtFTP.Checked Then c_Type = "FTP"
            Return c_Type
        Catch : End Try
    End Function
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try


            ' A hidden Resume box (FTP mode) counts as unchecked, so an FTP download always
            ' deletes an existing target first.
            If txtResume.Visible = False Then txtResume.Checked = False

            If txtResume.Checked = False Then
                ' Without resume, the target is removed so the download starts fresh. If the
                ' delete fails, resume is forced on and OK is abandoned, so the user can retry or
                ' change the path.
                Try : IO.File.Delete(FixFileName(txtTarget.Text))
                Catch ex As Exception
                    MsgBox("Error Deleting File (" & txtTarget.Text & ")" & vbCrLf & ex.Message)
                    txtTarget.Focus()
                    txtResume.Checked = True
                    Exit Sub
                End Try
            End If

            '--- Fix Name ---
            txtTarget.Text = FixFileName(txtTarget.Text)

            ' Consumers read these fields by position, so the order must not change.
            Dim entry As String() = {txtSource.Text, txtTarget.Text, Loc_UserName, Loc_Password, getDownType()}

            ReturnValue = entry

            ' The entry is handed straight to every open Download form only while the downloader
            ' runs. Otherwise ReturnValue is the only channel.
            If My.Forms.HydraMain.DownloaderRunning Then
                For Each openForm As Form In My.Application.OpenForms
                    If TypeOf openForm Is Download Then
                        Dim f As Download
                        f = openForm
                        f.refreshList(entry)
                    End If
                Next
            End If
            Me.Close()
        Catch : End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ReturnValue = Nothing
        Me.Close()
    End Sub

    Private Sub btnTarget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntarget.Click
        Try
            Dim m_Rtn As System.Windows.Forms.DialogResult = FolderBrowserDialog1.ShowDialog
            If m_Rtn = Windows.Forms.DialogResult.OK Then
                ' GetDirectoryName yields an empty result for a drive root, whose path already
                ' ends in a separator. For example, "C:\" becomes "C:\file.zip", while "C:\Data"
                ' becomes "C:\Data\file.zip".
                If Not (System.IO.Path.GetDirectoryName(FolderBrowserDialog1.SelectedPath) = "") Then
                    txtTarget.Text = FolderBrowserDialog1.SelectedPath & System.IO.Path.DirectorySeparatorChar & FixFileName(System.IO.Path.GetFileName(txtSource.Text))
                Else
                    txtTarget.Text = FolderBrowserDialog1.SelectedPath & FixFileName(System.IO.Path.GetFileName(txtSource.Text))

                End If
            End If

            If txtTarget.TextLength > 0 And txtSource.TextLength > 0 Then
                btnOK.Enabled = True
            Else
                btnOK.Enabled = False
            End If

            If Not txtTarget.TextLength = 0 Then
                chk_LocalFile_Exist(txtTarget.Text)
            End If


        Catch ex As Exception
        End Try
    End Sub

    Public Sub New(ByVal arg_Source As String)
        ' The parameterless constructor must run first so InitializeComponent creates the controls
        ' used below.
        Me.New()
        txtSource.Text = arg_Source
        Call AddSource(arg_Source)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub txtSource_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSource.LostFocus
        If txtTarget.TextLength > 0 And txtSource.TextLength > 0 Then
            btnOK.Enabled = True
        Else
            btnOK.Enabled = False
        End If
    End Sub

    Private Sub txtTarget_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarget.LostFocus
        Try
            If txtTarget.TextLength > 0 And txtSource.TextLength > 0 Then
                btnOK.Enabled = True
            Else
                btnOK.Enabled = False
            End If

            If Not txtTarget.TextLength = 0 Then
                ' Only the decoded name is tested here. The box keeps the raw text until OK
                ' rewrites it.
                chk_LocalFile_Exist(FixFileName(txtTarget.Text))
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Decodes only a few percent escapes, with brackets in either case. For example,
    ''' "a%20b%5B1%5D.zip" becomes "a b[1].zip", and other escapes stay as they are.
    ''' </summary>
    Private Function FixFileName(ByVal arg_FileName As String) As String
        Dim K As String = arg_FileName
        K = K.Replace("%20", " ")
        K = K.Replace("%5D", "]")
        K = K.Replace("%5B", "[")
        K = K.Replace("%21", "!")
        K = K.Replace("%5d", "]")
        K = K.Replace("%5b", "[")
        Return K
    End Function

    Private Sub AddSource(ByVal arg_Source As String)
        Try
            Dim multiinput As String = arg_Source.ToUpper
            ' This is a case-insensitive substring test, so any text containing "www" or "//" is
            ' accepted. Text that matches nothing leaves the form unchanged.
            If multiinput.Contains("HTTP") Or multiinput.Contains("FTP") Or multiinput.Contains("WWW") Or multiinput.Contains("//") Then

                txtSource.Text = arg_Source
                If multiinput.Contains("HTTP") Then txtHttp.Checked = True
                If multiinput.Contains("FTP") AndAlso Not multiinput.TrimStart().StartsWith("HTTP") Then
                    txtFTP.Checked = True
                    txtResume.Visible = False
                End If
                btnOK.Enabled = True
                ' Uses the same drive-root rule as btnTarget_Click.
                If Not (System.IO.Path.GetDirectoryName(GLO_PATH_SAVE) = "") Then
                    txtTarget.Text = GLO_PATH_SAVE & System.IO.Path.DirectorySeparatorChar & FixFileName(System.IO.Path.GetFileName(txtSource.Text))
                Else
                    txtTarget.Text = GLO_PATH_SAVE & FixFileName(System.IO.Path.GetFileName(txtSource.Text))
                End If
                If Not txtTarget.TextLength = 0 Then chk_LocalFile_Exist(txtTarget.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chk_LocalFile_Exist(ByVal arg_FileName As String)
        ' Resume is offered only when a file is there to continue. Otherwise it is cleared and
        ' locked.
        If IO.File.Exists(arg_FileName) Then
            txtResume.Checked = True
            txtResume.Enabled = True
        Else
            txtResume.Checked = False
            txtResume.Enabled = False
        End If
    End Sub


    Private Sub btnLogin_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnLogin.LinkClicked
        Try
            Using i As New winLogin
                i.ShowDialog()
                ' The credentials are copied however the login dialog was closed.
                Loc_UserName = i.Loc_UserName
                Loc_Password = i.Loc_Password
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtHttp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHttp.CheckedChanged
        ' Switching back to HTTP makes Resume available again.
        If txtHttp.Checked Then txtTitle.Text = "HTTP Transfer" : txtResume.Visible = True
    End Sub

    Private Sub txtFTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFTP.CheckedChanged
        ' FTP mode hides Resume, which btnOK_Click then treats as unchecked.
        If txtFTP.Checked Then txtTitle.Text = "FTP Transfer" : txtResume.Visible = False
    End Sub

    Private Sub winAdd_HttpDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
