Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports System.Net.Sockets
Imports DevComponents
Imports DevComponents.DotNetBar.Schedule
Imports System
Imports System.Web.HttpUtility
Imports System.Threading.Thread

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "Form Objects "

    ''' <summary>
    ''' WithEvents ties any Handles clause to whatever control the field holds: assigning a new
    ''' control rehooks its handlers, and assigning Nothing unhooks them.
    ''' </summary>
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar

    ''' <summary>
    ''' ExpandableSplitter is a DotNetBar splitter that can collapse and re-expand the control it is
    ''' docked against, rather than only resizing it.
    ''' </summary>
    Friend WithEvents expSplit As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    ''' <summary>
    ''' In DotNetBar, a TabControl shows each page as a TabItem header paired with a TabControlPanel
    ''' that holds the page content. The panel and item fields below follow that pattern, but which
    ''' item pairs with which panel is set where the controls are built.
    ''' </summary>
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents tcpanfavorites As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' Event handlers written with Handles on a TreeView field stay bound to this field. A handler
    ''' reading the tree must therefore go through the field, not through a saved reference to an
    ''' earlier instance.
    ''' </summary>
    Friend WithEvents treefavorites As System.Windows.Forms.TreeView
    Friend WithEvents barfavorites As DevComponents.DotNetBar.Bar
    Friend WithEvents btnAddToFavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeleteFavorite As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOrganizefavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tabfavorites As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcpanRSS As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' A second TabControl with its own panel and item fields. Because events bind per field, its
    ''' pages and trees get handlers separate from those of TabControl1.
    ''' </summary>
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents treeRSS As System.Windows.Forms.TreeView
    Friend WithEvents tabHierarchy As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TreeRSSList As System.Windows.Forms.TreeView
    Friend WithEvents tabList As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents treeRSSVirtual As System.Windows.Forms.TreeView
    Friend WithEvents tabFolders As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' ButtonItem fields are DotNetBar items, not Windows Forms controls. They appear only through
    ''' a container such as a Bar and cannot be added to a form's Controls collection directly.
    ''' </summary>
    Friend WithEvents barsmallRSS As DevComponents.DotNetBar.Bar
    Friend WithEvents btnAddRSS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeleteChannel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tabRSS As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcpanRadio As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Slider is a DotNetBar control whose Value is kept between its Minimum and Maximum, so
    ''' handlers reading it get a value in that range.
    ''' </summary>
    Friend WithEvents trkVolume1 As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents lblSlogan As System.Windows.Forms.Label
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnStopRecording As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMute As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPlay As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRemoveStation As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAddStation As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBox SelectedIndexChanged also fires when code sets SelectedIndex, including the change
    ''' to -1 when the items are cleared. Handlers on these fields must therefore cope with no
    ''' selection.
    ''' </summary>
    Friend WithEvents cbStation As System.Windows.Forms.ComboBox
    Friend WithEvents cbCategory As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' AxWindowsMediaPlayer hosts the Windows Media Player ActiveX control, so the form needs that
    ''' COM control registered on the machine to load.
    ''' </summary>
    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    ''' <summary>
    ''' Dim at class level makes this field Private. Unlike the Friend fields here, other code in
    ''' the assembly cannot reach tabRadio, though Handles clauses inside HydraMain still work.
    ''' </summary>
    Dim WithEvents tabRadio As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' These fields are declared without New, so they are Nothing until the form's setup assigns
    ''' them. Any access before that throws NullReferenceException.
    ''' </summary>
    Friend WithEvents tcpanhistory As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents treeHistory As System.Windows.Forms.TreeView
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tabHistory As DevComponents.DotNetBar.TabItem

#End Region

End Class
