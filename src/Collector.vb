' Shows and manages a shared collection of HTML clips held in HydraMain.Clips, one clip at a time,
' in the wb1 browser control. Each handler reads or edits that collection and keeps curItem in
' step with the clip on screen. Navigation is 1-based: the first clip is item 1, the last is item
' Count, and 0 means nothing is selected. Print and save act on whatever wb1 currently displays,
' including the merged view.
Imports SHDocVw

Public Class Collector

    ''' <summary>
    ''' Holds the 1-based position in HydraMain.Clips of the clip on screen, and 0 when no clip is
    ''' selected.
    ''' </summary>
    Dim curItem As Integer

    Private Sub Collector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If there are no clips, curItem keeps its default of 0 and the page is left
            ' unchanged.
            If HydraMain.Clips.Count > 0 Then
                wb1.DocumentText = HydraMain.Clips.Item(1)
                curItem = 1
            End If
        Catch
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnFirstItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirstItem.Click
        Try
            If HydraMain.Clips.Count > 0 Then
                wb1.DocumentText = HydraMain.Clips.Item(1)
                curItem = 1
            End If
        Catch
        End Try
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Try
            ' Steps back only while above item 1, so at the first clip nothing changes.
            If curItem > 1 Then
                If curItem > 1 Then
                    wb1.DocumentText = HydraMain.Clips.Item(curItem - 1)
                    curItem = curItem - 1
                End If
            End If
        Catch
        End Try

    End Sub

    Private Sub btnNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextItem.Click
        Try
            Dim iTotal As Integer = HydraMain.Clips.Count
            ' With 3 clips and curItem at 3, 3 - 4 = -1, so the handler exits; at curItem 2, 3 - 3
            ' = 0, so item 3 is shown.
            If (iTotal - (curItem + 1)) < 0 Then
                Exit Sub
            End If
            wb1.DocumentText = HydraMain.Clips.Item(curItem + 1)
            curItem = curItem + 1
        Catch

        End Try

    End Sub

    Private Sub btnLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastItem.Click
        Try
            If HydraMain.Clips.Count > 0 Then
                ' The index Count addresses the last clip because the collection is 1-based.
                wb1.DocumentText = HydraMain.Clips.Item(HydraMain.Clips.Count).ToString
                curItem = HydraMain.Clips.Count
            End If
        Catch

        End Try

    End Sub

    Private Sub btnMergeDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMergeDocument.Click
        Try
            Dim sTemp As String = ""

            ' Each clip is followed by "<BR><P>"; for example, clips "a" and "b" become
            ' "a<BR><P>b<BR><P>".
            For i As Integer = 1 To HydraMain.Clips.Count
                sTemp = sTemp + (HydraMain.Clips.Item(i) & "<BR><P>")
            Next

            ' Removes the outer tags so the clips sit inside one wrapper; Replace is
            ' case-sensitive, so only uppercase tags are removed.
            Dim sTmp1 As String = sTemp.Replace("<HTML>", "")
            Dim sTmp2 As String = sTmp1.Replace("</HTML>", "")
            Dim sTmp3 As String = sTmp2.Replace("<BODY>", "")
            Dim sTmp4 As String = sTmp3.Replace("</BODY>", "")


            sTemp = "<HTML><BODY>" + sTmp4 + "</BODY></HTML>"
            ' The merged view leaves both Clips and curItem unchanged.
            wb1.DocumentText = sTemp
        Catch
        End Try

    End Sub


    Private Sub btnPrintClip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintClip.Click
        wb1.ShowPrintDialog()
    End Sub

    Private Sub btnSaveDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDocument.Click
        wb1.ShowSaveAsDialog()

    End Sub

    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        Try
            ' Removes by position, then shows the first clip; if none remain, the page is blanked
            ' and curItem goes back to 0.
            HydraMain.Clips.Remove(curItem)
            If HydraMain.Clips.Count > 0 Then
                wb1.DocumentText = HydraMain.Clips.Item(1)
                curItem = 1
            Else
                wb1.Navigate2("about:blank")
                curItem = 0
            End If
        Catch
        End Try

    End Sub

    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        HydraMain.Clips.Clear()
        curItem = 0
        ' The order of the calls here does not matter, because none of them reads state the others
        ' set.
        wb1.Navigate2("about:blank")
    End Sub

End Class
