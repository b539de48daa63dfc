' Captures a WebBrowser's visible area by drawing it to a bitmap, saving it to a file named after
' the parent control and loading it back; errors show a message box and return Nothing.
Option Strict Off
Option Explicit On 

Imports System.Drawing.Imaging
Imports System.Drawing
Module mHtmlToJPEG
    Public Function GetImage(ByVal wb As System.Windows.Forms.WebBrowser) As System.Drawing.Bitmap
        Dim img As New Bitmap(wb.Width, wb.Height)
        Try
            wb.DrawToBitmap(img, New Rectangle(0, 0, wb.Width, wb.Height))
            img.Save("C:\pic" & wb.Parent.Name.ToString & ".bmp")
            Application.DoEvents()
            img.Dispose()
            ' Option Strict Off lets the Image loaded here convert implicitly to the Bitmap return
            ' type.
            Return Bitmap.FromFile("C:\pic" & wb.Parent.Name().ToString & ".bmp")
        Catch ex As Exception
            If ex.InnerException IsNot Nothing Then
                MsgBox(ex.InnerException.ToString & " - " & ex.Message)
            Else
                MsgBox(ex.Message)
            End If
        End Try
        Return Nothing
    End Function
End Module
