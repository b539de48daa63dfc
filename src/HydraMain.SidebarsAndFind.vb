' Ribbon click handlers for the main form. Most of them open an HTML sidebar page by passing a
' path and a caption to CreateSidebar. The find commands search the active MDI child's page
' through the mshtml selection and text range. The search term lives in the shared sFindText
' field, so find first, next, previous and highlight all reuse the last term that was entered. The
' page commands (save, page setup, preview, print, properties, mail) act on the active
' frmBrowser's wb. clickonfavorite and LoadDefaultPreset open addresses in tabs: one from a
' control's Tag, the other from the user's stored default preset.
Imports System.Xml
Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.OleDb
Imports Chilkat
Imports System.Security.AccessControl
Imports System.Net.Mail
Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Each sidebar handler follows this pattern. It builds an absolute path from
    ''' Application.StartupPath to a page under Helpers\SideBars and hands it, with the caption, to
    ''' CreateSidebar. On Error Resume Next skips any error raised here or inside CreateSidebar, so
    ''' a failure leaves the click with no visible result.
    ''' </summary>
    Private Sub btnTranslator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTranslator.Click
        On Error Resume Next
        ' The path is rebuilt from the startup folder on every click, so the helper pages must sit
        ' under the executable's folder and move with it.
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Tools\BabylonTranslator\BabylonTranslator.htm"
        CreateSidebar(strFilename, "Translator")
    End Sub
    Private Sub btnToDo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnToDo.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Tools\ToDo\todo.htm"
        CreateSidebar(strFilename, "ToDo")
    End Sub
    Private Sub btnFlickrSlideShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFlickrSlideShow.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Web2\FlickrSlideShow\FlickrSlideshow.htm"
        CreateSidebar(strFilename, "Flickr")
    End Sub
    Private Sub btnDigg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDigg.Click
    End Sub
    Private Sub btnTechnorati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTechnoratiSidebar1.Click
        On Error Resume Next
        ' Unlike its neighbours, this handler passes a web address instead of a file under the
        ' startup folder, so the sidebar depends on network access.
        Dim strFilename As String = "http://m.technorati.com"
        CreateSidebar(strFilename, "Technorati")
    End Sub
    Private Sub btnDelicious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelicious.Click
    End Sub
    Private Sub btnImageShack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImageShack.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Web2\imageshack\imageshacktool.html"
        CreateSidebar(strFilename, "ImageShack")
    End Sub
    Private Sub btnTechnoratiWhatsHot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTechnoratiWhatsHot.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\TechnoratiWhatsHot\whatshot.htm"
        CreateSidebar(strFilename, "Technorati What's Hot")
    End Sub
    Private Sub btntechnoratiTopTags_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btntechnoratiTopTags.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\TechnoratiTopTags\toptags.htm"
        CreateSidebar(strFilename, "Technorati Top Tags")
    End Sub
    Private Sub btnArcanoid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnArcanoid.Click
        On Error Resume Next
        ' The caption passed to CreateSidebar is what the sidebar shows; it comes from this
        ' string, not from the button's name.
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\Invaders\Invaders.htm"
        CreateSidebar(strFilename, "Invaders")
    End Sub
    Private Sub btnBlackJackSidebar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlackJackSidebar.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\Blackjack\BlackJack.htm"
        CreateSidebar(strFilename, "Blackjack")
    End Sub
    Private Sub btnFloodIt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFloodIt.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\FloodIt\FloodIt.htm"
        CreateSidebar(strFilename, "Flood It!")
    End Sub
    Private Sub btnVideoSlots_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVideoSlots.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\Slots\Slots.htm"
        CreateSidebar(strFilename, "Slots")
    End Sub
    Private Sub btnebaywatcher_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnebaywatcher.Click
        On Error Resume Next
        ' The parameters dialog runs modally first, so the sidebar is created only after it
        ' closes. Its result is not examined, so the sidebar opens whether the dialog was
        ' confirmed or cancelled.
        ebaywatchParameters.ShowDialog()
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\ebaywatch\ebaywatch.htm"
        CreateSidebar(strFilename, "eBay Watcher")
    End Sub
    Private Sub btnChess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChess.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\Chess\Chess.htm"
        CreateSidebar(strFilename, "Chess")
    End Sub
    Private Sub btnSupermario_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupermario.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\Super Mario\Mario.htm"
        CreateSidebar(strFilename, "Mario")
    End Sub
    Private Sub btnMemory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMemory.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\Memory\Memory.htm"
        CreateSidebar(strFilename, "Memory")
    End Sub
    Private Sub btn3dswat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn3dswat.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\3D Swat\3dswat.htm"
        CreateSidebar(strFilename, "3D Swat")
    End Sub
    Private Sub btnBackgammon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBackgammon.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\backgammon\Backgammon.htm"
        CreateSidebar(strFilename, "Backgammon")
    End Sub
    Private Sub btnGoldenArrow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGoldenArrow.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\Golden Arrow\goldenarrow.htm"
        CreateSidebar(strFilename, "Golden Arrow")
    End Sub
    Private Sub btnTurboSpirit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTurboSpirit.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\Turbo Spirit\turbospirit.htm"
        CreateSidebar(strFilename, "Turbo Spirit")
    End Sub
    Private Sub btnMiniPool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMiniPool.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\MiniPool\minipool.htm"
        CreateSidebar(strFilename, "Mini Pool")
    End Sub
    Private Sub btn4x4rally_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn4x4rally.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\4x4rally\4x4rally.htm"
        CreateSidebar(strFilename, "4x4 Rally")
    End Sub
    Private Sub btnSpaceEscape_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpaceEscape.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Games\Space Escape\spaceescape.htm"
        CreateSidebar(strFilename, "Space Escape")
    End Sub
    Private Sub btnICQMessenger_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnICQMessenger.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\ICQ1.2\goicq.htm"
        CreateSidebar(strFilename, "ICQ Messenger")
    End Sub
    ''' <summary>
    ''' The news sidebars below all follow the same pattern, with their pages grouped under
    ''' SideBars\News.
    ''' </summary>
    Private Sub btnBBCNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBBCNews.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\News\BBCNews\bbcnews.htm"
        CreateSidebar(strFilename, "BBC News")
    End Sub
    Private Sub btnCNNNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCNNNews.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\News\CNNNews\cnnnews.htm"
        CreateSidebar(strFilename, "CNN News")
    End Sub
    Private Sub btnNewsScientist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewsScientist.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\News\New Scientist\newscientist.htm"
        CreateSidebar(strFilename, "NewScientist")
    End Sub
    Private Sub btnABCNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnABCNews.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\News\ABCNews\abcnews.htm"
        CreateSidebar(strFilename, "ABC News")
    End Sub
    Private Sub btnFoxNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFoxNews.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\News\FoxNews\foxnews.htm"
        CreateSidebar(strFilename, "Fox News")
    End Sub
    Private Sub btnSportsNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSportsNews.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\News\SportNews\sportnews.htm"
        CreateSidebar(strFilename, "Sport News")
    End Sub
    Private Sub btnTopNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTopNews.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\News\TopNews\topnews.htm"
        CreateSidebar(strFilename, "Top News")
    End Sub
    Private Sub btnDiggNewsSidebar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDiggNewsSidebar.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\News\DiggNews\diggnews.htm"
        CreateSidebar(strFilename, "Digg News")
    End Sub
    ''' <summary>
    ''' The finance sidebars from here on take their pages from SideBars\Finance.
    ''' </summary>
    Private Sub btnNymex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNymex.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Finance\NYMEX\Nymex.htm"
        CreateSidebar(strFilename, "NYMEX")
    End Sub
    Private Sub btnLoancalculator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoancalculator.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Finance\Loan calculator\loancalculator.htm"
        CreateSidebar(strFilename, "Loan Calc")
    End Sub
    Private Sub btnFinCurrencyConverter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinCurrencyConverter.Click
        On Error Resume Next
        Dim strFilename As String = Application.StartupPath & "\Helpers\SideBars\Finance\Currency Converter\currencyconv.htm"
        CreateSidebar(strFilename, "Currency")
    End Sub
    ''' <summary>
    ''' An empty find box keeps the previous sFindText, so pressing find again repeats the last
    ''' term. The type of the active MDI child picks the search path: a browser window gets
    ''' FindFirst on its page, a document window gets SearchActiveDocument plus a fresh balloon, and
    ''' any other child does nothing.
    ''' </summary>
    Private Sub btnInlineFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInlineFind.Click
        On Error Resume Next
        If txFind.TextBox.Text <> "" Then
            sFindText = txFind.TextBox.Text
        End If
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            ' activeDoc is a form-level field shared by these handlers, and each one overwrites it
            ' with the window it is acting on.
            activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
            If Not activeDoc Is Nothing Then
                Me.FindFirst(activeDoc.wb, sFindText)
            End If
        ElseIf TypeOf Me.ActiveMdiChild Is frmDocument Then
            ' A document window is searched by the find balloon, which stays open for the next match.
            SearchActiveDocument(sFindText)
            ' CloseSearch runs before m_Search is replaced. The new balloon is pre-filled with the
            ' same term, and Show(Me) makes the main form its owner.
            CloseSearch()
            m_Search = New BalloonSearch
            m_Search.txSearch.Text = sFindText
            m_Search.Show(Me)
        End If
    End Sub
    ''' <summary>
    ''' Starts a search from a cleared selection, so an earlier match does not affect where it
    ''' begins. The term searched is the shared sFindText field; every caller sets that field before
    ''' calling.
    ''' </summary>
    Private Sub FindFirst(ByRef wb As exBrowser, ByVal ToFind As String)
        On Error Resume Next
        wb.Select()
        Dim ieDoc As mshtml.IHTMLDocument2 = CType(wb.Document.DomDocument, Object)
        Dim ieSelection As mshtml.IHTMLSelectionObject = ieDoc.selection
        ieSelection.empty()
        Dim ieRange As mshtml.IHTMLTxtRange = CType(ieSelection.createRange(), Object)
        ' findText moves ieRange onto the match and returns True. The count argument is large
        ' enough to let the search run across the rest of the page.
        If ieRange.findText(sFindText, 1073741823, 0) = True Then
            ieRange.select()
        Else
            ' When nothing matches, the range is not selected, so the page keeps whatever
            ' selection it had after the clear.
            MessageBoxEx.Show(msgCannotFindText.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ieRange = Nothing
        ieSelection = Nothing
        ieDoc = Nothing
    End Sub
    ''' <summary>
    ''' Unlike FindFirst, this does not clear the selection: the range is built from the current
    ''' match and then collapsed to its start before findText runs with flags 1.
    ''' </summary>
    Private Sub FindPrevious(ByRef wb As exBrowser, ByVal ToFind As String)
        On Error Resume Next
        wb.Select()
        Dim ieDoc As mshtml.IHTMLDocument2 = CType(wb.Document.DomDocument, Object)
        Dim ieSelection As mshtml.IHTMLSelectionObject = ieDoc.selection
        Dim ieRange As mshtml.IHTMLTxtRange = CType(ieSelection.createRange(), Object)
        ' Collapsing to the start anchors the range at the front of the current match instead of
        ' spanning it.
        ieRange.collapse(True)
        If ieRange.findText(sFindText, 1073741823, 1) = True Then
            ieRange.select()
        Else
            MessageBoxEx.Show(msgCannotFindTextPrevious.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ieRange = Nothing
        ieSelection = Nothing
        ieDoc = Nothing
    End Sub
    Private Sub FindNext(ByRef wb As exBrowser, ByVal ToFind As String)
        On Error Resume Next
        wb.Select()
        Dim ieDoc As mshtml.IHTMLDocument2 = CType(wb.Document.DomDocument, Object)
        Dim ieSelection As mshtml.IHTMLSelectionObject = ieDoc.selection
        Dim ieRange As mshtml.IHTMLTxtRange = CType(ieSelection.createRange(), Object)
        ' Collapsing to the end moves the range past the current match. For example, with "cat"
        ' selected at characters 20–23, the range becomes empty at 23, and findText selects the
        ' next "cat" after it. If there is none, the warning appears and the old selection stays.
        ieRange.collapse(False)
        If ieRange.findText(sFindText, 1073741823, 0) = True Then
            ieRange.select()
        Else
            MessageBoxEx.Show(msgCannotFindTextNext.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ieRange = Nothing
        ieSelection = Nothing
        ieDoc = Nothing
    End Sub

    ''' <summary>
    ''' Takes the same empty-box rule as btnInlineFind, then searches forward from the current match
    ''' in the active browser.
    ''' </summary>
    Private Sub btnFindDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindDown.Click
        On Error Resume Next
        If txFind.TextBox.Text <> "" Then
            sFindText = txFind.TextBox.Text
        End If
        ' RSS windows are excluded by comparing the child's Tag, whereas the page commands further
        ' down test TypeOf frmRSS. A window must carry the "RSS" tag to be skipped here.
        If Me.ActiveMdiChild.Tag = "RSS" Then Exit Sub
        activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
        If Not activeDoc Is Nothing Then
            Me.FindNext(activeDoc.wb, sFindText)
        End If
    End Sub
    Private Sub btnFindUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindUp.Click
        On Error Resume Next
        If txFind.TextBox.Text <> "" Then
            sFindText = txFind.TextBox.Text
        End If
        If Me.ActiveMdiChild.Tag = "RSS" Then Exit Sub
        activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
        If Not activeDoc Is Nothing Then
            ' Same guards as btnFindDown_Click, but the search goes to FindPrevious, which anchors
            ' at the start of the current match.
            Me.FindPrevious(activeDoc.wb, sFindText)
        End If
    End Sub

    Private Sub btnHighlight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHighlight.Click
        On Error Resume Next
        If txFind.TextBox.Text <> "" Then
            sFindText = txFind.TextBox.Text
        End If
        If Me.ActiveMdiChild.Tag = "RSS" Then Exit Sub
        activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
        If Not activeDoc Is Nothing Then
            ' Highlighting changes the page's markup, so it goes through the same RSS guard and
            ' cast as the find buttons.
            Me.HighlightAll(activeDoc.wb, sFindText)
        End If
    End Sub
    ''' <summary>
    ''' Wraps each occurrence of sFindText in a FONT element whose background colour is read from
    ''' the registry, so this edits the page's DOM rather than only selecting text. Any exception
    ''' ends the method through the empty Catch, and matches already wrapped stay wrapped.
    ''' </summary>
    Private Sub HighlightAll(ByRef wb As exBrowser, ByVal ToFind As String)
        Dim myhighlightColor As String = "yellow"
        Try
            Dim regKey As Global.Microsoft.Win32.RegistryKey
            ' CreateSubKey opens the settings key and creates it if it is absent. When no
            ' Highlight value is stored, GetValue returns Color.Yellow's ARGB integer as the
            ' default.
            regKey = Registry.CurrentUser.CreateSubKey("Software\Hydra\Settings")
            Dim storedColor As Color
            Try
                ' The colour is stored as a packed ARGB integer. Finally closes the key even when
                ' CInt rejects the stored value, and that failure then skips highlighting entirely
                ' through the outer Catch.
                storedColor = Color.FromArgb(CInt(regKey.GetValue("Highlight", Color.Yellow.ToArgb)))
            Finally
                regKey.Close()
            End Try
            ' Only red, green and blue are used and alpha is dropped. For example, the yellow
            ' default becomes "RGB(255,255,0)" and a stored orange becomes "RGB(255,165,0)", both
            ' valid CSS colours for the style below.
            myhighlightColor = "RGB(" & storedColor.R & "," & storedColor.G & "," & storedColor.B & ")"

            wb.Select()
            Dim ieDoc As mshtml.IHTMLDocument2 = CType(wb.Document.DomDocument, Object)
            Dim ieSelection As mshtml.IHTMLSelectionObject = ieDoc.selection
            ' As in FindFirst, clearing the selection gives the loop a fresh range to start from.
            ieSelection.empty()
            Dim ieRange As mshtml.IHTMLTxtRange = CType(ieSelection.createRange(), Object)

            ' Each pass moves the range to the next match, and the loop ends once findText returns
            ' False.
            Do While ieRange.findText(sFindText, 1073741823, 0) = True
                ieRange.select()

                ' The range is taken again from the selection just made, so pasteHTML replaces
                ' exactly the matched text.
                ieSelection = ieDoc.selection
                ieRange = CType(ieSelection.createRange(), Object)
                ' The matched text is reinserted inside the tag, so matching "news" pastes "<FONT
                ' style='BACKGROUND-COLOR:RGB(255,255,0)'>news</FONT>" in its place.
                ieRange.pasteHTML("<FONT style='BACKGROUND-COLOR:" + myhighlightColor + "'>" & ieRange.text & "</FONT>")
                ' Collapsing to the end of the pasted HTML moves the next search past the wrapped
                ' text. Without it, findText would find the same characters again inside the new
                ' element and the loop would not end.
                ieRange.collapse(False)
            Loop
            ieRange = Nothing
            ieSelection = Nothing
            ieDoc = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub buttonFileOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonFileOpen.Click

        Try
            cdlOpen.Filter = "HTML Files (*.htm)|*.htm|HTML Files (*.html)|*.html|TextFiles(*.txt)|*.txt|Gif image (*.gif)|*.gif|JPEG image (*.jpg)|*.jpeg|PNG image (*.png)|*.png|XML Files (*.xml)|*.xml|PDF Document (*.pdf)|*.pdf|Excel Workbook (*.xls)|*.xls|XBM Files (*.xbm)|*.xbm|All Files (*.*)|*.*"
            cdlOpen.Title = "Open File"
            ' Clearing FileName before ShowDialog means a cancelled dialog leaves it empty, so
            ' nothing opens.
            cdlOpen.FileName = ""
            cdlOpen.ShowDialog()
            ' Comparing a String with Nothing treats Nothing as an empty string, so this test
            ' passes for any non-empty filename.
            If cdlOpen.FileName > Nothing Then
                ' A rich-text document is no page for the browser: it opens in a document window.
                If LCase(Path.GetExtension(cdlOpen.FileName)) = ".rtf" Then
                    ' LCase makes the extension test case-blind: "Notes.RTF" gives ".rtf" and goes
                    ' to OpenDocument, while "page.HTM" goes to CreateNewTab. An .rtf file can
                    ' only be chosen through the All Files filter.
                    OpenDocument(cdlOpen.FileName)
                Else
                    CreateNewTab(cdlOpen.FileName)
                End If
            End If
        Catch exp As Exception
            ' Any failure from the dialog or from opening the file is shown to the user instead of
            ' propagating.
            MsgBox(exp.Message.ToString, MsgBoxStyle.Information)
        End Try


    End Sub

    ''' <summary>
    ''' The page commands share one pattern: return for RSS windows, cast the active child to
    ''' frmBrowser, and call one of wb's dialogs. The empty Catch swallows failures, such as having
    ''' no active window or a child of another type.
    ''' </summary>
    Private Sub buttonFileSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonFileSaveAs.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmRSS Then Exit Sub
            activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
            If Not activeDoc Is Nothing Then
                activeDoc.wb.ShowSaveAsDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmRSS Then Exit Sub
            activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
            If Not activeDoc Is Nothing Then
                activeDoc.wb.ShowPageSetupDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmRSS Then Exit Sub
            activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
            If Not activeDoc Is Nothing Then
                activeDoc.wb.ShowPrintPreviewDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub buttonPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonPrint.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmRSS Then Exit Sub
            activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
            If Not activeDoc Is Nothing Then
                activeDoc.wb.ShowPrintDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDocumentProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocumentProperties.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmRSS Then Exit Sub
            activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
            If Not activeDoc Is Nothing Then
                activeDoc.wb.ShowPropertiesDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a mailto link carrying the page's title and address and starts it, leaving the
    ''' composing to the system's mail handler.
    ''' </summary>
    Private Sub btnDocumentSendMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocumentSendMail.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmRSS Then Exit Sub
            activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
            If Not activeDoc Is Nothing Then
                ' Appending "" turns a Nothing title into an empty string. EscapeDataString
                ' percent-encodes the title and URL so spaces, & and ? in them cannot cut the
                ' subject or body short; a title "A & B" becomes "A%20%26%20B".
                Dim strAddress As String = "mailto:recipient@someaddress.com?subject=Link to:" & Uri.EscapeDataString(activeDoc.wb.Document.Title & "") & "&body=" & Uri.EscapeDataString(activeDoc.wb.Url.ToString)
                ' Starting a mailto URI hands it to the mail handler registered with the system.
                ' If that fails, the Catch shows the localized message followed by the exception
                ' text.
                System.Diagnostics.Process.Start(strAddress)
            End If
        Catch ex As Exception
            MessageBoxEx.Show(msgCouldntstartdefaultmail.Text + vbNewLine + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A late-bound handler that takes the address from the sender's Tag, so any control whose Tag
    ''' holds an address can be wired to it. An empty Tag does nothing, and any failure is
    ''' swallowed.
    ''' </summary>
    Public Sub clickonfavorite(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If sender.tag <> "" Then
                ' An RSS window is left as it is, and the address opens in a new tab instead.
                If Me.ActiveMdiChild.Tag = "RSS" Then
                    CreateNewTab(sender.tag)
                    Exit Sub
                End If
                activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
                If Not activeDoc Is Nothing Then
                    ' Otherwise the active browser navigates in place, replacing its current page.
                    activeDoc.wb.Navigate2(sender.Tag)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the tabs of the default preset from profiles\CurUserName\Presets.xml, one CreateNewTab
    ''' per child of that preset in file order. CurUserName must be set before the call. With no
    ''' file nothing opens, not even the homepage; with a file but no default preset, only Homepage
    ''' opens.
    ''' </summary>
    Friend Sub LoadDefaultPreset()
        ' On Error Resume Next lets the remaining statements run when any call here fails, instead
        ' of stopping the method.
        On Error Resume Next
        If File.Exists(Application.StartupPath & "\profiles\" & CurUserName + "\Presets.xml") Then
            Dim xmlPresets As Chilkat.Xml = New Chilkat.Xml
            xmlPresets.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName + "\Presets.xml")
            Dim xmlPreset As Chilkat.Xml
            ' With Nothing as the starting point, SearchForAttribute returns the first "preset"
            ' element whose default attribute is "1", or Nothing if there is none. Later presets
            ' marked default are not reached.
            xmlPreset = xmlPresets.SearchForAttribute(Nothing, "preset", "default", "1")
            If Not xmlPreset Is Nothing Then
                Dim xmlPresetTab As Chilkat.Xml
                xmlPresetTab = New Chilkat.Xml
                ' Each child of the preset is one tab entry, so a preset with three children opens
                ' three tabs in file order.
                xmlPresetTab = xmlPreset.FirstChild
                While (Not xmlPresetTab Is Nothing)
                    ' Reads the text of the entry's url element and passes it to CreateNewTab
                    ' unchanged.
                    Dim tabUrl As String = xmlPresetTab.GetChildContent("url")
                    CreateNewTab(tabUrl)
                    xmlPresetTab = xmlPresetTab.NextSibling
                End While
                xmlPresetTab.Dispose()
            Else
                'no default tab
                CreateNewTab(Homepage)
            End If
            xmlPreset.Dispose()
            xmlPresets.Dispose()
        End If
    End Sub

End Class
