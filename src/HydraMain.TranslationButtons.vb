Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
    ''' <summary>
    ''' Because these fields are declared WithEvents, any method in this class can bind to them with
    ''' a Handles clause that names the field. Renaming or removing a field makes every such clause
    ''' fail to compile.
    ''' </summary>
    Friend WithEvents btnFrenchToSpanish As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Friend makes these fields reachable from any code in the same assembly, not only from
    ''' HydraMain, so code outside this class can read them or assign new items to them.
    ''' </summary>
    Friend WithEvents btnAltFrenchToPort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltFrenchToDutch As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Assigning a different ButtonItem to a WithEvents field detaches Handles-clause handlers from
    ''' the old object and attaches them to the new one, so replacing an item at run time keeps its
    ''' handlers wired.
    ''' </summary>
    Friend WithEvents btnAltGermanTO As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltGermanToEng As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltGermanToFrench As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltItalianTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltItalianToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltItalianToFrench As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltJapaneseToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltKoreanToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltRussianToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltSpanishTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltSpanishToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltSpanishToFrench As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltPortugueseTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltPortugueseToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltPortugueseToFrench As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer45 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' Unlike the ButtonItem fields around it, this field is a ComboBoxItem, so a Handles clause
    ''' naming it binds to combo box events such as a selection change rather than to a click.
    ''' </summary>
    Friend WithEvents cbTranexpFrom As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnTranslateTranexp As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Each RibbonBar groups related items on the ribbon. Its ItemContainer fields set how the
    ''' buttons inside it are laid out.
    ''' </summary>
    Friend WithEvents ribbSearchProviders As DevComponents.DotNetBar.RibbonBar
    ''' <summary>
    ''' Until some initialization code assigns these fields they hold Nothing, so reading any member
    ''' of one before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents ItemContainer43 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnSearchProviders As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer44 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnCurrentPageAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStopRecordingProvider As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ribbAutoLogins As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer42 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnStartRecording As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStopRecording1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAutoLoginSettings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ribDocumentTools As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer40 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnIdentityManager As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents conAutoFill As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnForms As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' This field is a RibbonPanel, the type that hosts RibbonBar groups on a ribbon tab, rather
    ''' than a bar or container itself.
    ''' </summary>
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ribbSecurity As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer34 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnUsers As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer35 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnLogin As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer36 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnCookies As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnViewCookies As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Because the class is Partial, these declarations merge with HydraMain's other parts into one
    ''' type, so declaring a field with the same name in another part fails to compile as a
    ''' duplicate definition.
    ''' </summary>
    Friend WithEvents btnHistory As DevComponents.DotNetBar.ButtonItem
End Class
