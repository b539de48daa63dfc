Public Class winStopDownload
    Dim Loc_List As Windows.Forms.DataGridView = Nothing
    Dim loc_ProgressCNT As Integer = 0

    'Creating a constructor that takes a DataGridView as parameter and then assigning it to the internal field
    Public Sub New(ByVal arg_List As Windows.Forms.DataGridView)

        ' Runs InitializeComponent first so Timer_done exists when Load sets it.
        Me.New()
        Loc_List = arg_List

    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub WinStopDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' set the timer before closing the window
        ' so scheduler will not start one before the others are stopped
        ' Look if list filled with downloads
        Dim iCntChecks As Integer
        Dim i As Integer
        iCntChecks = 0

        On Error Resume Next
        ' A selection is needed to go on, but the loop pauses every row.
        If Loc_List.SelectedRows.Count > 0 Then
            iCntChecks = Loc_List.Rows.Count
            For i = 0 To Loc_List.Rows.Count - 1
                If Loc_List.Rows.Item(i).Cells(5).Value = "Done" Then
                    iCntChecks = iCntChecks - 1
                Else
                    Loc_List.Rows.Item(i).Cells(8).Value = "Pause"
                End If
            Next
            If iCntChecks > 0 Then
                ' With GLO_TIME_WAIT_STOP at 500 and 4 rows, the window closes after 2000 ms.
                Timer_done.Interval = GLO_TIME_WAIT_STOP * iCntChecks
            Else
                ' A timer interval must be positive, so 1 ms is the shortest wait.
                Timer_done.Interval = 1
            End If
            Timer_done.Enabled = True
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Timer_done_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_done.Tick
        Timer_done.Enabled = False
        Me.Close()
    End Sub
End Class
