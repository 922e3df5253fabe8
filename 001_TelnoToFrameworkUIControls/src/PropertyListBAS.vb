''' <summary>
''' Shared enumerations and defaults for the TelnoTo controls. A member of a Module can be used
''' without naming the module.
''' </summary>
Public Module PropertyListBAS
#Region "VB Enum Value"
#Region "Enum Value"
    ''' <summary>
    ''' 데이타그리드의 그리드라인 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_SPDGRIDLINE
        ''' <summary>
        ''' These values count up from 0 and are not powers of two. Compare them for equality and do
        ''' not test or combine bits.
        ''' </summary>
        [DEFAULT] = CInt(0)
        NONE = CInt(1)
        GRID = CInt(2)
    End Enum
    ''' <summary>
    ''' 날짜형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_DATETYPE
        NONE = CInt(0)
        MONTH = CInt(1)
        [DATE] = CInt(2)
        DATETIME = CInt(3)
        DATETIMESEC = CInt(4)
        DATEWEEKDAY = CInt(5)
        LogCreateDay = CInt(6)
        LogCreateTime = CInt(7)
        LogEndDay = CInt(8)
    End Enum
    ''' <summary>
    ''' 사용자 버튼형식
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_BUTTONTYPE
        ''' <summary>
        ''' CustomButtonTool saves this value as an Integer with the toolbar, so renumbering a
        ''' member changes the meaning of toolbars that are already saved.
        ''' </summary>
        NONE = CInt(0)
        ''' <summary>
        ''' 0 (NONE) is also the value a CustomButtonTool starts with when no button type is set.
        ''' </summary>
        DEFALUT = CInt(1)
        SEARCH = CInt(2)
        SAVE = CInt(3)
        UPDATE = CInt(4)
        REMOVE = CInt(5)
        PRINT = CInt(6)
        EXCEL = CInt(7)
        SETTING = CInt(8)
        CLEAR = CInt(9)
        CONFIRM = CInt(10)
        CANCEL = CInt(11)
        CLOSE = CInt(12)
        POPUP_BTN = CInt(13)
        SIMPLE = CInt(14)
    End Enum
    ''' <summary>
    ''' MaskEdit Format 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_MASKFORMAT
        NONE = CInt(0)
        REGISTERNUMBER = CInt(1)
        [DATE] = CInt(2)
        DATETIME = CInt(3)
        DATETIMESEC = CInt(4)
        TIME = CInt(5)
        TIMESEC = CInt(6)
        LogCreateDay = CInt(7)
        LogCreateTime = CInt(8)
        LogEndDay = CInt(9)
        LogStartTime = CInt(10)
        LogEndTime = CInt(11)
    End Enum
    ''' <summary>
    ''' 색상형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_COMMONCOLOR
        NONE = CInt(0)
        RESERVATION = CInt(1)
        OUTPATIENT = CInt(2)
        INPATIENT = CInt(3)
        DEREGISTER = CInt(4)
        SECOND_INSURANCE = CInt(5)
        THIRD_INSURANCE = CInt(6)
        DISCHARGE_ORDER = CInt(7)
        DISCHARGE_SIMSA_REQ = CInt(8)
        DISCHARGE_SIMSA_END = CInt(9)
        DISCHARGE = CInt(10)
        FAKE_DISCHARGE = CInt(11)
        FAKE_DISCHARGE_SIMSA_END = CInt(12)
        GROUP = CInt(13)
        EXPIRATION = CInt(14)
        INSURANCE_HUNDRED = CInt(15)
        NOGUB = CInt(16)
        HUNDRED_HUNDRED = CInt(17)
        ICD = CInt(18)
        GUB = CInt(19)
        LightSkyBlue = CInt(20)
    End Enum
    ''' <summary>
    ''' Enum사용 형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_TRUEFALSE
        ''' <summary>
        ''' NONE is 0, so a property of this type that was never set reads as NONE, not FALSE.
        ''' </summary>
        NONE = CInt(0)
        [TRUE] = CInt(1)
        [FALSE] = CInt(2)
    End Enum
    ''' <summary>
    ''' 효과 사용 형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_USEEFFECT
        ''' <summary>
        ''' DEFAULT is 0, so an unset property of this type reads as DEFAULT.
        ''' </summary>
        [DEFAULT] = CInt(0)
        [TRUE] = CInt(1)
        [FALSE] = CInt(2)
    End Enum
    ''' <summary>
    ''' 직접입력 텍스트 속성 Enum사용
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_TEXTBOXTYPE
        NONE = CInt(0)
        WRITE_LEFT = CInt(1)
        READ_LEFT = CInt(2)
        WRITE_RIGHT = CInt(3)
        READ_RIGHT = CInt(4)
        WRITE_MIDDLE = CInt(5)
        READ_MIDDLE = CInt(6)
        MODIFY = CInt(7)
        TEXTBOX_TEXT = CInt(8)
    End Enum
    ''' <summary>
    ''' Label사용 형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_LABELSTYLE
        ''' <summary>
        ''' LABEL is 0 and is the value an unset property takes.
        ''' </summary>
        [LABEL] = CInt(0)
        [MOVELABEL] = CInt(1)
    End Enum
    ''' <summary>
    ''' Label자동 Resize형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_LABELAUTOSIZE
        [NONE] = CInt(0)
        [AUTOSIZE] = CInt(1)
        [FONTAUTOSIZE] = CInt(2)
    End Enum
    ''' <summary>
    ''' Label 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_LABELTYPE
        NONE = CInt(0)
        TITLE_LEFT = CInt(1)
        VALUE_LEFT = CInt(2)
        TITLE_RIGHT = CInt(3)
        VALUE_RIGHT = CInt(4)
        TITLE_MIDDLE = CInt(5)
        VALUE_MIDDLE = CInt(6)
    End Enum
    ''' <summary>
    ''' 패널 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_PANEL
        NONE = CInt(0)
        TITLE = CInt(1)
        BOTTOM = CInt(2)
        TOP = CInt(3)
        PANEL = CInt(4)
    End Enum
    ''' <summary>
    ''' CheckBox사용 타입 속성 
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_CHECKTYPE
        NONE = CInt(0)
        CHECKBOX = CInt(1)
        BUTTON = CInt(2)
        RadioBox = CInt(3)
    End Enum
    ''' <summary>
    ''' 사용 이미지 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_IMAGETYPE
        NONE = CInt(0)
        HELP = CInt(1)
        SEARCH = CInt(2)
    End Enum
    ''' <summary>
    ''' 데이터 보호 형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_PROTECTDATA
        ''' <summary>
        ''' An unset property of this type reads as NONE (0).
        ''' </summary>
        NONE = CInt(0)
        CHART_NUMBER = CInt(1)
        SOCIAL_SECURITY_NUMBER = CInt(2)
        NAME = CInt(3)
        AMOUNT = CInt(4)
        [DATE] = CInt(5)
        ZIPCODE = CInt(6)
        DEPCODE = CInt(7)
        DOCTOR = CInt(8)
        NUMBER = CInt(9)
    End Enum
    ''' <summary>
    ''' 상세 바인딩 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_BINDDETAIL
        ''' <summary>
        ''' NONE is 0, so a control whose binding was never set has no detail binding.
        ''' </summary>
        NONE = CInt(0)
        PHRTBL = CInt(1)
        DRGTYP = CInt(2)
    End Enum
    ''' <summary>
    ''' 마스터 바인딩 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_BINDMASTER
        ''' <summary>
        ''' NONE is 0, so a control whose binding was never set has no master binding.
        ''' </summary>
        NONE = CInt(0)
        DEPARTMENT = CInt(1)
        DOCTOR = CInt(2)
        WARD = CInt(3)
        ROOM = CInt(4)
        BED = CInt(5)
    End Enum
    ''' <summary>
    ''' 탭 목록 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_TAB_LIST
        ''' <summary>
        ''' TAB1 is 0, so each value is the zero-based tab position, e.g. TAB4 = 3. CustomButtonTool
        ''' treats TAB1 as its default and does not save its custom values while the button is on
        ''' TAB1.
        ''' </summary>
        TAB1 = CInt(0)
        TAB2 = CInt(1)
        TAB3 = CInt(2)
        TAB4 = CInt(3)
        TAB5 = CInt(4)
        TAB6 = CInt(5)
        TAB7 = CInt(6)
        TAB8 = CInt(7)
        TAB9 = CInt(8)
        TAB10 = CInt(9)
    End Enum
#End Region
#End Region
#Region "Constant Value"
    ''' <summary>
    ''' 기본 Font type 속성
    ''' </summary>
    ''' <remarks></remarks>
    Public Const TELNOTO_FONTNAME As String = "맑은 고딕"
    ''' <summary>
    ''' 기본 FontSize
    ''' </summary>
    ''' <remarks></remarks>
    Public Const TELNOTO_FONTSIZE As Single = 9
    ''' <summary>
    ''' 기본 MaskEdit FontSize
    ''' </summary>
    ''' <remarks></remarks>
    Public Const TELNOTO_MASKEDIT_FONTSIZE As Single = 10
    ''' <summary>
    ''' 기본 GroupBox FontSize
    ''' </summary>
    ''' <remarks></remarks>
    Public Const TELNOTO_GROUPBOX_FONTSIZE As Single = 10

    ''' <summary>
    ''' A Color cannot be declared Const, so this is a shared field instead. Assigning it changes
    ''' the border colour for every control that reads it afterwards.
    ''' </summary>
    Public TELNOTO_BORDERCOLOR As Drawing.Color = Color.FromArgb(171, 173, 179)

#End Region

End Module
