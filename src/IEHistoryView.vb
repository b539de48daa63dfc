' Declares P/Invoke signatures for the WinINet URL cache functions and the ANSI cache-entry
' structure they fill in. A caller enumerates cache groups with FindFirstUrlCacheGroup and
' FindNextUrlCacheGroup, or entries with FindFirstUrlCacheEntry and FindNextUrlCacheEntry, and
' releases each returned find handle with FindCloseUrlCache. Entry enumeration writes into a
' caller-allocated buffer whose size is passed by reference, and that buffer is read back as
' INTERNET_CACHE_ENTRY_INFOA.
Imports System
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes
Imports Microsoft.VisualBasic
Imports Hydra.IEHistoryView

Public Class IEHistoryView

    ''' <summary>
    ''' Returns a find handle and writes the first group ID into lpGroupId.
    ''' </summary>
    <DllImport("wininet.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
    Public Shared Function FindFirstUrlCacheGroup(ByVal dwFlags As Int32, ByVal dwFilter As Int32, ByVal lpSearchCondition As IntPtr, ByVal dwSearchCondition As Int32, ByRef lpGroupId As Int64, ByVal lpReserved As IntPtr) As IntPtr
    End Function

    <DllImport("wininet.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
    Public Shared Function FindNextUrlCacheGroup(ByVal hFind As IntPtr, ByRef lpGroupId As Int64, ByVal lpReserved As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Closes a handle from FindFirstUrlCacheGroup or FindFirstUrlCacheEntry.
    ''' </summary>
    <DllImport("wininet.dll", SetLastError:=True)> _
    Public Shared Function FindCloseUrlCache(ByVal hEnumHandle As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Takes a group ID obtained from the group enumeration.
    ''' </summary>
    <DllImport("wininet.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
    Public Shared Function DeleteUrlCacheGroup(ByVal GroupId As Int64, ByVal dwFlags As Int32, ByVal lpReserved As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Bound to the A export, so the pattern is marshaled as an ANSI string whatever CharSet.Auto
    ''' picks; when the buffer is too small the call fails and the required size comes back in the
    ''' ByRef size argument.
    ''' </summary>
    <DllImport("wininet.dll", EntryPoint:="FindFirstUrlCacheEntryA", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function FindFirstUrlCacheEntry(<MarshalAs(UnmanagedType.LPStr)> ByVal lpszUrlSearchPattern As String, ByVal lpFirstCacheEntryInfo As IntPtr, ByRef lpdwFirstCacheEntryInfoBufferSize As Int32) As IntPtr
    End Function

    <DllImport("wininet.dll", EntryPoint:="FindNextUrlCacheEntryA", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function FindNextUrlCacheEntry(ByVal hFind As IntPtr, ByVal lpNextCacheEntryInfo As IntPtr, ByRef lpdwNextCacheEntryInfoBufferSize As Int32) As Boolean
    End Function

    ''' <summary>
    ''' Takes a pointer to an ANSI URL, such as lpszSourceUrlName read from an entry.
    ''' </summary>
    <DllImport("wininet.dll", EntryPoint:="DeleteUrlCacheEntryA", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function DeleteUrlCacheEntry(ByVal lpszUrlName As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' The offsets give each IntPtr four bytes, so this 80-byte layout holds for a 32-bit process.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit, Size:=80)> _
    Public Structure INTERNET_CACHE_ENTRY_INFOA
        <FieldOffset(0)> Public dwStructSize As UInt32
        <FieldOffset(4)> Public lpszSourceUrlName As IntPtr
        <FieldOffset(8)> Public lpszLocalFileName As IntPtr
        <FieldOffset(12)> Public CacheEntryType As UInt32
        <FieldOffset(16)> Public dwUseCount As UInt32
        <FieldOffset(20)> Public dwHitRate As UInt32
        <FieldOffset(24)> Public dwSizeLow As UInt32
        <FieldOffset(28)> Public dwSizeHigh As UInt32
        ''' <summary>
        ''' Each FILETIME is two 32-bit halves, eight bytes, hence the steps of eight from offset 32
        ''' to 56.
        ''' </summary>
        <FieldOffset(32)> Public LastModifiedTime As System.Runtime.InteropServices.ComTypes.FILETIME
        <FieldOffset(40)> Public ExpireTime As System.Runtime.InteropServices.ComTypes.FILETIME
        <FieldOffset(48)> Public LastAccessTime As System.Runtime.InteropServices.ComTypes.FILETIME
        <FieldOffset(56)> Public LastSyncTime As System.Runtime.InteropServices.ComTypes.FILETIME
        <FieldOffset(64)> Public lpHeaderInfo As IntPtr
        <FieldOffset(68)> Public dwHeaderInfoSize As UInt32
        <FieldOffset(72)> Public lpszFileExtension As IntPtr
        ''' <summary>
        ''' dwReserved and dwExemptDelta share offset 76, the same four bytes read under either
        ''' name.
        ''' </summary>
        <FieldOffset(76)> Public dwReserved As UInt32
        <FieldOffset(76)> Public dwExemptDelta As UInt32
    End Structure

End Class
