Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Hydra.Webs
Imports Mvp.Xml.Exslt
Imports System.ComponentModel
Imports System.IO
Imports System.Web.HttpUtility
Imports mshtml
Imports System.Net
Imports DevComponents.WinForms.Drawing


Partial Public Class frmBrowser
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Handles the PopupShowing event of the ContextMenuStrip control.
    ''' </summary>
    Private Sub ContextMenuStrip_PopupShowing(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuStrip.PopupShowing
        ' With On Error Resume Next, any failing statement is skipped. If the document or its
        ' active element is missing, each later use of oElement fails, and those menu items keep
        ' the Enabled state they had when the menu last opened.
        On Error Resume Next

        'First, define the active html element:
        oElement = Me.wb.Document.ActiveElement
        Dim sURL As String

        'Show/Hide link menu items
        sURL = oElement.GetAttribute("href")
        ' GetAttribute returns an empty string when the element has no href, so both plain
        ' elements and script links disable the link item. "JavaScript:void(0)" also disables it,
        ' because the prefix test uses OrdinalIgnoreCase.
        If sURL = "" Then
            mnuLink1.Enabled = False
        Else
            If sURL.StartsWith("javascript:", StringComparison.OrdinalIgnoreCase) Then
                mnuLink1.Enabled = False
            Else
                mnuLink1.Enabled = True
            End If
        End If

        'Show/Hide image menu items.. first check if it is an image at all
        Dim Imgs As System.Windows.Forms.HtmlElementCollection
        ' GetElementsByTagName searches the active element's descendants. For a link wrapping a
        ' picture, the address comes from the first IMG inside it.
        Imgs = oElement.GetElementsByTagName("IMG")
        If Imgs.Count > 0 Then
            Dim ImageURL As String = ""
            ImageURL = Imgs.Item(0).GetAttribute("src")

            If ImageURL = "" Then
                mnuImage1.Enabled = False
            Else
                mnuImage1.Enabled = True
                ' The image address is kept in Tag for the copy, save and view-in-new-tab
                ' handlers, which read mnuImage1.Tag. When the item is disabled, Tag still holds
                ' the address from an earlier popup.
                mnuImage1.Tag = ImageURL
            End If
        Else
            mnuImage1.Enabled = False
        End If


        ' Back and Forward are refreshed from the browser's history each time the menu opens.
        mnuBack1.Enabled = Me.wb.CanGoBack
        mnuForward1.Enabled = Me.wb.CanGoForward
        ' The bookmarklet submenu is rebuilt on every popup, so changes to the profile's
        ' bookmarklets.xml appear the next time the menu is shown.
        AddPopupBookmarklets()
    End Sub

    ''' <summary>
    ''' Reads profiles\&lt;user&gt;\bookmarklets.xml two levels deep. Each child of the root is a
    ''' section, and each child of a section is one bookmarklet. Its title attribute becomes the
    ''' button text, and its script content goes into Tag for ClickPopupBookmarklet to run.
    ''' </summary>
    Public Sub AddPopupBookmarklets()
        Try

            'clean up all items before appending
            Me.btnPopupBookmarklets.SubItems.Clear()

            Dim Sect, SubSect As Chilkat.Xml
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & Hydra.CurUserName & "\bookmarklets.xml") = True Then
                Dim XML As New Chilkat.Xml
                XML.LoadXmlFile(Application.StartupPath & "\profiles\" & Hydra.CurUserName & "\bookmarklets.xml")
                Sect = New Chilkat.Xml

                Sect = XML.FirstChild
                Do Until Sect Is Nothing
                    SubSect = New Chilkat.Xml
                    SubSect = Sect.FirstChild
                    Do Until SubSect Is Nothing
                        ' Only content of exactly "0" hides a bookmarklet from the popup. Any
                        ' other value, including an empty or missing one, adds it.
                        If SubSect.GetChildContent("addtopopup") <> "0" Then
                            Dim NewMenuBtn As New DevComponents.DotNetBar.ButtonItem
                            NewMenuBtn.Text = SubSect.GetAttrValue("title")
                            NewMenuBtn.Tag = SubSect.GetChildContent("script")
                            ' Every generated button shares one handler. The script it runs
                            ' travels in the button's Tag, not in the handler.
                            AddHandler NewMenuBtn.Click, AddressOf ClickPopupBookmarklet
                            Me.btnPopupBookmarklets.SubItems.Add(NewMenuBtn)
                        End If
                        SubSect = SubSect.NextSibling
                    Loop
                    Sect = Sect.NextSibling
                Loop
                ' If parsing or reading fails, the empty Catch keeps whatever buttons were added
                ' before the failure.
                XML.Dispose()
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Navigating the current tab to the bookmarklet's stored script runs it against the loaded
    ''' page. The late-bound sender.tag reads the Tag set in AddPopupBookmarklets, and any failure
    ''' is ignored.
    ''' </summary>
    Private Sub ClickPopupBookmarklet(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Me.wb.Navigate2(sender.tag)
    End Sub

    Private Sub buttonFileSaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveAsShortcut.Click
        Me.wb.ShowSaveAsDialog()
    End Sub

    ''' <summary>
    ''' Downloads every img of the page into a folder. The default is "Downloaded Images" under the
    ''' user's Pictures folder, created if missing. If the folder dialog is cancelled, the default
    ''' folder is still used and the downloads still start.
    ''' </summary>
    Private Sub btnExtractImages_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveAllImagesShortcut.Click
        Try
            Dim doc As mshtml.HTMLDocument = Me.wb.Document.DomDocument
            Dim imgs As IHTMLElementCollection = doc.getElementsByTagName("img")
            Dim ctr As Short = 0

            Dim ImageDir As String
            If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyPictures & "\Downloaded Images") = False Then
                My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyPictures & "\Downloaded Images")
            End If
            ImageDir = My.Computer.FileSystem.SpecialDirectories.MyPictures & "\Downloaded Images\"

            Dim FileDialog As New FolderBrowserDialog
            FileDialog.SelectedPath = ImageDir
            If FileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then ImageDir = FileDialog.SelectedPath


            For Each img As IHTMLElement In imgs
                ctr += 1
                ' The flag 0 asks MSHTML for the attribute as written. Images with no src, or an
                ' empty one, are passed over.
                Dim src As String = img.getAttribute("src", 0)
                If Not (src Is Nothing OrElse src.Length = 0) Then
                    Dim name As String = img.getAttribute("name", 0)

                    If Not Uri.IsWellFormedUriString(src, UriKind.Absolute) Then
                        src = New Uri(wb.Url, src).ToString
                    End If

                    Dim imgName As String() = src.Split("/")
                    Dim wc As New System.Net.WebClient

                    Dim LocalFile As String
                    LocalFile = (imgName(imgName.GetUpperBound(0)))
                    LocalFile = LocalFile.Substring(LocalFile.LastIndexOfAny(New Char() {"\"c, ":"c}) + 1)
                    If LocalFile = "" OrElse LocalFile.Trim(" "c, "."c) = "" Then
                        Continue For
                    End If
                    ' DownloadFileAsync returns at once, so each image downloads in the background
                    ' through its own WebClient while the loop continues.
                    wc.DownloadFileAsync(New Uri(src), ImageDir & "\" & LocalFile)

                    AddHandler wc.DownloadDataCompleted, AddressOf ImageDownloadCompleted

                End If
            Next
        Catch ex As Exception
            ' An exception stops the loop and shows a message, but downloads already started are
            ' not cancelled.
            DevComponents.DotNetBar.MessageBoxEx.Show("System exception occured. Description: " + ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ImageDownloadCompleted(ByVal sender As Object, ByVal e As System.Net.DownloadDataCompletedEventArgs)

    End Sub

#Region "Save As Image"
    ''' <summary>
    ''' Captures the active tab's browser, which may not be this form, at its control size, so only
    ''' the visible area is drawn. The bitmap is saved with a plain Save call, so the file's
    ''' extension does not choose the format here, unlike the image-save handler.
    ''' </summary>
    Private Sub btnsaveAsImageShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnsaveAsImageShortcut.Click
        Try
            If TypeOf HydraMain.ActiveMdiChild Is frmBrowser Then
                Dim CurBrowser As frmBrowser
                CurBrowser = CType(HydraMain.ActiveMdiChild, frmBrowser)

                If Not CurBrowser Is Nothing Then
                    Dim docRect As Rectangle
                    Using bmp As New Bitmap(CurBrowser.wb.Width, CurBrowser.wb.Height)
                    CurBrowser.wb.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                    Dim Res As DialogResult = saveFileDialog1.ShowDialog()

                    ' An empty file name leaves without saving. The Using block still disposes the
                    ' bitmap on that exit.
                    If saveFileDialog1.FileName = "" Then
                        Exit Sub
                    End If

                    If Res = System.Windows.Forms.DialogResult.OK Then
                        bmp.Save(saveFileDialog1.FileName)
                    End If
                    End Using
                End If
            End If
        Catch ex As Exception
            Dim frmError As New frmError
            frmError.err = ex
            frmError.ShowDialog()
        End Try
    End Sub
#End Region

    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintPreviewShortcut.Click
        Me.wb.ShowPrintPreviewDialog()

    End Sub

    Private Sub btnViewSource_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPageSourceShortcut.Click
        Me.wb.ShowSource()
    End Sub

    Private Sub btnDocumentProperties_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPropertiesShortcut.Click
        Me.wb.ShowPropertiesDialog()
    End Sub

    ''' <summary>
    ''' Handles the LTR button's CheckedChanged and the RTL button's Click. A click on RTL flips
    ''' LTR, and the next two assignments force the pair to be opposite, so exactly one stays
    ''' checked. Only then is the direction applied to the page.
    ''' </summary>
    Private Sub btnLeftToRightShortcut_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles btnLeftToRightShortcut.CheckedChanged, btnRightToLeftShortcut.Click
        'direction
        If sender Is Me.btnRightToLeftShortcut Then Me.btnLeftToRightShortcut.Checked = Not Me.btnLeftToRightShortcut.Checked
        Me.btnRightToLeftShortcut.Checked = Not Me.btnLeftToRightShortcut.Checked
        Me.btnLeftToRightShortcut.Checked = Not Me.btnRightToLeftShortcut.Checked

        ' Without a loaded document, the buttons still toggle but no page direction changes.
        If Me.wb.Document Is Nothing Then Exit Sub

        If Me.btnRightToLeftShortcut.Checked Then
            Me.wb.Document.RightToLeft = True
        Else
            Me.wb.Document.RightToLeft = False
        End If

    End Sub

    ''' <summary>
    ''' Uses the element captured when the context menu opened, not the one under the mouse now.
    ''' Failures, such as a missing element, are silently ignored.
    ''' </summary>
    Private Sub btnOpenlinkInNewTabShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpenlinkInNewTabShortcut.Click
        Try
            Dim sURL As String
            sURL = Me.oElement.GetAttribute("href")
            HydraMain.CreateNewTab(sURL)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnCopyLinkShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyLinkShortcut.Click
        Try
            Dim sURL As String
            sURL = Me.oElement.GetAttribute("href")
            ' For an element without href, the address is "" and Clipboard.SetText throws on empty
            ' text, which the empty Catch swallows.
            Clipboard.SetText(sURL)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnLinkPropertiesShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLinkPropertiesShortcut.Click
        Try
            Dim prop As New frmProperties()
            prop.obj = Me.oElement
            prop.Show()
        Catch

        End Try
    End Sub

    Private Sub btnSendLinkToMailShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSendLinkToMailShortcut.Click
        Try
            Dim sURL As String
            sURL = Me.oElement.GetAttribute("href")
            Process.Start("mailto:?subject='WebLink'&body=" & Uri.EscapeDataString(sURL))
        Catch
        End Try
    End Sub

    Private Sub btnCopyImageshortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyImageshortcut.Click
        Try
            Dim pic As New PictureBox
            ' The picture box only holds the image loaded from the address stored at popup time.
            ' It is disposed once the image is on the clipboard.
            LoadWebImageToPictureBox(pic, mnuImage1.Tag.ToString)
            Clipboard.SetImage(pic.Image)
            pic.Dispose()
        Catch

        End Try
    End Sub

    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ButtonItem12.Click

        Dim pic As New PictureBox
        Dim ImgSave As New SaveFileDialog

        Try
            Dim sText As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            ImgSave.InitialDirectory = sText
            Dim arrString() As String = Split(mnuImage1.Tag.ToString, "/")

            ImgSave.Title = "Save image"
            ImgSave.FileName = arrString(UBound(arrString))

            If ImgSave.ShowDialog = Windows.Forms.DialogResult.OK Then
                If ImgSave.FileName = String.Empty Then Exit Sub
                LoadWebImageToPictureBox(pic, mnuImage1.Tag.ToString)
                pic.Image.Save(ImgSave.FileName, ImageFormatForFile(ImgSave.FileName))
            End If
        Catch ex As Exception
            Dim frmError As New frmError
            frmError.err = ex
            frmError.ShowDialog()
        Finally
            ' Both the picture box and the dialog are disposed whether the image was saved,
            ' cancelled or failed.
            pic.Dispose()
            ImgSave.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Matches the extension case-insensitively, so ".JPG" gives Jpeg and ".TIFF" gives Tiff.
    ''' Anything else, including ".gif", no extension or an unknown one, falls through to Gif.
    ''' </summary>
    Private Function ImageFormatForFile(ByVal FileName As String) As System.Drawing.Imaging.ImageFormat
        Select Case System.IO.Path.GetExtension(FileName).ToLowerInvariant()
            Case ".jpg", ".jpeg", ".jpe"
                Return System.Drawing.Imaging.ImageFormat.Jpeg
            Case ".png"
                Return System.Drawing.Imaging.ImageFormat.Png
            Case ".bmp"
                Return System.Drawing.Imaging.ImageFormat.Bmp
            Case ".tif", ".tiff"
                Return System.Drawing.Imaging.ImageFormat.Tiff
            Case Else
                Return System.Drawing.Imaging.ImageFormat.Gif
        End Select
    End Function

    ''' <summary>
    ''' Shows the properties form non-modally for the element captured at popup time, the same way
    ''' the link and element properties items do.
    ''' </summary>
    Private Sub btnImagePropertiesShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImagePropertiesShortcut.Click
        Try
            Dim prop As New frmProperties()
            prop.obj = Me.oElement
            prop.Show()
        Catch ex As Exception
            Dim frmError As New frmError
            frmError.err = ex
            frmError.ShowDialog()
        End Try
    End Sub

    Private Sub btnViewImageInNewTab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnViewImageInNewTab.Click
        Try
            ' If no image has been right-clicked since the form opened, Tag is Nothing, ToString
            ' throws, and the error form reports it.
            HydraMain.CreateNewTab(mnuImage1.Tag.ToString)
        Catch ex As Exception
            Dim frmError As New frmError
            frmError.err = ex
            frmError.ShowDialog()
        End Try
    End Sub

    Private Sub mnuBack1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBack1.Click
        Try
            ' Errors are ignored. The Back and Forward items are already disabled from CanGoBack
            ' and CanGoForward when the menu opens.
            wb.GoBack()
        Catch
        End Try
    End Sub

    Private Sub mnuForward1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuForward1.Click
        Try
            wb.GoForward()
        Catch
        End Try
    End Sub

    Private Sub btnRefresh1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh1.Click
        Try
            wb.Refresh()
        Catch
        End Try
    End Sub

    Private Sub mnuCopy1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy1.Click
        Try
            ' The Copy command acts on the document's current selection. Errors here are shown in
            ' the error form, while Paste below ignores them.
            wb.Document.ExecCommand("Copy", False, System.DBNull.Value)
        Catch ex As Exception
            Dim frmError As New frmError
            frmError.err = ex
            frmError.ShowDialog()
        End Try
    End Sub

    Private Sub mnuPaste1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste1.Click
        Try
            wb.Document.ExecCommand("Paste", False, System.DBNull.Value)
        Catch
        End Try
    End Sub

    Private Sub ElemToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElemToolStripMenuItem1.Click
        Try
            Dim prop As New frmProperties()
            prop.obj = Me.oElement
            prop.Show()
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Adds the selected HTML to HydraMain.Clips as a minimal HTML page. If reading the selection
    ''' fails, On Error Resume Next leaves the text as "", and a page with an empty body is still
    ''' added.
    ''' </summary>
    Friend Sub tsmAddToModule1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAddToModule1.Click
        On Error Resume Next
        Dim sSelectedText As String = ""
        Dim FullCode As String = ""
        Dim sPageContent As String

        sPageContent = Me.wb.DocumentText

        Dim objDocument As IHTMLDocument2
        Dim objSelection As IHTMLSelectionObject
        Dim TxtRange As IHTMLTxtRange
        objDocument = DirectCast(wb.Document.DomDocument, mshtml.IHTMLDocument2)
        objSelection = objDocument.selection

        TxtRange = objSelection.createRange()
        sSelectedText = TxtRange.htmlText

        Dim DomainName As String = objDocument.domain
        Dim ReplaceCh As String
        Dim ReplaceImg As String

        ReplaceCh = sSelectedText.Replace("""", "'")
        ReplaceImg = ReplaceCh.Replace("src='/", "src='http://" & DomainName & "/")

        Dim sSourceData As Object = "<HTML><HEAD></HEAD><BODY>" & ReplaceImg & "</BODY></HTML>"
        HydraMain.Clips.Add(sSourceData, Nothing, Nothing, Nothing)

    End Sub


#Region "Footer Event Handlers"
    ''' <summary>
    ''' With Ctrl held, the selected text opens in a new tab: as an address when it is a URL,
    ''' otherwise as a default-provider search. Without Ctrl, a URL is handed to RunBG on a
    ''' background worker, with the text as its argument, and other text is searched in this tab.
    ''' </summary>
    Private Sub btnMakeLink_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMakeLink.Click
        Try
            Dim CurText As String = HydraMain.GetSelectedText(wb)
            If CurText <> "" And My.Computer.Keyboard.CtrlKeyDown Then
                If Globales.IsURL(CurText) = True Then
                    newWeb(CurText)
                Else
                    HydraMain.CreateNewTab(HydraMain.GetDefaultSearchProvider(CurText, CurUserName))
                End If
            Else
                If Globales.IsURL(CurText) = True Then
                    Dim BW As New System.ComponentModel.BackgroundWorker
                    AddHandler BW.DoWork, AddressOf RunBG
                    BW.RunWorkerAsync(CurText)
                Else
                    wb.Navigate2(HydraMain.GetDefaultSearchProvider(CurText, CurUserName))
                End If
            End If
        Catch
        End Try
    End Sub


    Private Sub bCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCut.Click
        Try
            ' Cut, Copy, Paste and Select All all act on the document's selection or focused field
            ' through ExecCommand. Failures, such as no loaded document, are ignored.
            wb.Document.ExecCommand("Cut", False, System.DBNull.Value)
        Catch
        End Try
    End Sub
    Private Sub bCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCopy.Click
        Try
            wb.Document.ExecCommand("Copy", False, System.DBNull.Value)
        Catch
        End Try
    End Sub
    Private Sub bPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bPaste.Click
        Try
            wb.Document.ExecCommand("Paste", False, System.DBNull.Value)
        Catch
        End Try
    End Sub
    Private Sub bSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSelectAll.Click
        Try
            wb.Document.ExecCommand("SelectAll", False, System.DBNull.Value)
        Catch
        End Try
    End Sub

#End Region



    ''' <summary>
    ''' Before the edit popup shows, the default identity is found in the profile's Identities.xml.
    ''' The element whose content is "True" under "Default" is located, and its parent is taken as
    ''' the identity record. Each field is copied into a button's Tag for btnFillForm_Click.
    ''' </summary>
    Private Sub bEditPopup_PopupShowing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEditPopup.PopupShowing
        Try
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & Hydra.CurUserName & "\Identities.xml") = True Then

                Dim Identities As New Chilkat.Xml
                Identities.LoadXmlFile(Application.StartupPath & "\profiles\" & Hydra.CurUserName & "\Identities.xml")

                Dim Ident As New Chilkat.Xml
                Dim str As String = Me.Name()

                Ident = Identities.SearchForContent(Nothing, "Default", "True")
                ' With no default identity, the profile submenu is disabled. The buttons' Tags
                ' keep any values from an earlier popup.
                If Ident Is Nothing Then
                    btnProfile.Enabled = False
                Else
                    Ident = Ident.GetParent()

                    btnIdentName.Tag = Ident.GetChildContent("FirstName")
                    btnIdentlastName.Tag = Ident.GetChildContent("FamilyName")
                    btnMiddleName.Tag = Ident.GetChildContent("MiddleName")
                    btnIdentEmail.Tag = Ident.GetChildContent("Mail")
                    btnIdentWeb.Tag = Ident.GetChildContent("Website")
                    btnIdentCity.Tag = Ident.GetChildContent("City")
                    btnIdentPOBox.Tag = Ident.GetChildContent("ZIP")
                    btnIdentState.Tag = Ident.GetChildContent("State")
                    btnIdentCountry.Tag = Ident.GetChildContent("Country")
                    btnAddress.Tag = Ident.GetChildContent("Address")
                    btnPhone.Tag = Ident.GetChildContent("Phone")
                    btnusername.Tag = Ident.GetChildContent("Username")
                    btnPassword.Tag = Ident.GetChildContent("Password")
                    btnIdentMobile.Tag = Ident.GetChildContent("Mobile")
                    btnIdentFax.Tag = Ident.GetChildContent("Fax")
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chosen identity field into oElement, the input that was right-clicked. The value
    ''' is cleared first and then set to the button's Tag. If a Tag was never filled, ToString
    ''' fails, On Error skips that line, and the field is left empty.
    ''' </summary>
    Private Sub btnFillForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnusername.Click, btnPassword.Click, btnIdentName.Click, btnIdentlastName.Click, btnMiddleName.Click, btnAddress.Click, btnIdentPOBox.Click, btnIdentCity.Click, btnIdentState.Click, btnIdentCountry.Click, btnPhone.Click, btnIdentEmail.Click, btnIdentWeb.Click, btnIdentFax.Click, btnIdentMobile.Click
        On Error Resume Next

        oElement.SetAttribute("value", "")
        oElement.SetAttribute("value", sender.tag.ToString)
    End Sub

    Private Sub btnAddToBookmarklets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToBookmarklets.Click
        Try
            Dim sURL As String
            ' The link's href is passed to the bookmarklet quick-add dialog. A missing element
            ' throws and is reported in the error form.
            sURL = Me.oElement.GetAttribute("href").ToString
            Dim Bookmarklets As New BookmarkletQuickAdd(sURL)
            Bookmarklets.ShowDialog()
        Catch ex As Exception
            Dim frmError As New frmError
            frmError.err = ex
            frmError.ShowDialog()
        End Try

    End Sub
    Private Sub btnAddPageToPresets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPageToPresets.Click
        ' Requires a loaded page. wb.Url must not be Nothing, because this handler has no Catch.
        Dim quickSiteAdd As New WebQuickSiteAdd(Me.wb.Url.ToString)
        quickSiteAdd.ShowDialog()
    End Sub

#Region "HTML Element Events"
    ''' <summary>
    ''' The checks run in order. A mouse gesture first swallows the release. A right-click on an
    ''' INPUT opens the identity fill popup instead of the context menu. A middle click opens the
    ''' link under the mouse in a new tab. Only a plain right-click reaches the main menu, whose
    ''' PopupShowing handler then sets up its items.
    ''' </summary>
    Private Sub oDoc_MouseUp(ByVal sender As Object, ByVal e As HtmlElementEventArgs) Handles oDoc.MouseUp

        If HydraMain.GestureMade = True Then
            HydraMain.GestureMade = False
            Exit Sub
        End If

        ' The INPUT test uses oElement as already set, not refreshed here. The button test is an
        ' equality, so right plus another button does not count as a right-click.
        If e.MouseButtonsPressed = MouseButtons.Right And oElement.TagName = "INPUT" Then
            Me.bEditPopup.Displayed = False
            Me.bEditPopup.Popup(MousePosition)
            Exit Sub
        End If

        If e.MouseButtonsPressed = MouseButtons.Middle Then
            ' For a middle click, the active element is read again so the link just clicked is
            ' opened. An element without an HREF does nothing.
            oElement = wb.Document.ActiveElement
            Dim sURL As String = oElement.GetAttribute("HREF")
            If sURL <> "" Then
                HydraMain.CreateNewTab(sURL)
            End If
            Exit Sub
        End If

        ' The gesture flag is cleared on every ordinary release, so a stale flag cannot swallow
        ' the next right-click.
        HydraMain.GestureMade = False

        If Not e.MouseButtonsPressed = MouseButtons.Right Then
            Exit Sub
        End If

        If oElement.TagName = "IMG" Then
        End If
        Me.ContextMenuStrip.Displayed = False
        Me.ContextMenuStrip.Popup(MousePosition)

    End Sub

#End Region

#Region "Infobar"
    Private Sub InfoBar1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBar1.Click
        'this would make user easy to use the button no need to be click on the hyperlink
        Me.btnPopupController.Displayed = False
        ' Clicking anywhere on the info bar opens the popup controller menu at the mouse position.
        Me.btnPopupController.PopupMenu(System.Windows.Forms.Control.MousePosition)
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        ' The blocked pop-up's address was put in InfoBar1.Tag when the new window was held back.
        ' Here it opens in a PopupWindow.
        Dim popwin As New PopupWindow
        popwin.url = CStr(Me.InfoBar1.Tag)
        popwin.Show()
    End Sub


    Private Sub btnCloseInfoBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseInfoBar.Click
        ' The info bar is only hidden, and its Tag keeps the last blocked address.
        Me.InfoBar1.Visible = False
    End Sub

#End Region

#Region "Form Events"

#Region "Other Form Events"
    Private Sub frmBrowser_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        Try
            ' The mouse's side buttons navigate: XButton1 goes back and XButton2 goes forward.
            ' Each is guarded by CanGoBack or CanGoForward, so an empty history does nothing.
            If e.Button = Windows.Forms.MouseButtons.XButton1 Then
                If Me.wb.CanGoBack Then
                    Me.wb.GoBack()
                End If
            End If
            If e.Button = Windows.Forms.MouseButtons.XButton2 Then
                If Me.wb.CanGoForward Then
                    Me.wb.GoForward()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmBrowser_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    End Sub

    Private Sub frmBrowser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
    End Sub
#End Region

#End Region


    Private Sub btnAddLinkToFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLinkToFavorites.Click
        Try
            Dim sURL As String
            sURL = Me.oElement.GetAttribute("href")

            ' The link is offered to the favorites dialog under fixed category and group values,
            ' with a placeholder title for the user to replace.
            Dim AddFav As New FavoritesManager("Uncategorized", "Default", "[Page Title]", sURL)
            AddFav.ShowDialog()
        Catch
        End Try
    End Sub

    Private Sub btnWebSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWebSearch.Click


        Dim QueryTerm As String

        Try
            QueryTerm = HydraMain.GetSelectedText(wb)
            ' With no selection, the user is prompted. InputBox returns "" on cancel, and the next
            ' test then leaves without opening tabs.
            If QueryTerm = "" Then
                QueryTerm = InputBox("Please enter your search term...", "Hydra Browser")
            End If
            If QueryTerm = "" Then Exit Sub

            ' The term is escaped once and shared by all five search addresses, so "a b&c" becomes
            ' "a%20b%26c". Each search service opens in its own new tab.
            QueryTerm = Uri.EscapeDataString(QueryTerm)
            HydraMain.CreateNewTab("http://www.google.com/search?hl=en&q=" & QueryTerm & "&btnG=Google+Search")
            HydraMain.CreateNewTab("http://search.yahoo.com/search;_ylt=A0geu_LgQxNHWsQAdx2l87UF?p=" & QueryTerm & "&ei=utf-8&iscqry=&fr=sfp")
            HydraMain.CreateNewTab("http://www.ask.com/web?q=" & QueryTerm & "&search=&qsrc=0&o=0&l=dir")
            HydraMain.CreateNewTab("http://www.altavista.com/web/results?itag=ody&q=" & QueryTerm & "&kgs=1&kls=0")
            HydraMain.CreateNewTab("http://search.msn.com/results.aspx?q=" & QueryTerm & "&FORM=MSNH")
            ' DoEvents lets pending window messages from creating the new tabs be processed before
            ' the handler returns.
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

End Class
