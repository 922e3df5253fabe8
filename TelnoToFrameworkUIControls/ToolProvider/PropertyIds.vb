' Declares the contract for group key, group name, tab index and button type properties, plus a
' custom property id enum.
Namespace ToolProvider

    Public Interface INABiCustomProperty

        Property TelnoToGroupKeyProp As String

        Property TelnoToGroupNameProp As String

        Property TelnoToTabIndexProp As PropertyListBAS.ENUM_TAB_LIST

        Property TelnoToButtonTypeProp As PropertyListBAS.ENUM_BUTTONTYPE

    End Interface

    Public Enum PropertyIds

        CustomProp = 5000

    End Enum

End Namespace
