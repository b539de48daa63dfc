Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.ButtonItem
Imports DevComponents.DotNetBar.Metro
Imports System.Runtime.InteropServices
Imports System.Xml
Imports System.IO
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Data
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Array
Imports WMPLib
Imports AxWMPLib
Imports System.Object
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports Hydra.ModDeclarations
Imports System.Security.Permissions
Imports Chilkat
Imports System.Environment
Imports Rss

Partial Public Class HydraMain

    Inherits DevComponents.DotNetBar.Office2007RibbonForm
    ''' <summary>
    ''' Holds the open balloon search, if any. CloseSearch is the only code here that disposes it
    ''' and sets it back to Nothing.
    ''' </summary>
    Dim m_Search As BalloonSearch


    ''' <summary>
    ''' Cleared at the start of each MDI child's pass in MdiClientControlAddRemove. After that loop
    ''' it holds only the URLs found in the last child it looked at.
    ''' </summary>
    Public SessionTabs As New Collection

    ''' <summary>
    ''' A 1-based VB Collection of the document URLs of all browser children.
    ''' MdiClientControlAddRemove rebuilds it each time, and SaveSession reads it.
    ''' </summary>
    Friend ActiveSession As New Collection

    ''' <summary>
    ''' The station currently chosen, filled either from a Station row in btnPlay_Click or from the
    ''' arguments of PlayStation. mSelectedUri is compared with Player.URL to decide between
    ''' toggling the current stream and starting a new one.
    ''' </summary>
    Private mSelectedName As String
    Private mSelectedLocation As String
    Private mSelectedFormat As String
    Private mSelectedWebsite As String
    Private mSelectedUri As String

    ''' <summary>
    ''' Takes KeyEventArgs, so it has to be attached to a key event. Only Enter acts: the text is
    ''' searched first and only then added to the search history. Any exception is swallowed, so a
    ''' failed search adds nothing and shows nothing.
    ''' </summary>
    Private Sub ComboSelectedValueChanged1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try
            If e.KeyCode = Keys.Enter Then

                Dim t As String = txSearchBox.ComboBoxEx.Text
                PerformSearch(t)
                AddSearchItem(t)

                t = Nothing
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs when controls change in the MDI client. It rebuilds the tab list under btnTabs and the
    ''' session URL list, then writes the session file. It does nothing while ClosingHydra is set or
    ''' when no MDI child is left, so in those cases the session file is not rewritten. All
    ''' exceptions are swallowed.
    ''' </summary>
    Private Sub MdiClientControlAddRemove(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs)


        Try

            If Not ClosingHydra Then

                If Me.MdiChildren.Length > 0 Then

                    ' Removes sub-items from the end down to index 3 and keeps the first three
                    ' fixed entries. Going backwards keeps the remaining indices valid: with 7
                    ' items it removes 6, 5, 4 and 3 and leaves 0 to 2.
                    For i As Integer = btnTabs.SubItems.Count - 1 To 3 Step -1
                        btnTabs.SubItems.RemoveAt(i)
                    Next

                    ' Each new button is inserted at position 3, which pushes the earlier ones
                    ' down. Tabs A, B, C therefore end up listed as C, B, A. The Tag keeps each
                    ' tab's real index, so clicking still selects the right tab.
                    For i As Integer = 0 To tabStrip1.Tabs.Count - 1

                        Dim btn As New DevComponents.DotNetBar.ButtonItem
                        btn.Text = tabStrip1.Tabs(i).Text
                        btn.Icon = tabStrip1.Tabs(i).Icon
                        btn.Tag = i
                        AddHandler btn.Click, AddressOf btnTabClick
                        btnTabs.SubItems.Add(btn, 3)
                    Next

                    ' Cleared once, before the loop, so it collects URLs across all children.
                    ' SessionTabs, by contrast, is cleared inside the loop.
                    ActiveSession.Clear()


                    For Each f As Object In Me.MdiChildren

                        SessionTabs.Clear()

                        If TypeOf f Is frmBrowser Then

                            ' f is typed Object, so f.Controls is resolved late-bound. Only the
                            ' form's direct child controls are searched, so a browser nested
                            ' inside a panel would not be found.
                            For Each ctl As Control In f.Controls

                                If TypeOf ctl Is exBrowser Then

                                    Dim browser As exBrowser
                                    browser = CType(ctl, exBrowser)

                                    ' A browser without a loaded Document contributes no URL, for
                                    ' example one that has not finished its first navigation.
                                    If Not browser.Document Is Nothing Then


                                        SessionTabs.Add(browser.Document.Url.ToString)
                                        ActiveSession.Add(browser.Document.Url.ToString)



                                    End If
                                End If
                            Next

                        End If

                    Next

                    ' Called only after ActiveSession has been rebuilt, because SaveSession writes
                    ' exactly what that collection holds.
                    SaveSession()

                End If
            End If


        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Writes the session only if Session.xml already exists for CurUserName; otherwise it does
    ''' nothing. The existing file is loaded, each top-level child is cleared and the file is saved.
    ''' Then a fresh document with one url child per non-empty entry in ActiveSession is saved over
    ''' the same path. Any exception ends the method silently.
    ''' </summary>
    Friend Sub SaveSession()
        Try
            Dim XP As New Chilkat.Xml


            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Session.xml") Then

                Dim XE As New Chilkat.Xml
                XE.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Session.xml")

                Dim XP_Node As Chilkat.Xml = XE.FirstChild

                ' Walks the root's children with FirstChild and NextSibling, clearing each in turn
                ' until NextSibling returns Nothing.
                While IsNothing(XP_Node) = False
                    XP_Node.Clear()
                    XP_Node = XP_Node.NextSibling
                End While

                XE.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Session.xml")

                ' A VB Collection is 1-based, so the index runs from 1 to Count. Empty entries are
                ' skipped, so they never become empty url elements.
                For I As Integer = 1 To ActiveSession.Count

                    If ActiveSession(I).ToString <> "" Then

                        XP.NewChild("url", ActiveSession(I).ToString)
                    End If
                Next

                ' This second save overwrites the file written by XE above, so the final file
                ' holds only the children built in XP.
                XP.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Session.xml")

                XE.Dispose()
                XP.Dispose()

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' sender.Tag is read late-bound and holds the tab index stored when the button was built. The
    ''' buttons are rebuilt on every MDI add or remove, so the index matches the tab order as of the
    ''' last rebuild.
    ''' </summary>
    Sub btnTabClick(ByVal sender As Object, ByVal e As System.EventArgs)
        tabStrip1.SelectedTabIndex = sender.tag
    End Sub
    ''' <summary>
    ''' Moving the main window closes any open balloon search.
    ''' </summary>
    Private Sub hydramain_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

        CloseSearch()

    End Sub

