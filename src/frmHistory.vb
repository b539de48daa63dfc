' Shows WinINet URL cache entries whose last access falls on a day picked in cmbDay, in ListView1,
' and opens a double-clicked entry through HydraMain.CreateNewTab. On load, fillday2 fills the day
' list, the columns are created, and getcachentry passes the chosen day and LoadMode to
' GetURLCache. GetURLCache walks the cache with FindFirstUrlCacheEntry and FindNextUrlCacheEntry
' through one growable unmanaged buffer and hands matching entries to AddData. Changing the day
' runs the same path again. delurlcache uses the same enumeration loop to delete entries by source
' URL.
Imports System.Runtime.InteropServices
Imports System.Timers
Imports Hydra.IEHistoryView

Public Class frmHistory
    ''' <summary>
    ''' LoadMode decides both the type filter in GetURLCache and how a double-clicked row yields its
    ''' URL. Set it before the form loads, because Load does the first listing.
    ''' </summary>
    Public LoadMode As LoadModes = LoadModes.History

    Public Enum LoadModes
        ''' <summary>
        ''' History equals &amp;H1 Or &amp;H200000, the same value as NORMAL_CACHE_ENTRY. Passed
        ''' into a String parameter it becomes "2097153", and GetURLCache compares that with each
        ''' entry's type text. Cache becomes "0".
        ''' </summary>
        History = 2097153
        Cache = 0
    End Enum

    Public Const ERROR_CACHE_FIND_FAIL As Integer = 0
    Public Const ERROR_CACHE_FIND_SUCCESS As Integer = 1

    Public Const ERROR_FILE_NOT_FOUND As Integer = 2
    Public Const ERROR_ACCESS_DENIED As Integer = 5
    Public Const ERROR_INSUFFICIENT_BUFFER As Integer = 122

    Public Const MAX_PATH As Integer = 260
    Public Const MAX_CACHE_ENTRY_INFO_SIZE As Integer = 4096

    Public Const LMEM_FIXED As Integer = &H0
    Public Const LMEM_ZEROINIT As Integer = &H40
    Public Const LPTR As Integer = (LMEM_FIXED Or LMEM_ZEROINIT)

    Public Const NORMAL_CACHE_ENTRY As Long = &H1 Or &H200000
    Public Const EDITED_CACHE_ENTRY As Integer = &H8
    Public Const TRACK_OFFLINE_CACHE_ENTRY As Integer = &H10
    Public Const TRACK_ONLINE_CACHE_ENTRY As Integer = &H20
    Public Const STICKY_CACHE_ENTRY As Integer = &H40
    Public Const SPARSE_CACHE_ENTRY As Integer = &H10000
    Public Const COOKIE_CACHE_ENTRY As Integer = &H100000
    Public Const URLHISTORY_CACHE_ENTRY As Integer = &H200000

    Public Const URLCACHE_FIND_DEFAULT_FILTER As Integer = NORMAL_CACHE_ENTRY Or _
STICKY_CACHE_ENTRY Or TRACK_ONLINE_CACHE_ENTRY Or TRACK_OFFLINE_CACHE_ENTRY Or _
COOKIE_CACHE_ENTRY Or URLHISTORY_CACHE_ENTRY

    ''' <summary>
    ''' Walks every cache entry and calls DeleteUrlCacheEntry on each one whose source URL text
    ''' equals xurl. Any exception is shown in frmError.
    ''' </summary>
    Function delurlcache(ByVal xurl As String)
        Try
            Dim icEntry As INTERNET_CACHE_ENTRY_INFOA
            Dim dwSize As Long = 0
            Dim dwEntrySize As Integer = 0
            Dim dwBufferSize As Integer = 0
            Dim lpCacheEntry As IntPtr = IntPtr.Zero
            Dim hCacheDir As IntPtr = IntPtr.Zero
            Dim bResult As Boolean = False

            ' The group lookup only ends the method early when it returns a non-zero handle
            ' together with error 259.
            hCacheDir = FindFirstUrlCacheGroup(0, 0, IntPtr.Zero, 0, dwSize, IntPtr.Zero)

            If Not hCacheDir.Equals(IntPtr.Zero) And _
       259 = System.Runtime.InteropServices.Marshal.GetLastWin32Error Then
                GoTo nomorecachedir
            End If

            ' The first call passes no buffer, so the API only reports the size it needs in
            ' dwEntrySize. The buffer is then allocated at that size and the call is repeated to
            ' read the first entry.
            hCacheDir = FindFirstUrlCacheEntry(1, IntPtr.Zero, dwEntrySize)
            If Not hCacheDir.Equals(IntPtr.Zero) And _
                259 = System.Runtime.InteropServices.Marshal.GetLastWin32Error Then
                GoTo nomorecachedir
            End If
            ' From here on dwBufferSize holds the current buffer capacity.
            dwBufferSize = dwEntrySize
            lpCacheEntry = Marshal.AllocHGlobal(dwBufferSize)
            hCacheDir = FindFirstUrlCacheEntry(1, lpCacheEntry, dwEntrySize)

            Do While True
                icEntry = CType(Marshal.PtrToStructure(lpCacheEntry, _
                    GetType(INTERNET_CACHE_ENTRY_INFOA)), INTERNET_CACHE_ENTRY_INFOA)
                ' dwEntrySize is in/out and the API overwrites it, so it is reset to the real
                ' capacity before each FindNextUrlCacheEntry call.
                dwEntrySize = dwBufferSize
                Dim sourceUrl As String = Marshal.PtrToStringAnsi(icEntry.lpszSourceUrlName)
                If sourceUrl = xurl Then bResult = DeleteUrlCacheEntry(icEntry.lpszSourceUrlName)
                bResult = FindNextUrlCacheEntry(hCacheDir, lpCacheEntry, dwEntrySize)
                If Not bResult And 259 = _
                    System.Runtime.InteropServices.Marshal.GetLastWin32Error Then
                    Exit Do
                End If
                ' A failed FindNext reports the needed size in dwEntrySize. The buffer is grown to
                ' exactly that size and the call repeated, so the loop top reads the entry just
                ' fetched. For example, with a capacity of 600 and a next entry needing 900, the
                ' buffer is reallocated to 900 and the call retried.
                If Not bResult And dwEntrySize > dwBufferSize Then
                    dwBufferSize = dwEntrySize
                    Dim ppp As IntPtr = New IntPtr(dwBufferSize)
                    lpCacheEntry = Marshal.ReAllocHGlobal(lpCacheEntry, ppp)
                    bResult = FindNextUrlCacheEntry(hCacheDir, lpCacheEntry, dwEntrySize)
                End If
            Loop
            ' The handle is closed and the buffer freed only when the loop ends normally; if an
            ' exception is raised, these lines are skipped.
            FindCloseUrlCache(hCacheDir)
            Marshal.FreeHGlobal(lpCacheEntry)
        Catch ex As Exception
            Dim ii As New frmError
            ii.err = ex
            ii.ShowDialog()
        End Try

nomorecachedir:

    End Function
    ''' <summary>
    ''' Adds 31 date strings, from today (i = 0) back to 30 days ago, so index 0 is always today.
    ''' getcachentry parses them back with IsDate and DateValue in the same culture.
    ''' </summary>
    Sub fillday2()
        On Error GoTo err
        Dim kx As DateTime = DateAdd(DateInterval.Day, -1, Today)
        Dim i As Object

        For i = 0 To 30
            kx = DateAdd(DateInterval.Day, -i, Today)
            cmbDay.Items.Add(CStr(kx))
        Next
done:
        Exit Sub
err:
        MsgBox(ErrorToString())
        Resume done
    End Sub

    Private Sub frmHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            fillday2()
            Dim kk As String = cmbDay.Text
            If IsDate(kk) = False Then

            Else
                Dim xx As Integer = Weekday(kk, FirstDayOfWeek.Sunday)

                Dim dayOfWeek As String

                Select Case xx
                    Case 1
                        dayOfWeek = "Monday"
                    Case 2
                        dayOfWeek = "Sunday"
                    Case 3
                        dayOfWeek = "Tuesday"
                    Case 4
                        dayOfWeek = "Wenesday"
                    Case 5
                        dayOfWeek = "Thursday"
                    Case 6
                        dayOfWeek = "Friday"
                    Case 7
                        dayOfWeek = "Saturday"
                End Select
            End If
            ' The column order must match the SubItems order in AddData: URL, access date, hit
            ' rate, modified, sync, use count, local file, extension, header, type.
            ListView1.Columns.Add("Item name", 350, HorizontalAlignment.Left)
            ListView1.Columns.Add("Last access date", 150, HorizontalAlignment.Left)
            ListView1.Columns.Add("Hitrate", 50, HorizontalAlignment.Left)
            ListView1.Columns.Add("Modified", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("Last synctime", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("Usecount", 50, HorizontalAlignment.Left)
            ListView1.Columns.Add("Local file name", 300, HorizontalAlignment.Left)
            ListView1.Columns.Add("File extension", 150, HorizontalAlignment.Left)
            ListView1.Columns.Add("Fiel header info", 150, HorizontalAlignment.Left)
            ListView1.Columns.Add("File type", 100, HorizontalAlignment.Left)
            ' Selecting index 0 raises cmbDay_SelectedIndexChanged, which already lists today's
            ' entries. The columns are added first so those rows land under them. GetURLCache
            ' clears the list, so the direct call that follows does not double the rows.
            cmbDay.SelectedIndex = 0
            getcachentry(LoadMode)
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' type receives LoadMode as its numeric text. When cmbDay does not hold a date, a message is
    ''' shown and mfgdate keeps the default Date value; the listing still runs, filtered against
    ''' that value.
    ''' </summary>
    Private Sub getcachentry(ByVal type As String)

        Dim mfgdate As Date
        Try
            If IsDate(cmbDay.Text) Then
                mfgdate = DateValue(cmbDay.Text)
            Else
                MsgBox("No valid date choosen)")
            End If

            mfgdate = Format(mfgdate, "short date")
            Dim r As Object = GetURLCache(ListView1, mfgdate, type)
        Catch
        End Try
    End Sub

    Private Sub cmbDay_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDay.SelectedIndexChanged
        Try
            Dim kk As String = cmbDay.Text
            Dim xkx As DateTime
            ' Text that is not a date leaves the current list as it is.
            If IsDate(kk) = False Then
                Exit Sub

            End If
            Dim xx As Integer = Weekday(kk, FirstDayOfWeek.Sunday)

            Dim dayOfWeek As String

            Select Case xx
                Case 1
                    dayOfWeek = "Monday"
                Case 2
                    dayOfWeek = "Sunday"
                Case 3
                    dayOfWeek = "Tuesday"
                Case 4
                    dayOfWeek = "Wenesday"
                Case 5
                    dayOfWeek = "Thursday"
                Case 6
                    dayOfWeek = "Friday"
                Case 7
                    dayOfWeek = "Saturday"
            End Select
            xkx = DateValue(cmbDay.Text)
            getcachentry(LoadMode)
        Catch
        End Try

    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        Try
            If ListView1.SelectedIndices.Count > 0 Then
                Dim sItem As ListViewItem = ListView1.SelectedItems(0)
                Dim url As String
                ' In Cache mode the row text is the URL. In History mode the URL is the segment
                ' after the first '@', so "a@b" gives "b". Text without '@' makes index 1 fail,
                ' and the exception is shown in frmError.
                Select Case LoadMode
                    Case LoadModes.Cache
                        url = sItem.Text
                    Case LoadModes.History
                        Dim sitem2 As String() = Split(sItem.Text, "@")
                        url = sitem2(1)
                End Select

                HydraMain.CreateNewTab(url)
            End If
        Catch ex As Exception
            Dim error1 As New frmError
            error1.err = ex
            error1.ShowDialog()
        End Try
    End Sub


    ''' <summary>
    ''' Clears lview, then enumerates every cache entry and adds those whose last access matches
    ''' sdate and whose type text passes the type filter. Any exception is shown in frmError, and
    ''' the rows already added stay in the list.
    ''' </summary>
    Function GetURLCache(ByVal lview As System.Windows.Forms.ListView, ByVal sdate As Date, ByVal type As String)
        Dim icEntry As INTERNET_CACHE_ENTRY_INFOA
        Dim dwSize As Long = 0
        Dim dwEntrySize As Integer = 0
        Dim dwBufferSize As Integer = 0
        Dim lpCacheEntry As IntPtr = IntPtr.Zero
        Dim hCacheDir As IntPtr = IntPtr.Zero
        Dim bResult As Boolean = False
        lview.Items.Clear()
        Try
            ' A non-zero group handle with error 259 closes the handle and leaves the list empty.
            ' Any other non-zero handle is closed before the entry enumeration starts.
            hCacheDir = FindFirstUrlCacheGroup(0, 0, Nothing, 0, dwSize, Nothing)
            If Not hCacheDir.Equals(IntPtr.Zero) And _
    259 = System.Runtime.InteropServices.Marshal.GetLastWin32Error Then
                FindCloseUrlCache(hCacheDir)
                GoTo nomorecachedir
            End If
            If Not hCacheDir.Equals(IntPtr.Zero) Then FindCloseUrlCache(hCacheDir)
            hCacheDir = FindFirstUrlCacheEntry(1, IntPtr.Zero, dwEntrySize)
            ' The method leaves here only when the first entry call returns a null handle with
            ' error 259.
            If hCacheDir.Equals(IntPtr.Zero) And _
                259 = System.Runtime.InteropServices.Marshal.GetLastWin32Error Then
                GoTo nomorecachedir
            End If
            dwBufferSize = dwEntrySize
            lpCacheEntry = Marshal.AllocHGlobal(dwBufferSize)
            hCacheDir = FindFirstUrlCacheEntry(1, lpCacheEntry, dwEntrySize)

            Do While True
                icEntry = CType(Marshal.PtrToStructure(lpCacheEntry, _
                    GetType(INTERNET_CACHE_ENTRY_INFOA)), _
                          INTERNET_CACHE_ENTRY_INFOA)
                ' Restores dwEntrySize to the buffer capacity, because the API overwrote it with
                ' the size of the entry just read.
                dwEntrySize = dwBufferSize
                Dim sourceurl As String = Marshal.PtrToStringAnsi(icEntry.lpszSourceUrlName)
                Dim lastaccessdate As String = FileTime2SystemTime(icEntry.LastAccessTime)
                Dim type1 As String = icEntry.CacheEntryType.ToString()
                Dim linfo As String = Marshal.PtrToStringAnsi(icEntry.lpszLocalFileName)
                Dim lext As String = Marshal.PtrToStringAnsi(icEntry.lpszFileExtension)
                Dim lhead As String = Marshal.PtrToStringAnsi(icEntry.lpHeaderInfo)
                Dim lhit As String = icEntry.dwHitRate.ToString()

                Dim lastmodifiedtime As String = FileTime2SystemTime(icEntry.LastModifiedTime)
                Dim lastsynctime As String = FileTime2SystemTime(icEntry.LastSyncTime)
                Dim dwUseCount As String = icEntry.dwUseCount.ToString()

                ' Only entries whose last-access text, formatted as a short date, equals sdate are
                ' considered.
                If sdate = Format(lastaccessdate, "short date") Then
                    ' With type "2097153", only entries whose type text is also "2097153" are
                    ' added. With type "0", every entry is added except those typed "2097153" or
                    ' "1048577" (&H100000 Or &H1).
                    If type1 = type And type = "2097153" Then
                        AddData(lview, sourceurl, lastaccessdate, type1, linfo, lext, lhead, lhit, lastmodifiedtime, lastsynctime, dwUseCount)
                    ElseIf type1 = type And type = "1048577" Then
                        AddData(lview, sourceurl, lastaccessdate, type1, linfo, lext, lhead, lhit, lastmodifiedtime, lastsynctime, dwUseCount)
                    ElseIf type = 0 And Not type1 = "2097153" And Not type1 = "1048577" Then
                        AddData(lview, sourceurl, lastaccessdate, type1, linfo, lext, lhead, lhit, lastmodifiedtime, lastsynctime, dwUseCount)
                    End If

                End If
                bResult = FindNextUrlCacheEntry(hCacheDir, lpCacheEntry, dwEntrySize)

                If Not bResult And _
    259 = System.Runtime.InteropServices.Marshal.GetLastWin32Error Then
                    Exit Do
                End If

                ' A larger required size grows the buffer and retries. Any other failure ends the
                ' enumeration.
                If Not bResult And dwEntrySize > dwBufferSize Then
                    dwBufferSize = dwEntrySize
                    Dim p As IntPtr = New IntPtr(dwBufferSize)
                    lpCacheEntry = Marshal.ReAllocHGlobal(lpCacheEntry, p)
                    bResult = FindNextUrlCacheEntry(hCacheDir, lpCacheEntry, dwEntrySize)
                ElseIf Not bResult Then
                    Exit Do
                End If


            Loop
            ' The handle and buffer are released only on normal loop exit, not when an exception
            ' is raised.
            FindCloseUrlCache(hCacheDir)
            Marshal.FreeHGlobal(lpCacheEntry)
        Catch ex As Exception
            Dim ii As New frmError
            ii.err = ex
            ii.ShowDialog()
        End Try
nomorecachedir:

    End Function
    ''' <summary>
    ''' Builds one row in the same order as the columns created on load. On Error Resume Next lets
    ''' later subitems still be added if one add fails.
    ''' </summary>
    Sub AddData(ByVal lview As ListView, ByVal fsourceurlname As String, ByVal flastaccessdate As String, ByVal ftype As String, ByVal surl As String, ByVal fextension As String, ByVal fheaderinfo As String, ByVal fhitrate As String, ByVal flastmodifiedtime As String, ByVal fLastSyncTime As String, ByVal fUseCount As String)
        On Error Resume Next
        Dim itm As ListViewItem
        itm = lview.Items.Add(fsourceurlname)
        itm.SubItems.Add(flastaccessdate)
        itm.SubItems.Add(fhitrate)
        itm.SubItems.Add(flastmodifiedtime)
        itm.SubItems.Add(fLastSyncTime)
        itm.SubItems.Add(fUseCount)
        itm.SubItems.Add(surl)
        itm.SubItems.Add(fextension)
        itm.SubItems.Add(fheaderinfo)
        itm.SubItems.Add(ftype)
    End Sub

End Class
