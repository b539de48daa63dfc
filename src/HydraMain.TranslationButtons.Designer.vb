Partial Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents btnGEngToPort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToRus As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToSpa As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnGFrenchTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGFreToEng As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGEngToGer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGGermanTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGGerToEng As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGGerToFrench As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGItalianToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGJapToEng As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGKorToEng As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGPorToEng As DevComponents.DotNetBar.ButtonItem
    Private WithEvents BtnGRusToEng As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGspaToEng As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBabelfish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEnglishTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToChinSimpl As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToChinTrad As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToDutch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngTogerman As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToGreek As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToFrench As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToItalian As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToJapanese As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToKorean As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToPortuguese As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToRussian As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltEngToSpanish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltChineseTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltChinSimplToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltChinTradToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAltDutchTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDutchToEnglish As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDutchToFrench As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFrenchTo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFrenchToEng As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFrenchToGerman As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFrenchToItalian As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFrenchToGreek As DevComponents.DotNetBar.ButtonItem
End Class