#Region "Balloon Search"

    ''' <summary>
    ''' Does nothing when no balloon is open. Because the field is set to Nothing after disposal, a
    ''' repeated call is a no-op.
    ''' </summary>
    Private Sub CloseSearch()
        If Not m_Search Is Nothing Then
            m_Search.Close()
            m_Search.Dispose()
            m_Search = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the active MDI child is a frmDocument. The text is passed to that document's
    ''' "bFind" command. For any other child, or none, nothing happens.
    ''' </summary>
    Public Sub SearchActiveDocument(ByVal text As String)
        If TypeOf Me.ActiveMdiChild Is frmDocument Then
            Dim doc As frmDocument = CType(Me.ActiveMdiChild, frmDocument)

            If Not doc Is Nothing Then
                doc.ExecuteCommand("bFind", text)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Not bound with Handles, so it runs only if attached elsewhere. It opens a new document.
    ''' </summary>
    Private Sub buttonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CreateNewDocument()
    End Sub

    Private Sub ribbonBar1_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' The ribbon colour changes right away, but the choice is written to Settings.xml only if that
    ''' file already exists. Color.Blue.ToArgb is the integer -16776961, which is converted to its
    ''' decimal string for the setcolor child, while style gets "Blue". XML errors are swallowed
    ''' after the ribbon has already changed.
    ''' </summary>
    Private Sub buttonStyleOffice2007Blue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonStyleOffice2007Blue.Click
        ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Blue

        Try

            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then


                Dim colorval As String
                Dim XE As New Chilkat.Xml
                XE.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")

                colorval = System.Drawing.Color.Blue.ToArgb

                XE.UpdateChildContent("setcolor", colorval)
                XE.UpdateChildContent("style", "Blue")

                Dim XP_Node As Chilkat.Xml = XE.GetRoot2

                XE.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                XE.Dispose()

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the Blue handler. Color.Black.ToArgb is -16777216, and style is saved as
    ''' "Black".
    ''' </summary>
    Private Sub buttonStyleOffice2007Black_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonStyleOffice2007Black.Click
        ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black

        Try

            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then


                Dim colorval As String
                Dim XE As New Chilkat.Xml
                XE.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")

                colorval = System.Drawing.Color.Black.ToArgb

                XE.UpdateChildContent("setcolor", colorval)
                XE.UpdateChildContent("style", "Black")

                Dim XP_Node As Chilkat.Xml = XE.GetRoot2
                XE.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                XE.Dispose()

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the Blue handler. Color.Silver.ToArgb is -4144960, and style is saved as
    ''' "Silver".
    ''' </summary>
    Private Sub buttonStyleOffice2007Silver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonStyleOffice2007Silver.Click
        ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Silver

        Try

            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then

                Dim colorval As String
                Dim XE As New Chilkat.Xml
                XE.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")

                colorval = System.Drawing.Color.Silver.ToArgb


                XE.UpdateChildContent("setcolor", colorval)
                XE.UpdateChildContent("style", "Silver")

                Dim XP_Node As Chilkat.Xml = XE.GetRoot2
                XE.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                XE.Dispose()

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both the ribbon exit button and the menu item close the form, which raises Closing below.
    ''' </summary>
    Private Sub buttonExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonExit.Click, CloseToolStripMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves the quick access toolbar layout only when the ribbon reports it changed. The value
    ''' goes under HKCU\Software\Hydra\Ribbon; CreateSubKey opens the key or creates it. The Finally
    ''' closes the key even if SetValue throws. Closing is never cancelled here.
    ''' </summary>
    Private Sub hydramain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If ribbonControl1.QatLayoutChanged Then
            With Registry.CurrentUser
                Dim rk As RegistryKey = .CreateSubKey("Software\Hydra\Ribbon")
                Try
                    rk.SetValue("HydraRibbonLayout", ribbonControl1.QatLayout)
                Finally
                    rk.Close()
                End Try
            End With
        End If

    End Sub


    Private Sub ribbonControl1_BeforeRibbonPanelPopupClose(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.RibbonPopupCloseEventArgs) Handles ribbonControl1.BeforeRibbonPanelPopupClose

    End Sub

    ''' <summary>
    ''' Opens an empty tab at about:blank.
    ''' </summary>
    Private Sub ButtonItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem20.Click
        CreateNewTab("about:blank")

    End Sub

    ''' <summary>
    ''' When the active child is a browser, the home page loads in that tab. With no child or a
    ''' different kind of child, a new tab is opened at Homepage instead. The shared activeDoc field
    ''' is updated as a side effect.
    ''' </summary>
    Private Sub Home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Home.Click


        Try

            If (TypeOf Me.ActiveMdiChild Is frmBrowser) Then
                activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
                activeDoc.wb.Navigate2(Homepage)
            Else
                CreateNewTab(Homepage)

            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Despite the button's name, this opens a new document rather than navigating to Homepage.
    ''' </summary>
    Private Sub btnGoHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoHome.Click
        CreateNewDocument()
    End Sub


    ''' <summary>
    ''' Only "hr-HR" gets its own portal address. "en-US" and every other value, including an empty
    ''' setting, open the same default portal.
    ''' </summary>
    Private Sub btnHydraHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHydraHome.Click

        Select Case My.Settings.LanguageSel

            Case "hr-HR"
                CreateNewTab("http://hr.portal.example")
            Case "en-US"
                CreateNewTab("http://www.portal.example")
            Case Else
                CreateNewTab("http://www.portal.example")

        End Select
    End Sub

    Private Sub btnNewTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTab.Click
        CreateNewTab("about:blank")

    End Sub

    ''' <summary>
    ''' Under On Error Resume Next every failing statement is skipped. With no active child, or with
    ''' a child that is not a browser, the click simply does nothing. Children tagged "RSS" return
    ''' before the cast.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        On Error Resume Next
        If Me.ActiveMdiChild.Tag = "RSS" Then Exit Sub
        activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
        activeDoc.wb.GoBack()

    End Sub

    ''' <summary>
    ''' Same pattern as btnBack_Click, moving forward in the active browser's history.
    ''' </summary>
    Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
        On Error Resume Next
        If Me.ActiveMdiChild.Tag = "RSS" Then Exit Sub

        activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
        activeDoc.wb.GoForward()
    End Sub
    ''' <summary>
    ''' Toggles only between two states: playing goes to stopped, and stopped goes to playing. Any
    ''' other state, such as paused, buffering or ready, leaves the player unchanged. COM errors are
    ''' shown in a message box.
    ''' </summary>
    Private Sub Play()

        Try

            If Player.playState = WMPPlayState.wmppsPlaying Then
                Player.Ctlcontrols.stop()
            ElseIf Player.playState = WMPPlayState.wmppsStopped Then
                Player.Ctlcontrols.play()
            End If

        Catch ComExc As Exception
            Dim errorMessage As String = ComExc.Message
            MessageBox.Show("Play: COM Exception:" & ControlChars.CrLf & errorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Flips the mute setting and does nothing when Player is Nothing. Errors are reported in a
    ''' message box.
    ''' </summary>
    Friend Sub Mute()
        Try

            If Not Player Is Nothing Then
                If Not Player.settings.mute Then

                    Player.settings.mute = True

                Else

                    Player.settings.mute = False

                End If

            End If
        Catch ex As Exception

            Dim errorMessage As String = ex.Message
            MessageBox.Show("Mute: COM Exception:" & ControlChars.CrLf & errorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)


        End Try
    End Sub
    ''' <summary>
    ''' An empty uri returns before any state or label changes. Otherwise the selection fields and
    ''' labels are updated first. A name equal to "url", compared without regard to case, is treated
    ''' as a manual selection.
    ''' </summary>
    Private Sub PlayStation(ByVal name As String, ByVal location As String, ByVal format As String, ByVal website As String, ByVal uri As String)
        If uri = "" Then Exit Sub
        Dim title As String
        Try
            mSelectedName = name
            mSelectedLocation = location
            mSelectedFormat = format
            mSelectedWebsite = website
            mSelectedUri = uri
            lblWebsite.Text = website
            lblSlogan.Text = ""
            If mSelectedName.ToLower <> "url" Then
                title = mSelectedName & vbCrLf & mSelectedLocation & vbCrLf & "Format: " & mSelectedFormat
            Else
                title = "Manual Selection"
            End If
        Catch err As ArgumentOutOfRangeException
            If Me.TopMost = True Then Me.TopMost = False
            MessageBox.Show("PlayStation: ArgumentOutOfRangeException. The system returned the following information:" & ControlChars.CrLf & err.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            Player.settings.mute = False
            Player.enableContextMenu = True
            Player.windowlessVideo = False

            ' Setting URL before play makes the player load the new stream. The player is first
            ' unmuted and its windowed video mode restored.
            Player.URL = uri

            Player.Ctlcontrols.play()
            ' Pumps messages once so the player control can process the new URL before
            ' currentMedia.name is read for the slogan label.
            Application.DoEvents()

            lblSlogan.Text = Player.currentMedia.name

        Catch ex As Exception

            Dim errorMessage As String = ex.Message
            MessageBox.Show("PlayStation: COM Exception:" & ControlChars.CrLf & errorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' Flips mute like Mute does, but without error handling.
    ''' </summary>
    Private Sub ResetMute()
        If Not Player Is Nothing Then

            Player.settings.mute = Not Player.settings.mute

        End If
    End Sub
    ''' <summary>
    ''' With a station name, the row is read from the Station table, and the last matching row wins.
    ''' No match keeps the previous selection. With an empty name, a warning is shown, and the last
    ''' line then replays the previous selection through PlayStation. That call returns at once if
    ''' mSelectedUri is empty.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click


        If cbStation.Text <> "" Then


            Dim RadioConn As New OleDbConnection
            Dim RadioCmd As New OleDbCommand
            'Open DB
            RadioConn.ConnectionString = My.Settings.RadioConnectionString
            ' A connection that was just created is always Closed, so this check never closes
            ' anything.
            If RadioConn.State <> ConnectionState.Closed Then RadioConn.Close()

            RadioConn.Open()


            Dim readStation As OleDbDataReader

            'Load the selected station
            RadioCmd.CommandText = "SELECT * FROM Station WHERE name = ?"
            ' OleDb binds "?" parameters by position, so the name "name" is only a label.
            RadioCmd.Parameters.AddWithValue("name", cbStation.Text)
            RadioCmd.Connection = RadioConn

            readStation = RadioCmd.ExecuteReader
            Do While readStation.Read
                ' Columns are taken by position from SELECT *. The Station table's columns must
                ' therefore come in the order name, location, format, website, uri. A DBNull in
                ' any of them throws when converted to String.
                mSelectedName = readStation(0)
                mSelectedLocation = readStation(1)
                mSelectedFormat = readStation(2)
                mSelectedWebsite = readStation(3)
                mSelectedUri = readStation(4)
            Loop
            'Close the connection
            RadioConn.Close()

        Else
            MessageBoxEx.Show(msgNoStation.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

        ' The chosen station, when it is already in the player, is stopped or started again; another one is started.
        If cbStation.Text <> "" AndAlso Player.URL = mSelectedUri Then Play() Else PlayStation(mSelectedName, mSelectedLocation, mSelectedFormat, mSelectedWebsite, mSelectedUri)

    End Sub

    Private Sub btnMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute.Click
        Mute()

    End Sub

    ''' <summary>
    ''' Full screen is entered only while a stream is playing and the player control is visible.
    ''' </summary>
    Private Sub Player_DoubleClickEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_DoubleClickEvent) Handles Player.DoubleClickEvent
        If Player.playState = WMPPlayState.wmppsPlaying Then
            If Player.Visible = True Then
                Player.fullScreen = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Filters by whatever text the box holds when focus leaves, whether chosen from the list or
    ''' typed.
    ''' </summary>
    Private Sub cbCategory_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCategory.LostFocus

        FilterStations(cbCategory.Text)

    End Sub

    ''' <summary>
    ''' Lists the station names whose format equals category and then selects the first one. The
    ''' list is cleared before the database is opened, so an open failure leaves it empty.
    ''' Exceptions propagate to the caller.
    ''' </summary>
    Friend Sub FilterStations(ByVal category As String)

        Dim StationConn As New OleDbConnection
        Dim StationCommand As New OleDbCommand


        StationConn.ConnectionString = My.Settings.RadioConnectionString

        If StationConn.State <> ConnectionState.Closed Then StationConn.Close()

        cbStation.Items.Clear()

        StationConn.Open()

        Dim readStationNames As OleDbDataReader

        StationCommand.CommandText = "SELECT name FROM Station WHERE format = ?"
        StationCommand.Parameters.AddWithValue("format", category)
        StationCommand.Connection = StationConn

        readStationNames = StationCommand.ExecuteReader

        Do While readStationNames.Read
            cbStation.Items.Add(readStationNames(0))
        Loop
        ' A category no station has (typed in the box) leaves the station list empty.
        If cbStation.Items.Count > 0 Then cbStation.Text = cbStation.Items.Item(0).ToString
        StationConn.Close()

    End Sub

    ''' <summary>
    ''' Fills cbCategory with each distinct format (GROUP BY format), selects the first, and then
    ''' filters the stations by it. It expects cbCategory to start empty, because it appends without
    ''' clearing.
    ''' </summary>
    Public Sub LoadStations()

        Dim RadioConn As New OleDbConnection
        Dim RadioCmd As New OleDbCommand


        RadioConn.ConnectionString = My.Settings.RadioConnectionString

        If RadioConn.State <> ConnectionState.Closed Then RadioConn.Close()


        RadioConn.Open()

        Dim readCategory As OleDbDataReader

        'Load Categories with ComboBox
        RadioCmd.CommandText = "SELECT format FROM Station GROUP BY format "
        RadioCmd.Connection = RadioConn

        readCategory = RadioCmd.ExecuteReader
        Do While readCategory.Read
            cbCategory.Items.Add(readCategory(0))
        Loop

        ' An empty station table leaves the category list empty.
        If cbCategory.Items.Count > 0 Then cbCategory.Text = cbCategory.Items.Item(0).ToString
        Dim newCategory As String

        ' Read after the first item is selected. With no categories this is whatever text the box
        ' already held, and FilterStations runs with that.
        newCategory = cbCategory.Text
        RadioConn.Close()


        FilterStations(newCategory)


    End Sub
    ''' <summary>
    ''' Passes the trackbar value straight to the player's volume, which Windows Media Player takes
    ''' in the range 0 to 100. Errors, such as a player that is not ready, are ignored.
    ''' </summary>
    Private Sub trkVolume1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkVolume1.ValueChanged
        Try
            Player.settings.volume = trkVolume1.Value
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the add-station dialog modally. The category and station lists are not reloaded here
    ''' afterwards.
    ''' </summary>
    Private Sub btnAddStation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddStation.Click
        Dim addStationForm As New RadioAddStation
        addStationForm.ShowDialog()

    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        Try


            If My.Computer.Keyboard.CtrlKeyDown Then
                If TypeOf Me.ActiveMdiChild Is frmBrowser Then

                    activeDoc = CType(Me.ActiveMdiChild, frmBrowser)

                    activeDoc.wb.Navigate2("www." & txAddress.ComboBoxEx.Text & ".com")

                    Exit Sub
                Else

                    CreateNewTab("www." & txAddress.ComboBoxEx.Text & ".com")

                End If
                Exit Sub


            End If


            ' The typed text is looked up as a key of PresetAliases. The value found is the
            ' preset's name in Presets.xml.
            If PresetAliases.Contains(txAddress.ComboBoxEx.Text) Then


                Dim preset As String = PresetAliases(txAddress.ComboBoxEx.Text)

                If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then


                    Dim XE As New Chilkat.Xml
                    XE.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                    Dim FoundNode As Chilkat.Xml

                    ' Finds the first "preset" element whose "name" attribute equals the preset
                    ' name.
                    FoundNode = XE.SearchForAttribute(Nothing, "preset", "name", preset)


                    If Not FoundNode Is Nothing Then
                        Dim XP_Node As New Chilkat.Xml
                        XP_Node = FoundNode.FirstChild

                        ' Each child of the preset holds a "url" child, and each one opens a tab.
                        ' DoEvents lets the UI process each new tab before the next one is
                        ' created.
                        Do While Not XP_Node Is Nothing
                            CreateNewTab(XP_Node.GetChildContent("url"))
                            XP_Node = XP_Node.NextSibling
                            Application.DoEvents()

                        Loop
                    End If

                    FoundNode.Dispose()
                    XE.Dispose()


                End If
                Exit Sub
            End If

            'Does user request different URL?
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then

                activeDoc = CType(Me.ActiveMdiChild, frmBrowser)

                Dim completeurl As String
                If Not activeDoc Is Nothing Then

                    completeurl = ""
                    ' An alias takes priority. The raw text is used only when no alias matched,
                    ' and then only if IsURL accepts it; otherwise the click does nothing.
                    If urlAliases.Contains(txAddress.ComboBoxEx.Text) Then

                        completeurl = urlAliases(txAddress.ComboBoxEx.Text)
                    End If

                    If completeurl = "" Then

                        If IsURL(txAddress.Text) Then activeDoc.wb.Navigate2(txAddress.ComboBoxEx.Text)
                    Else
                        activeDoc.wb.Navigate2(completeurl)
                    End If
                Else
                    CreateNewDocument()
                End If
            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Assigns the active child to a frmBrowser variable without a type check. With another kind of
    ''' child, the conversion throws and the Catch ends the handler without copying. A missing
    ''' Document ends it the same way.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try


            Dim activeC As frmBrowser
            activeC = Me.ActiveMdiChild

            If Not activeC Is Nothing Then

                activeC.wb.Document.ExecCommand("Copy", False, DBNull.Value)

                Dim clip As New ClipItem

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Cuts only when the active child is a browser with a loaded Document; otherwise nothing
    ''' happens.
    ''' </summary>
    Private Sub btnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCut.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then

            Dim activeC As frmBrowser
            activeC = Me.ActiveMdiChild

            If Not activeC Is Nothing AndAlso activeC.wb.Document IsNot Nothing Then

                activeC.wb.Document.ExecCommand("Cut", False, DBNull.Value)

            End If

        End If
    End Sub
    ''' <summary>
    ''' Pastes only into a browser child that has a Document; otherwise the click is ignored.
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            Dim activeC As frmBrowser = CType(Me.ActiveMdiChild, frmBrowser)
            If activeC.wb.Document IsNot Nothing Then activeC.wb.Document.ExecCommand("Paste", False, DBNull.Value)
        End If
    End Sub


    ''' <summary>
    ''' Opens the bundled offline calculator page from Helpers\SideBars\Tools\MegaCalcOffline under
    ''' the application folder.
    ''' </summary>
    Private Sub btnCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculator.Click

        On Error Resume Next

        Dim doc As String = Application.StartupPath & "\Helpers\" & _
                                 "SideBars\" & _
                                  "Tools\" & _
                                   "MegaCalcOffline\" & _
                                   "megacalc.htm"

        CreateSidebar(doc, "MegaCalc")

    End Sub

    ''' <summary>
    ''' Creates a sidebar tab in TabControl1 that hosts a browser on location, selects the tab and
    ''' expands the split panel. It then picks the tab icon. An http location gets the door icon.
    ''' Otherwise it uses the first .ico, then .gif, .png or .jpg that GetFiles returns from the
    ''' page's folder, and falls back to the door icon.
    ''' </summary>
    Friend Sub CreateSidebar(ByVal location As String, ByVal title As String)

        On Error Resume Next

        Dim t As DevComponents.DotNetBar.TabItem

        t = TabControl1.CreateTab(title)

        Dim wbrowse As New exBrowser

        InitiateWB(wbrowse)

        wbrowse.Navigate2(location)

        t.AttachedControl.Controls.Add(wbrowse)


        TabControl1.SelectedTab = t
        t.Tooltip = title

        t.AttachedControl.Tag = location

        expSplit.Expanded = True

        Dim folderPath As String = ""

        Dim arrRet() As String
        ' Rebuilds the folder by joining every part but the last. For example,
        ' "C:\App\Helpers\SideBars\Tools\Calendar\calendar.htm" gives
        ' "C:\App\Helpers\SideBars\Tools\Calendar\".
        arrRet = location.Split("\")
        Dim total As Integer = arrRet.Length
        For I As Integer = 0 To arrRet.Length - 2 ' -1 to not get file name
            folderPath = folderPath & arrRet(I) & "\"
        Next

        ' A URL holds no backslashes, so it splits into one part, and that first part begins with
        ' "http".
        If arrRet(0).StartsWith("http") Then

            t.Icon = My.Resources.door
            Exit Sub

        End If
        Dim di As New IO.DirectoryInfo(folderPath)
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.ico")

        If aryFi.Length > 0 Then

            Dim ico As New Icon(aryFi(0).FullName)
            t.Icon = ico
            Exit Sub

        End If

        aryFi = di.GetFiles("*.gif")

        If aryFi.Length > 0 Then

            Dim gif As System.Drawing.Image = System.Drawing.Image.FromFile(aryFi(0).FullName)
            t.Image = gif
            Exit Sub

        End If

        aryFi = di.GetFiles("*.png")

        If aryFi.Length > 0 Then

            Dim png As System.Drawing.Image = System.Drawing.Image.FromFile(aryFi(0).FullName)
            t.Image = png
            Exit Sub

        End If

        aryFi = di.GetFiles("*.jpg")

        If aryFi.Length > 0 Then

            Dim jpg As System.Drawing.Image = System.Drawing.Image.FromFile(aryFi(0).FullName)
            t.Image = jpg
            Exit Sub

        End If

        t.Icon = My.Resources.door
    End Sub

    ''' <summary>
    ''' Prepares a browser for hosting. Its popups are routed to wbrowse_newwindowextended, so
    ''' calling this twice on one browser would open each popup twice. Page script can reach this
    ''' form through window.external, provided the class is COM-visible.
    ''' </summary>
    Friend Sub InitiateWB(ByRef w As exBrowser)
        w.Dock = DockStyle.Fill
        w.AllowWebBrowserDrop = True
        w.IsWebBrowserContextMenuEnabled = False

        AddHandler w.NewWindowExtended, AddressOf wbrowse_newwindowextended


        w.ObjectForScripting = Me
        w.ScriptErrorsSuppressed = True

        ' This later assignment wins, so the context menu ends up enabled.
        w.IsWebBrowserContextMenuEnabled = True

    End Sub


    ''' <summary>
    ''' Cancels the new window and opens its URL as a tab in this form instead. sender is accessed
    ''' late-bound.
    ''' </summary>
    Private Sub wbrowse_newwindowextended(ByVal sender As Object, ByVal e As exBrowser.WebBrowserNewWindowExtendedEventArgs)

        e.Cancel = True
        CreateNewTab(e.Url.ToString)
        sender.scripterrorssuppressed = True
    End Sub

    ''' <summary>
    ''' Opens the bundled unit converter page as a sidebar.
    ''' </summary>
    Private Sub btnConverter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConverter.Click

        On Error Resume Next


        Dim doc As String = Application.StartupPath & "\Helpers\" & _
                       "SideBars\" & _
                        "Tools\" & _
                         "UnitConverter\" & _
                         "unitconverter.htm"

        CreateSidebar(doc, "Unit Converter")

    End Sub

    ''' <summary>
    ''' Opens the bundled Orkut panel page from the Web2 sidebar folder.
    ''' </summary>
    Private Sub btnorkut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnorkut.Click
        On Error Resume Next

        Dim doc As String = Application.StartupPath & "\Helpers\" & _
          "SideBars\" & _
          "Web2\" & _
          "OrkutPanel\" & _
         "orkutpanel.htm"

        CreateSidebar(doc, "Orkut")

    End Sub

    ''' <summary>
    ''' Opens the bundled calendar page as a sidebar.
    ''' </summary>
    Private Sub btnCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalendar.Click

        On Error Resume Next

        Dim doc As String = Application.StartupPath & "\Helpers\" & _
                                "SideBars\" & _
                                 "Tools\" & _
                                  "Calendar\" & _
                                  "calendar.htm"

        CreateSidebar(doc, "Calendar")

    End Sub

End Class
