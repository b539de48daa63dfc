Option Strict Off
Option Explicit On
Imports Chilkat.Ssh
Imports Microsoft.vb
Imports trayIcon
Imports System.configuration
Imports VB = Microsoft.VisualBasic
Imports Microsoft.mshtml
Imports DevComponents.DotNetBar
Imports DevComponents.Tree
Imports System.Windows.Forms
Imports System.IO
Imports System.Security.Cryptography
Imports System.Security
Imports System.Security.Cryptography.SymmetricAlgorithm

Partial Public Class HydraMain
    Inherits Office2007RibbonForm
    ''' <summary>
    ''' Content text matched in Providers.xml by GetDefaultSearchProvider.
    ''' </summary>
    Friend DefaultSearchProvider As String

    ''' <summary>
    ''' Last URL a page finished loading with, set in wbr_complete.
    ''' </summary>
    Public EndURL As String

    ''' <summary>
    ''' PreviewKeyDown handler used while recording a provider; it builds the query text from key
    ''' names.
    ''' </summary>
    Private Sub wbr_key(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        ' Any statement that throws is skipped and the next one runs, so no exception leaves this
        ' key handler. At worst a single key goes unrecorded.
        On Error Resume Next
        Dim keyName As String

        ' The count rises before the filter below, so Enter and keys held with a modifier also
        ' move the parity of every later key, though they are never recorded.
        numOfChars = numOfChars + 1

        ' These are Keys enum names, not typed characters: digits come out as "D1" and the space
        ' bar as "Space". Only plain letters match a query in a URL directly.
        keyName = e.KeyCode.ToString

        ' A key held with Shift, Ctrl or Alt is dropped, so capitals typed with Shift and shifted
        ' symbols never reach either string.
        If e.Alt = False And e.Control = False And e.Shift = False And e.KeyCode <> Keys.Enter Then

            ' Only keys arriving at an odd count are kept here. SearchString takes the 1st, 3rd,
            ' 5th counted key, while SearchString1 takes every recorded key. For counts 1 to 4 on
            ' A, B, C, D, SearchString is "AC" and SearchString1 is "ABCD".
            If numOfChars Mod 2 <> 0 Then
                SearchString = SearchString + keyName
            End If

            ' wbr_complete resets only the count and leaves both strings alone, so keys typed
            ' before a page load stay at the front. From a zero count, typing A, B, then a reload,
            ' then C, D gives SearchString "AC" and SearchString1 "ABCD", because C again counts
            ' as the first key.
            SearchString1 = SearchString1 + keyName
        End If


    End Sub

    ''' <summary>
    ''' DocumentCompleted handler used while recording; it stores the finished URL and restarts the
    ''' key count.
    ''' </summary>
    Private Sub wbr_complete(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        ' A failed line here is skipped rather than raised, so the count reset at the end of this
        ' handler is still reached.
        On Error Resume Next
        ' EndURL is overwritten by each DocumentCompleted raised while this handler is attached.
        ' The last load before Stop is pressed leaves its address here.
        EndURL = e.Url.ToString
        Dim EndUrlNoParam As String
        EndUrlNoParam = EndURL.ToLower

        ' Both sides are lowercased, so the match ignores case. Keys H, E, L, L, O give
        ' SearchString "HLO", which would match "q=hlo" in any case but not "q=hello".
        EndUrlNoParam = EndUrlNoParam.Replace(SearchString.ToLower, "{SearchString}")

        ' Resetting here restarts the odd/even parity at every finished page load, so the next key
        ' again counts as the first. Under On Error Resume Next, a failure above, such as
        ' SearchString still being Nothing at ToLower, still reaches this reset.
        numOfChars = 0
    End Sub
    ''' <summary>
    ''' Ends recording for the active tab by turning its URL into a template, with the recorded
    ''' query replaced by {SearchString}, then opens the provider dialog.
    ''' </summary>
    Private Sub btnStopRecordingProvider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRecordingProvider.Click
        ' Any exception in the block, such as a failed cast of the active child or a search string
        ' that is still Nothing at ToLower, goes to the Catch. The Catch turns the Stop button
        ' back on so recording can be stopped again.
        Try
            ' Stop is disabled first, and only the Catch in this handler enables it again. After a
            ' normal finish it stays off until recording is started somewhere else.
            btnStopRecordingProvider.Enabled = False
            btnCurrentPageAdd.Enabled = True
            ' With Option Strict Off this is an implicit narrowing cast. A child form of another
            ' type throws, and the Catch below turns that into a silent exit.
            activeDoc = Me.ActiveMdiChild
            ' With no active child, no handler is detached and no dialog opens; only the two
            ' buttons change state.
            If (Not (activeDoc Is Nothing)) Then
                Dim CurrentUrl As String
                Dim SearchStringTemp As String
                Dim HrefBeforeReplacement As String
                ' SearchStringTemp keeps this empty value only on paths that never reach the
                ' Template assignment, because both matching branches overwrite it.
                SearchStringTemp = ""
                ' HrefBeforeReplacement holds whichever recorded string is actually cut out of the
                ' URL. It starts as the odd-count SearchString and is switched to SearchString1
                ' below when that one is the match.
                HrefBeforeReplacement = SearchString
                ' The template is built from the active tab's address at the moment Stop is
                ' clicked, not from EndURL.
                CurrentUrl = activeDoc.wb.Url.ToString

                ' Keys C, A, T, S from a zero count give SearchString "CT" and SearchString1
                ' "CATS". An address ending "q=cats" does not contain "ct", so the Else branch
                ' tries "cats" and matches.
                If CurrentUrl.ToLower.Contains(SearchString.ToLower) Then
                    ' The whole address is lowercased before the placeholder goes in, while the
                    ' placeholder keeps its own case. An address ending "/S?q=Cats" becomes
                    ' "/s?q={SearchString}", and every occurrence of the match is replaced, not
                    ' just the first.
                    SearchStringTemp = CurrentUrl.ToLower.Replace(HrefBeforeReplacement.ToLower, "{SearchString}")

                Else


                    ' SearchString1 holds every recorded key and is tried only when the odd-count
                    ' string is not in the URL.
                    If CurrentUrl.ToLower.Contains(SearchString1.ToLower) Then
                        ' From here on the all-keys string is the one removed. If that text also
                        ' appears in the path or domain, it is replaced there as well.
                        HrefBeforeReplacement = SearchString1
                        SearchStringTemp = CurrentUrl.ToLower.Replace(HrefBeforeReplacement.ToLower, "{SearchString}")
                    Else
                        ' The key and load handlers are detached on this path too, so recording
                        ' ends here as well.
                        RemoveHandler activeDoc.wb.PreviewKeyDown, AddressOf wbr_key
                        RemoveHandler activeDoc.wb.DocumentCompleted, AddressOf wbr_complete
                        ' The Stop button stays disabled on this path, since it was turned off
                        ' above and is not turned on again before Exit Sub.
                        MessageBoxEx.Show(msgSearchStringProblem.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        btnCurrentPageAdd.Enabled = True
                        Exit Sub


                    End If
                End If

                ' Domain and Template are written into the shared SearchProviderDef field before
                ' it is passed to the dialog.
                SearchProviderDef.Domain = activeDoc.wb.Document.Domain
                ' Template is the lowercased address carrying the literal "{SearchString}".
                ' GetDefaultSearchProvider fills exactly that placeholder later, so the two
                ' spellings must stay identical.
                SearchProviderDef.Template = SearchStringTemp
                ' Detaching both handlers ends recording for this tab. SearchString and
                ' SearchString1 are not cleared and keep their text.
                RemoveHandler activeDoc.wb.PreviewKeyDown, AddressOf wbr_key
                ' Both handlers are removed only after Domain and Template are set. An exception
                ' before this point leaves key and load capture running on the tab.
                RemoveHandler activeDoc.wb.DocumentCompleted, AddressOf wbr_complete


                ' A new dialog is built for each recording and receives the definition just filled
                ' in.
                Dim frmsearchp As New frmSearchproviders(SearchProviderDef)
                ' ShowDialog blocks this handler until the dialog closes, so the Add button below
                ' is enabled only afterwards.
                frmsearchp.ShowDialog()



            End If

            ' Add is enabled on every path that completes the Try, including the one where no
            ' child was active.
            btnCurrentPageAdd.Enabled = True

        Catch
            ' Handlers attached to the tab may still be in place here, because the RemoveHandler
            ' calls come after steps that can throw. Recorded text keeps growing if the user goes
            ' on typing.
            btnStopRecordingProvider.Enabled = True
            Exit Sub

        End Try




    End Sub

    ''' <summary>
    ''' Returns the default provider's URL with searchTerm put in place of {SearchString}, read from
    ''' the user's Providers.xml.
    ''' </summary>
    Friend Function GetDefaultSearchProvider(ByVal searchTerm As String, ByVal username As String) As String
        ' Any exception raised during the lookup sends control to the Catch at the end of this
        ' function.
        Try

            Dim providersFileExists As Boolean
            Dim SearchstringTemplate As String
            SearchstringTemplate = ""
            ' If the profile file is missing, the template stays empty and an empty string is
            ' returned, not the fallback URL below.
            providersFileExists = File.Exists(Application.StartupPath & "\profiles\" & username & "\Providers.xml")
            If providersFileExists = True Then
                Dim searchProviderXml As Chilkat.Xml
                Dim search As Chilkat.Xml
                Dim DomainXml As Chilkat.Xml
                searchProviderXml = New Chilkat.Xml
                searchProviderXml.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\Providers.xml")
                searchProviderXml.FirstChild()
                search = New Chilkat.Xml
                ' The match is on element content equal to DefaultSearchProvider, in any tag. The
                ' Template is read from that element's parent, so the provider name and its
                ' Template must be siblings.
                search = searchProviderXml.SearchAllForContent(Nothing, DefaultSearchProvider)
                If search Is Nothing Then
                    ' This fallback is used only when the file exists but no element has
                    ' DefaultSearchProvider as its content. searchTerm is inserted as given, with
                    ' no URL encoding.
                    Return "http://www.google.com/custom?q=" & searchTerm & "&sa=Search&client=YOUR_ADSENSE_CLIENT_ID&forid=1&channel=YOUR_CHANNEL_ID&ie=ISO-8859-1&oe=ISO-8859-1&cof=GALT%3A%23008000%3BGL%3A1%3BDIV%3A%23336699%3BVLC%3A663399%3BAH%3Acenter%3BBGC%3AFFFFFF%3BLBGC%3A336699%3BALC%3A0000FF%3BLC%3A0000FF%3BT%3A000000%3BGFNT%3A0000FF%3BGIMP%3A0000FF%3BLH%3A50%3BLW%3A50%3BL%3Ahttp%3A%2F%2Fwww.webapp.example%2Fimages%2FLogo.gif%3BS%3Ahttp%3A%2F%2Fwww.webapp.example%3BFORID%3A1&hl=en"
                Else
                    ' The freshly created object is replaced at once by the element GetParent
                    ' returns. DomainXml ends up as the element holding both the matched provider
                    ' name and its Template child.
                    DomainXml = New Chilkat.Xml
                    DomainXml = search.GetParent
                    ' Suppose a parent holds one child with content "Web" and a Template child
                    ' ending "q={SearchString}", and DefaultSearchProvider is "Web". This line
                    ' then reads that template, and with searchTerm "cats" the function returns it
                    ' ending "q=cats".
                    SearchstringTemplate = DomainXml.GetChildContent("Template")
                    ' These three Chilkat objects are released on this path after the Template
                    ' text has been copied into a plain string.
                    DomainXml.Dispose()
                    search.Dispose()
                    searchProviderXml.Dispose()
                End If

            End If


            ' Only the exact "{SearchString}" placeholder is filled, and searchTerm goes in
            ' unencoded.
            Return SearchstringTemplate.Replace("{SearchString}", searchTerm)
        Catch
            ' Exit Function returns Nothing here, not an empty string. Callers can therefore get a
            ' URL, "" when the profile file is missing, or Nothing after any exception.
            Exit Function

        End Try
    End Function

    ''' <summary>
    ''' Opens the provider list modally. No recording state is read or changed here.
    ''' </summary>
    Private Sub btnSearchProviders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchProviders.Click
        ' This opens the default instance of frmSearchproviders, not one built from
        ' SearchProviderDef.
        frmSearchproviders.ShowDialog()
    End Sub
    ''' <summary>
    ''' Navigates the active tab to the InterTran address built from both combo boxes and the tab's
    ''' current URL, unless the sentinel came back.
    ''' </summary>
    Private Sub btnTranslateTranexp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTranslateTranexp.Click
        ' Under On Error Resume Next, a failed cast or navigation just skips its line.
        On Error Resume Next
        ' activeDoc is a field shared by every handler in this class, so it is set again from the
        ' active child at each click.
        activeDoc = Me.ActiveMdiChild
        If (Not (activeDoc Is Nothing)) Then
            Dim tranUrl As String
            ' The address is read from wb.Url at click time, so the page translated is the one the
            ' tab shows at that moment.
            tranUrl = TranExpTranslation(activeDoc.wb.Url.ToString)
            ' For a missing selection TranExpTranslation has already shown a message. After an
            ' exception it returns the same sentinel without one.
            If (Not tranUrl = "NoLanguage") Then
                ' Navigate2 loads the translator's page in this same tab, in place of the page
                ' being translated.
                activeDoc.wb.Navigate2(tranUrl)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds an InterTran URL from the two combo selections. It returns the sentinel "NoLanguage"
    ''' when either list has no valid selection or anything throws, and btnTranslateTranexp_Click
    ''' tests for that exact text.
    ''' </summary>
    Friend Function TranExpTranslation(ByVal urlToTranslate As String) As String
        ' All four strings start empty. fromLang and toLang are filled only by the two Select
        ' blocks, and a missing selection returns before either is used.
        Dim fromLang As String
        Dim toLang As String
        Dim Url As String
        Dim FinalUrl As String
        fromLang = ""
        toLang = ""
        FinalUrl = ""
        Try
            ' The cases must follow the item order of cbTranexpFrom, and both 0 and 18 give "eng".
            ' SelectedIndex is -1 when nothing is chosen, which falls to Case Else.
            Select Case cbTranexpFrom.SelectedIndex
                Case 0
                    fromLang = "eng"
                Case 1
                    fromLang = "pob"
                Case 2
                    fromLang = "ger"
                Case 3
                    fromLang = "dut"
                Case 4
                    fromLang = "spl"
                Case 5
                    fromLang = "spa"
                Case 6
                    fromLang = "fre"
                Case 7
                    fromLang = "jpn"
                Case 8
                    fromLang = "dan"
                Case 9
                    fromLang = "ice"
                Case 10
                    fromLang = "fin"
                Case 11
                    fromLang = "ita"
                Case 12
                    fromLang = "nor"
                Case 13
                    fromLang = "swe"
                Case 14
                    fromLang = "poe"
                Case 15
                    fromLang = "rus"
                Case 16
                    fromLang = "cro"
                Case 17
                    fromLang = "hun"
                Case 18
                    fromLang = "eng"
                Case 19
                    fromLang = "che"
                Case 20
                    fromLang = "bul"
                Case 21
                    fromLang = "rom"
                Case 22
                    fromLang = "sel"
                Case 23
                    fromLang = "slo"
                Case 24
                    fromLang = "grk"
                Case 25
                    fromLang = "wel"
                Case Else
                    ' The source list is checked first. With neither box set, only this message
                    ' appears and the target list is never examined.
                    MsgBox("Please select valid language to translate from!", MsgBoxStyle.Exclamation, "No language selected!")
                    Return "NoLanguage"
            End Select

            ' This is the same table as the source list, so both combo boxes need identical item
            ' order. From index 2 and to index 0 give from=ger&to=eng.
            Select Case cbTranExpTo.SelectedIndex
                Case 0
                    toLang = "eng"
                Case 1
                    toLang = "pob"
                Case 2
                    toLang = "ger"
                Case 3
                    toLang = "dut"
                Case 4
                    toLang = "spl"
                Case 5
                    toLang = "spa"
                Case 6
                    toLang = "fre"
                Case 7
                    toLang = "jpn"
                Case 8
                    toLang = "dan"
                Case 9
                    toLang = "ice"
                Case 10
                    toLang = "fin"
                Case 11
                    toLang = "ita"
                Case 12
                    toLang = "nor"
                Case 13
                    toLang = "swe"
                Case 14
                    toLang = "poe"
                Case 15
                    toLang = "rus"
                Case 16
                    toLang = "cro"
                Case 17
                    toLang = "hun"
                Case 18
                    toLang = "eng"
                Case 19
                    toLang = "che"
                Case 20
                    toLang = "bul"
                Case 21
                    toLang = "rom"
                Case 22
                    toLang = "sel"
                Case 23
                    toLang = "slo"
                Case 24
                    toLang = "grk"
                Case 25
                    toLang = "wel"

                Case Else
                    ' This is reached only after the source check has passed. The sentinel is the
                    ' same as for the source list, so the caller cannot tell which list was empty.
                    MsgBox("Please select valid language to translate to!", MsgBoxStyle.Exclamation, "No language selected!")
                    Return "NoLanguage"
            End Select

            ' The page URL is appended with %, &, # and + escaped.
            Url = "http://www.tranexp.com:2000/InterTran?from=" & fromLang & "&to=" & toLang & "&type=url&url=" & urlToTranslate.Replace("%", "%25").Replace("&", "%26").Replace("#", "%23").Replace("+", "%2B") & "&text=Type+word+or+text+here...&Submit=Translate"
            ' The escaping on the line above handles % first, so later escapes are not escaped
            ' twice. A page address ending "x=1&y=5%" goes out as "x=1%26y=5%25", whereas escaping
            ' & first and then % would turn %26 into %2526. Characters such as ? and = pass
            ' through unchanged.
            FinalUrl = Url
            Return FinalUrl

        Catch
            ' Any exception, such as urlToTranslate being Nothing at Replace, returns the sentinel
            ' with no message, so the caller simply skips navigation.
            Return "NoLanguage"

        End Try
    End Function




    ''' <summary>
    ''' Has Google Translate handle the selected text or, with no selection, the whole page, for the
    ''' pair ar|en, by running a script inside the current page.
    ''' </summary>
    Private Sub btnGArabicToEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGArabicToEnglish.Click

        ' The type test keeps the implicit cast below from throwing when the active child is
        ' another kind of form. With no active child it is False and nothing happens.
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            ' The TypeOf test above guarantees this cast succeeds, so the Nothing check that
            ' follows is always true here.
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' The javascript: URL runs inside the current page. With text selected, that text
                ' goes to translate_t with %, &, # and + escaped; otherwise the page address,
                ' escaped, goes to translate. Only the langpair value, source|target, differs among
                ' these handlers, and ie passes the page's own character set.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=ar|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=ar|en&tbb=1&ie='+e;};")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Uses the same script as the Arabic handler, with langpair zh|en.
    ''' </summary>
    Private Sub btngChiToEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngChiToEng.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' In the selection branch, each %, &, # or + becomes % followed by its character
                ' code in uppercase hex. The text "R&D 5+5" is therefore sent as "R%26D 5%2B5",
                ' and other characters are not changed by the script.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=zh|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=zh|en&tbb=1&ie='+e;};")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair zh-CN|zh-TW, the source code first and the target
    ''' second.
    ''' </summary>
    Private Sub btnGChiSimplToTrad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGChiSimplToTrad.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' Without a selection, escape() encodes the page address: a colon becomes %3A, ?
                ' becomes %3F and = becomes %3D. Letters, digits, slashes, dots and + are left
                ' alone, which lets the whole address sit inside the single u= value.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=zh-CN|zh-TW&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=zh-CN|zh-TW&tbb=1&ie='+e;};")
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the same script with the pair reversed, zh-TW|zh-CN.
    ''' </summary>
    Private Sub btnGChiTradToSimpl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGChiTradToSimpl.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' t is tested against '' by its text. An empty selection compares equal, so a
                ' click with nothing selected takes the whole-page branch instead.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=zh-TW|zh-CN&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=zh-TW|zh-CN&tbb=1&ie='+e;};")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|ar.
    ''' </summary>
    Private Sub btnGEngToArab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToArab.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' ie gets document.charset or, if that is absent, document.characterSet. This
                ' passes the page's own encoding along with the text or address.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|ar&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|ar&tbb=1&ie='+e;};")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|fr.
    ''' </summary>
    Private Sub btnGEngToFrench_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToFrench.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' The script is one VB string in double quotes, with its JavaScript literals in
                ' single quotes. Any edit must keep that split, or the VB literal ends early.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|fr&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|fr&tbb=1&ie='+e;};")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|zh-CN.
    ''' </summary>
    Private Sub btnGEngToChinSimpl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToChinSimpl.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' t comes from the first selection source the page offers: window.getSelection,
                ' then document.getSelection, then document.selection with createRange().text.
                ' Each is guarded by && so a missing one is skipped, not called.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|zh-CN&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|zh-CN&tbb=1&ie='+e;};")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|zh-TW.
    ''' </summary>
    Private Sub btnGEngToChinTrad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToChinTrad.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' location.href is set inside the page, so the translator loads in this tab and
                ' the current page is left.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|zh-TW&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|zh-TW&tbb=1&ie='+e;};")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|de.
    ''' </summary>
    Private Sub btnGEngToGerman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToGerman.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' In langpair the source comes before the |, so de is the target language here.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|de&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|de&tbb=1&ie='+e;};")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|it.
    ''' </summary>
    Private Sub btnGEngToIta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToIta.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|it&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|it&tbb=1&ie='+e;};")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|ja.
    ''' </summary>
    Private Sub btnGEngToJap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToJap.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|ja&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|ja&tbb=1&ie='+e;};")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|ko.
    ''' </summary>
    Private Sub btnGEngToKor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToKor.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|ko&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|ko&tbb=1&ie='+e;};")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|pt.
    ''' </summary>
    Private Sub btnGEngToPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToPort.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|pt&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|pt&tbb=1&ie='+e;};")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|ru.
    ''' </summary>
    Private Sub btnGEngToRus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToRus.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|ru&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|ru&tbb=1&ie='+e;};")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair en|es.
    ''' </summary>
    Private Sub btnGEngToSpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToSpa.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=en|es&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=en|es&tbb=1&ie='+e;};")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair fr|en.
    ''' </summary>
    Private Sub btnGFreToEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGFreToEng.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=fr|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=fr|en&tbb=1&ie='+e;};")
            End If


        End If

    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair fr|de through the shared script.
    ''' </summary>
    Private Sub btnGEngToGer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGEngToGer.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' This handler sends the pair fr|de.
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=fr|de&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=fr|de&tbb=1&ie='+e;};")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair de|en.
    ''' </summary>
    Private Sub btnGGerToEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGGerToEng.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=de|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=de|en&tbb=1&ie='+e;};")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair de|fr.
    ''' </summary>
    Private Sub btnGGerToFrench_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGGerToFrench.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=de|fr&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=de|fr&tbb=1&ie='+e;};")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair it|en.
    ''' </summary>
    Private Sub btnGItalianToEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGItalianToEnglish.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=it|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=it|en&tbb=1&ie='+e;};")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair ja|en.
    ''' </summary>
    Private Sub btnGJapToEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGJapToEng.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=ja|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=ja|en&tbb=1&ie='+e;};")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair ko|en.
    ''' </summary>
    Private Sub btnGKorToEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGKorToEng.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=ko|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=ko|en&tbb=1&ie='+e;};")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair pt|en.
    ''' </summary>
    Private Sub btnGPorToEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGPorToEng.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=pt|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=pt|en&tbb=1&ie='+e;};")
            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair ru|en.
    ''' </summary>
    Private Sub BtnGRusToEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGRusToEng.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=ru|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=ru|en&tbb=1&ie='+e;};")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends the selection or page with langpair es|en, the last of the in-page script handlers.
    ''' </summary>
    Private Sub btnGspaToEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGspaToEng.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                activeDoc.wb.Navigate2("javascript:var t=((window.getSelection&&window.getSelection())||(document.getSelection&&document.getSelection())||(document.selection &&document.selection.createRange&&document.selection.createRange().text));var e=(document.charset||document.characterSet);if(t!=''){location.href='http://translate.google.com/translate_t?text='+String(t).replace(/[%&#+]/g,function(c){return '%'+c.charCodeAt(0).toString(16).toUpperCase();})+'&hl=en&langpair=es|en&tbb=1&ie='+e;}else{location.href='http://translate.google.com/translate?u='+escape(location.href)+'&hl=en&langpair=es|en&tbb=1&ie='+e;};")
            End If

        End If
    End Sub


    ''' <summary>
    ''' Sends the current page address, escaped, to the babelfish page translator with Language as
    ''' the lp pair, such as "en_zh". Any exception is swallowed, so a failure leaves the page
    ''' unchanged.
    ''' </summary>
    Private Sub TranslatePage(ByVal engine As String, ByVal Language As String)
        ' Url stays empty unless a child is active, and it is used only inside that branch.
        Dim Url As String
        Url = ""
        Try
            ' This is an implicit cast under Option Strict Off. With no active child activeDoc
            ' becomes Nothing and no request is sent.
            activeDoc = Me.ActiveMdiChild
            If (Not (activeDoc Is Nothing)) Then
                ' The address is escaped in the same order as in TranExpTranslation, % first. With
                ' Language "en_de" and a page ending "a=1&b=2", the request carries "lp=en_de" and
                ' a url value ending "a=1%26b=2", so the & stays inside the url value.
                Url = "http://babelfish.altavista.com/babelfish/trurl_pagecontent?lp=" & Language & "&url=" & activeDoc.wb.Url.ToString.Replace("%", "%25").Replace("&", "%26").Replace("#", "%23").Replace("+", "%2B")

                ' Navigate2 replaces this tab's page with the translator's version of the same
                ' address.
                activeDoc.wb.Navigate2(Url)
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Each of these six handlers differs only in the lp code it passes. The first argument is the
    ''' same text in all of them.
    ''' </summary>
    Private Sub btnAltEngToChinSimpl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltEngToChinSimpl.Click
        TranslatePage("Altavista", "en_zh")
    End Sub

    ''' <summary>
    ''' Passes lp "en_zt" for this button.
    ''' </summary>
    Private Sub btnAltEngToChinTrad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltEngToChinTrad.Click
        TranslatePage("Altavista", "en_zt")
    End Sub

    ''' <summary>
    ''' Passes lp "en_nl" for this button.
    ''' </summary>
    Private Sub btnAltEngToDutch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltEngToDutch.Click
        TranslatePage("Altavista", "en_nl")
    End Sub

    ''' <summary>
    ''' Passes lp "en_de" for this button.
    ''' </summary>
    Private Sub btnAltEngTogerman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltEngTogerman.Click
        TranslatePage("Altavista", "en_de")
    End Sub

    ''' <summary>
    ''' Passes lp "en_el" for this button.
    ''' </summary>
    Private Sub btnAltEngToGreek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltEngToGreek.Click
        TranslatePage("Altavista", "en_el")
    End Sub

    ''' <summary>
    ''' Passes lp "en_fr"; like the others, it relies on TranslatePage to escape the page address
    ''' and navigate.
    ''' </summary>
    Private Sub btnAltEngToFrench_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAltEngToFrench.Click
        TranslatePage("Altavista", "en_fr")
    End Sub

End Class
