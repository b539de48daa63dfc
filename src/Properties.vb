''' <summary>
''' Modal dialog that shows a download's name, icon, progress, size, path and URL, and lets the user
''' edit its tag and description. Mostrar must be called first: it stores the list item, its file
''' path and its kind in fields, fills the controls, then shows the form. The OK handler reads those
''' fields to save the edited text through Globales and onto the same item. Closing the form by any
''' route disposes it.
''' </summary>
Public Class Properties
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Download's file path, passed as the key when the tag and description are saved.
    ''' </summary>
    Private sFile As String


    Private lwItem As System.Windows.Forms.ListViewItem

    ''' <summary>
    ''' Picks the type lwItem is cast to, both here and in btn_ok_Click, so it must match the item's
    ''' real type.
    ''' </summary>
    Private IsRapidShare As Boolean
    Sub Mostrar(ByVal IsRapidShareItem As Boolean, ByVal lw As System.Windows.Forms.ListViewItem, ByVal owner As System.Windows.Forms.IWin32Window)
        ' Any failing step, such as a wrong cast or a missing icon, is skipped, so the remaining
        ' fields still fill and the dialog still opens.
        On Error Resume Next

        Dim Icon As New Globales.clsIcon

        IsRapidShare = IsRapidShareItem

        Me.lwItem = lw

        If IsRapidShareItem Then
            Dim item As RapidShareItem = lw

            sFile = item.Filename

            lbl_file.Text = IO.Path.GetFileName(item.Filename)

            PictureBox1.Image = Icon.GetDefaultIcon(item.Filename).ToBitmap


            ' Progress 45 shows as "45% Completed".
            lbl_completed.Text = item.Progress & "% Completed"
            lbl_size.Text = Globales.SetBytes(item.Received) & " of " & Globales.SetBytes(item.Size)
            txt_file.Text = item.Filename
            txt_url.Text = item.Url

            txt_tag.Text = item.TagString
            txt_desc.Text = item.Description
        Else
            Dim item As FileDownloadItem = lw


            sFile = item.FileName

            lbl_file.Text = IO.Path.GetFileName(item.FileName)

            PictureBox1.Image = Icon.GetDefaultIcon(item.FileName).ToBitmap


            lbl_completed.Text = item.Progress & "% Completed"
            lbl_size.Text = Globales.SetBytes(item.Received) & " of " & Globales.SetBytes(item.Size)
            txt_file.Text = item.FileName
            txt_url.Text = item.Url

            txt_tag.Text = item.TagString
            txt_desc.Text = item.Description


        End If

        ' Blocks until OK or Cancel closes the form, so Mostrar returns only after the edits are
        ' saved or dropped.
        Me.ShowDialog()

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub Properties_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed on close, so each instance is shown once.
        Dispose()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        On Error Resume Next

        ' Saved before the item is updated; if this call fails, the item is still updated.
        Globales.SetTagAndDescription(txt_desc.Text, txt_tag.Text, sFile)
        If IsRapidShare Then
            Dim item As RapidShareItem = lwItem
            item.Description = txt_desc.Text
            item.TagString = txt_tag.Text
        Else
            Dim item As FileDownloadItem = lwItem
            item.Description = txt_desc.Text
            item.TagString = txt_tag.Text
        End If

        Me.Close()
    End Sub

    Private Sub Properties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub
End Class
