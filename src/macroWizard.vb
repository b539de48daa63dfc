''' <summary>
''' Handles its base class's Load event without performing any work.
''' </summary>
Public Class macroWizard

    Private Sub macroWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
