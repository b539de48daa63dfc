' Ribbon button handlers for the main window that act on the active browser tab or on every tab:
' page translation, refresh and timed refresh, stop, tab close and reopen, URL number stepping,
' link and image extraction, colour themes, and filter toggles stored in the profile's
' Settings.xml. Most handlers use the same pattern: check that ActiveMdiChild is a frmBrowser,
' store it in the shared activeDoc field, then call its wb browser control. Timed refresh is split
' across three members. cbRefresh_Click starts a timer tagged with the tab caption,
' RefreshTimerTick refreshes the matching tabs, and btnStop_Click sets stopRefreshTimers so the
' next tick of each timer stops it.
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography
Imports System.Net

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "Fields"
    ''' <summary>
    ''' Mirrors the Block Ads checkbox and is written to Settings.xml as the "adblocker" element
    ''' whenever the user changes it.
    ''' </summary>
    Friend adblocker As Boolean
    ''' <summary>
    ''' Mirrors the Block Popups checkbox and is written to Settings.xml as the "popupblocker"
    ''' element.
    ''' </summary>
    Friend popupblocker As Boolean
    ''' <summary>
    ''' Mirrors the phishing checkbox and is written to Settings.xml as the "phishingfilter"
    ''' element.
    ''' </summary>
    Friend phishingfilter As Boolean
    ''' <summary>
    ''' A single flag shared by every refresh timer, so one press of Stop ends all of them at their
    ''' next tick, and the next timed refresh that starts clears it again.
    ''' </summary>
    Dim stopRefreshTimers As Boolean
    Public StartURL As String
    'Used in autologins recording
    Public LastActiveTab As New Collection
    ''' <summary>
    ''' Amounts that ForwardBackward adds to or subtracts from the number found in the last URL
    ''' segment.
    ''' </summary>
    Dim IncreaseStep As Integer = 1, DecreaseStep As Integer = 1
#End Region


