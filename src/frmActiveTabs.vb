''' <summary>
''' Builds a gallery of thumbnails of HydraMain's MDI child windows when this form loads. Each child
''' is drawn into a bitmap, its title is painted onto that bitmap, and the result is shrunk to
''' 221x178 and shown in a picture box inside a group panel in fPanel. The picture box's Tag holds
''' the child's title. Clicking a thumbnail selects the tab in HydraMain.tabStrip1 with matching
''' text and closes this form. Any exception is swallowed, so one failing child ends the loop
''' without adding later thumbnails.
''' </summary>
Public Class frmActiveTabs


    Private Sub frmActiveTabs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim x As Integer
            For x = 0 To (HydraMain.MdiChildren.Length - 1)
                ' Children titled "Active Tabs" are left out of the gallery.
                If HydraMain.MdiChildren(x).Text = "Active Tabs" Then
                    Continue For
                End If
                Dim bmp As New Bitmap(HydraMain.MdiChildren(x).Width, HydraMain.MdiChildren(x).Height)

                HydraMain.MdiChildren(x).DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                Application.DoEvents()
                ' The second capture overwrites the first once pending window messages have been
                ' pumped.
                HydraMain.MdiChildren(x).DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                Threading.Thread.Sleep(200)
                Application.DoEvents()
                ' The title is drawn at full size (36pt, at 20,150) before shrinking, so it scales
                ' down with the snapshot.
                RenderImage(HydraMain.MdiChildren(x).Text, bmp)
                Dim out As Image = bmp.GetThumbnailImage(221, 178, New Image.GetThumbnailImageAbort(AddressOf ThumbNailAbort), IntPtr.Zero)
                bmp.Dispose()

                Dim pic As New PictureBox
                Dim gp1 As New DevComponents.DotNetBar.Controls.GroupPanel
                gp1.Text = HydraMain.MdiChildren(x).Text
                gp1.Width = 190
                gp1.Height = 248
                pic.Width = 221
                pic.Height = 178
                pic.Refresh()
                gp1.Controls.Add(pic)
                pic.Dock = DockStyle.Fill
                pic.Image = out
                ' ClickOnImage matches tab text against this Tag.
                pic.Tag = HydraMain.MdiChildren(x).Text
                Threading.Thread.Sleep(200)
                AddHandler pic.Click, AddressOf ClickOnImage
                fPanel.Controls.Add(gp1)

            Next
        Catch ex As Exception

        End Try

    End Sub
    Private Sub RenderImage(ByVal strName As String, ByRef objBitmap As Bitmap)
        Try
            Dim newGraphics1 As Graphics = Graphics.FromImage(objBitmap)
            Dim ms1 As New System.IO.MemoryStream
            Dim newFont1 As New Font("Arial", "36")
            Dim newBrush1 As New SolidBrush(Color.Brown)
            With newGraphics1
                .TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
                .SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
                .DrawString(strName, newFont1, newBrush1, 20, 150)
                .Dispose()
            End With
            newFont1.Dispose()
            newBrush1.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ClickOnImage(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim x As Integer
            For x = 0 To HydraMain.tabStrip1.Tabs.Count - 1
                ' The first tab whose text equals the Tag is selected. If no tab matches, the form
                ' stays open.
                If HydraMain.tabStrip1.Tabs(x).Text = sender.tag Then
                    HydraMain.tabStrip1.SelectedTab = HydraMain.tabStrip1.Tabs(x)
                    Me.Close()
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Friend Shared Function ThumbNailAbort() As Boolean
        Return False
    End Function


End Class
