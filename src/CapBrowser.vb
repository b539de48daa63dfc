' Captures the visible client area of a WebBrowser control as a bitmap by copying pixels between
' GDI device contexts with the gdi32 BitBlt call. GetImage holds both device-context handles only
' for the copy, then releases them and disposes the Graphics objects.
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.xml.XPath
Imports System.Runtime.InteropServices
Imports System

Public Class CapBrowser
    Private Declare Function BitBlt Lib "gdi32.dll" _
   (ByVal hdcDest As IntPtr, ByVal nXDest As Int32, _
   ByVal nYDest As Int32, ByVal nWidth As Int32, _
   ByVal nHeight As Int32, ByVal hdcSrc As IntPtr, _
   ByVal nXSrc As Int32, ByVal nYSrc As Int32, _
   ByVal dwRop As Int32) As Boolean

    ''' <summary>
    ''' The bitmap matches the browser's client size. Because On Error Resume Next skips any failing
    ''' step, a failed Bitmap construction leaves img as Nothing, which is then returned.
    ''' </summary>
    Function GetImage(ByVal wb As WebBrowser) As Bitmap
        On Error Resume Next

        Dim g As Graphics
        Dim img As Bitmap

        Dim BrowserDC As IntPtr
        Dim BitmapDC As IntPtr

        g = wb.CreateGraphics

        img = New Bitmap(wb.ClientRectangle.Width, wb.ClientRectangle.Height, g)

        With System.Drawing.Graphics.FromImage(img)

            BrowserDC = g.GetHdc
            ' The bitmap's handle is the BitBlt target and the browser's handle is the source.
            BitmapDC = .GetHdc

            ' Copy image of web form or frame onto bitmap
            BitBlt(BitmapDC, 0, 0, wb.ClientRectangle.Width, _
                                 wb.ClientRectangle.Height, _
                                 BrowserDC, 0, 0, &HCC0020)

            ' Each handle is released before its Graphics is disposed, because a Graphics cannot
            ' be used while its handle is held.
            g.ReleaseHdc(BrowserDC)
            .ReleaseHdc(BitmapDC)
            .Dispose()
        End With
        g.Dispose()


        Return img

    End Function
End Class
