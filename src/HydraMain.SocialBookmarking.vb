Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports System.Web
Imports Mht

Imports TortugaDN
Imports ChilkatDotNet2
Imports System.ServiceProcess

Partial Public Class HydraMain
    Inherits Office2007RibbonForm

    ''' <summary>
    ''' Every item is declared WithEvents so handlers in this partial class can attach through
    ''' Handles clauses. Assigning a new instance to one of these fields moves those handlers to it,
    ''' and setting it to Nothing detaches them. Renaming a field breaks, at compile time, every
    ''' Handles clause that names it.
    ''' </summary>
    Friend WithEvents chkAutoFill As DevComponents.DotNetBar.CheckBoxItem
    ''' <summary>
    ''' Friend access lets any code in the same assembly, not only this form, read or replace the
    ''' item held in each of these fields. A RibbonBar is a control that hosts DotNetBar items, and
    ''' until an instance is assigned the field is Nothing, so members read through it throw
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnSearchForFeeds As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' An ItemContainer arranges the items in its SubItems collection. A ButtonItem appears on
    ''' screen only after it is added to the SubItems of a container or bar that is itself
    ''' displayed.
    ''' </summary>
    Friend WithEvents ItemContainer14 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnFeedProperties As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnUnsubscribe As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveFeed As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A CheckBoxItem holds its own Checked value and raises CheckedChanged when that value flips,
    ''' so handlers can read the state from the item instead of keeping a separate flag.
    ''' </summary>
    Friend WithEvents chkShowLogin As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents btnTechnoratiThis As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTechnoratiWatchlist As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTechnoratiTagGenerator As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTechnoratiHome1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTechnoratiWTF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTechnoratiPopular As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTechnoratiFavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDiggMainPage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDiggNews As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDiggVideos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDiggThis As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDiggPodcasts As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDiggSidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBlogLines As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBloglinesmain As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBloglinesSidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBloglinesFeeds As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBloglinesBlogs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBloglinesSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBloglinesForums As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBloglinesClippings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBloglinesPlaylists As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeliciousSidebar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeliciousHome As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeliciousNetwork As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeliciousSubscriptions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeliciouslinksForYou As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeliciousPost As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddThisToDelicious As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Each ButtonItem raises Click when pressed. Because a Handles clause accepts a
    ''' comma-separated list of field.event pairs, one handler can serve several of these buttons
    ''' and tell them apart through its sender argument.
    ''' </summary>
    Friend WithEvents btnDeliciousSearch As DevComponents.DotNetBar.ButtonItem
End Class
