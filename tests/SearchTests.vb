Imports System.Windows.Forms

' Search and translate through the main window and the provider dialog, with a profile of
' their own under the program's profiles folder (Providers.xml, Search Items.xml as Restore.zip seeds them).
Public Class SearchTests
    Implements IDisposable

    Private ReadOnly user As String = "search-" & Guid.NewGuid().ToString("N")
    Private ReadOnly folder As String = Path.Combine(Application.StartupPath, "profiles", user)
    Private ReadOnly providers As String = Path.Combine(folder, "Providers.xml")
    Private ReadOnly history As String = Path.Combine(folder, "Search Items.xml")

    Public Sub New()
        Directory.CreateDirectory(folder)
        File.WriteAllText(providers, "<providers><Provider name=""Local""><ShortName>Local</ShortName><Description>Local search</Description>" &
                          "<URL>http://127.0.0.1/</URL><Domain>127.0.0.1</Domain><Template>http://127.0.0.1/find?q={SearchString}</Template></Provider></providers>")
        File.WriteAllText(history, "<items />")
        Hydra.ModDeclarations.CurUserName = user
        Hydra.ModDeclarations.CurEncText = "Hydra" ' as the main window's Load sets it
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    Private Shared Sub Handler(ByVal target As Object, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function TabUrls(ByVal main As Hydra.HydraMain) As List(Of String)
        Return main.MdiChildren.OfType(Of Hydra.frmBrowser)().Select(Function(f) f.wb.Url.OriginalString).ToList()
    End Function

    Private Shared Function StoredItems(ByVal file As String) As List(Of String)
        Return XDocument.Load(file).Root.Elements("item").Select(Function(i) Hydra.mEncryption.Decrypt(i.Value, "Hydra")).ToList()
    End Function

    ' Answers the next message box with the given button (a timer, as the dialog is modal).
    Private Shared Function Answer(ByVal text As String) As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   For Each b In box.Controls.OfType(Of Button)().Where(Function(x) x.Text = text).ToList()
                                       b.PerformClick()
                                   Next
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ' The search box's query opens the default provider's result page in a new tab and goes,
    ' encrypted, into Search Items.xml; a new window reads the history back into the search box.
    <Fact>
    Public Sub SearchBox_OpensTheDefaultProvidersPage_AndKeepsTheHistoryEncrypted()
        Using main As New Hydra.HydraMain()
            main.readSearchItems() ' as the window's start does
            main.DefaultSearchProvider = "Local"
            For Each query As String In {"lernaean hydra", "heads"}
                main.txSearchBox.ComboBoxEx.Text = query
                Handler(main, "btnSuperSearch_Click")
            Next
            Assert.Equal({"http://127.0.0.1/find?q=lernaean hydra", "http://127.0.0.1/find?q=heads"}, TabUrls(main))
            Assert.DoesNotContain("heads", File.ReadAllText(history))
            Assert.Equal({"lernaean hydra", "heads"}, StoredItems(history))
        End Using
        Using main As New Hydra.HydraMain()
            main.readSearchItems()
            Assert.Equal({"lernaean hydra", "heads"}, main.txSearchBox.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        End Using
    End Sub

    ' Search history rules: a repeated query and any query while "don't store" is checked stay out of the history;
    ' with no provider of the default's name the built-in Google address is used; Delete empties the file.
    <Fact>
    Public Sub SearchHistory_SkipsRepeatsAndDontStore_FallsBackToGoogle_AndIsDeleted()
        Using main As New Hydra.HydraMain()
            main.readSearchItems() ' as the window's start does
            main.DefaultSearchProvider = "Local"
            main.txSearchBox.ComboBoxEx.Text = "cats"
            Handler(main, "btnSuperSearch_Click")
            Handler(main, "btnSuperSearch_Click")
            main.chkDontStoreSearchItems.Checked = True
            main.txSearchBox.ComboBoxEx.Text = "secret"
            Handler(main, "btnSuperSearch_Click")
            Assert.Equal({"cats"}, StoredItems(history))
            Assert.Equal(3, TabUrls(main).Count)
            main.chkDontStoreSearchItems.Checked = False
            main.txSearchBox.ComboBoxEx.Text = "cat" ' a part of an earlier query is another query
            Handler(main, "btnSuperSearch_Click")
            Assert.Equal({"cats", "cat"}, StoredItems(history))

            main.DefaultSearchProvider = "Nobody"
            Assert.StartsWith("http://www.google.com/custom?q=dogs&", main.GetDefaultSearchProvider("dogs", user))
            Handler(main, "btnDeleteSearchItems_Click")
            Assert.Empty(StoredItems(history))
        End Using
    End Sub

    ' The web search opens one tab per engine, in order, each with the query; an empty box opens none.
    <Fact>
    Public Sub WebSearch_OpensOneTabPerEngine()
        Using main As New Hydra.HydraMain()
            Handler(main, "btnWebSearchTop_Click")
            Assert.Empty(TabUrls(main))
            main.txSearchBox.ComboBoxEx.Text = "hydra"
            Handler(main, "btnWebSearchTop_Click")
            Assert.Equal({"http://www.google.com/search?hl=en&q=hydra&btnG=Google+Search",
                          "http://search.yahoo.com/search;_ylt=A0geu_LgQxNHWsQAdx2l87UF?p=hydra&ei=utf-8&iscqry=&fr=sfp",
                          "http://www.ask.com/web?q=hydra&search=&qsrc=0&o=0&l=dir",
                          "http://www.altavista.com/web/results?itag=ody&q=hydra&kgs=1&kls=0",
                          "http://search.msn.com/results.aspx?q=hydra&FORM=MSNH"}, TabUrls(main))
        End Using
    End Sub

    ' A recorded definition is saved into Providers.xml, edited (kept by its URL), made the default
    ' (which the search then uses) and removed.
    <Fact>
    Public Sub ProviderDialog_SavesUpdatesSetsDefaultAndRemoves()
        Dim recorded As New Hydra.SearchProviderDefinition With {.ShortName = "Wiki", .Description = "Encyclopedia",
            .Url = "http://127.0.0.1:8080/", .Domain = "127.0.0.1", .Template = "http://127.0.0.1:8080/w?search={SearchString}"}
        Using dialog As New Hydra.frmSearchproviders(recorded)
            dialog.Show()
            Assert.Equal(1, dialog.lstSearchProviders1.Items.Count)
            Handler(dialog, "btnSaveProvider_Click")
            dialog.txDescription.Text = "Free encyclopedia"
            Handler(dialog, "btnSaveProvider_Click")
            Dim saved = XDocument.Load(providers).Root.Elements("Provider").ToList()
            Assert.Equal(2, saved.Count)
            Assert.Equal("Wiki", saved(1).Attribute("name").Value)
            Assert.Equal("Free encyclopedia", saved(1).Element("Description").Value)
            Assert.Equal("http://127.0.0.1:8080/w?search={SearchString}", saved(1).Element("Template").Value)

            dialog.lstSearchProviders1.Items(1).Selected = True
            Handler(dialog, "btnProviderSetAsDefault_Click")
            Assert.Equal("http://127.0.0.1:8080/w?search=hydra", Hydra.My.MyProject.Forms.HydraMain.GetDefaultSearchProvider("hydra", user))

            Using Answer("Yes")
                Handler(dialog, "btnRemoveSearchprovider_Click")
            End Using
            Assert.Equal({"Local"}, XDocument.Load(providers).Root.Elements("Provider").Select(Function(p) p.Attribute("name").Value))
            Assert.Equal(1, dialog.lstSearchProviders1.Items.Count)
        End Using
    End Sub

    ' Provider check: a definition with a field missing is refused with a message and not written.
    <Fact>
    Public Sub ProviderDialog_RefusesIncompleteData()
        Using dialog As New Hydra.frmSearchproviders(New Hydra.SearchProviderDefinition With {.ShortName = "NoTemplate", .Url = "http://127.0.0.1:9/", .Description = "d", .Domain = "127.0.0.1", .Template = ""})
            dialog.Show()
            Using Answer("OK")
                Handler(dialog, "btnSaveProvider_Click")
            End Using
            Assert.Single(XDocument.Load(providers).Root.Elements("Provider"))
        End Using
    End Sub

    ' InterTran's address for the tab's page, from the two language lists (German to English), as
    ' the Translate button hands it to the tab (the active tab needs the shown window, whose Load logs in).
    <Fact>
    Public Sub InterTran_BuildsTheTranslatorAddressForThePage()
        Using main As New Hydra.HydraMain()
            main.cbTranexpFrom.SelectedIndex = 2
            main.cbTranExpTo.SelectedIndex = 0
            Assert.Equal("http://www.tranexp.com:2000/InterTran?from=ger&to=eng&type=url&url=http://127.0.0.1/seite.html&text=Type+word+or+text+here...&Submit=Translate",
                         main.TranExpTranslation("http://127.0.0.1/seite.html"))
        End Using
    End Sub

    ' A Babel Fish item (German to English) sends the active tab's page to babelfish, in that tab
    ' (the active tab needs the shown window: its default instance, shown once, the start's dialogs closed).
    <Fact>
    Public Sub Babelfish_TranslatesTheActiveTabsPageInPlace()
        Dim main = Hydra.My.MyProject.Forms.HydraMain
        If Not main.Visible Then
            Using t As New Timer With {.Interval = 150}
                AddHandler t.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                           f.Close()
                                       Next
                                   End Sub
                t.Start()
                main.Show()
                For i As Integer = 1 To 20
                    Application.DoEvents()
                Next
            End Using
        End If
        Hydra.ModDeclarations.CurUserName = user
        main.CreateNewTab("http://127.0.0.1/seite.html")
        Dim tab = main.ActiveMdiChild
        Try
            Handler(main, "btnAltGermanToEng_Click")
            Assert.Equal("http://babelfish.altavista.com/babelfish/trurl_pagecontent?lp=de_en&url=http://127.0.0.1/seite.html",
                         CType(tab, Hydra.frmBrowser).wb.Url.OriginalString)
        Finally
            TabsTests.CloseTabs(main) ' the start's tab too: other tests count the window's tabs
        End Try
    End Sub

    ' Translation check: with no language chosen InterTran says so and gives the "NoLanguage" sentinel.
    <Fact>
    Public Sub InterTran_WithoutLanguages_AsksForThem()
        Using main As New Hydra.HydraMain()
            Using Answer("OK")
                Assert.Equal("NoLanguage", main.TranExpTranslation("http://127.0.0.1/"))
            End Using
        End Using
    End Sub
End Class
