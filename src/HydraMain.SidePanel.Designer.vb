Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DotNetBar.Design
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Partial Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents btnVirusInfo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents imgSites As System.Windows.Forms.ImageList
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bgLoad As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnRestoreBackup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRestoreOriginal As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLanguages As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHrvatski As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents msgExitApplication As System.Windows.Forms.Label
    Friend WithEvents msgExitApplicationCaption As System.Windows.Forms.Label
    Friend WithEvents msgSaveSession As System.Windows.Forms.Label
    Friend WithEvents msgImportFavorites As System.Windows.Forms.Label
    Friend WithEvents msgCouldntstartdefaultmail As System.Windows.Forms.Label
    Friend WithEvents msgGesturecannotbeperformed As System.Windows.Forms.Label
    Friend WithEvents msgGestureExitInfo As System.Windows.Forms.Label
    Friend WithEvents msgSearchStringProblem As System.Windows.Forms.Label
    Friend WithEvents msgInvalidRefreshValue As System.Windows.Forms.Label
    Friend WithEvents msgDeleteRSSChannel As System.Windows.Forms.Label
    Friend WithEvents msgProgramMissing As System.Windows.Forms.Label
    Friend WithEvents msgDeleteCache As System.Windows.Forms.Label
    Friend WithEvents msgDeleteCookies As System.Windows.Forms.Label
    Friend WithEvents msgDeleteHistory As System.Windows.Forms.Label
    Friend WithEvents msgInsufficientRights As System.Windows.Forms.Label
    Friend WithEvents msgLoggedIn1 As System.Windows.Forms.Label
    Friend WithEvents msgLoggedIn2 As System.Windows.Forms.Label
    Friend WithEvents msgRSSInvalidTarget As System.Windows.Forms.Label
    Friend WithEvents msgClearCollector As System.Windows.Forms.Label
    Friend WithEvents msgDeleteFavorite As System.Windows.Forms.Label
    Friend WithEvents msgRSSSelectChannel As System.Windows.Forms.Label
    Friend WithEvents msgDeleteStation As System.Windows.Forms.Label
    Friend WithEvents msgValidRestoreFile As System.Windows.Forms.Label
    Friend WithEvents msgRestoreOriginal As System.Windows.Forms.Label
    Friend WithEvents msgRestoredSuccesfully As System.Windows.Forms.Label
    Friend WithEvents msgRestoringBackup As System.Windows.Forms.Label
    Friend WithEvents msgUpdating As System.Windows.Forms.Label
    Friend WithEvents msgUpdateRSS As System.Windows.Forms.Label
    Friend WithEvents msgNoStation As System.Windows.Forms.Label
    Friend WithEvents msgCannotFindText As System.Windows.Forms.Label
    Friend WithEvents msgCannotFindTextPrevious As System.Windows.Forms.Label
    Friend WithEvents msgCannotFindTextNext As System.Windows.Forms.Label
    Friend WithEvents ribBrowsingSpeed As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents chkSpeedBrowsing As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ItemContainer18 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnEmbeddedObjects As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDownloadEmbedded As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkSimpleMode As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents chkSimple As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer20 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer21 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnEditRSSCategories As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents QatCustomizeItem1 As DevComponents.DotNetBar.QatCustomizeItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnFastBackward As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFastForward As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnUpToDomain As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ribbEdit As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ribbarFind As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer27 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem

End Class
