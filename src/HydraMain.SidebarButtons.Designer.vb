Partial Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents btnGMiniWeb As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGDocs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGTalk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGTalk1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAllGoogleServices As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGPopularVideos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGoogleThumbnails As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGMailWindow As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGooglePowerSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAOLMessenger As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYahooMessenger1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMSNMessenger1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMeebo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGMailNewmail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDiffUtils As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGeoIP As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYahooMessenger2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYahooTopVideos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYahooTodayPopularSearches As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ribbFTPTools As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnFilezilla As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFTPList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer12 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer13 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents bntPutty As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFTPSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnXNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeleteCookies As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeleteHistory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnDeleteCache As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeleteIeHistory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHotmailInbox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHotmailNewBlankMail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHotmailSelectedMail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYahooMusic As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMultiSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMSNMessengerFX As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOfficialEbayGadget As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGoofbay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEbaySleuth As DevComponents.DotNetBar.ButtonItem
End Class
