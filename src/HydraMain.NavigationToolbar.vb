' Declares the fields for the toolbar, ribbon and label controls of the HydraMain form, which
' inherits the DotNetBar Office 2007 ribbon form. Every field is declared WithEvents, so a Handles
' clause elsewhere in the partial class binds to whatever object the field holds at the time, and
' assigning a new instance moves those handlers to that instance. Nothing here creates or
' configures a control, so each field stays Nothing until other code assigns it.
Imports System.IO.Path
Imports System.Web
Imports Microsoft.Win32

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering

Imports System.Windows.Forms

Imports DevComponents.AdvTree
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles
Imports System.Data.SqlClient

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls, not only the form
    ''' itself.
    ''' </summary>
    Friend WithEvents tabStrip1 As DevComponents.DotNetBar.TabStrip
    'address and searchbox
    Friend WithEvents ItemContainer23 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' A ComboBoxItem hosts a combo box inside an item container, so its text and drop-down entries
    ''' are reached through this field.
    ''' </summary>
    Friend WithEvents txAddress As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnGo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer24 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents txSearchBox As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnSuperSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWebSearchTop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnImagesSearchTop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnVideoSearchTop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSpecialSearchTop As DevComponents.DotNetBar.ButtonItem
    'Customize
    Friend WithEvents minRibbons As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCustomizeQuickAccess As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItalianLang As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' These three are plain Windows Forms Label controls rather than DotNetBar items, so they
    ''' belong in a control's Controls collection and not inside a ribbon bar or item container.
    ''' </summary>
    Friend WithEvents msgRestoreSession As Label
    Friend WithEvents msgPerformUpdate As Label
    Friend WithEvents msgUpdateComplete As Label
    Friend WithEvents btnExpandFavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLoadProfiles As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExpandRSSList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddExtraProfile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExtractProfile As DevComponents.DotNetBar.ButtonItem
    'About
    Friend WithEvents ribbAbout As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnAboutHydra As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFeedback As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHydraprofilePage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    'Gallery
    Friend WithEvents gallery As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents btnAddToGallery As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' An ImageList is a component that holds images looked up by index or key, and it is never
    ''' drawn on its own.
    ''' </summary>
    Friend WithEvents imgGallery As System.Windows.Forms.ImageList
    'AutoUpdate
    Friend WithEvents btnUpdateAplication As DevComponents.DotNetBar.ButtonItem
    'Help
    Friend WithEvents btnHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkDontStoreSearchItems As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents btnDeleteSearchItems As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGrabScreen As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Like the other fields, this picker is WithEvents, so its events can be handled with a
    ''' Handles clause in this class.
    ''' </summary>
    Friend WithEvents cpHighlight As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents btnDecreaseBy1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDecreaseby5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDecreaseBy10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIncrease1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIncreaseby5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIncreaseby10 As DevComponents.DotNetBar.ButtonItem
End Class
