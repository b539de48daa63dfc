''' <summary>
''' Warns that the address being opened is a reported phishing site. DialogResult OK means
''' "continue to the site"; anything else cancels the navigation.
''' </summary>
Public Class PhishFilter
End Class
