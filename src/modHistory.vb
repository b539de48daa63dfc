Imports System.Runtime.InteropServices
Imports System
Module modHistory

    ''' <summary>
    ''' Collects the source URL of every WinINet cache entry. An empty collection means enumeration
    ''' ended or could not start.
    ''' </summary>
    Public Function geturlcache() As Collection
        Dim f As IEHistoryView.INTERNET_CACHE_ENTRY_INFOA
        Dim hEnumHandle As IntPtr
        Dim lpCacheEntry As IntPtr
        Dim dwBufferSize As Integer = 0
        Dim dwBufferSize2 As Integer = 0
        Dim groupId As Long = 0
        Dim FindHandle As IntPtr
        Dim GhNextHdl As Integer
        Dim bNext As Boolean = False
        Dim write_out As New Collection
        lpCacheEntry = IntPtr.Zero
        FindHandle = IntPtr.Zero
        bNext = False

        ' Find out what the buffer size should be for the first cache
        ' entry.
        FindHandle = IEHistoryView.FindFirstUrlCacheGroup(0, 0, IntPtr.Zero, 0, groupId, IntPtr.Zero)
        ' 259 is ERROR_NO_MORE_ITEMS, meaning there is nothing to enumerate.
        If (Not FindHandle.Equals(IntPtr.Zero) And 259 = System.Runtime.InteropServices.Marshal.GetLastWin32Error()) Then
            IEHistoryView.FindCloseUrlCache(FindHandle)
            Return write_out
        End If
        If (Not FindHandle.Equals(IntPtr.Zero)) Then
            IEHistoryView.FindCloseUrlCache(FindHandle)
        End If

        ' A null buffer with size zero only reports the size needed for the first entry, through
        ' dwBufferSize.
        FindHandle = IEHistoryView.FindFirstUrlCacheEntry(1, IntPtr.Zero, dwBufferSize)
        If (FindHandle.Equals(IntPtr.Zero) And 259 = System.Runtime.InteropServices.Marshal.GetLastWin32Error()) Then
            Return write_out
        End If

        ' dwBufferSize2 keeps the allocated size, because every call overwrites dwBufferSize.
        dwBufferSize2 = dwBufferSize
        lpCacheEntry = Marshal.AllocHGlobal(dwBufferSize2)
        FindHandle = IEHistoryView.FindFirstUrlCacheEntry(1, lpCacheEntry, dwBufferSize)
        GhNextHdl = 0

        Do
            ' Marshal the data from the unmanaged memory block to a 
            ' INTERNET_CACHE_ENTRY_INFOA managed structure.
            f = CType(Marshal.PtrToStructure(lpCacheEntry, GetType(IEHistoryView.INTERNET_CACHE_ENTRY_INFOA)), IEHistoryView.INTERNET_CACHE_ENTRY_INFOA)
            ' Reset before the next call so the API is told the real capacity of the buffer.
            dwBufferSize = dwBufferSize2
            Marshal.PtrToStringAnsi(f.lpszSourceUrlName)

            ' Verify that we do have a URL because there is always a 
            ' possibility that an entry does not.
            If (IntPtr.Zero <> f.lpszSourceUrlName) Then
                Dim url_name As String
                Try
                    url_name = Marshal.PtrToStringAnsi(f.lpszSourceUrlName)
                    write_out.Add(url_name)
                Catch
                End Try
            End If

            ' Retrieve the next cache entry.
            bNext = IEHistoryView.FindNextUrlCacheEntry(FindHandle, lpCacheEntry, dwBufferSize)

            ' If the function fails, determine what action to take.
            ' Whether there are no more files, or call the function
            ' again using a bigger buffer.
            If (Not bNext And 259 = System.Runtime.InteropServices.Marshal.GetLastWin32Error()) Then
                Exit Do
            ElseIf (Not bNext And dwBufferSize > dwBufferSize2) Then
                dwBufferSize2 = dwBufferSize
                lpCacheEntry = Marshal.ReAllocHGlobal(lpCacheEntry, New IntPtr(dwBufferSize2))
                bNext = IEHistoryView.FindNextUrlCacheEntry(FindHandle, lpCacheEntry, dwBufferSize)
            End If
            If (Not bNext) Then Exit Do
        Loop While (True)

        If (Not FindHandle.Equals(IntPtr.Zero)) Then
            IEHistoryView.FindCloseUrlCache(FindHandle)
        End If

        ' Deallocate the memory block.
        Marshal.FreeHGlobal(lpCacheEntry)
        Return write_out
    End Function

#Region "Helper functions to convert filetime to datetime"

    ''' <summary>
    ''' A FILETIME holds 100 ns ticks since 1601 as two signed 32-bit halves.
    ''' </summary>
    Private Function FileTimeToDate(ByVal ft As System.Runtime.InteropServices.ComTypes.FILETIME) As DateTime
        Dim nLo, nHi, nTot, nHours As Double

        If ft.dwLowDateTime < 0 Then
            ' Reinterprets the half as unsigned, e.g. -1 becomes 2147483648 + 2147483647 =
            ' 4294967295.
            nLo = 2147483648.0 + (ft.dwLowDateTime And &H7FFFFFFFL)
        Else
            nLo = ft.dwLowDateTime
        End If

        If ft.dwHighDateTime < 0 Then
            nHi = 2147483648.0 + (ft.dwHighDateTime And &H7FFFFFFFL)
        Else
            nHi = ft.dwHighDateTime
        End If

        nTot = nLo + nHi * 4294967296.0#
        nTot = nTot / 10000000

        ' CLng rounds to even, so the remainder can be negative. For example, 5400 s gives 2 hours
        ' and -1800 s.
        nHours = CLng(nTot / 3600)
        nTot = nTot - nHours * 3600
        FileTimeToDate = DateAdd("h", nHours, "1/1/1601 0:00:00 AM")

        FileTimeToDate = DateAdd("s", nTot, FileTimeToDate).ToLocalTime()
    End Function

    ''' <summary>
    ''' The date and time of a cache entry's FILETIME, as text (frmHistory compares it by date).
    ''' </summary>
    Public Function FileTime2SystemTime(ByVal ft As System.Runtime.InteropServices.ComTypes.FILETIME) As String
        Return FileTimeToDate(ft).ToString
    End Function
#End Region
End Module
