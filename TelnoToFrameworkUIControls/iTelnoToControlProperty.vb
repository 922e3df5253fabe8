''' <summary>
''' Contract for controls setting their font style from a true/false enum.
''' </summary>
Public Interface iTelnoToControlProperty

    Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE)

End Interface
