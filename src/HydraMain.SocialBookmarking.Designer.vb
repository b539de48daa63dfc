Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents btnDeliciousSearchTag As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeliciousPopular As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeliciousRecent As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYahooNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYahooFinances1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPageToPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRSS2PDF1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer17 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents chkDownloadImages As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chkDownloadVideos As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chkDownloadSounds As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents chkUseAutoLogin As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents btnAddUrlToPreset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents contextNotIcon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RestoreHydraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HydraMiniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MinimiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colTabColor As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents colTabColor2 As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents bbtnHomePageCurTab As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents bbtnUpdateAllRSS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents cb15 As DevComponents.Editors.ComboItem
    Friend WithEvents cb30 As DevComponents.Editors.ComboItem
    Friend WithEvents ttpLink As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents bbtnDuplicateTab As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCloseAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCreatePresetFromSession As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNewPreset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNewPresetTabs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWiredSidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTechCrunch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOreillySidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents timRSS As System.Windows.Forms.Timer
    Friend WithEvents bkgDownloadRSS As System.ComponentModel.BackgroundWorker
End Class