#Region "Translate Buttons"


    ''' <summary>
    ''' Each translate button passes the engine name and a pair code to TranslatePage; the pair is
    ''' the source and target language codes joined by an underscore, e.g. "en_it" for English to
    ''' Italian.
    ''' </summary>
    Private Sub btnAltEngToItalian_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltEngToItalian.Click
        TranslatePage("Altavista", "en_it")
    End Sub

    Private Sub btnAltEngToJapanese_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltEngToJapanese.Click
        TranslatePage("Altavista", "en_ja")
    End Sub

    Private Sub btnAltEngToKorean_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltEngToKorean.Click
        TranslatePage("Altavista", "en_ko")
    End Sub

    Private Sub btnAltEngToPortuguese_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltEngToPortuguese.Click
        TranslatePage("Altavista", "en_pt")
    End Sub

    Private Sub btnAltEngToRussian_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltEngToRussian.Click
        TranslatePage("Altavista", "en_ru")
    End Sub

    Private Sub btnAltEngToSpanish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltEngToSpanish.Click
        TranslatePage("Altavista", "en_es")
    End Sub

    Private Sub btnAltChinSimplToEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltChinSimplToEnglish.Click
        TranslatePage("Altavista", "zh_en")
    End Sub

    Private Sub btnAltChinTradToEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltChinTradToEnglish.Click
        TranslatePage("Altavista", "zt_en")
    End Sub

    Private Sub btnDutchToEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDutchToEnglish.Click
        TranslatePage("Altavista", "nl_en")
    End Sub

    Private Sub btnDutchToFrench_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDutchToFrench.Click
        TranslatePage("Altavista", "nl_fr")
    End Sub

    Private Sub btnFrenchToEng_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFrenchToEng.Click
        TranslatePage("Altavista", "fr_en")
    End Sub

    Private Sub btnFrenchToGerman_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFrenchToGerman.Click
        TranslatePage("Altavista", "fr_de")
    End Sub

    Private Sub btnFrenchToItalian_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFrenchToItalian.Click
        TranslatePage("Altavista", "fr_it")
    End Sub

    Private Sub btnFrenchToGreek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFrenchToGreek.Click
        TranslatePage("Altavista", "fr_el")
    End Sub

    Private Sub btnFrenchToSpanish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFrenchToSpanish.Click
        TranslatePage("Altavista", "fr_es")
    End Sub

    Private Sub btnAltFrenchToPort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltFrenchToPort.Click
        TranslatePage("Altavista", "fr_pt")
    End Sub

    Private Sub btnAltFrenchToDutch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltFrenchToDutch.Click
        TranslatePage("Altavista", "fr_nl")
    End Sub

    Private Sub btnAltGermanToEng_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltGermanToEng.Click
        TranslatePage("Altavista", "de_en")
    End Sub

    Private Sub btnAltGermanToFrench_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltGermanToFrench.Click
        TranslatePage("Altavista", "de_fr")
    End Sub

    Private Sub btnAltItalianToEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltItalianToEnglish.Click
        TranslatePage("Altavista", "it_en")
    End Sub

    Private Sub btnAltItalianToFrench_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltItalianToFrench.Click
        TranslatePage("Altavista", "it_fr")
    End Sub

    Private Sub btnAltJapaneseToEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltJapaneseToEnglish.Click
        TranslatePage("Altavista", "ja_en")
    End Sub

    Private Sub btnAltKoreanToEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltKoreanToEnglish.Click
        TranslatePage("Altavista", "ko_en")
    End Sub

    Private Sub btnAltRussianToEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltRussianToEnglish.Click
        TranslatePage("Altavista", "ru_en")
    End Sub

    Private Sub btnAltSpanishToEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltSpanishToEnglish.Click
        TranslatePage("Altavista", "es_en")
    End Sub

    Private Sub btnAltSpanishToFrench_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltSpanishToFrench.Click
        TranslatePage("Altavista", "es_fr")
    End Sub

    Private Sub btnAltPortugueseToEnglish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAltPortugueseToEnglish.Click
        TranslatePage("Altavista", "pt_en")
    End Sub

    Private Sub btnAltPortugueseToFrench_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltPortugueseToFrench.Click
        TranslatePage("Altavista", "pt_fr")
    End Sub

#End Region


    Private Sub btnSetHomepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetHomepage.Click, bbtnHomePageCurTab.Click

        ' With On Error Resume Next, a failure while reading the URL (for example a tab with no
        ' Url yet) leaves actWebURL empty, so the dialog opens without a suggested page instead of
        ' failing.
        On Error Resume Next
        Dim actWebURL As String = ""

        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                actWebURL = activeDoc.wb.Url.ToString
            End If
        End If

        ' The dialog is given the current page as its suggested homepage only when a browser tab
        ' supplied a non-empty URL.
        If actWebURL <> "" Then
            Dim dlg As New frmHomeDialog(actWebURL)
            dlg.ShowDialog()
        Else
            Dim dlg As New frmHomeDialog
            dlg.ShowDialog()

        End If
    End Sub

    Private Sub btnRefreshCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshCurrent.Click, btnRefreshCurrent2.Click
        ' Errors are skipped, so pressing refresh with no browser tab or no loaded page does
        ' nothing.
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                activeDoc.wb.Refresh()
            End If
        End If

    End Sub

    Private Sub btnRefreshNoCache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshNoCache.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                ' Completely asks the browser to refetch the page instead of using the cache,
                ' unlike the plain Refresh in btnRefreshCurrent_Click.
                activeDoc.wb.Refresh(WebBrowserRefreshOption.Completely)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Starts a repeating refresh for the active browser tab, using the number of seconds typed in
    ''' the combo box; each click adds another independent timer, and nothing here stops the earlier
    ''' ones.
    ''' </summary>
    Private Sub cbRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbRefresh.Click
        Dim tabCaption As String = ""
        Dim refreshSeconds As Integer
        Dim timerRefresh As New Timer

        Try

            If cbRefresh.ComboBoxEx.Text <> "" Then
                If IsNumeric(cbRefresh.ComboBoxEx.Text) Then
                    ' The numeric text is converted implicitly to Integer, so a fractional value
                    ' is rounded first.
                    refreshSeconds = cbRefresh.ComboBoxEx.Text
                    If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                        tabCaption = Me.ActiveMdiChild.Text
                        ' For example, 30 typed in the box becomes an interval of 30000 ms.
                        timerRefresh.Interval = refreshSeconds * 1000    ' to milliseconds
                        ' The tab is identified by its caption rather than by a reference, so
                        ' RefreshTimerTick refreshes every browser tab whose caption equals this
                        ' text at tick time.
                        timerRefresh.Tag = tabCaption
                        AddHandler timerRefresh.Tick, AddressOf RefreshTimerTick
                        ' Clearing the shared flag here also keeps alive any older timer that has
                        ' not ticked since Stop was pressed.
                        stopRefreshTimers = False
                        timerRefresh.Start()
                    Else
                        Exit Sub

                    End If
                Else
                    ' Non-numeric input only shows a warning; no timer is started.
                    Dim result As DialogResult = DevComponents.DotNetBar.MessageBoxEx.Show(msgInvalidRefreshValue.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs on each refresh timer tick; sender is the timer, and its Tag holds the caption captured
    ''' by cbRefresh_Click.
    ''' </summary>
    Private Sub RefreshTimerTick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' stopRefreshTimers is set by the Stop button. Stopping here is the only way a refresh
            ' timer ends apart from an error.
            If stopRefreshTimers Then
                sender.Stop()
                Exit Sub
            End If
            ' Scans all MDI children on every tick, because the tab is matched by caption and may
            ' have moved or been closed; if no caption matches, the tick does nothing and the
            ' timer keeps running.
            For i As Integer = 0 To Me.MdiChildren.GetLength(0) - 1
                If TypeOf Me.MdiChildren(i) Is frmBrowser Then
                    If Me.MdiChildren(i).Text = sender.tag Then

                        ' Only the tab form's direct child controls are searched for the
                        ' exBrowser; the cast to WebBrowser relies on exBrowser being a
                        ' WebBrowser.
                        For Each ctr As Control In Me.MdiChildren(i).Controls
                            If TypeOf ctr Is exBrowser Then
                                CType(ctr, WebBrowser).Refresh()
                            End If
                        Next ctr
                    End If
                End If
            Next i

        Catch
            ' Any error during the scan stops this timer for good.
            sender.Stop()

        End Try
    End Sub

    ' The ribbon's Tabs item also shows the open tabs as thumbnails.
    Private Sub btnTabs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabs.Click
        ' The thumbnail window is shown non-modally with the main form as its owner.
        Dim thumbs As New frmActiveTabs
        thumbs.Show(Me)
    End Sub

    Private Sub btnRemoveTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveTab.Click, btnCloseTab1.Click
        If Me.ActiveMdiChild IsNot Nothing Then Me.ActiveMdiChild.Close()
    End Sub


    Private Sub btnRemoveAllTabs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAllTabs.Click, btnCloseAll.Click
        Try
            ' MdiChildren is copied to a local array first, so closing forms inside the loop does
            ' not change the list being walked.
            Dim children() As Form = Me.MdiChildren
            For i As Integer = 0 To children.GetLength(0) - 1
                children(i).Close()
                children(i).Dispose()
                ' DoEvents lets each closed form finish its close and dispose messages before the
                ' next one is closed.
                System.Windows.Forms.Application.DoEvents()
            Next

            ' A fresh document is created once all tabs are gone, so the window is never left with
            ' no tab.
            CreateNewDocument()


        Catch
        End Try
    End Sub
    Private Sub btnUpToDomain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = Me.ActiveMdiChild
                If activeDoc.wb.Document IsNot Nothing Then
                    ' Document.Domain is only the host name, with no scheme or path, and that is
                    ' the value passed to Navigate2.
                    activeDoc.wb.Navigate2(activeDoc.wb.Document.Domain)
                End If
            End If
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    Private Sub btnFastBackward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFastBackward.Click
        ForwardBackward("B")
    End Sub

    Private Sub btnFastForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFastForward.Click
        ForwardBackward("F")
    End Sub
    ''' <summary>
    ''' Steps a number in the last path segment of the current URL up ("F") or down (any other
    ''' value) and navigates to the result, e.g. ".../page12.html" forward with step 1 becomes
    ''' ".../page13.html".
    ''' </summary>
    Private Sub ForwardBackward(ByVal Direction As String)

        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = Me.ActiveMdiChild
                If activeDoc IsNot Nothing Then
                    Dim NewURL As String
                    Dim NumberFromEnd As String = ""
                    Dim ActiveUrl As String = activeDoc.wb.Url.ToString
                    Dim ActiveUrlParts() As String = activeDoc.wb.Url.ToString.Split("/"c)
                    ' Only the text after the final "/" is examined; for a URL ending in "/", that
                    ' segment is empty and nothing happens.
                    Dim LastPart As String = ActiveUrlParts(ActiveUrlParts.GetUpperBound(0))

                    ' Every digit in the segment is collected in order, even when the digits are
                    ' not adjacent.
                    For Numchar As Integer = 0 To LastPart.Length - 1
                        Dim ActiveChar As Char = LastPart.Chars(Numchar)
                        If Char.IsDigit(ActiveChar) Then
                            NumberFromEnd &= ActiveChar.ToString
                        End If
                    Next

                    If NumberFromEnd <> "" Then
                        ' CLng drops leading zeros, so "img007.jpg" stepped forward becomes
                        ' "img8.jpg".
                        Dim num As Long = CLng(NumberFromEnd)
                        If Direction = "F" Then
                            num = num + IncreaseStep
                            ' The URL prefix up to the last segment is kept, and within the
                            ' segment the first and every later occurrence of the digit string is
                            ' replaced.
                            NewURL = ActiveUrl.Substring(0, ActiveUrl.Length - LastPart.Length) & LastPart.Replace(NumberFromEnd, CStr(num))
                            activeDoc.wb.Navigate2(NewURL)

                        Else
                            num = num - DecreaseStep
                            ' Going backward stops at 1: a result of zero or less, e.g. page1
                            ' minus 1, leaves the page where it is.
                            If num <= 0 Then
                                Exit Sub

                            End If
                            NewURL = ActiveUrl.Substring(0, ActiveUrl.Length - LastPart.Length) & LastPart.Replace(NumberFromEnd, CStr(num))
                            activeDoc.wb.Navigate2(NewURL)

                        End If
                    End If

                End If
            End If

        Catch
        End Try

    End Sub

    Private Sub btnUrlAliases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUrlAliases.Click
        ' Shows the application's default UrlAliases form instance non-modally.
        My.Forms.UrlAliases.Show()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                activeDoc.wb.Stop()
                ' Stopping one tab also sets the shared flag, so every timed refresh ends at its
                ' next tick, not only the one for this tab.
                stopRefreshTimers = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops loading in every browser tab, but unlike btnStop_Click it leaves stopRefreshTimers
    ''' unchanged, so timed refreshes continue.
    ''' </summary>
    Private Sub btnStopAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStopAll.Click
        Try
            For Each chld As Form In Me.MdiChildren
                If TypeOf chld Is frmBrowser Then
                    CType(chld, frmBrowser).wb.Stop()
                End If
            Next
        Catch
        End Try
    End Sub

    Private Sub btnLastTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndoLastTab.Click
        Try

            ' LastActiveTab is a 1-based Collection used as a stack: the most recently added URL
            ' is reopened in a new tab and then removed; when the collection is empty the index
            ' fails and the catch makes the click do nothing.
            CreateNewTab(LastActiveTab(LastActiveTab.Count).ToString)
            LastActiveTab.Remove(LastActiveTab.Count)
        Catch
        End Try
    End Sub

    Private Sub btnInternetOptionsIE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInternetOptionsIE.Click
        Try
            ' Opens the Windows Internet Options control panel through rundll32 in a separate
            ' process; a launch error is shown to the user.
            Shell("rundll32.exe shell32.dll,Control_RunDLL inetcpl.cpl,,0", CType(5, AppWinStyle))
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnPrivacyReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrivacyReport.Click
        Dim vbShell As New SHDocVw.ShellUIHelper
        Dim arg As Object = Nothing

        Try
            ' Asks the shell helper to show the browser UI named "PrivacySettings"; arg carries no
            ' options.
            vbShell.ShowBrowserUI("PrivacySettings", arg)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

        vbShell = Nothing
    End Sub

    ''' <summary>
    ''' Builds an HTML page that lists the active page's links and opens it in a new browser tab.
    ''' </summary>
    Private Sub btnExtractLinks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExtractLinks.Click
        Try

            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = Me.ActiveMdiChild
                If activeDoc IsNot Nothing Then
                    ' The StringBuilder starts at a capacity of 400 characters and grows as links
                    ' are appended.
                    Dim sb As New System.Text.StringBuilder("<HTML><HEAD>Links collected from ", 400)
                    sb.Append(activeDoc.wb.Url.ToString)
                    sb.Append("</HEAD><BODY>")
                    For j As Integer = 0 To activeDoc.wb.Document.Links.Count - 1

                        ' Each entry is the link's own outer HTML, so it stays clickable, followed
                        ' by its title attribute.
                        sb.Append("<BR>" & activeDoc.wb.Document.Links(j).OuterHtml & " ::: " & activeDoc.wb.Document.Links(j).GetAttribute("title").ToString & "</BR>")
                        ' DoEvents keeps the window responsive while long link lists are built.
                        System.Windows.Forms.Application.DoEvents()
                    Next
                    sb.Append("</BODY></HTML>")
                    Dim frmLinks As New frmBrowser
                    ' The page text is set on the new form's browser before CreateNewBrowser adds
                    ' it as a tab.
                    frmLinks.wb.DocumentText = sb.ToString
                    CreateNewBrowser(frmLinks)
                    sb = Nothing

                End If
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Downloads every img element's source from the active page into a folder, one asynchronous
    ''' WebClient per image.
    ''' </summary>
    Private Sub btnExtractImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtractImages.Click
        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = Me.ActiveMdiChild
                If activeDoc IsNot Nothing Then
                    Dim exb As exBrowser = activeDoc.wb
                    Dim mshtmlDoc As mshtml.HTMLDocument = CType(exb.Document.DomDocument, mshtml.HTMLDocument)
                    Dim ElmColl As mshtml.IHTMLElementCollection = mshtmlDoc.getElementsByTagName("img")
                    Dim cnt As Int16 = 0
                    ' The default target, "Downloaded Images" under My Pictures, is created even
                    ' when the user then picks another folder.
                    If Not My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyPictures & "\Downloaded Images") Then
                        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyPictures & "\Downloaded Images")
                    End If
                    Dim LocalFolder As String = My.Computer.FileSystem.SpecialDirectories.MyPictures & "\Downloaded Images\"
                    Dim myFolderBrowser As New FolderBrowserDialog
                    ' Cancelling the folder dialog keeps the default folder.
                    If myFolderBrowser.ShowDialog() = DialogResult.OK Then
                        LocalFolder = myFolderBrowser.SelectedPath
                    End If


                    For Each el As mshtml.IHTMLElement In ElmColl
                        cnt += 1
                        Dim imageUrl As String = CStr(el.getAttribute("src", 0))
                        ' Images with no or empty src are skipped.
                        If Not (imageUrl Is Nothing OrElse imageUrl.Length = 0) Then
                            Dim elName As String = CStr(el.getAttribute("name", 0))
                            If Not Uri.IsWellFormedUriString(imageUrl, UriKind.Absolute) Then
                                ' A relative src such as "img/a.png" is resolved against the page
                                ' URL to an absolute address before downloading.
                                imageUrl = New Uri(exb.Url, imageUrl).ToString
                            End If
                            Dim URLparts() As String = imageUrl.Split("/"c)
                            Dim client As New System.Net.WebClient
                            ' The file name is the last "/" segment of the image URL, so query
                            ' strings stay part of the name.
                            Dim fileName As String = URLparts(URLparts.GetUpperBound(0))
                            ' Only the part after a backslash or drive colon, so the file stays in the folder.
                            fileName = fileName.Substring(fileName.LastIndexOfAny(New Char() {"\"c, ":"c}) + 1)
                            ' Names that are empty or made only of spaces and dots, such as "..",
                            ' are skipped so nothing is written outside the chosen folder.
                            If fileName = "" OrElse fileName.Trim(" "c, "."c) = "" Then Continue For
                            ' The download runs in the background, so this loop does not wait and
                            ' files appear after the method returns.
                            client.DownloadFileAsync(New System.Uri(imageUrl), LocalFolder & "\" & fileName)
                            AddHandler client.DownloadDataCompleted, AddressOf ImageDownloadCompleted
                        End If
                    Next

                End If
            End If
        Catch ex As Exception
            MsgBox("System exception. Description: " & ex.Message.ToString)
        End Try
    End Sub
    Private Sub ImageDownloadCompleted(ByVal sender As Object, ByVal e As System.Net.DownloadDataCompletedEventArgs)
    End Sub
    Private Sub btnExtractAllMHT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExtractAllMHT.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                ' Hands the current page URL to the download-all dialog, shown modally.
                Dim DlgDownloadAll As New frmDownloadAll(activeDoc.wb.Url.ToString)
                DlgDownloadAll.ShowDialog()
            End If
        End If
    End Sub

    Private Sub buttonStyleCustom_ColorPreview(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ColorPreviewEventArgs) Handles buttonStyleCustom.ColorPreview
        ' Recolours the ribbon live while the user hovers over colours, tinting the base scheme
        ' held in m_BaseColorScheme; nothing is saved here.
        DevComponents.DotNetBar.RibbonPredefinedColorSchemes.ChangeOffice2007ColorTable(Me, Me.m_BaseColorScheme, e.Color)
    End Sub

    ''' <summary>
    ''' Set once the user commits a custom colour in buttonStyleCustom_SelectedColorChanged.
    ''' </summary>
    Private m_ColorSelected As Boolean
    ''' <summary>
    ''' The predefined Office 2007 scheme that custom colours are applied on top of.
    ''' </summary>
    Friend m_BaseColorScheme As DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme

    ''' <summary>
    ''' Applies the chosen colour and stores it in the profile so it can be restored later.
    ''' </summary>
    Private Sub buttonStyleCustom_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonStyleCustom.SelectedColorChanged
        Try
            Dim gStyle As String
            Me.m_ColorSelected = True
            DevComponents.DotNetBar.RibbonPredefinedColorSchemes.ChangeOffice2007ColorTable(Me, Me.m_BaseColorScheme, Me.buttonStyleCustom.SelectedColor)
            ' Settings are only written when the profile's Settings.xml already exists; without it
            ' the colour lasts for this session only.
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
                Dim xsettings As Chilkat.Xml
                xsettings = New Chilkat.Xml
                xsettings.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                ' The colour is stored as its signed ARGB integer, e.g. opaque red is "-65536".
                gStyle = CStr(buttonStyleCustom.SelectedColor.ToArgb())
                xsettings.UpdateChildContent("setcolor", gStyle)
                ' Style "None" records that a custom colour replaced any predefined style.
                xsettings.UpdateChildContent("style", "None")
                xsettings.GetRoot2()
                xsettings.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                xsettings.Dispose()

            End If

        Catch ex As Exception
        End Try
    End Sub

    ' Tab colour and Tab colour 2 of the tab menu colour the selected (right-clicked) tab's header,
    ' a gradient from the first colour to the second.
    Private Sub colTabColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles colTabColor.SelectedColorChanged, colTabColor2.SelectedColorChanged
        ' The handler serves both colour pickers, and sender tells which one changed: the first
        ' sets the start colour and the second the end colour of the gradient.
        If tabStrip1.SelectedTab Is Nothing Then Exit Sub
        If sender Is colTabColor Then
            tabStrip1.SelectedTab.BackColor = colTabColor.SelectedColor
        Else
            tabStrip1.SelectedTab.BackColor2 = colTabColor2.SelectedColor
        End If
    End Sub

    Private Sub btnAddTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTab.Click
        ' New tabs open on about:blank rather than a homepage.
        CreateNewTab("about:blank")
    End Sub

    Private Sub btnAddToDesktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToDesktop.Click
        Dim ShellUIHelper As New SHDocVw.ShellUIHelper
        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = Me.ActiveMdiChild
                If activeDoc IsNot Nothing Then
                    Dim AddToDeskTopItem As Object = Nothing
                    Dim AddToDesktopExb As exBrowser
                    AddToDesktopExb = activeDoc.wb
                    ' The current page's URL and title are given to the shell to add as a desktop
                    ' item; any failure is shown in a message box.
                    ShellUIHelper.AddDesktopComponent(AddToDesktopExb.Url.ToString, AddToDesktopExb.Document.Title)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

        ShellUIHelper = Nothing
    End Sub



    Private Sub ButtonItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem25.Click
        ' Performs the same action as btnRemoveTab_Click: closes the active tab, if any.
        If Me.ActiveMdiChild IsNot Nothing Then Me.ActiveMdiChild.Close()
    End Sub


    Private Sub chkBlockAds_CheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkBlockAds.CheckedChanged
        Try
            Dim settingsFile As Chilkat.Xml
            ' The loading flag keeps the checkbox changes made while settings are loaded from
            ' being written back to the file.
            If Not loading Then

                adblocker = chkBlockAds.Checked

                If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
                    settingsFile = New Chilkat.Xml
                    settingsFile.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    ' The value is written as "True" or "False" by CStr.
                    settingsFile.UpdateChildContent("adblocker", CStr(adblocker))
                    settingsFile.GetRoot2()
                    settingsFile.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    settingsFile.Dispose()
                End If
                Application.DoEvents()

                ' The ad filter list is loaded only the first time blocking is switched on; if
                ' adsFilter already has entries, they are reused.
                If adblocker Then
                    If adsFilter.Count > 0 Then
                        Exit Sub

                    Else
                        LoadAdsFilter()

                    End If

                End If

            End If
        Catch

        End Try
    End Sub

    Private Sub chkBlockPopups_CheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkBlockPopups.CheckedChanged
        Try
            Dim settingsFile As Chilkat.Xml
            If Not loading Then

                popupblocker = chkBlockPopups.Checked

                If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
                    settingsFile = New Chilkat.Xml
                    settingsFile.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    ' Same save pattern as the ad blocker, under the "popupblocker" element.
                    settingsFile.UpdateChildContent("popupblocker", CStr(popupblocker))
                    settingsFile.GetRoot2()
                    settingsFile.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    settingsFile.Dispose()
                End If
                Application.DoEvents()

                If popupblocker Then
                    ' The popup filter is loaded once, on the first enable, when PopupsFilter is
                    ' still empty.
                    If PopupsFilter.Count > 0 Then
                        Exit Sub

                    Else
                        LoadPopupsFilter()

                    End If
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub chkPhish_CheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkPhish.CheckedChanged
        Try
            Dim settingsFile As Chilkat.Xml
            If Not loading Then
                ' Unlike the other two filters, turning this on saves the flag but loads no list
                ' here.
                phishingfilter = chkPhish.Checked

                If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
                    settingsFile = New Chilkat.Xml
                    settingsFile.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    settingsFile.UpdateChildContent("phishingfilter", CStr(phishingfilter))
                    settingsFile.GetRoot2()
                    settingsFile.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    settingsFile.Dispose()

                End If

            End If
        Catch
        End Try
    End Sub

    Private Sub btnImportIEFavorites_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImportIEFavorites.Click
        ' Delegates the import of Internet Explorer favorites to ImportIEFavorites.
        ImportIEFavorites()
    End Sub

    Private Sub btnmanageFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmanageFavorites.Click, btnOrganizefavorites.Click, btnManagefavoritesShortcut.Click
        Dim newFavManager As New FavoritesManager
        ' The favorites manager is modal, so the main window waits until it closes.
        newFavManager.ShowDialog()

    End Sub

#Region "Record AutoLogins"
    ''' <summary>
    ''' Starts recording an auto-login on the active browser tab: it resets the shared newLogin
    ''' record, stores the start URL and user, and hooks key, page-load, click and focus-loss events
    ''' that feed the recording.
    ''' </summary>
    Private Sub btnStartRecording_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartRecording.Click
        Try
            ' Start is disabled before anything else, and Stop is enabled at the end even when the
            ' active tab is not a browser.
            Me.btnStartRecording.Enabled = False
            ' This local activeDoc hides the form-level field of the same name inside this method.
            Dim activeDoc As frmBrowser
            Dim HtmlEl As System.Windows.Forms.HtmlElement
            activeDoc = TryCast(Me.ActiveMdiChild, frmBrowser)
            If activeDoc IsNot Nothing Then
                ' All recorded values from any earlier login are cleared before the new start URL
                ' is stored.
                With newLogin
                    .ClickOn = ""
                    .EndURL = ""
                    .EnteredData.Clear()
                    .MouseClicks.Clear()
                    .StartURL = ""

                End With
                newLogin.StartURL = activeDoc.wb.Url.ToString
                newLogin.CurUser = CurUser
                AddHandler activeDoc.wb.PreviewKeyDown, AddressOf Me.wbr_key
                AddHandler activeDoc.wb.DocumentCompleted, AddressOf Me.wbr_complete

                ' Click and focus-loss handlers are attached to each element of the page loaded
                ' now; elements of later pages are not covered by this loop.
                For Each HtmlEl In activeDoc.wb.Document.All
                    AddHandler HtmlEl.MouseUp, AddressOf Me.ProcessClick
                    AddHandler HtmlEl.LostFocus, AddressOf Me.CatchData
                Next
            End If

            Me.btnStopRecording1.Enabled = True

        Catch
        End Try

    End Sub


#End Region

End Class
