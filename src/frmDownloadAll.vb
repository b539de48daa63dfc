' Gathers page-capture options for one shared Mht.Builder and runs its archive, HTML,
' complete-page and text saves against the entered URL. Each option control's change handler
' copies its value straight into _mht, so the builder already holds the current settings when an
' action button runs. Each save handler passes the output path from its text box to the builder,
' writes the returned path back into that box and enables the matching view button. The view
' buttons then open that path. Failures are shown in a message box and leave the view button as it
' was.
Option Strict On

Imports System.Web
Imports System.Text.RegularExpressions

Public Class frmDownloadAll

    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Single builder shared by every handler; options set on it persist across all later saves
    ''' from this form.
    ''' </summary>
    Private _mht As New Mht.Builder()

    Public Sub New(ByVal url As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TextEncodingComboBox.SelectedIndex = 0
        MemoryRadioButton.Checked = True
        BrowserIdTextBox.Text = _mht.BrowserIdString

        Me.urlTextBox.Text = url

    End Sub
Private Function MakeSafeFilename(ByVal strAny As String) As String

        MakeSafeFilename = Regex.Replace(strAny, "^http://|/$", "", RegexOptions.IgnoreCase)

        ' replace all forbidden chars with _
        MakeSafeFilename = Regex.Replace(MakeSafeFilename, "[\/\\\:\*\?\""\<\>\|]", "_")

    End Function

    ''' <summary>
    ''' Fills all four output boxes with the application's base directory, not a file name. The save
    ''' methods receive that directory and return the path they actually wrote.
    ''' </summary>
    Private Sub AutoGenerateFilename()

        ' An exception here leaves the boxes with their previous text.
        Try
            Dim outputDir As String

            outputDir = AppDomain.CurrentDomain.BaseDirectory

            MhtFileTextBox.Text = outputDir
            HtmlFileTextBox.Text = outputDir
            CompleteFileTextBox.Text = outputDir
            TextFileTextBox.Text = outputDir
        Catch ex As Exception

        End Try

    End Sub

    Private Sub UrlTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles urlTextBox.TextChanged

        AutoGenerateFilename()

    End Sub

    Private Sub frmDownloadAll_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AutoGenerateFilename()

    End Sub

    Private Sub ScriptCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScriptCheckBox.CheckedChanged

        _mht.StripScripts = ScriptCheckBox.Checked

    End Sub

    Private Sub IFrameCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IFrameCheckBox.CheckedChanged

        _mht.StripIframes = IFrameCheckBox.Checked

    End Sub

    Private Sub TextEncodingComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TextEncodingComboBox.SelectedIndexChanged

        ' "Autodetect" clears the encoding. "Unicode" selects UTF-16, and every other item falls
        ' back to UTF-8.
        Select Case TextEncodingComboBox.SelectedItem.ToString()
            Case "Autodetect"
                _mht.TextEncoding = Nothing
            Case "Unicode"
                _mht.TextEncoding = System.Text.Encoding.Unicode
            Case Else
                _mht.TextEncoding = System.Text.Encoding.UTF8
        End Select

    End Sub

    Private Sub ProxyAuthCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ProxyAuthCheckBox.CheckedChanged

        _mht.ProxyAuthenticationRequired = ProxyAuthCheckBox.Checked

    End Sub

    Private Sub ProxyUrlTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ProxyUrlTextBox.TextChanged

        ' A non-empty proxy URL checks the proxy-auth box, whose handler updates
        ' ProxyAuthenticationRequired before ProxyUrl is assigned below. Clearing the URL unchecks
        ' it again.
        ProxyAuthCheckBox.Checked = (ProxyUrlTextBox.Text <> "")
        _mht.ProxyUrl = ProxyUrlTextBox.Text

    End Sub

    Private Sub ProxyUserTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ProxyUserTextBox.TextChanged

        _mht.ProxyUser = ProxyUserTextBox.Text

    End Sub

    Private Sub ProxyPasswordTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ProxyPasswordTextBox.TextChanged

        _mht.ProxyPassword = ProxyPasswordTextBox.Text

    End Sub

    Private Sub AuthPasswordTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        AuthPasswordTextBox.TextChanged

        _mht.AuthenticationPassword = AuthPasswordTextBox.Text

    End Sub

    Private Sub AuthUserTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        AuthUserTextBox.TextChanged

        _mht.AuthenticationUser = AuthUserTextBox.Text

    End Sub

    Private Sub RecursionCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        RecursionCheckBox.CheckedChanged

        _mht.AllowRecursiveFileRetrieval = RecursionCheckBox.Checked

    End Sub

    Private Sub BrowserIdTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        BrowserIdTextBox.TextChanged

        _mht.BrowserIdString = BrowserIdTextBox.Text

    End Sub

    Private Sub btnViewMht_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewMht.Click

        ' Opens the saved archive with whatever program the shell associates with its path.
        Process.Start(MhtFileTextBox.Text)

    End Sub


    Private Sub btnSaveOnDisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveOnDisk.Click

        ' If no radio button is checked, storage keeps the enum's zero value. If several are
        ' checked, the last test that matches wins.
        Dim storage As Mht.Builder.FileStorage
        Try
            Cursor.Current = Cursors.WaitCursor
            If MemoryRadioButton.Checked Then storage = Mht.Builder.FileStorage.Memory
            If DiskTempRadioButton.Checked Then storage = Mht.Builder.FileStorage.DiskTemp
            If DiskPermRadioButton.Checked Then storage = Mht.Builder.FileStorage.DiskPerm

            ' The returned path replaces the typed one so that View MHT opens the file actually
            ' written.
            MhtFileTextBox.Text = _mht.SavePageArchive(MhtFileTextBox.Text, storage, Me.urlTextBox.Text)
            Cursor.Current = Cursors.Default
            Me.btnViewMht.Enabled = True
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub BuildMhtMemorybtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuildMhtMemorybtn.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim frm As Form2 = New Form2
            ' Builds the archive without saving to disk and hands the result to Form2. ShowDialog
            ' blocks, so the cursor is restored only after that dialog closes.
            frm.Data = _mht.GetPageArchive(Me.urlTextBox.Text)
            frm.ShowDialog(Me)
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub btnSaveHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveHTML.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Saves only the page HTML. As with the archive, the returned path replaces the box
            ' text for later viewing.
            HtmlFileTextBox.Text = _mht.SavePage(HtmlFileTextBox.Text, Me.urlTextBox.Text)
            Cursor.Current = Cursors.Default
            Me.btnViewHTML.Enabled = True
        Catch ex As System.Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnViewHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewHTML.Click
        Process.Start(HtmlFileTextBox.Text)
    End Sub

    Private Sub btnBuildFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuildFile.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Same pattern for the complete-page save: the returned path feeds btnViewComplete.
            CompleteFileTextBox.Text = _mht.SavePageComplete(CompleteFileTextBox.Text, Me.urlTextBox.Text)
            Cursor.Current = Cursors.Default
            Me.btnViewComplete.Enabled = True
        Catch ex As System.Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnViewComplete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewComplete.Click
        Process.Start(CompleteFileTextBox.Text)
    End Sub

    Private Sub btnSaveText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveText.Click
        Try
            ' Unlike the other saves, the URL is given through the Url property first, and
            ' SavePageText receives an empty string as its second argument.
            _mht.Url = Me.urlTextBox.Text
            Cursor.Current = Cursors.WaitCursor
            ' The cursor is reset in both the success and the Catch paths, because the wait cursor
            ' set above would otherwise stay after an error.
            TextFileTextBox.Text = _mht.SavePageText(TextFileTextBox.Text, "")
            Cursor.Current = Cursors.Default
            Me.btnViewText.Enabled = True
        Catch ex As System.Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub btnViewText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewText.Click
        ' Opens the saved text output with the shell's default program for that path.
        Process.Start(TextFileTextBox.Text)
    End Sub

    ''' <summary>
    ''' Uses DotNetBar's extended checked-changed event to mirror the checkbox into
    ''' AuthenticationRequired, alongside the user and password set by the text boxes above.
    ''' </summary>
    Private Sub AuthCheckBox1_CheckedChangedEx(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.Controls.CheckBoxXChangeEventArgs) Handles AuthCheckBox1.CheckedChangedEx
        _mht.AuthenticationRequired = AuthCheckBox1.Checked
    End Sub

End Class
