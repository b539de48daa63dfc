' Stand-in for DevComponents DotNetBar (WinForms toolkit): Wizard and WizardPage.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ' One page of a Wizard: a Panel holding the page's controls.
    Public Class WizardPage
        Inherits Panel

        Public ReadOnly Property Style As New ElementStyle
        Public Property AntiAlias As Boolean
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007
        Public Property InteriorPage As Boolean = True

        Public Event NextButtonClick As CancelEventHandler
        Public Event BackButtonClick As CancelEventHandler
        Public Event FinishButtonClick As CancelEventHandler
        Public Event CancelButtonClick As CancelEventHandler
        Public Event AfterPageDisplayed As WizardPageChangeEventHandler
    End Class

End Namespace
