''' <summary>
''' Holds program-wide download and logging state; load_Preference overwrites the save path and
''' client limit from HydraMain and application settings.
''' </summary>
Module Module1
    Public GLO_PATH_SAVE As String = "c:\"

    Public GLO_TOT_BYTE_DOWNLOAD As Long = 0
    Public GLO_MAINLOGS As String = ""
    Public GLO_LAST_MAINLOGS As String = ""

    Public GLO_TIME_WAIT_STOP As Integer = 2000
    Public GLO_START_QUEUES As Boolean = False
    Public GLO_TIMEOUT As Integer = 30000

    Public GLO_MAX_CLIENT As Integer = 1

    Function load_Preference() As Boolean
        Try
            GLO_PATH_SAVE = HydraMain.DownloadSavePath
            GLO_MAX_CLIENT = My.Settings.DownloadMaxClients
            load_Preference = True
        Catch ex As Exception
            ' Failure leaves the result False, though GLO_PATH_SAVE may already be updated.
            MsgBox("Exception Loading Preferences " + vbCrLf + ex.Message)
        End Try

    End Function
End Module
