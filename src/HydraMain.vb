' Declares the main window's events, controls and shared state as one part of a partial class,
' with the class deriving from the ribbon form base. Most controls are WithEvents fields, so
' handler methods marked Handles attach to whatever object the field holds at the moment. Other
' parts of the class and other forms read and write the public collections, flags and strings. The
' one property reads its value from application settings on every call, so the form keeps no copy
' of it.
Imports System.Threading
Imports System.Security.Permissions
Imports DevComponents.AdvTree
Imports System.Net.NetworkInformation
Imports RSS.NET
Imports Hydra.Classes
Imports Hydra.Forms
Imports Hydra.NewTools
Imports Hydra.Classes.Emailing
Imports TortugaDN.Components.Multimedia
Imports DevComponents.DotNetBar
Imports DevComponents.Sanitizer
Imports DevComponents.Instrumentation
Imports DevComponents.DotNetBar.Controls
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports System.Web
Imports Xceed.Zip

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "Globals"

    ''' <summary>
    ''' Other forms subscribe with AddHandler; a RaiseEvent with no subscribers does nothing, so
    ''' raising it is harmless even when nothing listens.
    ''' </summary>
    Public Event DoneSurfing As DoneSurfingEventHandler

    Friend WithEvents StraightLine1 As Microsoft.Samples.StraightLine
    ''' <summary>
    ''' Public and WithEvents: if any code assigns a new client here, its Handles methods move to
    ''' the new object, and assigning Nothing detaches them, so its events stop reaching this form.
    ''' </summary>
    Public WithEvents m_asyncFtpClient As Xceed.Ftp.AsyncFtpClient
    Friend WithEvents imgFavorites As System.Windows.Forms.ImageList
    Friend WithEvents cdlOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents notIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents imgAnimate As System.Windows.Forms.ImageList
    Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents bsiSecurity As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bsiStatusPopupBlocker As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRSSDetect As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnBackupMyData As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSynchronizeSettings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ProgressBarItem1 As DevComponents.DotNetBar.ProgressBarItem
    ''' <summary>
    ''' Each language is its own ComboItem field, so code can select, compare or handle one entry by
    ''' name rather than by list index. BrazilianPortuguese is Private, so only this class can reach
    ''' that entry.
    ''' </summary>
    Friend WithEvents English As DevComponents.Editors.ComboItem
    Private WithEvents BrazilianPortuguese As DevComponents.Editors.ComboItem
    Friend WithEvents German As DevComponents.Editors.ComboItem
    Friend WithEvents Dutch As DevComponents.Editors.ComboItem
    Friend WithEvents LatinAmericanSpanish As DevComponents.Editors.ComboItem
    Friend WithEvents Spanish As DevComponents.Editors.ComboItem
    Friend WithEvents French As DevComponents.Editors.ComboItem
    Friend WithEvents Japanese As DevComponents.Editors.ComboItem
    Friend WithEvents Danish As DevComponents.Editors.ComboItem
    Friend WithEvents Icelandic As DevComponents.Editors.ComboItem
    Friend WithEvents Finnish As DevComponents.Editors.ComboItem
    Friend WithEvents Italian As DevComponents.Editors.ComboItem
    Friend WithEvents Norwegian As DevComponents.Editors.ComboItem
    Friend WithEvents Swedish As DevComponents.Editors.ComboItem
    Friend WithEvents Portuguese As DevComponents.Editors.ComboItem
    Friend WithEvents Russian As DevComponents.Editors.ComboItem
    Friend WithEvents Croatian As DevComponents.Editors.ComboItem
    Friend WithEvents Hungarian As DevComponents.Editors.ComboItem
    Friend WithEvents Polish As DevComponents.Editors.ComboItem
    Friend WithEvents Czech As DevComponents.Editors.ComboItem
    Friend WithEvents Bulgarian As DevComponents.Editors.ComboItem
    Friend WithEvents Romanian As DevComponents.Editors.ComboItem
    Friend WithEvents Serbian As DevComponents.Editors.ComboItem
    Friend WithEvents Slovenian As DevComponents.Editors.ComboItem
    Friend WithEvents Greek As DevComponents.Editors.ComboItem
    Friend WithEvents Welsh As DevComponents.Editors.ComboItem
    Friend WithEvents cbTranExpTo As DevComponents.DotNetBar.ComboBoxItem
    ''' <summary>
    ''' Five separate item fields let code test which entry of the combo box is chosen by comparing
    ''' object references.
    ''' </summary>
    Friend WithEvents cb60 As DevComponents.Editors.ComboItem
    Friend WithEvents cb120 As DevComponents.Editors.ComboItem
    Friend WithEvents cb180 As DevComponents.Editors.ComboItem
    Friend WithEvents cb300 As DevComponents.Editors.ComboItem
    Friend WithEvents cb600 As DevComponents.Editors.ComboItem
    Friend WithEvents ribOtherSettings As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer37 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnInternetOptionsIE As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrivacyReport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ribbExtract As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnExtractLinks As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnExtractImages As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExtractAllMHT As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents buttonStyleCustom As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents bFavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpenFavoriteShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeletefavoriteShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnManagefavoritesShortcut As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' State that other forms read and write: the collector's clips, the pop-ups allowed for this
    ''' session, the preset names, the profile settings read from Settings.xml and the RSS scheduler.
    ''' </summary>
    Public Clips As New Collection
    ''' <summary>
    ''' These collections exist from construction, so callers can Add to them or loop over them
    ''' without a Nothing check.
    ''' </summary>
    Public TempPopups As New Collection
    Public colCategories As New Collection
    Public loginPages As New Collection
    ''' <summary>
    ''' The string fields start as an empty string rather than Nothing, so Length, comparisons and
    ''' concatenation work before the first assignment.
    ''' </summary>
    Public logins As String = ""
    ''' <summary>
    ''' The Boolean flags start as False until some code sets them.
    ''' </summary>
    Public DownloaderRunning As Boolean
    Public UseDownloadManager As Boolean
    Public DownloadSavePath As String = ""
    Public hydrausername As String = ""
    Public loginscreen As Boolean
    Public simplified As Boolean
    Public chosentemplate As String = ""
    Public RSSTemplate As String = ""
    Public NewPreset As Boolean
    ''' <summary>
    ''' Private, so only code in this class can change these two values. curTime starts at zero.
    ''' </summary>
    Private curTime As Integer
    Private curRSSAddress As String = ""

    ''' <summary>
    ''' The getter has no backing field, so a change to My.Settings.SaveFormsAuto is seen on the
    ''' next read. There is no setter, so a write must go through My.Settings itself.
    ''' </summary>
    Public ReadOnly Property SaveFormsAuto() As Boolean
        Get
            Return My.Settings.SaveFormsAuto
        End Get
    End Property

#End Region

End Class
