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
        [DEFAULT] = 0
        NONE = 1
        GRID = 2
    End Enum
    ''' <summary>
    ''' 날짜형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_DATETYPE
        NONE = 0
        MONTH = 1
        [DATE] = 2
        DATETIME = 3
        DATETIMESEC = 4
        DATEWEEKDAY = 5
        LogCreateDay = 6
        LogCreateTime = 7
        LogEndDay = 8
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
        NONE = 0
        ''' <summary>
        ''' 0 (NONE) is also the value a CustomButtonTool starts with when no button type is set.
        ''' </summary>
        DEFALUT = 1
        SEARCH = 2
        SAVE = 3
        UPDATE = 4
        REMOVE = 5
        PRINT = 6
        EXCEL = 7
        SETTING = 8
        CLEAR = 9
        CONFIRM = 10
        CANCEL = 11
        CLOSE = 12
        POPUP_BTN = 13
        SIMPLE = 14
    End Enum
    ''' <summary>
    ''' MaskEdit Format 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_MASKFORMAT
        NONE = 0
        REGISTERNUMBER = 1
        [DATE] = 2
        DATETIME = 3
        DATETIMESEC = 4
        TIME = 5
        TIMESEC = 6
        LogCreateDay = 7
        LogCreateTime = 8
        LogEndDay = 9
        LogStartTime = 10
        LogEndTime = 11
    End Enum
    ''' <summary>
    ''' 색상형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_COMMONCOLOR
        NONE = 0
        RESERVATION = 1
        OUTPATIENT = 2
        INPATIENT = 3
        DEREGISTER = 4
        SECOND_INSURANCE = 5
        THIRD_INSURANCE = 6
        DISCHARGE_ORDER = 7
        DISCHARGE_SIMSA_REQ = 8
        DISCHARGE_SIMSA_END = 9
        DISCHARGE = 10
        FAKE_DISCHARGE = 11
        FAKE_DISCHARGE_SIMSA_END = 12
        GROUP = 13
        EXPIRATION = 14
        INSURANCE_HUNDRED = 15
        NOGUB = 16
        HUNDRED_HUNDRED = 17
        ICD = 18
        GUB = 19
        LightSkyBlue = 20
    End Enum
    ''' <summary>
    ''' Enum사용 형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_TRUEFALSE
        ''' <summary>
        ''' NONE is 0, so a property of this type that was never set reads as NONE, not FALSE.
        ''' </summary>
        NONE = 0
        [TRUE] = 1
        [FALSE] = 2
    End Enum
    ''' <summary>
    ''' 효과 사용 형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_USEEFFECT
        ''' <summary>
        ''' DEFAULT is 0, so an unset property of this type reads as DEFAULT.
        ''' </summary>
        [DEFAULT] = 0
        [TRUE] = 1
        [FALSE] = 2
    End Enum
    ''' <summary>
    ''' 직접입력 텍스트 속성 Enum사용
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_TEXTBOXTYPE
        NONE = 0
        WRITE_LEFT = 1
        READ_LEFT = 2
        WRITE_RIGHT = 3
        READ_RIGHT = 4
        WRITE_MIDDLE = 5
        READ_MIDDLE = 6
        MODIFY = 7
        TEXTBOX_TEXT = 8
    End Enum
    ''' <summary>
    ''' Label사용 형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_LABELSTYLE
        ''' <summary>
        ''' LABEL is 0 and is the value an unset property takes.
        ''' </summary>
        [LABEL] = 0
        [MOVELABEL] = 1
    End Enum
    ''' <summary>
    ''' Label자동 Resize형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_LABELAUTOSIZE
        [NONE] = 0
        [AUTOSIZE] = 1
        [FONTAUTOSIZE] = 2
    End Enum
    ''' <summary>
    ''' Label 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_LABELTYPE
        NONE = 0
        TITLE_LEFT = 1
        VALUE_LEFT = 2
        TITLE_RIGHT = 3
        VALUE_RIGHT = 4
        TITLE_MIDDLE = 5
        VALUE_MIDDLE = 6
    End Enum
    ''' <summary>
    ''' 패널 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_PANEL
        NONE = 0
        TITLE = 1
        BOTTOM = 2
        TOP = 3
        PANEL = 4
    End Enum
    ''' <summary>
    ''' CheckBox사용 타입 속성 
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_CHECKTYPE
        NONE = 0
        CHECKBOX = 1
        BUTTON = 2
        RadioBox = 3
    End Enum
    ''' <summary>
    ''' 사용 이미지 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_IMAGETYPE
        NONE = 0
        HELP = 1
        SEARCH = 2
    End Enum
    ''' <summary>
    ''' 데이터 보호 형식 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_PROTECTDATA
        ''' <summary>
        ''' An unset property of this type reads as NONE (0).
        ''' </summary>
        NONE = 0
        CHART_NUMBER = 1
        SOCIAL_SECURITY_NUMBER = 2
        NAME = 3
        AMOUNT = 4
        [DATE] = 5
        ZIPCODE = 6
        DEPCODE = 7
        DOCTOR = 8
        NUMBER = 9
    End Enum
    ''' <summary>
    ''' 상세 바인딩 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_BINDDETAIL
        ''' <summary>
        ''' NONE is 0, so a control whose binding was never set has no detail binding.
        ''' </summary>
        NONE = 0
        PHRTBL = 1
        DRGTYP = 2
    End Enum
    ''' <summary>
    ''' 마스터 바인딩 속성
    ''' </summary>
    ''' <remarks></remarks>
    <FlagsAttribute()> Public Enum ENUM_BINDMASTER
        ''' <summary>
        ''' NONE is 0, so a control whose binding was never set has no master binding.
        ''' </summary>
        NONE = 0
        DEPARTMENT = 1
        DOCTOR = 2
        WARD = 3
        ROOM = 4
        BED = 5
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
        TAB1 = 0
        TAB2 = 1
        TAB3 = 2
        TAB4 = 3
        TAB5 = 4
        TAB6 = 5
        TAB7 = 6
        TAB8 = 7
        TAB9 = 8
        TAB10 = 9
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
