''' <summary>
''' Displays one download's grid row: source, target and log are copied once on load, then a timer
''' re-reads log, downloaded/total and progress from the same row reference, so the window follows
''' updates made to that row.
''' </summary>
Public Class winDetailDownload
    Dim Loc_Row As DataGridViewRow
    Public Sub New(ByVal arg_Row As DataGridViewRow)
        Me.New()
        Loc_Row = arg_Row
    End Sub
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    Private Sub winDetailDownload_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without a row from the other constructor, each failing assignment is skipped and its
        ' field stays empty.
        On Error Resume Next
        Me.Text = Loc_Row.Cells(0).Value
        txtSource.Text = Loc_Row.Cells(6).Value
        txtTarget.Text = Loc_Row.Cells(7).Value
        txtLog.Text = Loc_Row.Cells(9).Value
    End Sub

    Private Sub timer_refresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_refresh.Tick
        On Error Resume Next
        txtLog.Text = Loc_Row.Cells(9).Value
        txtDownLoad.Text = Loc_Row.Cells(2).Value & " / " & Loc_Row.Cells(1).Value
        ' Val turns non-numeric text into 0.
        txtProgess.Value = Val(Loc_Row.Cells(3).Value)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
