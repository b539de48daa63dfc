Partial Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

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
End Class
