''' <summary>
''' Fills the address box with the host of the active browser child window when the dialog opens. On
''' the show button it appends the typed text to a fixed geolocation lookup URL, opens that URL in a
''' new tab through the main form and closes, or it warns when the box is empty.
''' </summary>
Public Class GeoIPDialog

    Private Sub GeoIPDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If TypeOf HydraMain.ActiveMdiChild Is frmBrowser Then
                Dim browser As frmBrowser = HydraMain.ActiveMdiChild
                Dim host As String = browser.wb.Url.Host
                If Not host = "" Then txAddress.Text = host
            End If
        Catch : End Try
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim adresa As String = "http://www.geoiptool.com/en/?IP="
        Try
            If Not txAddress.Text = "" Then
                adresa = adresa + txAddress.Text
                HydraMain.CreateNewTab(adresa)
                Me.Close()
            Else
                MsgBox("Please fill in the address field! Thank you!", MsgBoxStyle.Exclamation, "Address is missing!")
            End If
        Catch
        End Try
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
