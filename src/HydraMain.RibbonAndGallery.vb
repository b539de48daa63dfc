' Handles the main window's ribbon, tray-menu, sidebar and gallery commands, most of which act on
' the active browser child window or open pages through CreateNewTab. Per-user data lives under
' the startup folder in profiles\<CurUserName>: the sidebar flag in Settings.xml, the entries in
' Search Items.xml and the thumbnails in the Gallery folder, with each path built from CurUserName
' at the moment of use. Gallery buttons made by btnAddToGallery_Click keep the page host in Tag,
' and ClickGalleryItem later reads it to navigate. The tray handlers reuse minRibbons_Click so the
' ribbon state and its toggle image change together. Most handlers swallow exceptions, so a
' failure leaves the window as it was and shows nothing.
Imports DevComponents.DotNetBar
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Drawing.Printing
Imports RSS
Imports System.Security.Cryptography
Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private rssElapsedSeconds As Integer

    Private Sub btnSpecialSearchTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpecialSearchTop.Click
        Try
            Dim searchtext As String
            searchtext = txSearchBox.ComboBoxEx.Text
            ' An empty search box opens no tabs. Otherwise three reference sites open in this
            ' fixed order, with the escaped text appended to each URL.
            If searchtext <> "" Then
                ' EscapeDataString percent-encodes spaces and reserved characters, so "a b&c"
                ' becomes "a%20b%26c" and can sit in a path segment or query value without
                ' splitting the URL.
                searchtext = Uri.EscapeDataString(searchtext)
                CreateNewTab("http://en.wikipedia.org/wiki/" & searchtext)
                CreateNewTab("http://www.answers.com/" & searchtext)
                CreateNewTab("http://encarta.msn.com/encnet/refpages/search.aspx?q=" & searchtext)
            End If
            ' Processing pending window messages here lets the new tabs start drawing before the
            ' handler returns.
            Application.DoEvents()
        Catch ee As Exception

        End Try

    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Try
            If IsNothing(treeRSS.SelectedNode.Parent) Then

            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnEditRSSCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditRSSCategories.Click
        frmRSSCategories.ShowDialog()
    End Sub

    ''' <summary>
    ''' Stores the sidebar state whenever it changes, except while loading is set, so state restored
    ''' at start-up is not written back. Nothing is written when Settings.xml does not exist yet.
    ''' </summary>
    Private Sub expSplit_ExpandedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles expSplit.ExpandedChanged
        Try
            If Not loading Then
                If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
                    Dim db As New Chilkat.Xml
                    db.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    If Not db.HasChildWithTag("sidebarexpanded") Then
                        ' CType of a Boolean to String gives "True" or "False". A missing tag is
                        ' first created and saved, and the update below then writes the same value
                        ' and saves again.
                        db.NewChild("sidebarexpanded", CType(expSplit.Expanded, String))
                        db.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    End If
                    db.UpdateChildContent("sidebarexpanded", CType(expSplit.Expanded, String))
                    db.GetRoot2()
                    db.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    db.Dispose()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mouse side buttons act as history keys: XButton1 goes back and XButton2 goes forward. They
    ''' only do so when the active child is a browser window and the browser reports history in that
    ''' direction.
    ''' </summary>
    Private Sub HydraMain_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.XButton1 Then
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                Dim ActiveBr = CType(Me.ActiveMdiChild, frmBrowser)
                If ActiveBr.wb.CanGoBack Then ActiveBr.wb.GoBack()
            End If
        End If
        If e.Button = Windows.Forms.MouseButtons.XButton2 Then
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                Dim ActiveBr = CType(Me.ActiveMdiChild, frmBrowser)
                If ActiveBr.wb.CanGoForward Then ActiveBr.wb.GoForward()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Each call flips the ribbon and then sets the image from the new state, FillUpHS when
    ''' expanded and FillDownHS when collapsed. The restore handlers below rely on this pairing.
    ''' </summary>
    Private Sub minRibbons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minRibbons.Click
        Me.ribbonControl1.Expanded = Not Me.ribbonControl1.Expanded
        If ribbonControl1.Expanded Then
            minRibbons.Image = My.Resources.FillUpHS
        Else
            minRibbons.Image = My.Resources.FillDownHS
        End If
    End Sub

    ' Tray menu: Minimize hides the window to the tray icon; Restore Hydra brings back the full window,
    ' Hydra mini a normal-sized one with the ribbon collapsed.
    Private Sub MinimiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimiToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
        ' Minimizing before hiding leaves the window hidden in minimized state. The two restore
        ' handlers call Show first and then set the window state explicitly.
        Me.Hide()
    End Sub

    Private Sub RestoreHydraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreHydraToolStripMenuItem.Click
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
        ' The toggle is called only when the ribbon is in the wrong state. Calling it
        ' unconditionally would collapse an already expanded ribbon.
        If Not ribbonControl1.Expanded Then minRibbons_Click(sender, e)
        Me.Activate()
    End Sub

    Private Sub HydraMiniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HydraMiniToolStripMenuItem.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        If ribbonControl1.Expanded Then minRibbons_Click(sender, e)
        Me.Activate()
    End Sub

    Private Sub btnUpToDomain_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpToDomain.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
                If activeDoc.wb.Document IsNot Nothing Then activeDoc.wb.Navigate2(activeDoc.wb.Document.Domain)
            End If
        Catch ee As Exception
        End Try
    End Sub

    Private Sub btnCustomizeQuickAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomizeQuickAccess.Click
        On Error Resume Next
        ribbonControl1.ShowQatCustomizeDialog()

    End Sub


    ''' <summary>
    ''' The button's Tag holds the state. "collapsed" expands the whole tree and any other value
    ''' collapses it. If Tag is Nothing, the failing test resumes inside the Then branch under On
    ''' Error Resume Next, so the tree expands.
    ''' </summary>
    Private Sub btnExpandFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpandFavorites.Click
        On Error Resume Next
        If btnExpandFavorites.Tag.ToString = "collapsed" Then
            treefavorites.ExpandAll()
            btnExpandFavorites.Tag = "expanded"
            btnExpandFavorites.Image = My.Resources.GoRtlHS
        Else
            treefavorites.CollapseAll()
            btnExpandFavorites.Tag = "collapsed"
            btnExpandFavorites.Image = My.Resources.GoLtrHS
        End If

    End Sub


    ''' <summary>
    ''' Uses the same Tag-driven toggle as the favorites button, applied to the RSS tree and its
    ''' button.
    ''' </summary>
    Private Sub btnExpandRSSList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpandRSSList.Click
        On Error Resume Next
        If btnExpandRSSList.Tag.ToString = "collapsed" Then
            treeRSS.ExpandAll()
            btnExpandRSSList.Tag = "expanded"
            btnExpandRSSList.Image = My.Resources.GoRtlHS
        Else
            treeRSS.CollapseAll()
            btnExpandRSSList.Tag = "collapsed"
            btnExpandRSSList.Image = My.Resources.GoLtrHS
        End If
    End Sub

    ''' <summary>
    ''' The input dialog leaves the typed name in NewProfileCategory. PrepareFilename reduces it to
    ''' letters and digits. A name that reduces to "" gives the path Extras\, which exists by then,
    ''' so the user sees the "exists" warning and no button is added.
    ''' </summary>
    Private Sub btnAddExtraProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddExtraProfile.Click
        Dim frm As New frmInputBox
        frm.ShowDialog()
        Dim dirname$
        dirname = PrepareFilename(NewProfileCategory)
        If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Extras") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\Extras")
        End If
        If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Extras\" & dirname) Then
            MessageBoxEx.Show("Directory exists! Choose another name!", "Hydra", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
        Else
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\Extras\" & dirname)
            Dim bt As New ButtonItem
            bt.Text = dirname
            ' The new button gets only its text; no click handler is attached here.
            btnLoadProfiles.SubItems.Add(bt)

        End If
    End Sub
    ''' <summary>
    ''' Keeps only the characters Char.IsLetterOrDigit accepts, including non-ASCII letters. For
    ''' example, "My Stuff #2!" becomes "MyStuff2" and an empty input returns "". The result is
    ''' rebuilt by string concatenation, one character at a time.
    ''' </summary>
    Public Function PrepareFilename(ByVal fileName As String) As String
        On Error Resume Next

        PrepareFilename = ""
        For n% = 0 To fileName.Length - 1
            If Char.IsLetterOrDigit(fileName(n%)) Then
                PrepareFilename += fileName(n%).ToString
            End If
        Next
    End Function

    Private Sub btnExtractProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtractProfile.Click
        frmExtractProfile.ShowDialog()
    End Sub

    Private Sub btnAboutHydra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutHydra.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub btnFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFeedback.Click
        Feedback.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only LanguageSel "hr-HR" gets Croatian text; any other value falls to English. An ampersand
    ''' marks the next letter as the access key, and the &lt;b&gt; tags in the menu label are read
    ''' by the ribbon's text markup.
    ''' </summary>
    Private Sub ribbonControl1_LocalizeString(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.LocalizeEventArgs) Handles ribbonControl1.LocalizeString
        ' Update localized text of ribbon system sub-items

        Select Case My.Settings.LanguageSel
            Case "hr-HR"
                With ribbonControl1.SystemText
                    .MaximizeRibbonText = "&Maksimiziraj traku"
                    .MinimizeRibbonText = "Mi&nimiziraj traku"
                    .QatAddItemText = "Dod&aj u traku brzog pristupa"
                    .QatCustomizeMenuLabel = "<b>Prilagodi traku brzog pristupa</b>"
                    .QatCustomizeText = "&Prilagodi traku brzog pristupa..."
                    .QatDialogAddButton = "&Dodaj >>"
                    .QatDialogCancelButton = "Odustani"
                    .QatDialogCaption = "Prilagodi traku brzog pristupa"
                    .QatDialogCategoriesLabel = "&Uzmi naredbe iz:"
                    .QatDialogOkButton = "U redu"
                    .QatDialogPlacementCheckbox = "&Smjesti traku brzog pristupa ispod trake s alatima"
                    .QatDialogRemoveButton = "&Ukloni"
                    .QatPlaceAboveRibbonText = "&Smjesti traku brzog pristupa iznad trake s alatima"
                    .QatPlaceBelowRibbonText = "&Smjesti traku brzog pristupa ispod trake s alatima"
                    .QatRemoveItemText = "&Ukloni iz trake brzog pristupa"
                End With
            Case Else
                With ribbonControl1.SystemText
                    .MaximizeRibbonText = "&Maximize the Ribbon"
                    .MinimizeRibbonText = "Mi&nimize the Ribbon"
                    .QatAddItemText = "&Add to Quick Access Toolbar"
                    .QatCustomizeMenuLabel = "<b>Customize Quick Access Toolbar</b>"
                    .QatCustomizeText = "&Customize Quick Access Toolbar..."
                    .QatDialogAddButton = "&Add >>"
                    .QatDialogCancelButton = "Cancel"
                    .QatDialogCaption = "Customize Quick Access Toolbar"
                    .QatDialogCategoriesLabel = "&Choose commands from:"
                    .QatDialogOkButton = "OK"
                    .QatDialogPlacementCheckbox = "&Place Quick Access Toolbar below the Ribbon"
                    .QatDialogRemoveButton = "&Remove"
                    .QatPlaceAboveRibbonText = "&Place Quick Access Toolbar above the Ribbon"
                    .QatPlaceBelowRibbonText = "&Place Quick Access Toolbar below the Ribbon"
                    .QatRemoveItemText = "&Remove from Quick Access Toolbar"
                End With
        End Select
    End Sub

    Private Sub btnHydraprofilePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHydraprofilePage.Click
        CreateNewTab("http://www.product-site.example/index.php?option=com_content&task=view&id=20&Itemid=36")
    End Sub

    ''' <summary>
    ''' Reloads every open browser child with WebBrowserRefreshOption.Normal. Non-browser children
    ''' are skipped, and an exception stops the loop for the rest.
    ''' </summary>
    Private Sub btnRefreshGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshGroup.Click
        Try
            For Each childForm As Form In Me.MdiChildren
                If TypeOf childForm Is frmBrowser Then
                    CType(childForm, frmBrowser).wb.Refresh(WebBrowserRefreshOption.Normal)
                End If
            Next
        Catch ee As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Same loop as btnRefreshGroup_Click, but IfExpired refreshes a page only when its cached copy
    ''' has expired.
    ''' </summary>
    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Try
            For Each childForm As Form In Me.MdiChildren
                If TypeOf childForm Is frmBrowser Then
                    CType(childForm, frmBrowser).wb.Refresh(WebBrowserRefreshOption.IfExpired)
                End If
            Next
        Catch ee As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Captures the active browser window and turns it into a 64x64 thumbnail without keeping the
    ''' aspect ratio. It saves the thumbnail as &lt;host&gt;.png, so a second capture of the same
    ''' host replaces the file, and then adds a gallery button for it.
    ''' </summary>
    Private Sub btnAddToGallery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToGallery.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
                If activeDoc.wb.Document IsNot Nothing Then
                    Dim bmp As Bitmap
                    bmp = ScreenCapture.GrabWindow(Me.ActiveMdiChild.Handle)
                    Dim img As Image = bmp.GetThumbnailImage(64, 64, Nothing, IntPtr.Zero)
                    If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\profiles\" & CurUserName & "\Gallery") Then
                        My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\profiles\" & CurUserName & "\Gallery")
                    End If
                    img.Save(Application.StartupPath & "\profiles\" & CurUserName & "\Gallery\" & activeDoc.wb.Url.Host.ToString & ".png", Imaging.ImageFormat.Png)
                    imgGallery.Images.Add(activeDoc.wb.Url.Host.ToString, img)

                    Dim galleryItem As New ButtonItem
                    galleryItem.Tooltip = activeDoc.wb.Url.Host.ToString
                    galleryItem.Tag = activeDoc.wb.Url.Host.ToString
                    ' Images.Add appends, so the last index is the thumbnail added just above.
                    galleryItem.Image = imgGallery.Images(imgGallery.Images.Count - 1)
                    AddHandler galleryItem.Click, AddressOf ClickGalleryItem
                    gallery.SubItems.Add(galleryItem)
                    ' Both bitmaps are disposed only after the PNG is written and the image list
                    ' has been given the thumbnail.
                    bmp.Dispose()
                    img.Dispose()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ClickGalleryItem(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
                activeDoc.wb.Navigate2(sender.tag.ToString)
            Else
                CreateNewTab(sender.tag.ToString)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub RibbonBar4_LaunchDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonBar4.LaunchDialog
        Try
            frmGallery.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnUpdateAplication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateAplication.Click
        CheckForNewVersion()
    End Sub


    ''' <summary>
    ''' Empties the saved search list but keeps the file and its root element. Each top-level child
    ''' of the root is removed; the next sibling is read before RemoveFromTree so the walk can
    ''' continue after the node leaves the tree.
    ''' </summary>
    Private Sub btnDeleteSearchItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSearchItems.Click
        Try
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Search Items.xml") Then
                Dim db As New Chilkat.Xml
                Dim dbx As New Chilkat.Xml
                db.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Search Items.xml")
                dbx = db.FirstChild
                While Not dbx Is Nothing
                    Dim nextItem As Chilkat.Xml = dbx.NextSibling
                    dbx.RemoveFromTree()
                    dbx = nextItem
                End While
                db.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Search Items.xml")
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub chkSimple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSimple.Click

    End Sub
    ''' <summary>
    ''' Unlike most handlers here, failures are reported in a message box, which includes the inner
    ''' exception when there is one.
    ''' </summary>
    Public Sub btnGrabScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrabScreen.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
                If activeDoc.wb.Document IsNot Nothing Then
                    Dim bmp As Bitmap
                    bmp = ScreenCapture.GrabWindow(Me.ActiveMdiChild.Handle)
                    Dim dlg As New FolderBrowserDialog
                    dlg.ShowNewFolderButton = True
                    dlg.ShowDialog()
                    Dim savepath As String = dlg.SelectedPath
                    dlg.Dispose()
                    ' A new dialog starts with an empty SelectedPath, so "" means no folder was
                    ' chosen. The capture is then released without being saved.
                    If savepath = "" Then
                        bmp.Dispose()
                        Exit Sub
                    End If
                    ' The file is named after the document's Domain, so saving the same site into
                    ' the same folder overwrites the earlier capture.
                    bmp.Save(savepath & "\" & activeDoc.wb.Document.Domain & ".bmp")
                    bmp.Dispose()
                End If
            End If
        Catch ex As Exception
            If ex.InnerException IsNot Nothing Then
                MsgBox(ex.InnerException.ToString & " - " & ex.Message)
            Else
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    Private Sub cpHighlight_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cpHighlight.SelectedColorChanged
        Try
            ' ToArgb gives a signed Int32 that is stored as text, so opaque yellow (FFFFFF00)
            ' becomes "-256". Because a String is passed, the registry value is written as a
            ' string rather than a DWORD.
            Dim highlightArgb As String = cpHighlight.SelectedColor.ToArgb
            Dim registry As Global.Microsoft.Win32.RegistryKey
            ' CreateSubKey opens the key under HKEY_CURRENT_USER, creating it if needed. The inner
            ' Finally closes it even when SetValue throws.
            registry = Global.Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Hydra\Settings")
            Try
                registry.SetValue("Highlight", highlightArgb)
            Finally
                registry.Close()
            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The six step buttons only set DecreaseStep or IncreaseStep to 1, 5 or 10. The code that
    ''' applies a step reads these fields later.
    ''' </summary>
    Private Sub btnDecreaseBy1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecreaseBy1.Click
        DecreaseStep = 1
    End Sub

    Private Sub btnDecreaseby5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecreaseby5.Click
        DecreaseStep = 5
    End Sub

    Private Sub btnDecreaseby10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecreaseBy10.Click
        DecreaseStep = 10
    End Sub

    Private Sub btnIncrease1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncrease1.Click
        IncreaseStep = 1
    End Sub

    Private Sub btnIncreaseby5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncreaseby5.Click
        IncreaseStep = 5
    End Sub

    Private Sub btnIncreaseby10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncreaseby10.Click
        IncreaseStep = 10
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        CreateNewTab("http://www.product-site.example/index.php?option=com_content&task=blogsection&id=3&Itemid=27")
    End Sub

    Private Sub txFind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txFind.GotFocus
        ' Giving focus to the find box raises ribbEdit's click from code, so focusing the box has
        ' the same effect as clicking that ribbon item, with the source marked as code.
        Me.ribbEdit.RaiseClick(eEventSource.Code)
    End Sub
    Private Structure StationInfoTemplate
        Dim Name As String
        Dim CurrentPlaylistName As String
        Dim Status As String
        Dim CurrentPosition As String
        Dim MoreInfoRef As String
        Dim AdUrl As String
        Dim Author As String
        Dim Copyright As String
        Dim CoverArt As String
        Dim SourceUrl As String
        Dim Title As String
    End Structure

    ''' <summary>
    ''' Any method taking one URL string and returning nothing fits this delegate, the same call
    ''' shape used for CreateNewTab throughout this file.
    ''' </summary>
    Public Delegate Sub NewBrowserTab(ByVal url As String)

    Public Delegate Sub DoneSurfingEventHandler()

End Class
