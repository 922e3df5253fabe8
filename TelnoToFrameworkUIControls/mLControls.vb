''' <summary>
''' Holds an enumeration naming control kinds, with NONE as zero.
''' </summary>
Public Module mLControls
    Enum ENUM_CONTROL
        NONE = 0
        TOOLBAR
        RIBBONTOOLBAR
        DOCKINGMGR
    End Enum

End Module
