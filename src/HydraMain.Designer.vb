<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ribbonControl1 = New DevComponents.DotNetBar.RibbonControl
        Me.ribbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.barTools = New DevComponents.DotNetBar.RibbonBar
        Me.btnBack = New DevComponents.DotNetBar.ButtonItem
        Me.btnForward = New DevComponents.DotNetBar.ButtonItem
        Me.btnStop = New DevComponents.DotNetBar.ButtonItem
        Me.btnStopAll = New DevComponents.DotNetBar.ButtonItem
        Me.btnRefreshCurrent = New DevComponents.DotNetBar.ButtonItem
        Me.btnRefreshCurrent2 = New DevComponents.DotNetBar.ButtonItem
        Me.btnRefreshNoCache = New DevComponents.DotNetBar.ButtonItem
        Me.btnRefreshGroup = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.cbRefresh = New DevComponents.DotNetBar.ComboBoxItem
        Me.Home = New DevComponents.DotNetBar.ButtonItem
        Me.btnGoHome = New DevComponents.DotNetBar.ButtonItem
        Me.HomeCategory = New DevComponents.DotNetBar.ButtonItem
        Me.btnHydraHome = New DevComponents.DotNetBar.ButtonItem
        Me.btnSetHomepage = New DevComponents.DotNetBar.ButtonItem
        Me.btnNewTab = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddTab = New DevComponents.DotNetBar.ButtonItem
        Me.btnCloneTab1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnRemoveTab = New DevComponents.DotNetBar.ButtonItem
        Me.btnRemoveAllTabs = New DevComponents.DotNetBar.ButtonItem
        Me.txAddress = New DevComponents.DotNetBar.ComboBoxItem
        Me.btnGo = New DevComponents.DotNetBar.ButtonItem
        Me.txSearchBox = New DevComponents.DotNetBar.ComboBoxItem
        Me.btnSuperSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnWebSearchTop = New DevComponents.DotNetBar.ButtonItem
        Me.btnImagesSearchTop = New DevComponents.DotNetBar.ButtonItem
        Me.btnVideoSearchTop = New DevComponents.DotNetBar.ButtonItem
        Me.btnSpecialSearchTop = New DevComponents.DotNetBar.ButtonItem
        Me.chkDontStoreSearchItems = New DevComponents.DotNetBar.CheckBoxItem
        Me.btnDeleteSearchItems = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.btnFastBackward = New DevComponents.DotNetBar.ButtonItem
        Me.btnDecreaseBy1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnDecreaseby5 = New DevComponents.DotNetBar.ButtonItem
        Me.btnDecreaseBy10 = New DevComponents.DotNetBar.ButtonItem
        Me.btnFastForward = New DevComponents.DotNetBar.ButtonItem
        Me.btnIncrease1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnIncreaseby5 = New DevComponents.DotNetBar.ButtonItem
        Me.btnIncreaseby10 = New DevComponents.DotNetBar.ButtonItem
        Me.btnUpToDomain = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar
        Me.gallery = New DevComponents.DotNetBar.GalleryContainer
        Me.btnAddToGallery = New DevComponents.DotNetBar.ButtonItem
        Me.ribbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.ribEdit = New DevComponents.DotNetBar.RibbonBar
        Me.btnCut = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopy = New DevComponents.DotNetBar.ButtonItem
        Me.btnPaste = New DevComponents.DotNetBar.ButtonItem
        Me.btnSelectAll = New DevComponents.DotNetBar.ButtonItem
        Me.btnUndoLastTab = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer15 = New DevComponents.DotNetBar.ItemContainer
        Me.btnClipBoardContainer = New DevComponents.DotNetBar.ButtonItem
        Me.btnLoadCollector = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddToClipboardContainer = New DevComponents.DotNetBar.ButtonItem
        Me.btnclearContainer = New DevComponents.DotNetBar.ButtonItem
        Me.ribbarFind = New DevComponents.DotNetBar.RibbonBar
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem
        Me.txFind = New DevComponents.DotNetBar.TextBoxItem
        Me.btnInlineFind = New DevComponents.DotNetBar.ButtonItem
        Me.btnFindDown = New DevComponents.DotNetBar.ButtonItem
        Me.btnFindUp = New DevComponents.DotNetBar.ButtonItem
        Me.btnHighlight = New DevComponents.DotNetBar.ButtonItem
        Me.cpHighlight = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.ribDocument = New DevComponents.DotNetBar.RibbonBar
        Me.btnFontSize = New DevComponents.DotNetBar.ButtonItem
        Me.btnLarge = New DevComponents.DotNetBar.ButtonItem
        Me.btnLarger = New DevComponents.DotNetBar.ButtonItem
        Me.btnNormalFont = New DevComponents.DotNetBar.ButtonItem
        Me.btnSmaller = New DevComponents.DotNetBar.ButtonItem
        Me.btnSmallest = New DevComponents.DotNetBar.ButtonItem
        Me.btnZoom = New DevComponents.DotNetBar.ButtonItem
        Me.btnZoomIn = New DevComponents.DotNetBar.ButtonItem
        Me.btnZoomOut = New DevComponents.DotNetBar.ButtonItem
        Me.btnZoom500 = New DevComponents.DotNetBar.ButtonItem
        Me.btnZoom200 = New DevComponents.DotNetBar.ButtonItem
        Me.btnZoom150 = New DevComponents.DotNetBar.ButtonItem
        Me.btnZoom100 = New DevComponents.DotNetBar.ButtonItem
        Me.btnZoom75 = New DevComponents.DotNetBar.ButtonItem
        Me.btnZoom50 = New DevComponents.DotNetBar.ButtonItem
        Me.btnViewSource = New DevComponents.DotNetBar.ButtonItem
        Me.btnDocExplorer = New DevComponents.DotNetBar.ButtonItem
        Me.ribTranslate = New DevComponents.DotNetBar.RibbonBar
        Me.cbTranexpFrom = New DevComponents.DotNetBar.ComboBoxItem
        Me.cbTranExpTo = New DevComponents.DotNetBar.ComboBoxItem
        Me.btnTranslateTranexp = New DevComponents.DotNetBar.ButtonItem
        Me.btnTranslationGoogle = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEnglishTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToArab = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToChinSimpl = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToChinTrad = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToFrench = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToGerman = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToIta = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToJap = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToKor = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToPort = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToRus = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToSpa = New DevComponents.DotNetBar.ButtonItem
        Me.btnGArabicToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btngChiToEng = New DevComponents.DotNetBar.ButtonItem
        Me.btnGChiSimplToTrad = New DevComponents.DotNetBar.ButtonItem
        Me.btnGChiTradToSimpl = New DevComponents.DotNetBar.ButtonItem
        Me.btnGFrenchTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnGFreToEng = New DevComponents.DotNetBar.ButtonItem
        Me.btnGEngToGer = New DevComponents.DotNetBar.ButtonItem
        Me.btnGGermanTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnGGerToEng = New DevComponents.DotNetBar.ButtonItem
        Me.btnGGerToFrench = New DevComponents.DotNetBar.ButtonItem
        Me.btnGItalianToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnGJapToEng = New DevComponents.DotNetBar.ButtonItem
        Me.btnGKorToEng = New DevComponents.DotNetBar.ButtonItem
        Me.btnGPorToEng = New DevComponents.DotNetBar.ButtonItem
        Me.BtnGRusToEng = New DevComponents.DotNetBar.ButtonItem
        Me.btnGspaToEng = New DevComponents.DotNetBar.ButtonItem
        Me.btnBabelfish = New DevComponents.DotNetBar.ButtonItem
        Me.btnEnglishTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToChinSimpl = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToChinTrad = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToDutch = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToFrench = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngTogerman = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToGreek = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToItalian = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToJapanese = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToKorean = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToPortuguese = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToRussian = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltEngToSpanish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltChineseTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltChinSimplToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltChinTradToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltDutchTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnDutchToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnDutchToFrench = New DevComponents.DotNetBar.ButtonItem
        Me.btnFrenchTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnFrenchToEng = New DevComponents.DotNetBar.ButtonItem
        Me.btnFrenchToGerman = New DevComponents.DotNetBar.ButtonItem
        Me.btnFrenchToItalian = New DevComponents.DotNetBar.ButtonItem
        Me.btnFrenchToGreek = New DevComponents.DotNetBar.ButtonItem
        Me.btnFrenchToSpanish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltFrenchToPort = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltFrenchToDutch = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltGermanTO = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltGermanToEng = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltGermanToFrench = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltItalianTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltItalianToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltItalianToFrench = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltJapaneseToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltKoreanToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltRussianToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltSpanishTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltSpanishToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltSpanishToFrench = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltPortugueseTo = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltPortugueseToEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnAltPortugueseToFrench = New DevComponents.DotNetBar.ButtonItem
        Me.ribbEdit = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.ribFavorites = New DevComponents.DotNetBar.RibbonBar
        Me.btnFavorites = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddSiteToFavorites = New DevComponents.DotNetBar.ButtonItem
        Me.btnmanageFavorites = New DevComponents.DotNetBar.ButtonItem
        Me.btnImportIEFavorites = New DevComponents.DotNetBar.ButtonItem
        Me.btnFavoriteCategories = New DevComponents.DotNetBar.ButtonItem
        Me.btnUrlAliases = New DevComponents.DotNetBar.ButtonItem
        Me.ribPresets = New DevComponents.DotNetBar.RibbonBar
        Me.btnPresets = New DevComponents.DotNetBar.ButtonItem
        Me.btnNewPreset = New DevComponents.DotNetBar.ButtonItem
        Me.btnManagePresets = New DevComponents.DotNetBar.ButtonItem
        Me.btnCreatePresetFromSession = New DevComponents.DotNetBar.ButtonItem
        Me.btnBookmarklets = New DevComponents.DotNetBar.ButtonItem
        Me.btnManageBookmarklets = New DevComponents.DotNetBar.ButtonItem
        Me.btnInlineScripts = New DevComponents.DotNetBar.ButtonItem
        Me.btnManageScripts = New DevComponents.DotNetBar.ButtonItem
        Me.btnLoadProfiles = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddExtraProfile = New DevComponents.DotNetBar.ButtonItem
        Me.btnExtractProfile = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddUrlToPreset = New DevComponents.DotNetBar.ButtonItem
        Me.Groups = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
        Me.ribbBlocker = New DevComponents.DotNetBar.RibbonBar
        Me.chkBlockAds = New DevComponents.DotNetBar.CheckBoxItem
        Me.chkBlockPopups = New DevComponents.DotNetBar.CheckBoxItem
        Me.chkPhish = New DevComponents.DotNetBar.CheckBoxItem
        Me.btnSettings = New DevComponents.DotNetBar.ButtonItem
        Me.ribbSecurity = New DevComponents.DotNetBar.RibbonBar
        Me.btnUsers = New DevComponents.DotNetBar.ButtonItem
        Me.btnLogin = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer36 = New DevComponents.DotNetBar.ItemContainer
        Me.btnCookies = New DevComponents.DotNetBar.ButtonItem
        Me.btnViewCookies = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeleteCookies = New DevComponents.DotNetBar.ButtonItem
        Me.btnHistory = New DevComponents.DotNetBar.ButtonItem
        Me.btnViewHistory = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeleteHistory = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeleteIeHistory = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem
        Me.btnViewCache = New DevComponents.DotNetBar.ButtonItem
        Me.BtnDeleteCache = New DevComponents.DotNetBar.ButtonItem
        Me.btnHydraCleaner = New DevComponents.DotNetBar.ButtonItem
        Me.chkShowLogin = New DevComponents.DotNetBar.CheckBoxItem
        Me.ribBrowsingSpeed = New DevComponents.DotNetBar.RibbonBar
        Me.chkSpeedBrowsing = New DevComponents.DotNetBar.CheckBoxItem
        Me.btnEmbeddedObjects = New DevComponents.DotNetBar.ButtonItem
        Me.btnDownloadEmbedded = New DevComponents.DotNetBar.ButtonItem
        Me.chkSimple = New DevComponents.DotNetBar.CheckBoxItem
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar
        Me.chkDownloadImages = New DevComponents.DotNetBar.CheckBoxItem
        Me.chkDownloadVideos = New DevComponents.DotNetBar.CheckBoxItem
        Me.chkDownloadSounds = New DevComponents.DotNetBar.CheckBoxItem
        Me.ribDocumentTools = New DevComponents.DotNetBar.RibbonBar
        Me.btnIdentityManager = New DevComponents.DotNetBar.ButtonItem
        Me.chkAutoFill = New DevComponents.DotNetBar.CheckBoxItem
        Me.btnForms = New DevComponents.DotNetBar.ButtonItem
        Me.ribbAutoLogins = New DevComponents.DotNetBar.RibbonBar
        Me.btnStartRecording = New DevComponents.DotNetBar.ButtonItem
        Me.btnStopRecording1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnAutoLoginSettings = New DevComponents.DotNetBar.ButtonItem
        Me.chkUseAutoLogin = New DevComponents.DotNetBar.CheckBoxItem
        Me.ribbSearchProviders = New DevComponents.DotNetBar.RibbonBar
        Me.btnSearchProviders = New DevComponents.DotNetBar.ButtonItem
        Me.btnCurrentPageAdd = New DevComponents.DotNetBar.ButtonItem
        Me.btnStopRecordingProvider = New DevComponents.DotNetBar.ButtonItem
        Me.ribOtherSettings = New DevComponents.DotNetBar.RibbonBar
        Me.btnInternetOptionsIE = New DevComponents.DotNetBar.ButtonItem
        Me.btnPrivacyReport = New DevComponents.DotNetBar.ButtonItem
        Me.ribbAbout = New DevComponents.DotNetBar.RibbonBar
        Me.btnHelp = New DevComponents.DotNetBar.ButtonItem
        Me.btnAboutHydra = New DevComponents.DotNetBar.ButtonItem
        Me.btnHydraprofilePage = New DevComponents.DotNetBar.ButtonItem
        Me.btnUpdateAplication = New DevComponents.DotNetBar.ButtonItem
        Me.btnFeedback = New DevComponents.DotNetBar.ButtonItem
        Me.btnCustomizeQuickAccess = New DevComponents.DotNetBar.ButtonItem
        Me.btnLanguages = New DevComponents.DotNetBar.ButtonItem
        Me.btnEnglish = New DevComponents.DotNetBar.ButtonItem
        Me.btnHrvatski = New DevComponents.DotNetBar.ButtonItem
        Me.btnItalianLang = New DevComponents.DotNetBar.ButtonItem
        Me.ribTools = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel
        Me.ribbSidebars = New DevComponents.DotNetBar.RibbonBar
        Me.btnCalculator = New DevComponents.DotNetBar.ButtonItem
        Me.btnCalendar = New DevComponents.DotNetBar.ButtonItem
        Me.btnConverter = New DevComponents.DotNetBar.ButtonItem
        Me.btnTranslator = New DevComponents.DotNetBar.ButtonItem
        Me.btnToDo = New DevComponents.DotNetBar.ButtonItem
        Me.btnOthertools = New DevComponents.DotNetBar.ButtonItem
        Me.btnMultiSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnAnswerCom = New DevComponents.DotNetBar.ButtonItem
        Me.btnWeatherBug = New DevComponents.DotNetBar.ButtonItem
        Me.btnGeoIP = New DevComponents.DotNetBar.ButtonItem
        Me.btnGrabScreen = New DevComponents.DotNetBar.ButtonItem
        Me.btnDiffUtils = New DevComponents.DotNetBar.ButtonItem
        Me.btnGames = New DevComponents.DotNetBar.ButtonItem
        Me.btnPacman = New DevComponents.DotNetBar.ButtonItem
        Me.btnArcanoid = New DevComponents.DotNetBar.ButtonItem
        Me.btnBlackJackSidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnFloodIt = New DevComponents.DotNetBar.ButtonItem
        Me.btnVideoSlots = New DevComponents.DotNetBar.ButtonItem
        Me.btnChess = New DevComponents.DotNetBar.ButtonItem
        Me.btnSupermario = New DevComponents.DotNetBar.ButtonItem
        Me.btnMemory = New DevComponents.DotNetBar.ButtonItem
        Me.btn3dswat = New DevComponents.DotNetBar.ButtonItem
        Me.btnBackgammon = New DevComponents.DotNetBar.ButtonItem
        Me.btnGoldenArrow = New DevComponents.DotNetBar.ButtonItem
        Me.btnTurboSpirit = New DevComponents.DotNetBar.ButtonItem
        Me.btnMiniPool = New DevComponents.DotNetBar.ButtonItem
        Me.btn4x4rally = New DevComponents.DotNetBar.ButtonItem
        Me.btnSpaceEscape = New DevComponents.DotNetBar.ButtonItem
        Me.btnNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnBBCNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnCNNNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnABCNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnNewsScientist = New DevComponents.DotNetBar.ButtonItem
        Me.btnFoxNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnSportsNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnTopNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnDiggNewsSidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnFinanceSidebars = New DevComponents.DotNetBar.ButtonItem
        Me.btnNymex = New DevComponents.DotNetBar.ButtonItem
        Me.btnLoancalculator = New DevComponents.DotNetBar.ButtonItem
        Me.btnFinCurrencyConverter = New DevComponents.DotNetBar.ButtonItem
        Me.btnCommoditiesMarket = New DevComponents.DotNetBar.ButtonItem
        Me.btnLiveForexQuotes = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooFinance = New DevComponents.DotNetBar.ButtonItem
        Me.btnForexBlog = New DevComponents.DotNetBar.ButtonItem
        Me.btnCNNMoney = New DevComponents.DotNetBar.ButtonItem
        Me.btnSportsSidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnCBSLiveScores = New DevComponents.DotNetBar.ButtonItem
        Me.btnSportsSlideshow = New DevComponents.DotNetBar.ButtonItem
        Me.btnLiveSoccerScores = New DevComponents.DotNetBar.ButtonItem
        Me.btnSIcomSidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnLifestyleSidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnArtOfTheDay = New DevComponents.DotNetBar.ButtonItem
        Me.btnEpicouriousRecipes = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooTrailers = New DevComponents.DotNetBar.ButtonItem
        Me.btnNGPictureoftheday = New DevComponents.DotNetBar.ButtonItem
        Me.btnQuoteOfTheDay = New DevComponents.DotNetBar.ButtonItem
        Me.btnFindLyrics = New DevComponents.DotNetBar.ButtonItem
        Me.btnAutomotiveNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnAllRecipes = New DevComponents.DotNetBar.ButtonItem
        Me.btnCellPhones = New DevComponents.DotNetBar.ButtonItem
        Me.btnItunesTop10 = New DevComponents.DotNetBar.ButtonItem
        Me.btnMySpacePopVideos = New DevComponents.DotNetBar.ButtonItem
        Me.btnHealthTips = New DevComponents.DotNetBar.ButtonItem
        Me.btnThisDayinHistory = New DevComponents.DotNetBar.ButtonItem
        Me.btnYouTubeTop10 = New DevComponents.DotNetBar.ButtonItem
        Me.btnRhapsodyTopFeeds = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechSidebars = New DevComponents.DotNetBar.ButtonItem
        Me.btnMyIP = New DevComponents.DotNetBar.ButtonItem
        Me.btnDocumentToPDF = New DevComponents.DotNetBar.ButtonItem
        Me.btnDownloads = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeveloperSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnSafePasswords = New DevComponents.DotNetBar.ButtonItem
        Me.btnWhois = New DevComponents.DotNetBar.ButtonItem
        Me.btnPhoneArena = New DevComponents.DotNetBar.ButtonItem
        Me.btnIPToCountry = New DevComponents.DotNetBar.ButtonItem
        Me.btnThinkGeekRandomProduct = New DevComponents.DotNetBar.ButtonItem
        Me.btntechBlogs = New DevComponents.DotNetBar.ButtonItem
        Me.btnWiredSidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechCrunch = New DevComponents.DotNetBar.ButtonItem
        Me.btnOreillySidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnVirusInfo = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem5 = New DevComponents.DotNetBar.LabelItem
        Me.btnOtherWeb20 = New DevComponents.DotNetBar.ButtonItem
        Me.btnorkut = New DevComponents.DotNetBar.ButtonItem
        Me.btnFlickrSlideShow = New DevComponents.DotNetBar.ButtonItem
        Me.btnImageShack = New DevComponents.DotNetBar.ButtonItem
        Me.btnDelicious = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciousHome = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciousNetwork = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciousSubscriptions = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciouslinksForYou = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciousPost = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddThisToDelicious = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciousPopular = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciousRecent = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciousSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciousSearchTag = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeliciousSidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnorati = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnoratiHome1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnoratiThis = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnoratiWatchlist = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnoratiTagGenerator = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnoratiWTF = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnoratiPopular = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnoratiFavorites = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnoratiSidebar1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnTechnoratiWhatsHot = New DevComponents.DotNetBar.ButtonItem
        Me.btntechnoratiTopTags = New DevComponents.DotNetBar.ButtonItem
        Me.btnDigg = New DevComponents.DotNetBar.ButtonItem
        Me.btnDiggMainPage = New DevComponents.DotNetBar.ButtonItem
        Me.btnDiggNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnDiggVideos = New DevComponents.DotNetBar.ButtonItem
        Me.btnDiggPodcasts = New DevComponents.DotNetBar.ButtonItem
        Me.btnDiggThis = New DevComponents.DotNetBar.ButtonItem
        Me.btnDiggSidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnBlogLines = New DevComponents.DotNetBar.ButtonItem
        Me.btnBloglinesmain = New DevComponents.DotNetBar.ButtonItem
        Me.btnBloglinesSidebar = New DevComponents.DotNetBar.ButtonItem
        Me.btnBloglinesFeeds = New DevComponents.DotNetBar.ButtonItem
        Me.btnBloglinesBlogs = New DevComponents.DotNetBar.ButtonItem
        Me.btnBloglinesSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnBloglinesForums = New DevComponents.DotNetBar.ButtonItem
        Me.btnBloglinesClippings = New DevComponents.DotNetBar.ButtonItem
        Me.btnBloglinesPlaylists = New DevComponents.DotNetBar.ButtonItem
        Me.btnGoogle = New DevComponents.DotNetBar.ButtonItem
        Me.btnGoogleCalendar = New DevComponents.DotNetBar.ButtonItem
        Me.btnGMiniWeb = New DevComponents.DotNetBar.ButtonItem
        Me.btnGDocs = New DevComponents.DotNetBar.ButtonItem
        Me.btnGTalk = New DevComponents.DotNetBar.ButtonItem
        Me.btnAllGoogleServices = New DevComponents.DotNetBar.ButtonItem
        Me.btnGPopularVideos = New DevComponents.DotNetBar.ButtonItem
        Me.btnGoogleThumbnails = New DevComponents.DotNetBar.ButtonItem
        Me.btnGMailWindow = New DevComponents.DotNetBar.ButtonItem
        Me.btnGMailNewmail = New DevComponents.DotNetBar.ButtonItem
        Me.btnGooglePowerSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahoo = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooMail = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooMessenger2 = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooTopVideos = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooTodayPopularSearches = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooMusic = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooNews = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooFinances1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnMSN = New DevComponents.DotNetBar.ButtonItem
        Me.btnHotmail = New DevComponents.DotNetBar.ButtonItem
        Me.btnHotmailInbox = New DevComponents.DotNetBar.ButtonItem
        Me.btnHotmailNewBlankMail = New DevComponents.DotNetBar.ButtonItem
        Me.btnHotmailSelectedMail = New DevComponents.DotNetBar.ButtonItem
        Me.btnMSNMessengerFX = New DevComponents.DotNetBar.ButtonItem
        Me.btnMessengers = New DevComponents.DotNetBar.ButtonItem
        Me.btnICQMessenger = New DevComponents.DotNetBar.ButtonItem
        Me.btnAOLMessenger = New DevComponents.DotNetBar.ButtonItem
        Me.btnYahooMessenger1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnMSNMessenger1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnGTalk1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnMeebo = New DevComponents.DotNetBar.ButtonItem
        Me.btnEBaySidebars = New DevComponents.DotNetBar.ButtonItem
        Me.btnebaywatcher = New DevComponents.DotNetBar.ButtonItem
        Me.btnOfficialEbayGadget = New DevComponents.DotNetBar.ButtonItem
        Me.btnGoofbay = New DevComponents.DotNetBar.ButtonItem
        Me.btnEbaySleuth = New DevComponents.DotNetBar.ButtonItem
        Me.ribbExtract = New DevComponents.DotNetBar.RibbonBar
        Me.btnExtractLinks = New DevComponents.DotNetBar.ButtonItem
        Me.btnExtractImages = New DevComponents.DotNetBar.ButtonItem
        Me.btnExtractAllMHT = New DevComponents.DotNetBar.ButtonItem
        Me.btnPageToPDF = New DevComponents.DotNetBar.ButtonItem
        Me.btnRSS2PDF1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ribbFTPTools = New DevComponents.DotNetBar.RibbonBar
        Me.btnFilezilla = New DevComponents.DotNetBar.ButtonItem
        Me.btnFTPList = New DevComponents.DotNetBar.ButtonItem
        Me.btnFTPSearch = New DevComponents.DotNetBar.ButtonItem
        Me.bntPutty = New DevComponents.DotNetBar.ButtonItem
        Me.btnXNews = New DevComponents.DotNetBar.ButtonItem
        Me.ribDiffTools = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar
        Me.btnSearchForFeeds = New DevComponents.DotNetBar.ButtonItem
        Me.btnFeedProperties = New DevComponents.DotNetBar.ButtonItem
        Me.btnUnsubscribe = New DevComponents.DotNetBar.ButtonItem
        Me.btnSaveFeed = New DevComponents.DotNetBar.ButtonItem
        Me.bbtnUpdateAllRSS = New DevComponents.DotNetBar.ButtonItem
        Me.btnStoprefreshRSS = New DevComponents.DotNetBar.ButtonItem
        Me.btnUpdateFeed = New DevComponents.DotNetBar.ButtonItem
        Me.btnCatchUpRSS = New DevComponents.DotNetBar.ButtonItem
        Me.btnEditRSSCategories = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ribbonRSS = New DevComponents.DotNetBar.RibbonTabItem
        Me.btnTabs = New DevComponents.DotNetBar.ButtonItem
        Me.btnCloseTab1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnCloseAllTabs = New DevComponents.DotNetBar.ButtonItem
        Me.lblTabs = New DevComponents.DotNetBar.LabelItem
        Me.buttonChangeStyle = New DevComponents.DotNetBar.ButtonItem
        Me.buttonStyleOffice2007Blue = New DevComponents.DotNetBar.ButtonItem
        Me.buttonStyleOffice2007Black = New DevComponents.DotNetBar.ButtonItem
        Me.buttonStyleOffice2007Silver = New DevComponents.DotNetBar.ButtonItem
        Me.buttonStyleCustom = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.minRibbons = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonFile = New DevComponents.DotNetBar.Office2007StartButton
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem
        Me.buttonFileOpen = New DevComponents.DotNetBar.ButtonItem
        Me.buttonFileSaveAs = New DevComponents.DotNetBar.ButtonItem
        Me.btnPageSetup = New DevComponents.DotNetBar.ButtonItem
        Me.btnPrintPreview = New DevComponents.DotNetBar.ButtonItem
        Me.buttonPrint = New DevComponents.DotNetBar.ButtonItem
        Me.btnDocument = New DevComponents.DotNetBar.ButtonItem
        Me.btnDocumentProperties = New DevComponents.DotNetBar.ButtonItem
        Me.btnDocumentSendMail = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddToDesktop = New DevComponents.DotNetBar.ButtonItem
        Me.btnExportImportSettings = New DevComponents.DotNetBar.ButtonItem
        Me.btnBackupMyData = New DevComponents.DotNetBar.ButtonItem
        Me.btnSynchronizeSettings = New DevComponents.DotNetBar.ButtonItem
        Me.btnRestoreBackup = New DevComponents.DotNetBar.ButtonItem
        Me.btnRestoreOriginal = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem
        Me.labelItem8 = New DevComponents.DotNetBar.LabelItem
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem
        Me.buttonOptions = New DevComponents.DotNetBar.ButtonItem
        Me.buttonExit = New DevComponents.DotNetBar.ButtonItem
        Me.QatCustomizeItem1 = New DevComponents.DotNetBar.QatCustomizeItem
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.bsiSecurity = New DevComponents.DotNetBar.ButtonItem
        Me.bsiStatusPopupBlocker = New DevComponents.DotNetBar.ButtonItem
        Me.btnRSSDetect = New DevComponents.DotNetBar.ButtonItem
        Me.ProgressBarItem1 = New DevComponents.DotNetBar.ProgressBarItem
        Me.contextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.bRSS = New DevComponents.DotNetBar.ButtonItem
        Me.btnRSSContextOpen = New DevComponents.DotNetBar.ButtonItem
        Me.btnRSSContextDelete = New DevComponents.DotNetBar.ButtonItem
        Me.bFavorites = New DevComponents.DotNetBar.ButtonItem
        Me.btnOpenFavoriteShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeletefavoriteShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnManagefavoritesShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.bTabMenu = New DevComponents.DotNetBar.ButtonItem
        Me.bbtnDuplicateTab = New DevComponents.DotNetBar.ButtonItem
        Me.btnNewPresetTabs = New DevComponents.DotNetBar.ButtonItem
        Me.btnCloseAll = New DevComponents.DotNetBar.ButtonItem
        Me.bbtnHomePageCurTab = New DevComponents.DotNetBar.ButtonItem
        Me.colTabColor = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.colTabColor2 = New DevComponents.DotNetBar.ColorPickerDropDown
        Me.barfavorites = New DevComponents.DotNetBar.Bar
        Me.btnAddToFavorites = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeleteFavorite = New DevComponents.DotNetBar.ButtonItem
        Me.btnOrganizefavorites = New DevComponents.DotNetBar.ButtonItem
        Me.btnExpandFavorites = New DevComponents.DotNetBar.ButtonItem
        Me.barsmallRSS = New DevComponents.DotNetBar.Bar
        Me.btnAddRSS = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeleteChannel = New DevComponents.DotNetBar.ButtonItem
        Me.btnExpandRSSList = New DevComponents.DotNetBar.ButtonItem
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnDelete = New DevComponents.DotNetBar.ButtonItem
        Me.tabStrip1 = New DevComponents.DotNetBar.TabStrip
        Me.expSplit = New DevComponents.DotNetBar.ExpandableSplitter
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.tcpanfavorites = New DevComponents.DotNetBar.TabControlPanel
        Me.treefavorites = New System.Windows.Forms.TreeView
        Me.tabfavorites = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcpanRSS = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.treeRSS = New System.Windows.Forms.TreeView
        Me.tabHierarchy = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.TreeRSSList = New System.Windows.Forms.TreeView
        Me.tabList = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.treeRSSVirtual = New System.Windows.Forms.TreeView
        Me.tabFolders = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabRSS = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcpanRadio = New DevComponents.DotNetBar.TabControlPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbCategory = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbStation = New System.Windows.Forms.ComboBox
        Me.btnPlay = New DevComponents.DotNetBar.ButtonX
        Me.btnMute = New DevComponents.DotNetBar.ButtonX
        Me.btnAddStation = New DevComponents.DotNetBar.ButtonX
        Me.btnRemoveStation = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        Me.btnStopRecording = New DevComponents.DotNetBar.ButtonX
        Me.trkVolume1 = New DevComponents.DotNetBar.Controls.Slider
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblWebsite = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblSlogan = New System.Windows.Forms.Label
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer
        Me.StraightLine1 = New Global.Hydra.Microsoft.Samples.StraightLine
        Me.tabRadio = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcpanhistory = New DevComponents.DotNetBar.TabControlPanel
        Me.treeHistory = New System.Windows.Forms.TreeView
        Me.tabHistory = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.notIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.contextNotIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestoreHydraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HydraMiniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MinimiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.ttpLink = New DevComponents.DotNetBar.SuperTooltip
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.timRSS = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker
        Me.bkgDownloadRSS = New System.ComponentModel.BackgroundWorker
        Me.bgLoad = New System.ComponentModel.BackgroundWorker
        Me.cdlOpen = New System.Windows.Forms.OpenFileDialog
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.imgSites = New System.Windows.Forms.ImageList(Me.components)
        Me.imgGallery = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFavorites = New System.Windows.Forms.ImageList(Me.components)
        Me.imgAnimate = New System.Windows.Forms.ImageList(Me.components)
        Me.msgExitApplication = New System.Windows.Forms.Label
        Me.msgGestureExitInfo = New System.Windows.Forms.Label
        Me.msgGesturecannotbeperformed = New System.Windows.Forms.Label
        Me.msgCouldntstartdefaultmail = New System.Windows.Forms.Label
        Me.msgSearchStringProblem = New System.Windows.Forms.Label
        Me.msgInvalidRefreshValue = New System.Windows.Forms.Label
        Me.msgDeleteRSSChannel = New System.Windows.Forms.Label
        Me.msgProgramMissing = New System.Windows.Forms.Label
        Me.msgDeleteCache = New System.Windows.Forms.Label
        Me.msgDeleteCookies = New System.Windows.Forms.Label
        Me.msgDeleteHistory = New System.Windows.Forms.Label
        Me.msgInsufficientRights = New System.Windows.Forms.Label
        Me.msgLoggedIn1 = New System.Windows.Forms.Label
        Me.msgLoggedIn2 = New System.Windows.Forms.Label
        Me.msgDeleteFavorite = New System.Windows.Forms.Label
        Me.msgClearCollector = New System.Windows.Forms.Label
        Me.msgDeleteStation = New System.Windows.Forms.Label
        Me.msgNoStation = New System.Windows.Forms.Label
        Me.msgValidRestoreFile = New System.Windows.Forms.Label
        Me.msgRestoreOriginal = New System.Windows.Forms.Label
        Me.msgRestoringBackup = New System.Windows.Forms.Label
        Me.msgRestoredSuccesfully = New System.Windows.Forms.Label
        Me.msgUpdating = New System.Windows.Forms.Label
        Me.msgUpdateRSS = New System.Windows.Forms.Label
        Me.msgCannotFindText = New System.Windows.Forms.Label
        Me.msgCannotFindTextNext = New System.Windows.Forms.Label
        Me.msgCannotFindTextPrevious = New System.Windows.Forms.Label
        Me.msgRestoreSession = New System.Windows.Forms.Label
        Me.msgPerformUpdate = New System.Windows.Forms.Label
        Me.msgUpdateComplete = New System.Windows.Forms.Label
        Me.ribbonControl1.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ribbonControl1
        '
        Me.ribbonControl1.Controls.Add(Me.ribbonPanel1)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel5)
        Me.ribbonControl1.Controls.Add(Me.RibbonPanel6)
        Me.ribbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ribbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ribbonTabItem1, Me.ribbEdit, Me.Groups, Me.ribTools, Me.ribDiffTools, Me.ribbonRSS, Me.btnTabs, Me.buttonChangeStyle, Me.minRibbons})
        Me.ribbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.ribbonControl1.Name = "ribbonControl1"
        Me.ribbonControl1.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonFile, Me.QatCustomizeItem1})
        Me.ribbonControl1.Size = New System.Drawing.Size(1016, 154)
        Me.ribbonControl1.TabIndex = 0
        '
        'ribbonPanel1
        '
        Me.ribbonPanel1.AutoScroll = True
        Me.ribbonPanel1.Controls.Add(Me.barTools)
        Me.ribbonPanel1.Controls.Add(Me.RibbonBar3)
        Me.ribbonPanel1.Controls.Add(Me.RibbonBar4)
        Me.ribbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ribbonPanel1.Name = "ribbonPanel1"
        '
        'barTools
        '
        Me.barTools.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBack, Me.btnForward, Me.btnStop, Me.btnRefreshCurrent, Me.Home, Me.btnNewTab, Me.txAddress, Me.btnGo, Me.txSearchBox, Me.btnSuperSearch})
        Me.barTools.Name = "barTools"
        Me.barTools.Text = "Navigate"
        '
        'btnBack
        '
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Text = "Back"
        '
        'btnForward
        '
        Me.btnForward.Name = "btnForward"
        Me.btnForward.Text = "Forward"
        '
        'btnStop
        '
        Me.btnStop.Name = "btnStop"
        Me.btnStop.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnStopAll})
        Me.btnStop.Text = "Stop"
        '
        'btnStopAll
        '
        Me.btnStopAll.Name = "btnStopAll"
        Me.btnStopAll.Text = "Stop all tabs"
        '
        'btnRefreshCurrent
        '
        Me.btnRefreshCurrent.Name = "btnRefreshCurrent"
        Me.btnRefreshCurrent.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRefreshCurrent2, Me.btnRefreshNoCache, Me.btnRefreshGroup, Me.ButtonItem2, Me.cbRefresh})
        Me.btnRefreshCurrent.Text = "Refresh"
        '
        'btnRefreshCurrent2
        '
        Me.btnRefreshCurrent2.Name = "btnRefreshCurrent2"
        Me.btnRefreshCurrent2.Text = "Refresh"
        '
        'btnRefreshNoCache
        '
        Me.btnRefreshNoCache.Name = "btnRefreshNoCache"
        Me.btnRefreshNoCache.Text = "Refresh (bypass cache)"
        '
        'btnRefreshGroup
        '
        Me.btnRefreshGroup.Name = "btnRefreshGroup"
        Me.btnRefreshGroup.Text = "Refresh all tabs"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Refresh expired tabs"
        '
        'cbRefresh
        '
        Me.cbRefresh.Items.Add("15")
        Me.cbRefresh.Items.Add("30")
        Me.cbRefresh.Items.Add("60")
        Me.cbRefresh.Items.Add("120")
        Me.cbRefresh.Items.Add("180")
        Me.cbRefresh.Items.Add("300")
        Me.cbRefresh.Items.Add("600")
        Me.cbRefresh.Name = "cbRefresh"
        Me.cbRefresh.Tooltip = "Auto-refresh every (s)"
        '
        'Home
        '
        Me.Home.BeginGroup = True
        Me.Home.Name = "Home"
        Me.Home.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGoHome, Me.HomeCategory, Me.btnHydraHome, Me.btnSetHomepage})
        Me.Home.Text = "Home"
        '
        'btnGoHome
        '
        Me.btnGoHome.Name = "btnGoHome"
        Me.btnGoHome.Text = "Home page in new tab"
        '
        'HomeCategory
        '
        Me.HomeCategory.Name = "HomeCategory"
        Me.HomeCategory.Text = "Open home group"
        '
        'btnHydraHome
        '
        Me.btnHydraHome.Name = "btnHydraHome"
        Me.btnHydraHome.Text = "Hydra portal"
        '
        'btnSetHomepage
        '
        Me.btnSetHomepage.Name = "btnSetHomepage"
        Me.btnSetHomepage.Text = "Set home page…"
        '
        'btnNewTab
        '
        Me.btnNewTab.BeginGroup = True
        Me.btnNewTab.Name = "btnNewTab"
        Me.btnNewTab.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAddTab, Me.btnCloneTab1, Me.btnRemoveTab, Me.btnRemoveAllTabs})
        Me.btnNewTab.Text = "New tab"
        '
        'btnAddTab
        '
        Me.btnAddTab.Name = "btnAddTab"
        Me.btnAddTab.Text = "Blank tab"
        '
        'btnCloneTab1
        '
        Me.btnCloneTab1.Name = "btnCloneTab1"
        Me.btnCloneTab1.Text = "Duplicate tab"
        '
        'btnRemoveTab
        '
        Me.btnRemoveTab.Name = "btnRemoveTab"
        Me.btnRemoveTab.Text = "Close tab"
        '
        'btnRemoveAllTabs
        '
        Me.btnRemoveAllTabs.Name = "btnRemoveAllTabs"
        Me.btnRemoveAllTabs.Text = "Close all tabs"
        '
        'txAddress
        '
        Me.txAddress.BeginGroup = True
        Me.txAddress.Name = "txAddress"
        Me.txAddress.Tooltip = "Address"
        '
        'btnGo
        '
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Text = "Go"
        '
        'txSearchBox
        '
        Me.txSearchBox.BeginGroup = True
        Me.txSearchBox.Name = "txSearchBox"
        Me.txSearchBox.Tooltip = "Search"
        '
        'btnSuperSearch
        '
        Me.btnSuperSearch.Name = "btnSuperSearch"
        Me.btnSuperSearch.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnWebSearchTop, Me.btnImagesSearchTop, Me.btnVideoSearchTop, Me.btnSpecialSearchTop, Me.chkDontStoreSearchItems, Me.btnDeleteSearchItems})
        Me.btnSuperSearch.Text = "Search"
        '
        'btnWebSearchTop
        '
        Me.btnWebSearchTop.Name = "btnWebSearchTop"
        Me.btnWebSearchTop.Text = "Web (5 engines)"
        '
        'btnImagesSearchTop
        '
        Me.btnImagesSearchTop.Name = "btnImagesSearchTop"
        Me.btnImagesSearchTop.Text = "Images"
        '
        'btnVideoSearchTop
        '
        Me.btnVideoSearchTop.Name = "btnVideoSearchTop"
        Me.btnVideoSearchTop.Text = "Videos"
        '
        'btnSpecialSearchTop
        '
        Me.btnSpecialSearchTop.Name = "btnSpecialSearchTop"
        Me.btnSpecialSearchTop.Text = "Encyclopedias"
        '
        'chkDontStoreSearchItems
        '
        Me.chkDontStoreSearchItems.Name = "chkDontStoreSearchItems"
        Me.chkDontStoreSearchItems.Text = "Don't store searches"
        '
        'btnDeleteSearchItems
        '
        Me.btnDeleteSearchItems.Name = "btnDeleteSearchItems"
        Me.btnDeleteSearchItems.Text = "Clear search history"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Text = "Page number"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFastBackward, Me.btnFastForward, Me.btnUpToDomain})
        '
        'btnFastBackward
        '
        Me.btnFastBackward.Name = "btnFastBackward"
        Me.btnFastBackward.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDecreaseBy1, Me.btnDecreaseby5, Me.btnDecreaseBy10})
        Me.btnFastBackward.Text = "Previous number"
        '
        'btnDecreaseBy1
        '
        Me.btnDecreaseBy1.Name = "btnDecreaseBy1"
        Me.btnDecreaseBy1.Text = "Step 1"
        '
        'btnDecreaseby5
        '
        Me.btnDecreaseby5.Name = "btnDecreaseby5"
        Me.btnDecreaseby5.Text = "Step 5"
        '
        'btnDecreaseBy10
        '
        Me.btnDecreaseBy10.Name = "btnDecreaseBy10"
        Me.btnDecreaseBy10.Text = "Step 10"
        '
        'btnFastForward
        '
        Me.btnFastForward.Name = "btnFastForward"
        Me.btnFastForward.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnIncrease1, Me.btnIncreaseby5, Me.btnIncreaseby10})
        Me.btnFastForward.Text = "Next number"
        '
        'btnIncrease1
        '
        Me.btnIncrease1.Name = "btnIncrease1"
        Me.btnIncrease1.Text = "Step 1"
        '
        'btnIncreaseby5
        '
        Me.btnIncreaseby5.Name = "btnIncreaseby5"
        Me.btnIncreaseby5.Text = "Step 5"
        '
        'btnIncreaseby10
        '
        Me.btnIncreaseby10.Name = "btnIncreaseby10"
        Me.btnIncreaseby10.Text = "Step 10"
        '
        'btnUpToDomain
        '
        Me.btnUpToDomain.Name = "btnUpToDomain"
        Me.btnUpToDomain.Text = "Up to site root"
        '
        'RibbonBar4
        '
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.gallery, Me.btnAddToGallery})
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Text = "Gallery"
        '
        'gallery
        '
        Me.gallery.Name = "gallery"
        '
        'btnAddToGallery
        '
        Me.btnAddToGallery.Name = "btnAddToGallery"
        Me.btnAddToGallery.Text = "Add page to gallery"
        '
        'ribbonTabItem1
        '
        Me.ribbonTabItem1.Name = "ribbonTabItem1"
        Me.ribbonTabItem1.Panel = Me.ribbonPanel1
        Me.ribbonTabItem1.Text = "Browse"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.AutoScroll = True
        Me.RibbonPanel2.Controls.Add(Me.ribEdit)
        Me.RibbonPanel2.Controls.Add(Me.ribbarFind)
        Me.RibbonPanel2.Controls.Add(Me.ribDocument)
        Me.RibbonPanel2.Controls.Add(Me.ribTranslate)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Name = "RibbonPanel2"
        '
        'ribEdit
        '
        Me.ribEdit.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCut, Me.btnCopy, Me.btnPaste, Me.btnSelectAll, Me.btnUndoLastTab, Me.ItemContainer15})
        Me.ribEdit.Name = "ribEdit"
        Me.ribEdit.Text = "Clipboard"
        '
        'btnCut
        '
        Me.btnCut.Name = "btnCut"
        Me.btnCut.Text = "Cut"
        '
        'btnCopy
        '
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Text = "Copy"
        '
        'btnPaste
        '
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Text = "Paste"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.BeginGroup = True
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Text = "Select all"
        '
        'btnUndoLastTab
        '
        Me.btnUndoLastTab.Name = "btnUndoLastTab"
        Me.btnUndoLastTab.Text = "Reopen closed tab"
        '
        'ItemContainer15
        '
        Me.ItemContainer15.Name = "ItemContainer15"
        Me.ItemContainer15.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnClipBoardContainer})
        '
        'btnClipBoardContainer
        '
        Me.btnClipBoardContainer.AutoExpandOnClick = True
        Me.btnClipBoardContainer.Name = "btnClipBoardContainer"
        Me.btnClipBoardContainer.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLoadCollector, Me.btnAddToClipboardContainer, Me.btnclearContainer})
        Me.btnClipBoardContainer.Text = "Collector"
        '
        'btnLoadCollector
        '
        Me.btnLoadCollector.Name = "btnLoadCollector"
        Me.btnLoadCollector.Text = "Open collector"
        '
        'btnAddToClipboardContainer
        '
        Me.btnAddToClipboardContainer.Name = "btnAddToClipboardContainer"
        Me.btnAddToClipboardContainer.Text = "Add selection"
        '
        'btnclearContainer
        '
        Me.btnclearContainer.Name = "btnclearContainer"
        Me.btnclearContainer.Text = "Clear"
        '
        'ribbarFind
        '
        Me.ribbarFind.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem4, Me.txFind, Me.btnInlineFind, Me.btnFindDown, Me.btnFindUp, Me.btnHighlight, Me.cpHighlight})
        Me.ribbarFind.Name = "ribbarFind"
        Me.ribbarFind.Text = "Find"
        '
        'LabelItem4
        '
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.Text = "Find:"
        '
        'txFind
        '
        Me.txFind.BeginGroup = True
        Me.txFind.Name = "txFind"
        Me.txFind.Tooltip = "Find"
        '
        'btnInlineFind
        '
        Me.btnInlineFind.BeginGroup = True
        Me.btnInlineFind.Name = "btnInlineFind"
        Me.btnInlineFind.Text = "Find"
        '
        'btnFindDown
        '
        Me.btnFindDown.Name = "btnFindDown"
        Me.btnFindDown.Text = "Next"
        '
        'btnFindUp
        '
        Me.btnFindUp.Name = "btnFindUp"
        Me.btnFindUp.Text = "Previous"
        '
        'btnHighlight
        '
        Me.btnHighlight.Name = "btnHighlight"
        Me.btnHighlight.Text = "Highlight all"
        '
        'cpHighlight
        '
        Me.cpHighlight.Name = "cpHighlight"
        Me.cpHighlight.Text = "Highlight colour"
        '
        'ribDocument
        '
        Me.ribDocument.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFontSize, Me.btnZoom, Me.btnViewSource, Me.btnDocExplorer})
        Me.ribDocument.Name = "ribDocument"
        Me.ribDocument.Text = "Page"
        '
        'btnFontSize
        '
        Me.btnFontSize.Name = "btnFontSize"
        Me.btnFontSize.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLarge, Me.btnLarger, Me.btnNormalFont, Me.btnSmaller, Me.btnSmallest})
        Me.btnFontSize.Text = "Text size"
        '
        'btnLarge
        '
        Me.btnLarge.Name = "btnLarge"
        Me.btnLarge.Text = "Largest"
        '
        'btnLarger
        '
        Me.btnLarger.Name = "btnLarger"
        Me.btnLarger.Text = "Larger"
        '
        'btnNormalFont
        '
        Me.btnNormalFont.Name = "btnNormalFont"
        Me.btnNormalFont.Text = "Medium"
        '
        'btnSmaller
        '
        Me.btnSmaller.Name = "btnSmaller"
        Me.btnSmaller.Text = "Smaller"
        '
        'btnSmallest
        '
        Me.btnSmallest.Name = "btnSmallest"
        Me.btnSmallest.Text = "Smallest"
        '
        'btnZoom
        '
        Me.btnZoom.Name = "btnZoom"
        Me.btnZoom.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnZoomIn, Me.btnZoomOut, Me.btnZoom500, Me.btnZoom200, Me.btnZoom150, Me.btnZoom100, Me.btnZoom75, Me.btnZoom50})
        Me.btnZoom.Text = "Zoom"
        '
        'btnZoomIn
        '
        Me.btnZoomIn.Name = "btnZoomIn"
        Me.btnZoomIn.Text = "Zoom in"
        '
        'btnZoomOut
        '
        Me.btnZoomOut.Name = "btnZoomOut"
        Me.btnZoomOut.Text = "Zoom out"
        '
        'btnZoom500
        '
        Me.btnZoom500.Name = "btnZoom500"
        Me.btnZoom500.Text = "500%"
        '
        'btnZoom200
        '
        Me.btnZoom200.Name = "btnZoom200"
        Me.btnZoom200.Text = "200%"
        '
        'btnZoom150
        '
        Me.btnZoom150.Name = "btnZoom150"
        Me.btnZoom150.Text = "150%"
        '
        'btnZoom100
        '
        Me.btnZoom100.Name = "btnZoom100"
        Me.btnZoom100.Text = "100%"
        '
        'btnZoom75
        '
        Me.btnZoom75.Name = "btnZoom75"
        Me.btnZoom75.Text = "75%"
        '
        'btnZoom50
        '
        Me.btnZoom50.Name = "btnZoom50"
        Me.btnZoom50.Text = "50%"
        '
        'btnViewSource
        '
        Me.btnViewSource.BeginGroup = True
        Me.btnViewSource.Name = "btnViewSource"
        Me.btnViewSource.Text = "View source"
        '
        'btnDocExplorer
        '
        Me.btnDocExplorer.Name = "btnDocExplorer"
        Me.btnDocExplorer.Text = "Document explorer"
        '
        'ribTranslate
        '
        Me.ribTranslate.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbTranexpFrom, Me.cbTranExpTo, Me.btnTranslateTranexp, Me.btnTranslationGoogle, Me.btnBabelfish})
        Me.ribTranslate.Name = "ribTranslate"
        Me.ribTranslate.Text = "Translate"
        '
        'cbTranexpFrom
        '
        Me.cbTranexpFrom.Items.Add("English")
        Me.cbTranexpFrom.Items.Add("Brazilian Portuguese")
        Me.cbTranexpFrom.Items.Add("German")
        Me.cbTranexpFrom.Items.Add("Dutch")
        Me.cbTranexpFrom.Items.Add("Latin American Spanish")
        Me.cbTranexpFrom.Items.Add("Spanish")
        Me.cbTranexpFrom.Items.Add("French")
        Me.cbTranexpFrom.Items.Add("Japanese")
        Me.cbTranexpFrom.Items.Add("Danish")
        Me.cbTranexpFrom.Items.Add("Icelandic")
        Me.cbTranexpFrom.Items.Add("Finnish")
        Me.cbTranexpFrom.Items.Add("Italian")
        Me.cbTranexpFrom.Items.Add("Norwegian")
        Me.cbTranexpFrom.Items.Add("Swedish")
        Me.cbTranexpFrom.Items.Add("Portuguese")
        Me.cbTranexpFrom.Items.Add("Russian")
        Me.cbTranexpFrom.Items.Add("Croatian")
        Me.cbTranexpFrom.Items.Add("Hungarian")
        Me.cbTranexpFrom.Items.Add("Polish")
        Me.cbTranexpFrom.Items.Add("Czech")
        Me.cbTranexpFrom.Items.Add("Bulgarian")
        Me.cbTranexpFrom.Items.Add("Romanian")
        Me.cbTranexpFrom.Items.Add("Serbian")
        Me.cbTranexpFrom.Items.Add("Slovenian")
        Me.cbTranexpFrom.Items.Add("Greek")
        Me.cbTranexpFrom.Items.Add("Welsh")
        Me.cbTranexpFrom.Name = "cbTranexpFrom"
        Me.cbTranexpFrom.Tooltip = "From"
        '
        'cbTranExpTo
        '
        Me.cbTranExpTo.Items.Add("English")
        Me.cbTranExpTo.Items.Add("Brazilian Portuguese")
        Me.cbTranExpTo.Items.Add("German")
        Me.cbTranExpTo.Items.Add("Dutch")
        Me.cbTranExpTo.Items.Add("Latin American Spanish")
        Me.cbTranExpTo.Items.Add("Spanish")
        Me.cbTranExpTo.Items.Add("French")
        Me.cbTranExpTo.Items.Add("Japanese")
        Me.cbTranExpTo.Items.Add("Danish")
        Me.cbTranExpTo.Items.Add("Icelandic")
        Me.cbTranExpTo.Items.Add("Finnish")
        Me.cbTranExpTo.Items.Add("Italian")
        Me.cbTranExpTo.Items.Add("Norwegian")
        Me.cbTranExpTo.Items.Add("Swedish")
        Me.cbTranExpTo.Items.Add("Portuguese")
        Me.cbTranExpTo.Items.Add("Russian")
        Me.cbTranExpTo.Items.Add("Croatian")
        Me.cbTranExpTo.Items.Add("Hungarian")
        Me.cbTranExpTo.Items.Add("Polish")
        Me.cbTranExpTo.Items.Add("Czech")
        Me.cbTranExpTo.Items.Add("Bulgarian")
        Me.cbTranExpTo.Items.Add("Romanian")
        Me.cbTranExpTo.Items.Add("Serbian")
        Me.cbTranExpTo.Items.Add("Slovenian")
        Me.cbTranExpTo.Items.Add("Greek")
        Me.cbTranExpTo.Items.Add("Welsh")
        Me.cbTranExpTo.Name = "cbTranExpTo"
        Me.cbTranExpTo.Tooltip = "To"
        '
        'btnTranslateTranexp
        '
        Me.btnTranslateTranexp.Name = "btnTranslateTranexp"
        Me.btnTranslateTranexp.Text = "Translate (InterTran)"
        '
        'btnTranslationGoogle
        '
        Me.btnTranslationGoogle.AutoExpandOnClick = True
        Me.btnTranslationGoogle.Name = "btnTranslationGoogle"
        Me.btnTranslationGoogle.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGEnglishTo, Me.btnGArabicToEnglish, Me.btngChiToEng, Me.btnGChiSimplToTrad, Me.btnGChiTradToSimpl, Me.btnGFrenchTo, Me.btnGGermanTo, Me.btnGItalianToEnglish, Me.btnGJapToEng, Me.btnGKorToEng, Me.btnGPorToEng, Me.BtnGRusToEng, Me.btnGspaToEng})
        Me.btnTranslationGoogle.Text = "Google translate"
        '
        'btnGEnglishTo
        '
        Me.btnGEnglishTo.Name = "btnGEnglishTo"
        Me.btnGEnglishTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGEngToArab, Me.btnGEngToChinSimpl, Me.btnGEngToChinTrad, Me.btnGEngToFrench, Me.btnGEngToGerman, Me.btnGEngToIta, Me.btnGEngToJap, Me.btnGEngToKor, Me.btnGEngToPort, Me.btnGEngToRus, Me.btnGEngToSpa})
        Me.btnGEnglishTo.Text = "English to…"
        '
        'btnGEngToArab
        '
        Me.btnGEngToArab.Name = "btnGEngToArab"
        Me.btnGEngToArab.Text = "Arabic"
        '
        'btnGEngToChinSimpl
        '
        Me.btnGEngToChinSimpl.Name = "btnGEngToChinSimpl"
        Me.btnGEngToChinSimpl.Text = "Chinese (simplified)"
        '
        'btnGEngToChinTrad
        '
        Me.btnGEngToChinTrad.Name = "btnGEngToChinTrad"
        Me.btnGEngToChinTrad.Text = "Chinese (traditional)"
        '
        'btnGEngToFrench
        '
        Me.btnGEngToFrench.Name = "btnGEngToFrench"
        Me.btnGEngToFrench.Text = "French"
        '
        'btnGEngToGerman
        '
        Me.btnGEngToGerman.Name = "btnGEngToGerman"
        Me.btnGEngToGerman.Text = "German"
        '
        'btnGEngToIta
        '
        Me.btnGEngToIta.Name = "btnGEngToIta"
        Me.btnGEngToIta.Text = "Italian"
        '
        'btnGEngToJap
        '
        Me.btnGEngToJap.Name = "btnGEngToJap"
        Me.btnGEngToJap.Text = "Japanese"
        '
        'btnGEngToKor
        '
        Me.btnGEngToKor.Name = "btnGEngToKor"
        Me.btnGEngToKor.Text = "Korean"
        '
        'btnGEngToPort
        '
        Me.btnGEngToPort.Name = "btnGEngToPort"
        Me.btnGEngToPort.Text = "Portuguese"
        '
        'btnGEngToRus
        '
        Me.btnGEngToRus.Name = "btnGEngToRus"
        Me.btnGEngToRus.Text = "Russian"
        '
        'btnGEngToSpa
        '
        Me.btnGEngToSpa.Name = "btnGEngToSpa"
        Me.btnGEngToSpa.Text = "Spanish"
        '
        'btnGArabicToEnglish
        '
        Me.btnGArabicToEnglish.Name = "btnGArabicToEnglish"
        Me.btnGArabicToEnglish.Text = "Arabic to English"
        '
        'btngChiToEng
        '
        Me.btngChiToEng.Name = "btngChiToEng"
        Me.btngChiToEng.Text = "Chinese to English"
        '
        'btnGChiSimplToTrad
        '
        Me.btnGChiSimplToTrad.Name = "btnGChiSimplToTrad"
        Me.btnGChiSimplToTrad.Text = "Chinese simplified to traditional"
        '
        'btnGChiTradToSimpl
        '
        Me.btnGChiTradToSimpl.Name = "btnGChiTradToSimpl"
        Me.btnGChiTradToSimpl.Text = "Chinese traditional to simplified"
        '
        'btnGFrenchTo
        '
        Me.btnGFrenchTo.Name = "btnGFrenchTo"
        Me.btnGFrenchTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGFreToEng, Me.btnGEngToGer})
        Me.btnGFrenchTo.Text = "French to…"
        '
        'btnGFreToEng
        '
        Me.btnGFreToEng.Name = "btnGFreToEng"
        Me.btnGFreToEng.Text = "English"
        '
        'btnGEngToGer
        '
        Me.btnGEngToGer.Name = "btnGEngToGer"
        Me.btnGEngToGer.Text = "German"
        '
        'btnGGermanTo
        '
        Me.btnGGermanTo.Name = "btnGGermanTo"
        Me.btnGGermanTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGGerToEng, Me.btnGGerToFrench})
        Me.btnGGermanTo.Text = "German to…"
        '
        'btnGGerToEng
        '
        Me.btnGGerToEng.Name = "btnGGerToEng"
        Me.btnGGerToEng.Text = "English"
        '
        'btnGGerToFrench
        '
        Me.btnGGerToFrench.Name = "btnGGerToFrench"
        Me.btnGGerToFrench.Text = "French"
        '
        'btnGItalianToEnglish
        '
        Me.btnGItalianToEnglish.Name = "btnGItalianToEnglish"
        Me.btnGItalianToEnglish.Text = "Italian to English"
        '
        'btnGJapToEng
        '
        Me.btnGJapToEng.Name = "btnGJapToEng"
        Me.btnGJapToEng.Text = "Japanese to English"
        '
        'btnGKorToEng
        '
        Me.btnGKorToEng.Name = "btnGKorToEng"
        Me.btnGKorToEng.Text = "Korean to English"
        '
        'btnGPorToEng
        '
        Me.btnGPorToEng.Name = "btnGPorToEng"
        Me.btnGPorToEng.Text = "Portuguese to English"
        '
        'BtnGRusToEng
        '
        Me.BtnGRusToEng.Name = "BtnGRusToEng"
        Me.BtnGRusToEng.Text = "Russian to English"
        '
        'btnGspaToEng
        '
        Me.btnGspaToEng.Name = "btnGspaToEng"
        Me.btnGspaToEng.Text = "Spanish to English"
        '
        'btnBabelfish
        '
        Me.btnBabelfish.AutoExpandOnClick = True
        Me.btnBabelfish.Name = "btnBabelfish"
        Me.btnBabelfish.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnEnglishTo, Me.btnAltChineseTo, Me.btnAltDutchTo, Me.btnFrenchTo, Me.btnAltGermanTO, Me.btnAltItalianTo, Me.btnAltJapaneseToEnglish, Me.btnAltKoreanToEnglish, Me.btnAltRussianToEnglish, Me.btnAltSpanishTo, Me.btnAltPortugueseTo})
        Me.btnBabelfish.Text = "Babel Fish"
        '
        'btnEnglishTo
        '
        Me.btnEnglishTo.Name = "btnEnglishTo"
        Me.btnEnglishTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAltEngToChinSimpl, Me.btnAltEngToChinTrad, Me.btnAltEngToDutch, Me.btnAltEngToFrench, Me.btnAltEngTogerman, Me.btnAltEngToGreek, Me.btnAltEngToItalian, Me.btnAltEngToJapanese, Me.btnAltEngToKorean, Me.btnAltEngToPortuguese, Me.btnAltEngToRussian, Me.btnAltEngToSpanish})
        Me.btnEnglishTo.Text = "English to…"
        '
        'btnAltEngToChinSimpl
        '
        Me.btnAltEngToChinSimpl.Name = "btnAltEngToChinSimpl"
        Me.btnAltEngToChinSimpl.Text = "Chinese (simpl.)"
        '
        'btnAltEngToChinTrad
        '
        Me.btnAltEngToChinTrad.Name = "btnAltEngToChinTrad"
        Me.btnAltEngToChinTrad.Text = "Chinese (trad.)"
        '
        'btnAltEngToDutch
        '
        Me.btnAltEngToDutch.Name = "btnAltEngToDutch"
        Me.btnAltEngToDutch.Text = "Dutch"
        '
        'btnAltEngToFrench
        '
        Me.btnAltEngToFrench.Name = "btnAltEngToFrench"
        Me.btnAltEngToFrench.Text = "French"
        '
        'btnAltEngTogerman
        '
        Me.btnAltEngTogerman.Name = "btnAltEngTogerman"
        Me.btnAltEngTogerman.Text = "German"
        '
        'btnAltEngToGreek
        '
        Me.btnAltEngToGreek.Name = "btnAltEngToGreek"
        Me.btnAltEngToGreek.Text = "Greek"
        '
        'btnAltEngToItalian
        '
        Me.btnAltEngToItalian.Name = "btnAltEngToItalian"
        Me.btnAltEngToItalian.Text = "Italian"
        '
        'btnAltEngToJapanese
        '
        Me.btnAltEngToJapanese.Name = "btnAltEngToJapanese"
        Me.btnAltEngToJapanese.Text = "Japanese"
        '
        'btnAltEngToKorean
        '
        Me.btnAltEngToKorean.Name = "btnAltEngToKorean"
        Me.btnAltEngToKorean.Text = "Korean"
        '
        'btnAltEngToPortuguese
        '
        Me.btnAltEngToPortuguese.Name = "btnAltEngToPortuguese"
        Me.btnAltEngToPortuguese.Text = "Portuguese"
        '
        'btnAltEngToRussian
        '
        Me.btnAltEngToRussian.Name = "btnAltEngToRussian"
        Me.btnAltEngToRussian.Text = "Russian"
        '
        'btnAltEngToSpanish
        '
        Me.btnAltEngToSpanish.Name = "btnAltEngToSpanish"
        Me.btnAltEngToSpanish.Text = "Spanish"
        '
        'btnAltChineseTo
        '
        Me.btnAltChineseTo.Name = "btnAltChineseTo"
        Me.btnAltChineseTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAltChinSimplToEnglish, Me.btnAltChinTradToEnglish})
        Me.btnAltChineseTo.Text = "Chinese to…"
        '
        'btnAltChinSimplToEnglish
        '
        Me.btnAltChinSimplToEnglish.Name = "btnAltChinSimplToEnglish"
        Me.btnAltChinSimplToEnglish.Text = "English (from simpl.)"
        '
        'btnAltChinTradToEnglish
        '
        Me.btnAltChinTradToEnglish.Name = "btnAltChinTradToEnglish"
        Me.btnAltChinTradToEnglish.Text = "English (from trad.)"
        '
        'btnAltDutchTo
        '
        Me.btnAltDutchTo.Name = "btnAltDutchTo"
        Me.btnAltDutchTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDutchToEnglish, Me.btnDutchToFrench})
        Me.btnAltDutchTo.Text = "Dutch to…"
        '
        'btnDutchToEnglish
        '
        Me.btnDutchToEnglish.Name = "btnDutchToEnglish"
        Me.btnDutchToEnglish.Text = "English"
        '
        'btnDutchToFrench
        '
        Me.btnDutchToFrench.Name = "btnDutchToFrench"
        Me.btnDutchToFrench.Text = "French"
        '
        'btnFrenchTo
        '
        Me.btnFrenchTo.Name = "btnFrenchTo"
        Me.btnFrenchTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFrenchToEng, Me.btnFrenchToGerman, Me.btnFrenchToItalian, Me.btnFrenchToGreek, Me.btnFrenchToSpanish, Me.btnAltFrenchToPort, Me.btnAltFrenchToDutch})
        Me.btnFrenchTo.Text = "French to…"
        '
        'btnFrenchToEng
        '
        Me.btnFrenchToEng.Name = "btnFrenchToEng"
        Me.btnFrenchToEng.Text = "English"
        '
        'btnFrenchToGerman
        '
        Me.btnFrenchToGerman.Name = "btnFrenchToGerman"
        Me.btnFrenchToGerman.Text = "German"
        '
        'btnFrenchToItalian
        '
        Me.btnFrenchToItalian.Name = "btnFrenchToItalian"
        Me.btnFrenchToItalian.Text = "Italian"
        '
        'btnFrenchToGreek
        '
        Me.btnFrenchToGreek.Name = "btnFrenchToGreek"
        Me.btnFrenchToGreek.Text = "Greek"
        '
        'btnFrenchToSpanish
        '
        Me.btnFrenchToSpanish.Name = "btnFrenchToSpanish"
        Me.btnFrenchToSpanish.Text = "Spanish"
        '
        'btnAltFrenchToPort
        '
        Me.btnAltFrenchToPort.Name = "btnAltFrenchToPort"
        Me.btnAltFrenchToPort.Text = "Portuguese"
        '
        'btnAltFrenchToDutch
        '
        Me.btnAltFrenchToDutch.Name = "btnAltFrenchToDutch"
        Me.btnAltFrenchToDutch.Text = "Dutch"
        '
        'btnAltGermanTO
        '
        Me.btnAltGermanTO.Name = "btnAltGermanTO"
        Me.btnAltGermanTO.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAltGermanToEng, Me.btnAltGermanToFrench})
        Me.btnAltGermanTO.Text = "German to…"
        '
        'btnAltGermanToEng
        '
        Me.btnAltGermanToEng.Name = "btnAltGermanToEng"
        Me.btnAltGermanToEng.Text = "English"
        '
        'btnAltGermanToFrench
        '
        Me.btnAltGermanToFrench.Name = "btnAltGermanToFrench"
        Me.btnAltGermanToFrench.Text = "French"
        '
        'btnAltItalianTo
        '
        Me.btnAltItalianTo.Name = "btnAltItalianTo"
        Me.btnAltItalianTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAltItalianToEnglish, Me.btnAltItalianToFrench})
        Me.btnAltItalianTo.Text = "Italian to…"
        '
        'btnAltItalianToEnglish
        '
        Me.btnAltItalianToEnglish.Name = "btnAltItalianToEnglish"
        Me.btnAltItalianToEnglish.Text = "English"
        '
        'btnAltItalianToFrench
        '
        Me.btnAltItalianToFrench.Name = "btnAltItalianToFrench"
        Me.btnAltItalianToFrench.Text = "French"
        '
        'btnAltJapaneseToEnglish
        '
        Me.btnAltJapaneseToEnglish.Name = "btnAltJapaneseToEnglish"
        Me.btnAltJapaneseToEnglish.Text = "Japanese to English"
        '
        'btnAltKoreanToEnglish
        '
        Me.btnAltKoreanToEnglish.Name = "btnAltKoreanToEnglish"
        Me.btnAltKoreanToEnglish.Text = "Korean to English"
        '
        'btnAltRussianToEnglish
        '
        Me.btnAltRussianToEnglish.Name = "btnAltRussianToEnglish"
        Me.btnAltRussianToEnglish.Text = "Russian to English"
        '
        'btnAltSpanishTo
        '
        Me.btnAltSpanishTo.Name = "btnAltSpanishTo"
        Me.btnAltSpanishTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAltSpanishToEnglish, Me.btnAltSpanishToFrench})
        Me.btnAltSpanishTo.Text = "Spanish to…"
        '
        'btnAltSpanishToEnglish
        '
        Me.btnAltSpanishToEnglish.Name = "btnAltSpanishToEnglish"
        Me.btnAltSpanishToEnglish.Text = "English"
        '
        'btnAltSpanishToFrench
        '
        Me.btnAltSpanishToFrench.Name = "btnAltSpanishToFrench"
        Me.btnAltSpanishToFrench.Text = "French"
        '
        'btnAltPortugueseTo
        '
        Me.btnAltPortugueseTo.Name = "btnAltPortugueseTo"
        Me.btnAltPortugueseTo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAltPortugueseToEnglish, Me.btnAltPortugueseToFrench})
        Me.btnAltPortugueseTo.Text = "Portuguese to…"
        '
        'btnAltPortugueseToEnglish
        '
        Me.btnAltPortugueseToEnglish.Name = "btnAltPortugueseToEnglish"
        Me.btnAltPortugueseToEnglish.Text = "English"
        '
        'btnAltPortugueseToFrench
        '
        Me.btnAltPortugueseToFrench.Name = "btnAltPortugueseToFrench"
        Me.btnAltPortugueseToFrench.Text = "French"
        '
        'ribbEdit
        '
        Me.ribbEdit.Name = "ribbEdit"
        Me.ribbEdit.Panel = Me.RibbonPanel2
        Me.ribbEdit.Text = "Edit"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.AutoScroll = True
        Me.RibbonPanel3.Controls.Add(Me.ribFavorites)
        Me.RibbonPanel3.Controls.Add(Me.ribPresets)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Name = "RibbonPanel3"
        '
        'ribFavorites
        '
        Me.ribFavorites.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFavorites, Me.btnAddSiteToFavorites, Me.btnmanageFavorites, Me.btnImportIEFavorites, Me.btnFavoriteCategories, Me.btnUrlAliases})
        Me.ribFavorites.Name = "ribFavorites"
        Me.ribFavorites.Text = "Favorites"
        '
        'btnFavorites
        '
        Me.btnFavorites.Name = "btnFavorites"
        Me.btnFavorites.Text = "Favorites"
        '
        'btnAddSiteToFavorites
        '
        Me.btnAddSiteToFavorites.Name = "btnAddSiteToFavorites"
        Me.btnAddSiteToFavorites.Text = "Add to favorites"
        '
        'btnmanageFavorites
        '
        Me.btnmanageFavorites.Name = "btnmanageFavorites"
        Me.btnmanageFavorites.Text = "Manage favorites"
        '
        'btnImportIEFavorites
        '
        Me.btnImportIEFavorites.BeginGroup = True
        Me.btnImportIEFavorites.Name = "btnImportIEFavorites"
        Me.btnImportIEFavorites.Text = "Import IE favorites"
        '
        'btnFavoriteCategories
        '
        Me.btnFavoriteCategories.Name = "btnFavoriteCategories"
        Me.btnFavoriteCategories.Text = "Categories"
        '
        'btnUrlAliases
        '
        Me.btnUrlAliases.Name = "btnUrlAliases"
        Me.btnUrlAliases.Text = "URL aliases"
        '
        'ribPresets
        '
        Me.ribPresets.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPresets, Me.btnCreatePresetFromSession, Me.btnBookmarklets, Me.btnInlineScripts, Me.btnLoadProfiles, Me.btnAddExtraProfile, Me.btnExtractProfile, Me.btnAddUrlToPreset})
        Me.ribPresets.Name = "ribPresets"
        Me.ribPresets.Text = "Presets"
        '
        'btnPresets
        '
        Me.btnPresets.AutoExpandOnClick = True
        Me.btnPresets.Name = "btnPresets"
        Me.btnPresets.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNewPreset, Me.btnManagePresets})
        Me.btnPresets.Text = "Presets"
        '
        'btnNewPreset
        '
        Me.btnNewPreset.Name = "btnNewPreset"
        Me.btnNewPreset.Text = "New preset…"
        '
        'btnManagePresets
        '
        Me.btnManagePresets.Name = "btnManagePresets"
        Me.btnManagePresets.Text = "Manage presets…"
        '
        'btnCreatePresetFromSession
        '
        Me.btnCreatePresetFromSession.Name = "btnCreatePresetFromSession"
        Me.btnCreatePresetFromSession.Text = "Preset from open tabs…"
        '
        'btnBookmarklets
        '
        Me.btnBookmarklets.BeginGroup = True
        Me.btnBookmarklets.Name = "btnBookmarklets"
        Me.btnBookmarklets.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnManageBookmarklets})
        Me.btnBookmarklets.Text = "Bookmarklets"
        '
        'btnManageBookmarklets
        '
        Me.btnManageBookmarklets.Name = "btnManageBookmarklets"
        Me.btnManageBookmarklets.Text = "Manage bookmarklets…"
        '
        'btnInlineScripts
        '
        Me.btnInlineScripts.AutoExpandOnClick = True
        Me.btnInlineScripts.Name = "btnInlineScripts"
        Me.btnInlineScripts.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnManageScripts})
        Me.btnInlineScripts.Text = "Inline scripts"
        '
        'btnManageScripts
        '
        Me.btnManageScripts.Name = "btnManageScripts"
        Me.btnManageScripts.Text = "Manage scripts…"
        '
        'btnLoadProfiles
        '
        Me.btnLoadProfiles.Name = "btnLoadProfiles"
        Me.btnLoadProfiles.Text = "Extras"
        '
        'btnAddExtraProfile
        '
        Me.btnAddExtraProfile.Name = "btnAddExtraProfile"
        Me.btnAddExtraProfile.Text = "New extras folder…"
        '
        'btnExtractProfile
        '
        Me.btnExtractProfile.Name = "btnExtractProfile"
        Me.btnExtractProfile.Text = "Extract profile…"
        '
        'btnAddUrlToPreset
        '
        Me.btnAddUrlToPreset.Name = "btnAddUrlToPreset"
        Me.btnAddUrlToPreset.Text = "Add page to preset"
        '
        'Groups
        '
        Me.Groups.Name = "Groups"
        Me.Groups.Panel = Me.RibbonPanel3
        Me.Groups.Text = "Groups"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.AutoScroll = True
        Me.RibbonPanel4.Controls.Add(Me.ribbBlocker)
        Me.RibbonPanel4.Controls.Add(Me.ribbSecurity)
        Me.RibbonPanel4.Controls.Add(Me.ribBrowsingSpeed)
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel4.Controls.Add(Me.ribDocumentTools)
        Me.RibbonPanel4.Controls.Add(Me.ribbAutoLogins)
        Me.RibbonPanel4.Controls.Add(Me.ribbSearchProviders)
        Me.RibbonPanel4.Controls.Add(Me.ribOtherSettings)
        Me.RibbonPanel4.Controls.Add(Me.ribbAbout)
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Name = "RibbonPanel4"
        '
        'ribbBlocker
        '
        Me.ribbBlocker.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chkBlockAds, Me.chkBlockPopups, Me.chkPhish, Me.btnSettings})
        Me.ribbBlocker.Name = "ribbBlocker"
        Me.ribbBlocker.Text = "Filters"
        '
        'chkBlockAds
        '
        Me.chkBlockAds.Name = "chkBlockAds"
        Me.chkBlockAds.Text = "Block ads"
        '
        'chkBlockPopups
        '
        Me.chkBlockPopups.Name = "chkBlockPopups"
        Me.chkBlockPopups.Text = "Block pop-ups"
        '
        'chkPhish
        '
        Me.chkPhish.Name = "chkPhish"
        Me.chkPhish.Text = "Phishing filter"
        '
        'btnSettings
        '
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Text = "Filter settings…"
        '
        'ribbSecurity
        '
        Me.ribbSecurity.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnUsers, Me.btnLogin, Me.ItemContainer36, Me.btnHydraCleaner, Me.chkShowLogin})
        Me.ribbSecurity.Name = "ribbSecurity"
        Me.ribbSecurity.Text = "Privacy"
        '
        'btnUsers
        '
        Me.btnUsers.Name = "btnUsers"
        Me.btnUsers.Text = "Users…"
        '
        'btnLogin
        '
        Me.btnLogin.BeginGroup = True
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Text = "Log in…"
        '
        'ItemContainer36
        '
        Me.ItemContainer36.Name = "ItemContainer36"
        Me.ItemContainer36.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCookies, Me.btnHistory, Me.ButtonItem23})
        '
        'btnCookies
        '
        Me.btnCookies.Name = "btnCookies"
        Me.btnCookies.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnViewCookies, Me.btnDeleteCookies})
        Me.btnCookies.Text = "Cookies"
        '
        'btnViewCookies
        '
        Me.btnViewCookies.Name = "btnViewCookies"
        Me.btnViewCookies.Text = "View cookies"
        '
        'btnDeleteCookies
        '
        Me.btnDeleteCookies.Name = "btnDeleteCookies"
        Me.btnDeleteCookies.Text = "Delete cookies"
        '
        'btnHistory
        '
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnViewHistory, Me.btnDeleteHistory, Me.btnDeleteIeHistory})
        Me.btnHistory.Text = "History"
        '
        'btnViewHistory
        '
        Me.btnViewHistory.Name = "btnViewHistory"
        Me.btnViewHistory.Text = "Open history folder"
        '
        'btnDeleteHistory
        '
        Me.btnDeleteHistory.Name = "btnDeleteHistory"
        Me.btnDeleteHistory.Text = "Clear Hydra history"
        '
        'btnDeleteIeHistory
        '
        Me.btnDeleteIeHistory.Name = "btnDeleteIeHistory"
        Me.btnDeleteIeHistory.Text = "Clear IE history"
        '
        'ButtonItem23
        '
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnViewCache, Me.BtnDeleteCache})
        Me.ButtonItem23.Text = "Cache"
        '
        'btnViewCache
        '
        Me.btnViewCache.Name = "btnViewCache"
        Me.btnViewCache.Text = "View cache"
        '
        'BtnDeleteCache
        '
        Me.BtnDeleteCache.Name = "BtnDeleteCache"
        Me.BtnDeleteCache.Text = "Delete cache"
        '
        'btnHydraCleaner
        '
        Me.btnHydraCleaner.BeginGroup = True
        Me.btnHydraCleaner.Name = "btnHydraCleaner"
        Me.btnHydraCleaner.Text = "Cleaner…"
        '
        'chkShowLogin
        '
        Me.chkShowLogin.Name = "chkShowLogin"
        Me.chkShowLogin.Text = "Show login at start-up"
        '
        'ribBrowsingSpeed
        '
        Me.ribBrowsingSpeed.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chkSpeedBrowsing, Me.btnEmbeddedObjects, Me.chkSimple})
        Me.ribBrowsingSpeed.Name = "ribBrowsingSpeed"
        Me.ribBrowsingSpeed.Text = "Browsing"
        '
        'chkSpeedBrowsing
        '
        Me.chkSpeedBrowsing.Name = "chkSpeedBrowsing"
        Me.chkSpeedBrowsing.Text = "Speed browsing"
        '
        'btnEmbeddedObjects
        '
        Me.btnEmbeddedObjects.AutoExpandOnClick = True
        Me.btnEmbeddedObjects.BeginGroup = True
        Me.btnEmbeddedObjects.Name = "btnEmbeddedObjects"
        Me.btnEmbeddedObjects.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDownloadEmbedded})
        Me.btnEmbeddedObjects.Text = "Embedded objects"
        '
        'btnDownloadEmbedded
        '
        Me.btnDownloadEmbedded.Name = "btnDownloadEmbedded"
        Me.btnDownloadEmbedded.Text = "Download embedded objects"
        '
        'chkSimple
        '
        Me.chkSimple.BeginGroup = True
        Me.chkSimple.Name = "chkSimple"
        Me.chkSimple.Text = "Simple mode"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.chkDownloadImages, Me.chkDownloadVideos, Me.chkDownloadSounds})
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Text = "Page content"
        '
        'chkDownloadImages
        '
        Me.chkDownloadImages.Name = "chkDownloadImages"
        Me.chkDownloadImages.Text = "Block images"
        '
        'chkDownloadVideos
        '
        Me.chkDownloadVideos.Name = "chkDownloadVideos"
        Me.chkDownloadVideos.Text = "Block videos"
        '
        'chkDownloadSounds
        '
        Me.chkDownloadSounds.Name = "chkDownloadSounds"
        Me.chkDownloadSounds.Text = "Block sounds"
        '
        'ribDocumentTools
        '
        Me.ribDocumentTools.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnIdentityManager, Me.chkAutoFill, Me.btnForms})
        Me.ribDocumentTools.Name = "ribDocumentTools"
        Me.ribDocumentTools.Text = "Forms"
        '
        'btnIdentityManager
        '
        Me.btnIdentityManager.Name = "btnIdentityManager"
        Me.btnIdentityManager.Text = "Identities…"
        '
        'chkAutoFill
        '
        Me.chkAutoFill.BeginGroup = True
        Me.chkAutoFill.Name = "chkAutoFill"
        Me.chkAutoFill.Text = "Auto-fill forms"
        '
        'btnForms
        '
        Me.btnForms.Name = "btnForms"
        Me.btnForms.Text = "Saved forms…"
        '
        'ribbAutoLogins
        '
        Me.ribbAutoLogins.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnStartRecording, Me.btnStopRecording1, Me.btnAutoLoginSettings, Me.chkUseAutoLogin})
        Me.ribbAutoLogins.Name = "ribbAutoLogins"
        Me.ribbAutoLogins.Text = "Auto-login"
        '
        'btnStartRecording
        '
        Me.btnStartRecording.Name = "btnStartRecording"
        Me.btnStartRecording.Text = "Record login"
        '
        'btnStopRecording1
        '
        Me.btnStopRecording1.Enabled = False
        Me.btnStopRecording1.Name = "btnStopRecording1"
        Me.btnStopRecording1.Text = "Stop recording"
        '
        'btnAutoLoginSettings
        '
        Me.btnAutoLoginSettings.Name = "btnAutoLoginSettings"
        Me.btnAutoLoginSettings.Text = "Auto-logins…"
        '
        'chkUseAutoLogin
        '
        Me.chkUseAutoLogin.Name = "chkUseAutoLogin"
        Me.chkUseAutoLogin.Text = "Use auto-login"
        '
        'ribbSearchProviders
        '
        Me.ribbSearchProviders.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSearchProviders, Me.btnCurrentPageAdd, Me.btnStopRecordingProvider})
        Me.ribbSearchProviders.Name = "ribbSearchProviders"
        Me.ribbSearchProviders.Text = "Search providers"
        '
        'btnSearchProviders
        '
        Me.btnSearchProviders.Name = "btnSearchProviders"
        Me.btnSearchProviders.Text = "Search providers…"
        '
        'btnCurrentPageAdd
        '
        Me.btnCurrentPageAdd.BeginGroup = True
        Me.btnCurrentPageAdd.Name = "btnCurrentPageAdd"
        Me.btnCurrentPageAdd.Text = "Record from this page"
        '
        'btnStopRecordingProvider
        '
        Me.btnStopRecordingProvider.Enabled = False
        Me.btnStopRecordingProvider.Name = "btnStopRecordingProvider"
        Me.btnStopRecordingProvider.Text = "Stop recording"
        '
        'ribOtherSettings
        '
        Me.ribOtherSettings.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnInternetOptionsIE, Me.btnPrivacyReport})
        Me.ribOtherSettings.Name = "ribOtherSettings"
        Me.ribOtherSettings.Text = "Internet"
        '
        'btnInternetOptionsIE
        '
        Me.btnInternetOptionsIE.Name = "btnInternetOptionsIE"
        Me.btnInternetOptionsIE.Text = "Internet options"
        '
        'btnPrivacyReport
        '
        Me.btnPrivacyReport.Name = "btnPrivacyReport"
        Me.btnPrivacyReport.Text = "Privacy report"
        '
        'ribbAbout
        '
        Me.ribbAbout.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnHelp, Me.btnAboutHydra, Me.btnHydraprofilePage, Me.btnUpdateAplication, Me.btnFeedback, Me.btnCustomizeQuickAccess, Me.btnLanguages})
        Me.ribbAbout.Name = "ribbAbout"
        Me.ribbAbout.Text = "Help"
        '
        'btnHelp
        '
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Text = "Help"
        '
        'btnAboutHydra
        '
        Me.btnAboutHydra.Name = "btnAboutHydra"
        Me.btnAboutHydra.Text = "About Hydra"
        '
        'btnHydraprofilePage
        '
        Me.btnHydraprofilePage.Name = "btnHydraprofilePage"
        Me.btnHydraprofilePage.Text = "Hydra on the web"
        '
        'btnUpdateAplication
        '
        Me.btnUpdateAplication.Name = "btnUpdateAplication"
        Me.btnUpdateAplication.Text = "Check for updates"
        '
        'btnFeedback
        '
        Me.btnFeedback.Name = "btnFeedback"
        Me.btnFeedback.Text = "Send feedback"
        '
        'btnCustomizeQuickAccess
        '
        Me.btnCustomizeQuickAccess.Name = "btnCustomizeQuickAccess"
        Me.btnCustomizeQuickAccess.Text = "Customize QAT…"
        '
        'btnLanguages
        '
        Me.btnLanguages.AutoExpandOnClick = True
        Me.btnLanguages.Name = "btnLanguages"
        Me.btnLanguages.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnEnglish, Me.btnHrvatski, Me.btnItalianLang})
        Me.btnLanguages.Text = "Language"
        '
        'btnEnglish
        '
        Me.btnEnglish.Name = "btnEnglish"
        Me.btnEnglish.Text = "English"
        '
        'btnHrvatski
        '
        Me.btnHrvatski.Name = "btnHrvatski"
        Me.btnHrvatski.Text = "Hrvatski"
        '
        'btnItalianLang
        '
        Me.btnItalianLang.Name = "btnItalianLang"
        Me.btnItalianLang.Text = "Italiano"
        '
        'ribTools
        '
        Me.ribTools.Name = "ribTools"
        Me.ribTools.Panel = Me.RibbonPanel4
        Me.ribTools.Text = "Tools"
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.AutoScroll = True
        Me.RibbonPanel5.Controls.Add(Me.ribbSidebars)
        Me.RibbonPanel5.Controls.Add(Me.ribbExtract)
        Me.RibbonPanel5.Controls.Add(Me.ribbFTPTools)
        Me.RibbonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel5.Name = "RibbonPanel5"
        '
        'ribbSidebars
        '
        Me.ribbSidebars.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCalculator, Me.btnCalendar, Me.btnConverter, Me.btnTranslator, Me.btnToDo, Me.btnOthertools, Me.btnGames, Me.btnNews, Me.btnFinanceSidebars, Me.btnSportsSidebar, Me.btnLifestyleSidebar, Me.btnTechSidebars, Me.LabelItem5, Me.btnOtherWeb20, Me.btnGoogle, Me.btnYahoo, Me.btnMSN, Me.btnMessengers, Me.btnEBaySidebars})
        Me.ribbSidebars.Name = "ribbSidebars"
        Me.ribbSidebars.Text = "Sidebars"
        '
        'btnCalculator
        '
        Me.btnCalculator.Name = "btnCalculator"
        Me.btnCalculator.Text = "MegaCalc"
        '
        'btnCalendar
        '
        Me.btnCalendar.Name = "btnCalendar"
        Me.btnCalendar.Text = "Calendar"
        '
        'btnConverter
        '
        Me.btnConverter.Name = "btnConverter"
        Me.btnConverter.Text = "Unit Converter"
        '
        'btnTranslator
        '
        Me.btnTranslator.Name = "btnTranslator"
        Me.btnTranslator.Text = "Translator"
        '
        'btnToDo
        '
        Me.btnToDo.Name = "btnToDo"
        Me.btnToDo.Text = "ToDo"
        '
        'btnOthertools
        '
        Me.btnOthertools.AutoExpandOnClick = True
        Me.btnOthertools.BeginGroup = True
        Me.btnOthertools.Name = "btnOthertools"
        Me.btnOthertools.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMultiSearch, Me.btnAnswerCom, Me.btnWeatherBug, Me.btnGeoIP, Me.btnGrabScreen, Me.btnDiffUtils})
        Me.btnOthertools.Text = "Other tools"
        '
        'btnMultiSearch
        '
        Me.btnMultiSearch.Name = "btnMultiSearch"
        Me.btnMultiSearch.Text = "Multi Search"
        '
        'btnAnswerCom
        '
        Me.btnAnswerCom.Name = "btnAnswerCom"
        Me.btnAnswerCom.Text = "Answers.com"
        '
        'btnWeatherBug
        '
        Me.btnWeatherBug.Name = "btnWeatherBug"
        Me.btnWeatherBug.Text = "WeatherBug"
        '
        'btnGeoIP
        '
        Me.btnGeoIP.Name = "btnGeoIP"
        Me.btnGeoIP.Text = "GeoIP lookup…"
        '
        'btnGrabScreen
        '
        Me.btnGrabScreen.Name = "btnGrabScreen"
        Me.btnGrabScreen.Text = "Save screenshot…"
        '
        'btnDiffUtils
        '
        Me.btnDiffUtils.Name = "btnDiffUtils"
        Me.btnDiffUtils.Text = "Diff utilities"
        '
        'btnGames
        '
        Me.btnGames.AutoExpandOnClick = True
        Me.btnGames.Name = "btnGames"
        Me.btnGames.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPacman, Me.btnArcanoid, Me.btnBlackJackSidebar, Me.btnFloodIt, Me.btnVideoSlots, Me.btnChess, Me.btnSupermario, Me.btnMemory, Me.btn3dswat, Me.btnBackgammon, Me.btnGoldenArrow, Me.btnTurboSpirit, Me.btnMiniPool, Me.btn4x4rally, Me.btnSpaceEscape})
        Me.btnGames.Text = "Games"
        '
        'btnPacman
        '
        Me.btnPacman.Name = "btnPacman"
        Me.btnPacman.Text = "Pacman"
        '
        'btnArcanoid
        '
        Me.btnArcanoid.Name = "btnArcanoid"
        Me.btnArcanoid.Text = "Invaders"
        '
        'btnBlackJackSidebar
        '
        Me.btnBlackJackSidebar.Name = "btnBlackJackSidebar"
        Me.btnBlackJackSidebar.Text = "Blackjack"
        '
        'btnFloodIt
        '
        Me.btnFloodIt.Name = "btnFloodIt"
        Me.btnFloodIt.Text = "Flood It!"
        '
        'btnVideoSlots
        '
        Me.btnVideoSlots.Name = "btnVideoSlots"
        Me.btnVideoSlots.Text = "Slots"
        '
        'btnChess
        '
        Me.btnChess.Name = "btnChess"
        Me.btnChess.Text = "Chess"
        '
        'btnSupermario
        '
        Me.btnSupermario.Name = "btnSupermario"
        Me.btnSupermario.Text = "Mario"
        '
        'btnMemory
        '
        Me.btnMemory.Name = "btnMemory"
        Me.btnMemory.Text = "Memory"
        '
        'btn3dswat
        '
        Me.btn3dswat.Name = "btn3dswat"
        Me.btn3dswat.Text = "3D Swat"
        '
        'btnBackgammon
        '
        Me.btnBackgammon.Name = "btnBackgammon"
        Me.btnBackgammon.Text = "Backgammon"
        '
        'btnGoldenArrow
        '
        Me.btnGoldenArrow.Name = "btnGoldenArrow"
        Me.btnGoldenArrow.Text = "Golden Arrow"
        '
        'btnTurboSpirit
        '
        Me.btnTurboSpirit.Name = "btnTurboSpirit"
        Me.btnTurboSpirit.Text = "Turbo Spirit"
        '
        'btnMiniPool
        '
        Me.btnMiniPool.Name = "btnMiniPool"
        Me.btnMiniPool.Text = "Mini Pool"
        '
        'btn4x4rally
        '
        Me.btn4x4rally.Name = "btn4x4rally"
        Me.btn4x4rally.Text = "4x4 Rally"
        '
        'btnSpaceEscape
        '
        Me.btnSpaceEscape.Name = "btnSpaceEscape"
        Me.btnSpaceEscape.Text = "Space Escape"
        '
        'btnNews
        '
        Me.btnNews.AutoExpandOnClick = True
        Me.btnNews.Name = "btnNews"
        Me.btnNews.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBBCNews, Me.btnCNNNews, Me.btnABCNews, Me.btnNewsScientist, Me.btnFoxNews, Me.btnSportsNews, Me.btnTopNews, Me.btnDiggNewsSidebar})
        Me.btnNews.Text = "News"
        '
        'btnBBCNews
        '
        Me.btnBBCNews.Name = "btnBBCNews"
        Me.btnBBCNews.Text = "BBC News"
        '
        'btnCNNNews
        '
        Me.btnCNNNews.Name = "btnCNNNews"
        Me.btnCNNNews.Text = "CNN News"
        '
        'btnABCNews
        '
        Me.btnABCNews.Name = "btnABCNews"
        Me.btnABCNews.Text = "ABC News"
        '
        'btnNewsScientist
        '
        Me.btnNewsScientist.Name = "btnNewsScientist"
        Me.btnNewsScientist.Text = "NewScientist"
        '
        'btnFoxNews
        '
        Me.btnFoxNews.Name = "btnFoxNews"
        Me.btnFoxNews.Text = "Fox News"
        '
        'btnSportsNews
        '
        Me.btnSportsNews.Name = "btnSportsNews"
        Me.btnSportsNews.Text = "Sport News"
        '
        'btnTopNews
        '
        Me.btnTopNews.Name = "btnTopNews"
        Me.btnTopNews.Text = "Top News"
        '
        'btnDiggNewsSidebar
        '
        Me.btnDiggNewsSidebar.Name = "btnDiggNewsSidebar"
        Me.btnDiggNewsSidebar.Text = "Digg News"
        '
        'btnFinanceSidebars
        '
        Me.btnFinanceSidebars.AutoExpandOnClick = True
        Me.btnFinanceSidebars.BeginGroup = True
        Me.btnFinanceSidebars.Name = "btnFinanceSidebars"
        Me.btnFinanceSidebars.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNymex, Me.btnLoancalculator, Me.btnFinCurrencyConverter, Me.btnCommoditiesMarket, Me.btnLiveForexQuotes, Me.btnYahooFinance, Me.btnForexBlog, Me.btnCNNMoney})
        Me.btnFinanceSidebars.Text = "Finance"
        '
        'btnNymex
        '
        Me.btnNymex.Name = "btnNymex"
        Me.btnNymex.Text = "NYMEX"
        '
        'btnLoancalculator
        '
        Me.btnLoancalculator.Name = "btnLoancalculator"
        Me.btnLoancalculator.Text = "Loan Calc"
        '
        'btnFinCurrencyConverter
        '
        Me.btnFinCurrencyConverter.Name = "btnFinCurrencyConverter"
        Me.btnFinCurrencyConverter.Text = "Currency"
        '
        'btnCommoditiesMarket
        '
        Me.btnCommoditiesMarket.Name = "btnCommoditiesMarket"
        Me.btnCommoditiesMarket.Text = "Commodities"
        '
        'btnLiveForexQuotes
        '
        Me.btnLiveForexQuotes.Name = "btnLiveForexQuotes"
        Me.btnLiveForexQuotes.Text = "Forex Live"
        '
        'btnYahooFinance
        '
        Me.btnYahooFinance.Name = "btnYahooFinance"
        Me.btnYahooFinance.Text = "Yahoo! Finance"
        '
        'btnForexBlog
        '
        Me.btnForexBlog.Name = "btnForexBlog"
        Me.btnForexBlog.Text = "Forex Blog"
        '
        'btnCNNMoney
        '
        Me.btnCNNMoney.Name = "btnCNNMoney"
        Me.btnCNNMoney.Text = "CNN Money"
        '
        'btnSportsSidebar
        '
        Me.btnSportsSidebar.AutoExpandOnClick = True
        Me.btnSportsSidebar.Name = "btnSportsSidebar"
        Me.btnSportsSidebar.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCBSLiveScores, Me.btnSportsSlideshow, Me.btnLiveSoccerScores, Me.btnSIcomSidebar})
        Me.btnSportsSidebar.Text = "Sports"
        '
        'btnCBSLiveScores
        '
        Me.btnCBSLiveScores.Name = "btnCBSLiveScores"
        Me.btnCBSLiveScores.Text = "CBS Scores"
        '
        'btnSportsSlideshow
        '
        Me.btnSportsSlideshow.Name = "btnSportsSlideshow"
        Me.btnSportsSlideshow.Text = "Slideshow"
        '
        'btnLiveSoccerScores
        '
        Me.btnLiveSoccerScores.Name = "btnLiveSoccerScores"
        Me.btnLiveSoccerScores.Text = "Soccer scores"
        '
        'btnSIcomSidebar
        '
        Me.btnSIcomSidebar.Name = "btnSIcomSidebar"
        Me.btnSIcomSidebar.Text = "SI.com News"
        '
        'btnLifestyleSidebar
        '
        Me.btnLifestyleSidebar.AutoExpandOnClick = True
        Me.btnLifestyleSidebar.Name = "btnLifestyleSidebar"
        Me.btnLifestyleSidebar.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnArtOfTheDay, Me.btnEpicouriousRecipes, Me.btnYahooTrailers, Me.btnNGPictureoftheday, Me.btnQuoteOfTheDay, Me.btnFindLyrics, Me.btnAutomotiveNews, Me.btnAllRecipes, Me.btnCellPhones, Me.btnItunesTop10, Me.btnMySpacePopVideos, Me.btnHealthTips, Me.btnThisDayinHistory, Me.btnYouTubeTop10, Me.btnRhapsodyTopFeeds})
        Me.btnLifestyleSidebar.Text = "Lifestyle"
        '
        'btnArtOfTheDay
        '
        Me.btnArtOfTheDay.Name = "btnArtOfTheDay"
        Me.btnArtOfTheDay.Text = "Art of the Day"
        '
        'btnEpicouriousRecipes
        '
        Me.btnEpicouriousRecipes.Name = "btnEpicouriousRecipes"
        Me.btnEpicouriousRecipes.Text = "Epicurious"
        '
        'btnYahooTrailers
        '
        Me.btnYahooTrailers.Name = "btnYahooTrailers"
        Me.btnYahooTrailers.Text = "Trailers"
        '
        'btnNGPictureoftheday
        '
        Me.btnNGPictureoftheday.Name = "btnNGPictureoftheday"
        Me.btnNGPictureoftheday.Text = "NG Pic of the Day"
        '
        'btnQuoteOfTheDay
        '
        Me.btnQuoteOfTheDay.Name = "btnQuoteOfTheDay"
        Me.btnQuoteOfTheDay.Text = "Quote"
        '
        'btnFindLyrics
        '
        Me.btnFindLyrics.Name = "btnFindLyrics"
        Me.btnFindLyrics.Text = "Lyrics"
        '
        'btnAutomotiveNews
        '
        Me.btnAutomotiveNews.Name = "btnAutomotiveNews"
        Me.btnAutomotiveNews.Text = "Automotive News"
        '
        'btnAllRecipes
        '
        Me.btnAllRecipes.Name = "btnAllRecipes"
        Me.btnAllRecipes.Text = "Recipes"
        '
        'btnCellPhones
        '
        Me.btnCellPhones.Name = "btnCellPhones"
        Me.btnCellPhones.Text = "Cell phones"
        '
        'btnItunesTop10
        '
        Me.btnItunesTop10.Name = "btnItunesTop10"
        Me.btnItunesTop10.Text = "iTunes Top 10"
        '
        'btnMySpacePopVideos
        '
        Me.btnMySpacePopVideos.Name = "btnMySpacePopVideos"
        Me.btnMySpacePopVideos.Text = "MySpace Pop Videos"
        '
        'btnHealthTips
        '
        Me.btnHealthTips.Name = "btnHealthTips"
        Me.btnHealthTips.Text = "Health Tips"
        '
        'btnThisDayinHistory
        '
        Me.btnThisDayinHistory.Name = "btnThisDayinHistory"
        Me.btnThisDayinHistory.Text = "This Day..."
        '
        'btnYouTubeTop10
        '
        Me.btnYouTubeTop10.Name = "btnYouTubeTop10"
        Me.btnYouTubeTop10.Text = "YouTube top 10"
        '
        'btnRhapsodyTopFeeds
        '
        Me.btnRhapsodyTopFeeds.Name = "btnRhapsodyTopFeeds"
        Me.btnRhapsodyTopFeeds.Text = "Rhapsody"
        '
        'btnTechSidebars
        '
        Me.btnTechSidebars.AutoExpandOnClick = True
        Me.btnTechSidebars.Name = "btnTechSidebars"
        Me.btnTechSidebars.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMyIP, Me.btnDocumentToPDF, Me.btnDownloads, Me.btnDeveloperSearch, Me.btnSafePasswords, Me.btnWhois, Me.btnPhoneArena, Me.btnIPToCountry, Me.btnThinkGeekRandomProduct, Me.btntechBlogs, Me.btnWiredSidebar, Me.btnTechCrunch, Me.btnOreillySidebar, Me.btnVirusInfo})
        Me.btnTechSidebars.Text = "Tech"
        '
        'btnMyIP
        '
        Me.btnMyIP.Name = "btnMyIP"
        Me.btnMyIP.Text = "MyIP"
        '
        'btnDocumentToPDF
        '
        Me.btnDocumentToPDF.Name = "btnDocumentToPDF"
        Me.btnDocumentToPDF.Text = "Doc2PDF"
        '
        'btnDownloads
        '
        Me.btnDownloads.Name = "btnDownloads"
        Me.btnDownloads.Text = "Downloads"
        '
        'btnDeveloperSearch
        '
        Me.btnDeveloperSearch.Name = "btnDeveloperSearch"
        Me.btnDeveloperSearch.Text = "Developer Search"
        '
        'btnSafePasswords
        '
        Me.btnSafePasswords.Name = "btnSafePasswords"
        Me.btnSafePasswords.Text = "Safe Passwords"
        '
        'btnWhois
        '
        Me.btnWhois.Name = "btnWhois"
        Me.btnWhois.Text = "WhoIs"
        '
        'btnPhoneArena
        '
        Me.btnPhoneArena.Name = "btnPhoneArena"
        Me.btnPhoneArena.Text = "Phone Arena"
        '
        'btnIPToCountry
        '
        Me.btnIPToCountry.Name = "btnIPToCountry"
        Me.btnIPToCountry.Text = "IP2Country"
        '
        'btnThinkGeekRandomProduct
        '
        Me.btnThinkGeekRandomProduct.Name = "btnThinkGeekRandomProduct"
        Me.btnThinkGeekRandomProduct.Text = "ThinkGeek"
        '
        'btntechBlogs
        '
        Me.btntechBlogs.Name = "btntechBlogs"
        Me.btntechBlogs.Text = "TechBlogs"
        '
        'btnWiredSidebar
        '
        Me.btnWiredSidebar.Name = "btnWiredSidebar"
        Me.btnWiredSidebar.Text = "Wired"
        '
        'btnTechCrunch
        '
        Me.btnTechCrunch.Name = "btnTechCrunch"
        Me.btnTechCrunch.Text = "TechCrunch"
        '
        'btnOreillySidebar
        '
        Me.btnOreillySidebar.Name = "btnOreillySidebar"
        Me.btnOreillySidebar.Text = "O'Reilly Radar"
        '
        'btnVirusInfo
        '
        Me.btnVirusInfo.Name = "btnVirusInfo"
        Me.btnVirusInfo.Text = "Virus Info"
        '
        'LabelItem5
        '
        Me.LabelItem5.BeginGroup = True
        Me.LabelItem5.Name = "LabelItem5"
        Me.LabelItem5.Text = "Web:"
        '
        'btnOtherWeb20
        '
        Me.btnOtherWeb20.AutoExpandOnClick = True
        Me.btnOtherWeb20.BeginGroup = True
        Me.btnOtherWeb20.Name = "btnOtherWeb20"
        Me.btnOtherWeb20.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnorkut, Me.btnFlickrSlideShow, Me.btnImageShack, Me.btnDelicious, Me.btnTechnorati, Me.btnDigg, Me.btnBlogLines})
        Me.btnOtherWeb20.Text = "Web 2.0"
        '
        'btnorkut
        '
        Me.btnorkut.Name = "btnorkut"
        Me.btnorkut.Text = "Orkut"
        '
        'btnFlickrSlideShow
        '
        Me.btnFlickrSlideShow.Name = "btnFlickrSlideShow"
        Me.btnFlickrSlideShow.Text = "Flickr"
        '
        'btnImageShack
        '
        Me.btnImageShack.Name = "btnImageShack"
        Me.btnImageShack.Text = "ImageShack"
        '
        'btnDelicious
        '
        Me.btnDelicious.Name = "btnDelicious"
        Me.btnDelicious.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDeliciousHome, Me.btnDeliciousNetwork, Me.btnDeliciousSubscriptions, Me.btnDeliciouslinksForYou, Me.btnDeliciousPost, Me.btnAddThisToDelicious, Me.btnDeliciousPopular, Me.btnDeliciousRecent, Me.btnDeliciousSearch, Me.btnDeliciousSearchTag, Me.btnDeliciousSidebar})
        Me.btnDelicious.Text = "del.icio.us"
        '
        'btnDeliciousHome
        '
        Me.btnDeliciousHome.Name = "btnDeliciousHome"
        Me.btnDeliciousHome.Text = "Home"
        '
        'btnDeliciousNetwork
        '
        Me.btnDeliciousNetwork.Name = "btnDeliciousNetwork"
        Me.btnDeliciousNetwork.Text = "Network"
        '
        'btnDeliciousSubscriptions
        '
        Me.btnDeliciousSubscriptions.Name = "btnDeliciousSubscriptions"
        Me.btnDeliciousSubscriptions.Text = "Subscriptions"
        '
        'btnDeliciouslinksForYou
        '
        Me.btnDeliciouslinksForYou.Name = "btnDeliciouslinksForYou"
        Me.btnDeliciouslinksForYou.Text = "Links for you"
        '
        'btnDeliciousPost
        '
        Me.btnDeliciousPost.Name = "btnDeliciousPost"
        Me.btnDeliciousPost.Text = "Post"
        '
        'btnAddThisToDelicious
        '
        Me.btnAddThisToDelicious.Name = "btnAddThisToDelicious"
        Me.btnAddThisToDelicious.Text = "Add this page"
        '
        'btnDeliciousPopular
        '
        Me.btnDeliciousPopular.Name = "btnDeliciousPopular"
        Me.btnDeliciousPopular.Text = "Popular"
        '
        'btnDeliciousRecent
        '
        Me.btnDeliciousRecent.Name = "btnDeliciousRecent"
        Me.btnDeliciousRecent.Text = "Recent"
        '
        'btnDeliciousSearch
        '
        Me.btnDeliciousSearch.Name = "btnDeliciousSearch"
        Me.btnDeliciousSearch.Text = "Search"
        '
        'btnDeliciousSearchTag
        '
        Me.btnDeliciousSearchTag.Name = "btnDeliciousSearchTag"
        Me.btnDeliciousSearchTag.Text = "Tags"
        '
        'btnDeliciousSidebar
        '
        Me.btnDeliciousSidebar.Name = "btnDeliciousSidebar"
        Me.btnDeliciousSidebar.Text = "Mobilicio.us"
        '
        'btnTechnorati
        '
        Me.btnTechnorati.Name = "btnTechnorati"
        Me.btnTechnorati.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTechnoratiHome1, Me.btnTechnoratiThis, Me.btnTechnoratiWatchlist, Me.btnTechnoratiTagGenerator, Me.btnTechnoratiWTF, Me.btnTechnoratiPopular, Me.btnTechnoratiFavorites, Me.btnTechnoratiSidebar1, Me.btnTechnoratiWhatsHot, Me.btntechnoratiTopTags})
        Me.btnTechnorati.Text = "Technorati"
        '
        'btnTechnoratiHome1
        '
        Me.btnTechnoratiHome1.Name = "btnTechnoratiHome1"
        Me.btnTechnoratiHome1.Text = "Home"
        '
        'btnTechnoratiThis
        '
        Me.btnTechnoratiThis.Name = "btnTechnoratiThis"
        Me.btnTechnoratiThis.Text = "Technorati this page"
        '
        'btnTechnoratiWatchlist
        '
        Me.btnTechnoratiWatchlist.Name = "btnTechnoratiWatchlist"
        Me.btnTechnoratiWatchlist.Text = "Watchlist"
        '
        'btnTechnoratiTagGenerator
        '
        Me.btnTechnoratiTagGenerator.Name = "btnTechnoratiTagGenerator"
        Me.btnTechnoratiTagGenerator.Text = "Tag generator"
        '
        'btnTechnoratiWTF
        '
        Me.btnTechnoratiWTF.Name = "btnTechnoratiWTF"
        Me.btnTechnoratiWTF.Text = "WTF"
        '
        'btnTechnoratiPopular
        '
        Me.btnTechnoratiPopular.Name = "btnTechnoratiPopular"
        Me.btnTechnoratiPopular.Text = "Popular"
        '
        'btnTechnoratiFavorites
        '
        Me.btnTechnoratiFavorites.Name = "btnTechnoratiFavorites"
        Me.btnTechnoratiFavorites.Text = "Favorites"
        '
        'btnTechnoratiSidebar1
        '
        Me.btnTechnoratiSidebar1.Name = "btnTechnoratiSidebar1"
        Me.btnTechnoratiSidebar1.Text = "Technorati"
        '
        'btnTechnoratiWhatsHot
        '
        Me.btnTechnoratiWhatsHot.Name = "btnTechnoratiWhatsHot"
        Me.btnTechnoratiWhatsHot.Text = "Technorati What's Hot"
        '
        'btntechnoratiTopTags
        '
        Me.btntechnoratiTopTags.Name = "btntechnoratiTopTags"
        Me.btntechnoratiTopTags.Text = "Technorati Top Tags"
        '
        'btnDigg
        '
        Me.btnDigg.Name = "btnDigg"
        Me.btnDigg.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDiggMainPage, Me.btnDiggNews, Me.btnDiggVideos, Me.btnDiggPodcasts, Me.btnDiggThis, Me.btnDiggSidebar})
        Me.btnDigg.Text = "Digg"
        '
        'btnDiggMainPage
        '
        Me.btnDiggMainPage.Name = "btnDiggMainPage"
        Me.btnDiggMainPage.Text = "Home"
        '
        'btnDiggNews
        '
        Me.btnDiggNews.Name = "btnDiggNews"
        Me.btnDiggNews.Text = "News"
        '
        'btnDiggVideos
        '
        Me.btnDiggVideos.Name = "btnDiggVideos"
        Me.btnDiggVideos.Text = "Videos"
        '
        'btnDiggPodcasts
        '
        Me.btnDiggPodcasts.Name = "btnDiggPodcasts"
        Me.btnDiggPodcasts.Text = "Podcasts"
        '
        'btnDiggThis
        '
        Me.btnDiggThis.Name = "btnDiggThis"
        Me.btnDiggThis.Text = "Digg this page"
        '
        'btnDiggSidebar
        '
        Me.btnDiggSidebar.Name = "btnDiggSidebar"
        Me.btnDiggSidebar.Text = "Digg"
        '
        'btnBlogLines
        '
        Me.btnBlogLines.Name = "btnBlogLines"
        Me.btnBlogLines.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBloglinesmain, Me.btnBloglinesSidebar, Me.btnBloglinesFeeds, Me.btnBloglinesBlogs, Me.btnBloglinesSearch, Me.btnBloglinesForums, Me.btnBloglinesClippings, Me.btnBloglinesPlaylists})
        Me.btnBlogLines.Text = "Bloglines"
        '
        'btnBloglinesmain
        '
        Me.btnBloglinesmain.Name = "btnBloglinesmain"
        Me.btnBloglinesmain.Text = "Home"
        '
        'btnBloglinesSidebar
        '
        Me.btnBloglinesSidebar.Name = "btnBloglinesSidebar"
        Me.btnBloglinesSidebar.Text = "Mobile"
        '
        'btnBloglinesFeeds
        '
        Me.btnBloglinesFeeds.Name = "btnBloglinesFeeds"
        Me.btnBloglinesFeeds.Text = "My feeds"
        '
        'btnBloglinesBlogs
        '
        Me.btnBloglinesBlogs.Name = "btnBloglinesBlogs"
        Me.btnBloglinesBlogs.Text = "Blogs"
        '
        'btnBloglinesSearch
        '
        Me.btnBloglinesSearch.Name = "btnBloglinesSearch"
        Me.btnBloglinesSearch.Text = "Search"
        '
        'btnBloglinesForums
        '
        Me.btnBloglinesForums.Name = "btnBloglinesForums"
        Me.btnBloglinesForums.Text = "Forums"
        '
        'btnBloglinesClippings
        '
        Me.btnBloglinesClippings.Name = "btnBloglinesClippings"
        Me.btnBloglinesClippings.Text = "Clippings"
        '
        'btnBloglinesPlaylists
        '
        Me.btnBloglinesPlaylists.Name = "btnBloglinesPlaylists"
        Me.btnBloglinesPlaylists.Text = "Playlists"
        '
        'btnGoogle
        '
        Me.btnGoogle.AutoExpandOnClick = True
        Me.btnGoogle.Name = "btnGoogle"
        Me.btnGoogle.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGoogleCalendar, Me.btnGMiniWeb, Me.btnGDocs, Me.btnGTalk, Me.btnAllGoogleServices, Me.btnGPopularVideos, Me.btnGoogleThumbnails, Me.btnGMailWindow, Me.btnGMailNewmail, Me.btnGooglePowerSearch})
        Me.btnGoogle.Text = "Google"
        '
        'btnGoogleCalendar
        '
        Me.btnGoogleCalendar.Name = "btnGoogleCalendar"
        Me.btnGoogleCalendar.Text = "GCalendar"
        '
        'btnGMiniWeb
        '
        Me.btnGMiniWeb.Name = "btnGMiniWeb"
        Me.btnGMiniWeb.Text = "GMini Web"
        '
        'btnGDocs
        '
        Me.btnGDocs.Name = "btnGDocs"
        Me.btnGDocs.Text = "GDocs"
        '
        'btnGTalk
        '
        Me.btnGTalk.Name = "btnGTalk"
        Me.btnGTalk.Text = "GTalk"
        '
        'btnAllGoogleServices
        '
        Me.btnAllGoogleServices.Name = "btnAllGoogleServices"
        Me.btnAllGoogleServices.Text = "All of Google"
        '
        'btnGPopularVideos
        '
        Me.btnGPopularVideos.Name = "btnGPopularVideos"
        Me.btnGPopularVideos.Text = "Popular Videos"
        '
        'btnGoogleThumbnails
        '
        Me.btnGoogleThumbnails.Name = "btnGoogleThumbnails"
        Me.btnGoogleThumbnails.Text = "Show thumbnails"
        '
        'btnGMailWindow
        '
        Me.btnGMailWindow.Name = "btnGMailWindow"
        Me.btnGMailWindow.Text = "Gmail"
        '
        'btnGMailNewmail
        '
        Me.btnGMailNewmail.Name = "btnGMailNewmail"
        Me.btnGMailNewmail.Text = "Gmail this page"
        '
        'btnGooglePowerSearch
        '
        Me.btnGooglePowerSearch.Name = "btnGooglePowerSearch"
        Me.btnGooglePowerSearch.Text = "Power Search"
        '
        'btnYahoo
        '
        Me.btnYahoo.AutoExpandOnClick = True
        Me.btnYahoo.Name = "btnYahoo"
        Me.btnYahoo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnYahooMail, Me.btnYahooMessenger2, Me.btnYahooTopVideos, Me.btnYahooTodayPopularSearches, Me.btnYahooMusic, Me.btnYahooNews, Me.btnYahooFinances1})
        Me.btnYahoo.Text = "Yahoo!"
        '
        'btnYahooMail
        '
        Me.btnYahooMail.Name = "btnYahooMail"
        Me.btnYahooMail.Text = "Yahoo! Mail"
        '
        'btnYahooMessenger2
        '
        Me.btnYahooMessenger2.Name = "btnYahooMessenger2"
        Me.btnYahooMessenger2.Text = "Yahoo! Messenger"
        '
        'btnYahooTopVideos
        '
        Me.btnYahooTopVideos.Name = "btnYahooTopVideos"
        Me.btnYahooTopVideos.Text = "Yahoo! Videos"
        '
        'btnYahooTodayPopularSearches
        '
        Me.btnYahooTodayPopularSearches.Name = "btnYahooTodayPopularSearches"
        Me.btnYahooTodayPopularSearches.Text = "Popular searches"
        '
        'btnYahooMusic
        '
        Me.btnYahooMusic.Name = "btnYahooMusic"
        Me.btnYahooMusic.Text = "Music"
        '
        'btnYahooNews
        '
        Me.btnYahooNews.Name = "btnYahooNews"
        Me.btnYahooNews.Text = "News"
        '
        'btnYahooFinances1
        '
        Me.btnYahooFinances1.Name = "btnYahooFinances1"
        Me.btnYahooFinances1.Text = "Finance"
        '
        'btnMSN
        '
        Me.btnMSN.AutoExpandOnClick = True
        Me.btnMSN.Name = "btnMSN"
        Me.btnMSN.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnHotmail, Me.btnHotmailInbox, Me.btnHotmailNewBlankMail, Me.btnHotmailSelectedMail, Me.btnMSNMessengerFX})
        Me.btnMSN.Text = "MSN"
        '
        'btnHotmail
        '
        Me.btnHotmail.Name = "btnHotmail"
        Me.btnHotmail.Text = "Hotmail"
        '
        'btnHotmailInbox
        '
        Me.btnHotmailInbox.Name = "btnHotmailInbox"
        Me.btnHotmailInbox.Text = "Hotmail inbox"
        '
        'btnHotmailNewBlankMail
        '
        Me.btnHotmailNewBlankMail.Name = "btnHotmailNewBlankMail"
        Me.btnHotmailNewBlankMail.Text = "New blank mail"
        '
        'btnHotmailSelectedMail
        '
        Me.btnHotmailSelectedMail.Name = "btnHotmailSelectedMail"
        Me.btnHotmailSelectedMail.Text = "Mail this page"
        '
        'btnMSNMessengerFX
        '
        Me.btnMSNMessengerFX.Name = "btnMSNMessengerFX"
        Me.btnMSNMessengerFX.Text = "MessengerFX"
        '
        'btnMessengers
        '
        Me.btnMessengers.AutoExpandOnClick = True
        Me.btnMessengers.Name = "btnMessengers"
        Me.btnMessengers.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnICQMessenger, Me.btnAOLMessenger, Me.btnYahooMessenger1, Me.btnMSNMessenger1, Me.btnGTalk1, Me.btnMeebo})
        Me.btnMessengers.Text = "Messengers"
        '
        'btnICQMessenger
        '
        Me.btnICQMessenger.Name = "btnICQMessenger"
        Me.btnICQMessenger.Text = "ICQ Messenger"
        '
        'btnAOLMessenger
        '
        Me.btnAOLMessenger.Name = "btnAOLMessenger"
        Me.btnAOLMessenger.Text = "AOL Messenger"
        '
        'btnYahooMessenger1
        '
        Me.btnYahooMessenger1.Name = "btnYahooMessenger1"
        Me.btnYahooMessenger1.Text = "Yahoo! Messenger"
        '
        'btnMSNMessenger1
        '
        Me.btnMSNMessenger1.Name = "btnMSNMessenger1"
        Me.btnMSNMessenger1.Text = "MSN Messenger"
        '
        'btnGTalk1
        '
        Me.btnGTalk1.Name = "btnGTalk1"
        Me.btnGTalk1.Text = "GTalk"
        '
        'btnMeebo
        '
        Me.btnMeebo.Name = "btnMeebo"
        Me.btnMeebo.Text = "Meebo"
        '
        'btnEBaySidebars
        '
        Me.btnEBaySidebars.AutoExpandOnClick = True
        Me.btnEBaySidebars.Name = "btnEBaySidebars"
        Me.btnEBaySidebars.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnebaywatcher, Me.btnOfficialEbayGadget, Me.btnGoofbay, Me.btnEbaySleuth})
        Me.btnEBaySidebars.Text = "eBay"
        '
        'btnebaywatcher
        '
        Me.btnebaywatcher.Name = "btnebaywatcher"
        Me.btnebaywatcher.Text = "eBay Watcher"
        '
        'btnOfficialEbayGadget
        '
        Me.btnOfficialEbayGadget.Name = "btnOfficialEbayGadget"
        Me.btnOfficialEbayGadget.Text = "eBay gadget"
        '
        'btnGoofbay
        '
        Me.btnGoofbay.Name = "btnGoofbay"
        Me.btnGoofbay.Text = "Goofbay"
        '
        'btnEbaySleuth
        '
        Me.btnEbaySleuth.Name = "btnEbaySleuth"
        Me.btnEbaySleuth.Text = "eBay Sleuth"
        '
        'ribbExtract
        '
        Me.ribbExtract.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnExtractLinks, Me.btnExtractImages, Me.btnExtractAllMHT, Me.btnPageToPDF, Me.btnRSS2PDF1, Me.ButtonItem1})
        Me.ribbExtract.Name = "ribbExtract"
        Me.ribbExtract.Text = "Extract"
        '
        'btnExtractLinks
        '
        Me.btnExtractLinks.Name = "btnExtractLinks"
        Me.btnExtractLinks.Text = "Extract links"
        '
        'btnExtractImages
        '
        Me.btnExtractImages.Name = "btnExtractImages"
        Me.btnExtractImages.Text = "Download all images…"
        '
        'btnExtractAllMHT
        '
        Me.btnExtractAllMHT.Name = "btnExtractAllMHT"
        Me.btnExtractAllMHT.Text = "Save as MHT…"
        '
        'btnPageToPDF
        '
        Me.btnPageToPDF.Name = "btnPageToPDF"
        Me.btnPageToPDF.Text = "Page to PDF"
        '
        'btnRSS2PDF1
        '
        Me.btnRSS2PDF1.Name = "btnRSS2PDF1"
        Me.btnRSS2PDF1.Text = "RSS to PDF"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Video downloader…"
        '
        'ribbFTPTools
        '
        Me.ribbFTPTools.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFilezilla, Me.btnFTPList, Me.btnFTPSearch, Me.bntPutty, Me.btnXNews})
        Me.ribbFTPTools.Name = "ribbFTPTools"
        Me.ribbFTPTools.Text = "FTP and news"
        '
        'btnFilezilla
        '
        Me.btnFilezilla.Name = "btnFilezilla"
        Me.btnFilezilla.Text = "FileZilla"
        '
        'btnFTPList
        '
        Me.btnFTPList.Name = "btnFTPList"
        Me.btnFTPList.Text = "FTP list"
        '
        'btnFTPSearch
        '
        Me.btnFTPSearch.Name = "btnFTPSearch"
        Me.btnFTPSearch.Text = "FTP search"
        '
        'bntPutty
        '
        Me.bntPutty.BeginGroup = True
        Me.bntPutty.Name = "bntPutty"
        Me.bntPutty.Text = "PuTTY"
        '
        'btnXNews
        '
        Me.btnXNews.Name = "btnXNews"
        Me.btnXNews.Text = "XNews"
        '
        'ribDiffTools
        '
        Me.ribDiffTools.Name = "ribDiffTools"
        Me.ribDiffTools.Panel = Me.RibbonPanel5
        Me.ribDiffTools.Text = "Sidebars"
        '
        'RibbonPanel6
        '
        Me.RibbonPanel6.AutoScroll = True
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel6.Name = "RibbonPanel6"
        '
        'RibbonBar1
        '
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSearchForFeeds, Me.btnFeedProperties, Me.btnUnsubscribe, Me.btnSaveFeed, Me.bbtnUpdateAllRSS, Me.btnStoprefreshRSS, Me.btnUpdateFeed, Me.btnCatchUpRSS, Me.btnEditRSSCategories, Me.ButtonItem3})
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Text = "Feeds"
        '
        'btnSearchForFeeds
        '
        Me.btnSearchForFeeds.Name = "btnSearchForFeeds"
        Me.btnSearchForFeeds.Text = "Find feeds"
        '
        'btnFeedProperties
        '
        Me.btnFeedProperties.BeginGroup = True
        Me.btnFeedProperties.Name = "btnFeedProperties"
        Me.btnFeedProperties.Text = "Properties"
        '
        'btnUnsubscribe
        '
        Me.btnUnsubscribe.Name = "btnUnsubscribe"
        Me.btnUnsubscribe.Text = "Unsubscribe"
        '
        'btnSaveFeed
        '
        Me.btnSaveFeed.Name = "btnSaveFeed"
        Me.btnSaveFeed.Text = "Save"
        '
        'bbtnUpdateAllRSS
        '
        Me.bbtnUpdateAllRSS.BeginGroup = True
        Me.bbtnUpdateAllRSS.Name = "bbtnUpdateAllRSS"
        Me.bbtnUpdateAllRSS.Text = "Update all"
        '
        'btnStoprefreshRSS
        '
        Me.btnStoprefreshRSS.Name = "btnStoprefreshRSS"
        Me.btnStoprefreshRSS.Text = "Stop update"
        '
        'btnUpdateFeed
        '
        Me.btnUpdateFeed.Name = "btnUpdateFeed"
        Me.btnUpdateFeed.Text = "Update feed"
        '
        'btnCatchUpRSS
        '
        Me.btnCatchUpRSS.Name = "btnCatchUpRSS"
        Me.btnCatchUpRSS.Text = "Mark all as read"
        '
        'btnEditRSSCategories
        '
        Me.btnEditRSSCategories.BeginGroup = True
        Me.btnEditRSSCategories.Name = "btnEditRSSCategories"
        Me.btnEditRSSCategories.Text = "Categories…"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Feed"
        '
        'ribbonRSS
        '
        Me.ribbonRSS.Name = "ribbonRSS"
        Me.ribbonRSS.Panel = Me.RibbonPanel6
        Me.ribbonRSS.Text = "RSS"
        '
        'btnTabs
        '
        Me.btnTabs.AutoExpandOnClick = True
        Me.btnTabs.Name = "btnTabs"
        Me.btnTabs.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCloseTab1, Me.btnCloseAllTabs, Me.lblTabs})
        Me.btnTabs.Text = "Tabs"
        '
        'btnCloseTab1
        '
        Me.btnCloseTab1.Name = "btnCloseTab1"
        Me.btnCloseTab1.Text = "Close tab"
        '
        'btnCloseAllTabs
        '
        Me.btnCloseAllTabs.Name = "btnCloseAllTabs"
        Me.btnCloseAllTabs.Text = "Close all tabs"
        '
        'lblTabs
        '
        Me.lblTabs.Name = "lblTabs"
        Me.lblTabs.Text = "Open tabs:"
        '
        'buttonChangeStyle
        '
        Me.buttonChangeStyle.AutoExpandOnClick = True
        Me.buttonChangeStyle.Name = "buttonChangeStyle"
        Me.buttonChangeStyle.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.buttonStyleOffice2007Blue, Me.buttonStyleOffice2007Black, Me.buttonStyleOffice2007Silver, Me.buttonStyleCustom})
        Me.buttonChangeStyle.Text = "Style"
        '
        'buttonStyleOffice2007Blue
        '
        Me.buttonStyleOffice2007Blue.Name = "buttonStyleOffice2007Blue"
        Me.buttonStyleOffice2007Blue.Text = "Blue"
        '
        'buttonStyleOffice2007Black
        '
        Me.buttonStyleOffice2007Black.Name = "buttonStyleOffice2007Black"
        Me.buttonStyleOffice2007Black.Text = "Black"
        '
        'buttonStyleOffice2007Silver
        '
        Me.buttonStyleOffice2007Silver.Name = "buttonStyleOffice2007Silver"
        Me.buttonStyleOffice2007Silver.Text = "Silver"
        '
        'buttonStyleCustom
        '
        Me.buttonStyleCustom.Name = "buttonStyleCustom"
        Me.buttonStyleCustom.Text = "Custom colour…"
        '
        'minRibbons
        '
        Me.minRibbons.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.minRibbons.Image = Global.Hydra.My.Resources.Resources.FillUpHS
        Me.minRibbons.Name = "minRibbons"
        Me.minRibbons.Text = "Minimize ribbon"
        '
        'ButtonFile
        '
        Me.ButtonFile.AutoExpandOnClick = True
        Me.ButtonFile.Name = "ButtonFile"
        Me.ButtonFile.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem20, Me.buttonFileOpen, Me.buttonFileSaveAs, Me.btnPageSetup, Me.btnPrintPreview, Me.buttonPrint, Me.btnDocument, Me.btnExportImportSettings, Me.ButtonItem25, Me.labelItem8, Me.ButtonItem21, Me.buttonOptions, Me.buttonExit})
        Me.ButtonFile.Text = "File"
        '
        'ButtonItem20
        '
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.Text = "New tab"
        '
        'buttonFileOpen
        '
        Me.buttonFileOpen.Name = "buttonFileOpen"
        Me.buttonFileOpen.Text = "Open file…"
        '
        'buttonFileSaveAs
        '
        Me.buttonFileSaveAs.Name = "buttonFileSaveAs"
        Me.buttonFileSaveAs.Text = "Save page as…"
        '
        'btnPageSetup
        '
        Me.btnPageSetup.Name = "btnPageSetup"
        Me.btnPageSetup.Text = "Page setup…"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Text = "Print preview"
        '
        'buttonPrint
        '
        Me.buttonPrint.Name = "buttonPrint"
        Me.buttonPrint.Text = "Print…"
        '
        'btnDocument
        '
        Me.btnDocument.Name = "btnDocument"
        Me.btnDocument.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDocumentProperties, Me.btnDocumentSendMail, Me.btnAddToDesktop})
        Me.btnDocument.Text = "Document"
        '
        'btnDocumentProperties
        '
        Me.btnDocumentProperties.Name = "btnDocumentProperties"
        Me.btnDocumentProperties.Text = "Page properties"
        '
        'btnDocumentSendMail
        '
        Me.btnDocumentSendMail.Name = "btnDocumentSendMail"
        Me.btnDocumentSendMail.Text = "Send link by e-mail"
        '
        'btnAddToDesktop
        '
        Me.btnAddToDesktop.Name = "btnAddToDesktop"
        Me.btnAddToDesktop.Text = "Add to desktop"
        '
        'btnExportImportSettings
        '
        Me.btnExportImportSettings.Name = "btnExportImportSettings"
        Me.btnExportImportSettings.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBackupMyData, Me.btnSynchronizeSettings, Me.btnRestoreBackup, Me.btnRestoreOriginal})
        Me.btnExportImportSettings.Text = "Export/import settings…"
        '
        'btnBackupMyData
        '
        Me.btnBackupMyData.Name = "btnBackupMyData"
        Me.btnBackupMyData.Text = "Back up my data"
        '
        'btnSynchronizeSettings
        '
        Me.btnSynchronizeSettings.Name = "btnSynchronizeSettings"
        Me.btnSynchronizeSettings.Text = "Synchronize settings (FTP)…"
        '
        'btnRestoreBackup
        '
        Me.btnRestoreBackup.Name = "btnRestoreBackup"
        Me.btnRestoreBackup.Text = "Restore backup"
        '
        'btnRestoreOriginal
        '
        Me.btnRestoreOriginal.Name = "btnRestoreOriginal"
        Me.btnRestoreOriginal.Text = "Restore original settings"
        '
        'ButtonItem25
        '
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.Text = "Close tab"
        '
        'labelItem8
        '
        Me.labelItem8.BeginGroup = True
        Me.labelItem8.Name = "labelItem8"
        Me.labelItem8.Text = "Recent"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.Text = "(no recent pages)"
        '
        'buttonOptions
        '
        Me.buttonOptions.BeginGroup = True
        Me.buttonOptions.Name = "buttonOptions"
        Me.buttonOptions.Text = "Options"
        '
        'buttonExit
        '
        Me.buttonExit.Name = "buttonExit"
        Me.buttonExit.Text = "Exit Hydra"
        '
        'QatCustomizeItem1
        '
        Me.QatCustomizeItem1.Name = "QatCustomizeItem1"
        '
        'Bar2
        '
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bsiSecurity, Me.bsiStatusPopupBlocker, Me.btnRSSDetect, Me.ProgressBarItem1})
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(1016, 25)
        Me.Bar2.TabIndex = 4
        '
        'bsiSecurity
        '
        Me.bsiSecurity.Name = "bsiSecurity"
        Me.bsiSecurity.Text = "Security"
        '
        'bsiStatusPopupBlocker
        '
        Me.bsiStatusPopupBlocker.Name = "bsiStatusPopupBlocker"
        Me.bsiStatusPopupBlocker.Text = "Pop-ups"
        '
        'btnRSSDetect
        '
        Me.btnRSSDetect.Enabled = False
        Me.btnRSSDetect.Name = "btnRSSDetect"
        Me.btnRSSDetect.Text = "Feeds"
        '
        'ProgressBarItem1
        '
        Me.ProgressBarItem1.Name = "ProgressBarItem1"
        '
        'contextMenuBar1
        '
        Me.contextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bRSS, Me.bFavorites, Me.bTabMenu})
        Me.contextMenuBar1.Name = "contextMenuBar1"
        Me.contextMenuBar1.SetContextMenuEx(Me.treeRSS, Me.bRSS)
        Me.contextMenuBar1.SetContextMenuEx(Me.TreeRSSList, Me.bRSS)
        Me.contextMenuBar1.SetContextMenuEx(Me.treefavorites, Me.bFavorites)
        Me.contextMenuBar1.SetContextMenuEx(Me.tabStrip1, Me.bTabMenu)
        '
        'bRSS
        '
        Me.bRSS.Name = "bRSS"
        Me.bRSS.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRSSContextOpen, Me.btnRSSContextDelete})
        Me.bRSS.Text = "RSS"
        '
        'btnRSSContextOpen
        '
        Me.btnRSSContextOpen.Name = "btnRSSContextOpen"
        Me.btnRSSContextOpen.Text = "Open"
        '
        'btnRSSContextDelete
        '
        Me.btnRSSContextDelete.Name = "btnRSSContextDelete"
        Me.btnRSSContextDelete.Text = "Delete"
        '
        'bFavorites
        '
        Me.bFavorites.Name = "bFavorites"
        Me.bFavorites.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOpenFavoriteShortcut, Me.btnDeletefavoriteShortcut, Me.btnManagefavoritesShortcut})
        Me.bFavorites.Text = "Favorites"
        '
        'btnOpenFavoriteShortcut
        '
        Me.btnOpenFavoriteShortcut.Name = "btnOpenFavoriteShortcut"
        Me.btnOpenFavoriteShortcut.Text = "Open"
        '
        'btnDeletefavoriteShortcut
        '
        Me.btnDeletefavoriteShortcut.Name = "btnDeletefavoriteShortcut"
        Me.btnDeletefavoriteShortcut.Text = "Delete"
        '
        'btnManagefavoritesShortcut
        '
        Me.btnManagefavoritesShortcut.Name = "btnManagefavoritesShortcut"
        Me.btnManagefavoritesShortcut.Text = "Manage favorites…"
        '
        'bTabMenu
        '
        Me.bTabMenu.Name = "bTabMenu"
        Me.bTabMenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bbtnDuplicateTab, Me.btnNewPresetTabs, Me.btnCloseAll, Me.bbtnHomePageCurTab, Me.colTabColor, Me.colTabColor2})
        Me.bTabMenu.Text = "Tab"
        '
        'bbtnDuplicateTab
        '
        Me.bbtnDuplicateTab.Name = "bbtnDuplicateTab"
        Me.bbtnDuplicateTab.Text = "Duplicate tab"
        '
        'btnNewPresetTabs
        '
        Me.btnNewPresetTabs.Name = "btnNewPresetTabs"
        Me.btnNewPresetTabs.Text = "Preset from open tabs…"
        '
        'btnCloseAll
        '
        Me.btnCloseAll.Name = "btnCloseAll"
        Me.btnCloseAll.Text = "Close all tabs"
        '
        'bbtnHomePageCurTab
        '
        Me.bbtnHomePageCurTab.Name = "bbtnHomePageCurTab"
        Me.bbtnHomePageCurTab.Text = "Set as home page"
        '
        'colTabColor
        '
        Me.colTabColor.Name = "colTabColor"
        Me.colTabColor.Text = "Tab colour"
        '
        'colTabColor2
        '
        Me.colTabColor2.Name = "colTabColor2"
        Me.colTabColor2.Text = "Tab colour 2"
        '
        'barfavorites
        '
        Me.barfavorites.Dock = System.Windows.Forms.DockStyle.Top
        Me.barfavorites.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAddToFavorites, Me.btnDeleteFavorite, Me.btnOrganizefavorites, Me.btnExpandFavorites})
        Me.barfavorites.Name = "barfavorites"
        Me.barfavorites.Size = New System.Drawing.Size(218, 25)
        '
        'btnAddToFavorites
        '
        Me.btnAddToFavorites.Name = "btnAddToFavorites"
        Me.btnAddToFavorites.Text = "Add"
        '
        'btnDeleteFavorite
        '
        Me.btnDeleteFavorite.Name = "btnDeleteFavorite"
        Me.btnDeleteFavorite.Text = "Delete"
        '
        'btnOrganizefavorites
        '
        Me.btnOrganizefavorites.Name = "btnOrganizefavorites"
        Me.btnOrganizefavorites.Text = "Organize"
        '
        'btnExpandFavorites
        '
        Me.btnExpandFavorites.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnExpandFavorites.Image = Global.Hydra.My.Resources.Resources.GoLtrHS
        Me.btnExpandFavorites.Name = "btnExpandFavorites"
        Me.btnExpandFavorites.Tag = "collapsed"
        Me.btnExpandFavorites.Text = "Expand all"
        '
        'barsmallRSS
        '
        Me.barsmallRSS.Dock = System.Windows.Forms.DockStyle.Top
        Me.barsmallRSS.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAddRSS, Me.btnDeleteChannel, Me.btnExpandRSSList})
        Me.barsmallRSS.Name = "barsmallRSS"
        Me.barsmallRSS.Size = New System.Drawing.Size(218, 25)
        '
        'btnAddRSS
        '
        Me.btnAddRSS.Name = "btnAddRSS"
        Me.btnAddRSS.Text = "Add feed"
        '
        'btnDeleteChannel
        '
        Me.btnDeleteChannel.Name = "btnDeleteChannel"
        Me.btnDeleteChannel.Text = "Delete"
        '
        'btnExpandRSSList
        '
        Me.btnExpandRSSList.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnExpandRSSList.Image = Global.Hydra.My.Resources.Resources.GoLtrHS
        Me.btnExpandRSSList.Name = "btnExpandRSSList"
        Me.btnExpandRSSList.Tag = "collapsed"
        Me.btnExpandRSSList.Text = "Expand all"
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDelete})
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(218, 25)
        '
        'btnDelete
        '
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Text = "Delete"
        '
        'tabStrip1
        '
        Me.tabStrip1.AllowDrop = True
        Me.tabStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabStrip1.Location = New System.Drawing.Point(0, 154)
        Me.tabStrip1.Name = "tabStrip1"
        Me.tabStrip1.Size = New System.Drawing.Size(1016, 26)
        Me.tabStrip1.TabIndex = 1
        '
        'expSplit
        '
        Me.expSplit.Dock = System.Windows.Forms.DockStyle.Left
        Me.expSplit.Location = New System.Drawing.Point(220, 180)
        Me.expSplit.Name = "expSplit"
        Me.expSplit.Size = New System.Drawing.Size(5, 527)
        Me.expSplit.TabIndex = 3
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.Controls.Add(Me.TabControl1)
        Me.ExpandablePanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExpandablePanel1.Location = New System.Drawing.Point(0, 180)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(220, 527)
        Me.ExpandablePanel1.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tcpanfavorites)
        Me.TabControl1.Controls.Add(Me.tcpanRSS)
        Me.TabControl1.Controls.Add(Me.tcpanRadio)
        Me.TabControl1.Controls.Add(Me.tcpanhistory)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(220, 527)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Tabs.Add(Me.tabfavorites)
        Me.TabControl1.Tabs.Add(Me.tabRSS)
        Me.TabControl1.Tabs.Add(Me.tabRadio)
        Me.TabControl1.Tabs.Add(Me.tabHistory)
        '
        'tcpanfavorites
        '
        Me.tcpanfavorites.Controls.Add(Me.treefavorites)
        Me.tcpanfavorites.Controls.Add(Me.barfavorites)
        Me.tcpanfavorites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcpanfavorites.Name = "tcpanfavorites"
        Me.tcpanfavorites.Tag = "Favorites"
        Me.tcpanfavorites.TabItem = Me.tabfavorites
        '
        'treefavorites
        '
        Me.treefavorites.AllowDrop = True
        Me.treefavorites.ImageList = Me.imgFavorites
        Me.treefavorites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treefavorites.Name = "treefavorites"
        Me.treefavorites.TabIndex = 1
        '
        'tabfavorites
        '
        Me.tabfavorites.AttachedControl = Me.tcpanfavorites
        Me.tabfavorites.Name = "tabfavorites"
        Me.tabfavorites.Text = "Favorites"
        '
        'tcpanRSS
        '
        Me.tcpanRSS.Controls.Add(Me.TabControl2)
        Me.tcpanRSS.Controls.Add(Me.barsmallRSS)
        Me.tcpanRSS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcpanRSS.Name = "tcpanRSS"
        Me.tcpanRSS.Tag = "RSS"
        Me.tcpanRSS.TabItem = Me.tabRSS
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabControlPanel1)
        Me.TabControl2.Controls.Add(Me.TabControlPanel2)
        Me.TabControl2.Controls.Add(Me.TabControlPanel3)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.TabIndex = 1
        Me.TabControl2.Tabs.Add(Me.tabHierarchy)
        Me.TabControl2.Tabs.Add(Me.tabList)
        Me.TabControl2.Tabs.Add(Me.tabFolders)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.treeRSS)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.TabItem = Me.tabHierarchy
        '
        'treeRSS
        '
        Me.treeRSS.AllowDrop = True
        Me.treeRSS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeRSS.Name = "treeRSS"
        Me.treeRSS.TabIndex = 0
        '
        'tabHierarchy
        '
        Me.tabHierarchy.AttachedControl = Me.TabControlPanel1
        Me.tabHierarchy.Name = "tabHierarchy"
        Me.tabHierarchy.Text = "Categories"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.TreeRSSList)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.TabItem = Me.tabList
        '
        'TreeRSSList
        '
        Me.TreeRSSList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeRSSList.Name = "TreeRSSList"
        Me.TreeRSSList.TabIndex = 0
        '
        'tabList
        '
        Me.tabList.AttachedControl = Me.TabControlPanel2
        Me.tabList.Name = "tabList"
        Me.tabList.Text = "List"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.treeRSSVirtual)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.TabItem = Me.tabFolders
        '
        'treeRSSVirtual
        '
        Me.treeRSSVirtual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeRSSVirtual.Name = "treeRSSVirtual"
        Me.treeRSSVirtual.TabIndex = 0
        '
        'tabFolders
        '
        Me.tabFolders.AttachedControl = Me.TabControlPanel3
        Me.tabFolders.Name = "tabFolders"
        Me.tabFolders.Text = "Flags"
        '
        'tabRSS
        '
        Me.tabRSS.AttachedControl = Me.tcpanRSS
        Me.tabRSS.Name = "tabRSS"
        Me.tabRSS.Text = "RSS"
        '
        'tcpanRadio
        '
        Me.tcpanRadio.Controls.Add(Me.Label1)
        Me.tcpanRadio.Controls.Add(Me.cbCategory)
        Me.tcpanRadio.Controls.Add(Me.Label2)
        Me.tcpanRadio.Controls.Add(Me.cbStation)
        Me.tcpanRadio.Controls.Add(Me.btnPlay)
        Me.tcpanRadio.Controls.Add(Me.btnMute)
        Me.tcpanRadio.Controls.Add(Me.btnAddStation)
        Me.tcpanRadio.Controls.Add(Me.btnRemoveStation)
        Me.tcpanRadio.Controls.Add(Me.ButtonX1)
        Me.tcpanRadio.Controls.Add(Me.btnSave)
        Me.tcpanRadio.Controls.Add(Me.btnStopRecording)
        Me.tcpanRadio.Controls.Add(Me.trkVolume1)
        Me.tcpanRadio.Controls.Add(Me.StraightLine1)
        Me.tcpanRadio.Controls.Add(Me.Label3)
        Me.tcpanRadio.Controls.Add(Me.lblWebsite)
        Me.tcpanRadio.Controls.Add(Me.Label4)
        Me.tcpanRadio.Controls.Add(Me.lblSlogan)
        Me.tcpanRadio.Controls.Add(Me.Player)
        Me.tcpanRadio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcpanRadio.Name = "tcpanRadio"
        Me.tcpanRadio.Tag = "Radio"
        Me.tcpanRadio.TabItem = Me.tabRadio
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Category:"
        '
        'cbCategory
        '
        Me.cbCategory.Location = New System.Drawing.Point(6, 26)
        Me.cbCategory.Name = "cbCategory"
        Me.cbCategory.Size = New System.Drawing.Size(204, 21)
        Me.cbCategory.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Station:"
        '
        'cbStation
        '
        Me.cbStation.Location = New System.Drawing.Point(6, 71)
        Me.cbStation.Name = "cbStation"
        Me.cbStation.Size = New System.Drawing.Size(204, 21)
        Me.cbStation.TabIndex = 1
        '
        'btnPlay
        '
        Me.btnPlay.Location = New System.Drawing.Point(6, 100)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(64, 23)
        Me.btnPlay.TabIndex = 2
        Me.btnPlay.Text = "Play"
        '
        'btnMute
        '
        Me.btnMute.Location = New System.Drawing.Point(76, 100)
        Me.btnMute.Name = "btnMute"
        Me.btnMute.Size = New System.Drawing.Size(64, 23)
        Me.btnMute.TabIndex = 3
        Me.btnMute.Text = "Mute"
        '
        'btnAddStation
        '
        Me.btnAddStation.Location = New System.Drawing.Point(6, 129)
        Me.btnAddStation.Name = "btnAddStation"
        Me.btnAddStation.Size = New System.Drawing.Size(64, 23)
        Me.btnAddStation.TabIndex = 4
        Me.btnAddStation.Text = "Add…"
        '
        'btnRemoveStation
        '
        Me.btnRemoveStation.Location = New System.Drawing.Point(76, 129)
        Me.btnRemoveStation.Name = "btnRemoveStation"
        Me.btnRemoveStation.Size = New System.Drawing.Size(64, 23)
        Me.btnRemoveStation.TabIndex = 5
        Me.btnRemoveStation.Text = "Remove"
        '
        'ButtonX1
        '
        Me.ButtonX1.Location = New System.Drawing.Point(146, 129)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(64, 23)
        Me.ButtonX1.TabIndex = 6
        Me.ButtonX1.Text = "Stations…"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(146, 100)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(30, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        Me.btnSave.Visible = False
        '
        'btnStopRecording
        '
        Me.btnStopRecording.Location = New System.Drawing.Point(180, 100)
        Me.btnStopRecording.Name = "btnStopRecording"
        Me.btnStopRecording.Size = New System.Drawing.Size(30, 23)
        Me.btnStopRecording.TabIndex = 8
        Me.btnStopRecording.Text = "Stop"
        Me.btnStopRecording.Visible = False
        '
        'trkVolume1
        '
        Me.trkVolume1.Location = New System.Drawing.Point(6, 158)
        Me.trkVolume1.Maximum = 100
        Me.trkVolume1.Name = "trkVolume1"
        Me.trkVolume1.Size = New System.Drawing.Size(204, 30)
        Me.trkVolume1.TabIndex = 9
        Me.trkVolume1.Text = "Volume"
        '
        'StraightLine1
        '
        Me.StraightLine1.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.StraightLine1.LineType = Global.Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine1.Location = New System.Drawing.Point(6, 194)
        Me.StraightLine1.Name = "StraightLine1"
        Me.StraightLine1.Size = New System.Drawing.Size(204, 6)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 206)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Web site:"
        '
        'lblWebsite
        '
        Me.lblWebsite.Location = New System.Drawing.Point(6, 223)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(204, 17)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 246)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Now playing:"
        '
        'lblSlogan
        '
        Me.lblSlogan.Location = New System.Drawing.Point(6, 263)
        Me.lblSlogan.Name = "lblSlogan"
        Me.lblSlogan.Size = New System.Drawing.Size(204, 34)
        '
        'Player
        '
        Me.Player.Location = New System.Drawing.Point(6, 303)
        Me.Player.Name = "Player"
        Me.Player.Size = New System.Drawing.Size(204, 45)
        Me.Player.TabIndex = 10
        '
        'tabRadio
        '
        Me.tabRadio.AttachedControl = Me.tcpanRadio
        Me.tabRadio.Name = "tabRadio"
        Me.tabRadio.Text = "Radio"
        '
        'tcpanhistory
        '
        Me.tcpanhistory.Controls.Add(Me.treeHistory)
        Me.tcpanhistory.Controls.Add(Me.Bar1)
        Me.tcpanhistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcpanhistory.Name = "tcpanhistory"
        Me.tcpanhistory.Tag = "History"
        Me.tcpanhistory.TabItem = Me.tabHistory
        '
        'treeHistory
        '
        Me.treeHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeHistory.Name = "treeHistory"
        Me.treeHistory.TabIndex = 1
        '
        'tabHistory
        '
        Me.tabHistory.AttachedControl = Me.tcpanhistory
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Text = "History"
        '
        'notIcon
        '
        Me.notIcon.ContextMenuStrip = Me.contextNotIcon
        Me.notIcon.Icon = Global.Hydra.My.Resources.Resources.door
        Me.notIcon.Text = "Hydra"
        Me.notIcon.Visible = True
        '
        'contextNotIcon
        '
        Me.contextNotIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreHydraToolStripMenuItem, Me.HydraMiniToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ToolStripSeparator1, Me.MinimiToolStripMenuItem, Me.ToolStripSeparator2, Me.CloseToolStripMenuItem})
        Me.contextNotIcon.Name = "contextNotIcon"
        '
        'RestoreHydraToolStripMenuItem
        '
        Me.RestoreHydraToolStripMenuItem.Name = "RestoreHydraToolStripMenuItem"
        Me.RestoreHydraToolStripMenuItem.Text = "Restore Hydra"
        '
        'HydraMiniToolStripMenuItem
        '
        Me.HydraMiniToolStripMenuItem.Name = "HydraMiniToolStripMenuItem"
        Me.HydraMiniToolStripMenuItem.Text = "Hydra mini"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'MinimiToolStripMenuItem
        '
        Me.MinimiToolStripMenuItem.Name = "MinimiToolStripMenuItem"
        Me.MinimiToolStripMenuItem.Text = "Minimize"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'timRSS
        '
        Me.timRSS.Interval = 60000
        '
        'imgSites
        '
        Me.imgSites.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgSites.ImageSize = New System.Drawing.Size(16, 16)
        '
        'imgGallery
        '
        Me.imgGallery.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgGallery.ImageSize = New System.Drawing.Size(64, 64)
        '
        'msgExitApplication
        '
        Me.msgExitApplication.Name = "msgExitApplication"
        Me.msgExitApplication.Tag = "Hydra"
        Me.msgExitApplication.Text = "Do you want to close Hydra?"
        '
        'msgGestureExitInfo
        '
        Me.msgGestureExitInfo.Name = "msgGestureExitInfo"
        Me.msgGestureExitInfo.Text = "Hydra was not closed."
        '
        'msgGesturecannotbeperformed
        '
        Me.msgGesturecannotbeperformed.Name = "msgGesturecannotbeperformed"
        Me.msgGesturecannotbeperformed.Text = "There is no previous tab."
        '
        'msgCouldntstartdefaultmail
        '
        Me.msgCouldntstartdefaultmail.Name = "msgCouldntstartdefaultmail"
        Me.msgCouldntstartdefaultmail.Text = "Could not start the default mail program."
        '
        'msgSearchStringProblem
        '
        Me.msgSearchStringProblem.Name = "msgSearchStringProblem"
        Me.msgSearchStringProblem.Text = "The recorded search text was not found in the page address. Please record again."
        '
        'msgInvalidRefreshValue
        '
        Me.msgInvalidRefreshValue.Name = "msgInvalidRefreshValue"
        Me.msgInvalidRefreshValue.Text = "Enter the refresh interval in seconds."
        '
        'msgDeleteRSSChannel
        '
        Me.msgDeleteRSSChannel.Name = "msgDeleteRSSChannel"
        Me.msgDeleteRSSChannel.Text = "Delete this RSS channel?"
        '
        'msgProgramMissing
        '
        Me.msgProgramMissing.Name = "msgProgramMissing"
        Me.msgProgramMissing.Text = " was not found in the Helpers folder."
        '
        'msgDeleteCache
        '
        Me.msgDeleteCache.Name = "msgDeleteCache"
        Me.msgDeleteCache.Text = "Delete all cached files?"
        '
        'msgDeleteCookies
        '
        Me.msgDeleteCookies.Name = "msgDeleteCookies"
        Me.msgDeleteCookies.Text = "Delete all cookies?"
        '
        'msgDeleteHistory
        '
        Me.msgDeleteHistory.Name = "msgDeleteHistory"
        Me.msgDeleteHistory.Text = "Delete the browsing history?"
        '
        'msgInsufficientRights
        '
        Me.msgInsufficientRights.Name = "msgInsufficientRights"
        Me.msgInsufficientRights.Text = "Only the Admin user can manage users."
        '
        'msgLoggedIn1
        '
        Me.msgLoggedIn1.Name = "msgLoggedIn1"
        Me.msgLoggedIn1.Text = "You are logged in as "
        '
        'msgLoggedIn2
        '
        Me.msgLoggedIn2.Name = "msgLoggedIn2"
        Me.msgLoggedIn2.Text = ". Log in as another user?"
        '
        'msgDeleteFavorite
        '
        Me.msgDeleteFavorite.Name = "msgDeleteFavorite"
        Me.msgDeleteFavorite.Text = "Delete "
        '
        'msgClearCollector
        '
        Me.msgClearCollector.Name = "msgClearCollector"
        Me.msgClearCollector.Text = "Remove all clips from the collector?"
        '
        'msgDeleteStation
        '
        Me.msgDeleteStation.Name = "msgDeleteStation"
        Me.msgDeleteStation.Text = "Delete this station?"
        '
        'msgNoStation
        '
        Me.msgNoStation.Name = "msgNoStation"
        Me.msgNoStation.Text = "Choose a station first."
        '
        'msgValidRestoreFile
        '
        Me.msgValidRestoreFile.Name = "msgValidRestoreFile"
        Me.msgValidRestoreFile.Text = "Restore.zip was not found in the Hydra folder."
        '
        'msgRestoreOriginal
        '
        Me.msgRestoreOriginal.Name = "msgRestoreOriginal"
        Me.msgRestoreOriginal.Text = "Restoring original settings…"
        '
        'msgRestoringBackup
        '
        Me.msgRestoringBackup.Name = "msgRestoringBackup"
        Me.msgRestoringBackup.Text = "Restoring backup…"
        '
        'msgRestoredSuccesfully
        '
        Me.msgRestoredSuccesfully.Name = "msgRestoredSuccesfully"
        Me.msgRestoredSuccesfully.Text = "Settings restored."
        '
        'msgUpdating
        '
        Me.msgUpdating.Name = "msgUpdating"
        Me.msgUpdating.Text = "Updating "
        '
        'msgUpdateRSS
        '
        Me.msgUpdateRSS.Name = "msgUpdateRSS"
        Me.msgUpdateRSS.Text = "RSS update"
        '
        'msgCannotFindText
        '
        Me.msgCannotFindText.Name = "msgCannotFindText"
        Me.msgCannotFindText.Text = "Text not found."
        '
        'msgCannotFindTextNext
        '
        Me.msgCannotFindTextNext.Name = "msgCannotFindTextNext"
        Me.msgCannotFindTextNext.Text = "No further matches."
        '
        'msgCannotFindTextPrevious
        '
        Me.msgCannotFindTextPrevious.Name = "msgCannotFindTextPrevious"
        Me.msgCannotFindTextPrevious.Text = "No earlier matches."
        '
        'msgRestoreSession
        '
        Me.msgRestoreSession.Name = "msgRestoreSession"
        Me.msgRestoreSession.Text = "Restore the tabs of your last session?"
        '
        'msgPerformUpdate
        '
        Me.msgPerformUpdate.Name = "msgPerformUpdate"
        Me.msgPerformUpdate.Text = "A new version is available. Download it now?"
        '
        'msgUpdateComplete
        '
        Me.msgUpdateComplete.Name = "msgUpdateComplete"
        Me.msgUpdateComplete.Text = "Update installed. Please restart Hydra."
        '
        'HydraMain
        '
        Me.IsMdiContainer = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 732)
        Me.Controls.Add(Me.expSplit)
        Me.Controls.Add(Me.ExpandablePanel1)
        Me.Controls.Add(Me.Bar2)
        Me.Controls.Add(Me.tabStrip1)
        Me.Controls.Add(Me.ribbonControl1)
        Me.Controls.Add(Me.contextMenuBar1)
        Me.Name = "HydraMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hydra"
        Me.ribbonControl1.ResumeLayout(False)
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCommoditiesMarket As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLiveForexQuotes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYahooFinance As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnForexBlog As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCNNMoney As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSportsSidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLifestyleSidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTechSidebars As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCBSLiveScores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSportsSlideshow As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLiveSoccerScores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSIcomSidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnArtOfTheDay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEpicouriousRecipes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYahooTrailers As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNGPictureoftheday As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnQuoteOfTheDay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMyIP As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDocumentToPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDownloads As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeveloperSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSafePasswords As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFindLyrics As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAutomotiveNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAllRecipes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCellPhones As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItunesTop10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMySpacePopVideos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHealthTips As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnThisDayinHistory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYouTubeTop10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRhapsodyTopFeeds As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWhois As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPhoneArena As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIPToCountry As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnThinkGeekRandomProduct As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btntechBlogs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAnswerCom As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeatherBug As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGArabicToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btngChiToEng As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGChiSimplToTrad As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGChiTradToSimpl As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToArab As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToFrench As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToChinSimpl As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToChinTrad As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToGerman As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToIta As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToJap As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToKor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCatchUpRSS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnUpdateFeed As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTranslationGoogle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEnglishTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bTabMenu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel6 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ribTranslate As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents contextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
End Class
