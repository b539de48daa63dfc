' Declares, as part of the main ribbon form, the Friend WithEvents fields for a background worker,
' an image list, a control container item and a long run of DotNetBar ButtonItem objects whose
' names fall into games, news, finance, messenger and feed groups. Because each field is
' WithEvents, any Handles clause elsewhere in the form binds to whatever object the field holds at
' the moment, and assigning a new object moves those handlers onto it. Friend access lets other
' code in the same assembly reach these members directly.
Imports System
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports System.IO.IsolatedStorage
Imports Microsoft.Win32
Imports System.Resources
Imports System.Xml.XPath
Imports System.Web
Imports WMPLib
Imports System.ComponentModel
Imports System.Security
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Drawing.Printing
Imports System.Timers
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Devices
Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm


    ''' <summary>
    ''' Declared WithEvents so its DoWork, ProgressChanged and RunWorkerCompleted events can be
    ''' wired with Handles clauses; calling RunWorkerAsync while the worker is still busy throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Setting any of these fields to Nothing silently detaches every Handles-bound handler until a
    ''' new object is assigned.
    ''' </summary>
    Friend WithEvents bRSS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRSSContextOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRSSContextDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Every field from here to the end shares the ButtonItem type, so one handler method can serve
    ''' several of them by listing them together in a single Handles clause.
    ''' </summary>
    Friend WithEvents btnGames As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPacman As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnArcanoid As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A ControlContainerItem hosts an ordinary Windows Forms control inside a DotNetBar item
    ''' collection, unlike the ButtonItem fields around it.
    ''' </summary>
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents btnImageShack As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents btnTechnoratiSidebar1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTechnoratiWhatsHot As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btntechnoratiTopTags As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBlackJackSidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFloodIt As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnVideoSlots As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnebaywatcher As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMessengers As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnICQMessenger As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnChess As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSupermario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMemory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn3dswat As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBackgammon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGoldenArrow As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTurboSpirit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMiniPool As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn4x4rally As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSpaceEscape As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBBCNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCNNNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnABCNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNewsScientist As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFoxNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSportsNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTopNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDiggNewsSidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFinanceSidebars As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNymex As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLoancalculator As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFinCurrencyConverter As DevComponents.DotNetBar.ButtonItem
End Class
