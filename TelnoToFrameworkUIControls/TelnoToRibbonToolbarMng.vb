' Extends the Infragistics toolbars manager so that, when TelnoToUseTelnoToStyle is TRUE, it
' builds a default four-tab ribbon at design time and applies a fixed colour and font scheme once
' initialization ends. A flag set between OnBeginInit and OnEndInit holds back the styling until
' the designer has finished loading serialized properties. When TelnoToUseCommonTabFix is TRUE,
' the first group of the first tab becomes a shared group that follows tab selection. At run time
' it is removed from the tab that holds it and inserted first on the newly selected tab. A nested
' tool provider, created once in the shared constructor, lets the manager create two custom tool
' types by GUID.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports Infragistics.Shared
Imports System.Drawing
Imports TelnoTo.Framework.UIControls.ToolProvider
Public Class TelnoToRibbonToolbarMng
    Inherits Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Implements iTelnoToControlProperty



    Public Sub New()
        MyBase.New()

    End Sub
    ''' <summary>
    ''' The shared group that moves between tabs. It stays Nothing until TelnoToSetFixGroupDesign
    ''' runs, and while it is Nothing the tab-selection handler does nothing.
    ''' </summary>
    Private moRibbonGroupFix As Infragistics.Win.UltraWinToolbars.RibbonGroup
    ''' <summary>
    ''' The tab that currently holds the shared group. It starts as tab 0 in TelnoToSetRibbonDesign
    ''' and changes each time TelnoToSetFixRibbonGroup moves the group.
    ''' </summary>
    Private moRibbonTabFix As Infragistics.Win.UltraWinToolbars.RibbonTab

    ''' <summary>
    ''' Defaults to NONE, so no tabs are built and no styling is applied unless the value is set to
    ''' TRUE.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseTelnoToStyle
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            ' While the designer is loading, the ribbon is not built here; OnEndInit builds it
            ' afterwards and also runs the design step, which this setter never calls.
            If mbIsInitializing Then
            Else
                If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                    TelnoToSetRibbonStyle()
                Else

                End If

            End If
            Me.InvalidateControls()
        End Set
    End Property

    ''' <summary>
    ''' Read only by TelnoToSetFixGroupDesign and the tab-selection handler, so changing it neither
    ''' repaints nor moves any group by itself.
    ''' </summary>
    Private meUseCommonTabFix As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    <Category("TelnoTo Design"), Description("TelnoTo 스타일 리본툴 설정"), Browsable(True)> _
    Public Property TelnoToUseCommonTabFix() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseCommonTabFix
        End Get
        Set(ByVal Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseCommonTabFix = Value
        End Set
    End Property

    Private mbIsInitializing As Boolean = False

#Region " Properties"


    'Infragistics.PropertyChanged
#Region " Property Change Event Process "
    ''' <summary>
    ''' Runs on any property change of the manager and forces the ribbon back to its expanded state.
    ''' </summary>
    Private Sub TelnoToRibbonToolbarMng_PropertyChanged(ByVal sender As Object, ByVal e As Infragistics.Win.PropertyChangedEventArgs) Handles Me.PropertyChanged
        Ribbon.IsMinimized = False
    End Sub
#End Region

#End Region

#Region "Form Load & Initialize"

    Protected Overrides Sub OnBeginInit()
        mbIsInitializing = True
        MyBase.OnBeginInit()
    End Sub

    Protected Overrides Sub OnEndInit()
        ' The base EndInit runs before the flag is cleared, so any serialized tabs already exist
        ' when TelnoToSetRibbonStyle checks Ribbon.Tabs.Count.
        MyBase.OnEndInit()
        mbIsInitializing = False
        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            TelnoToSetRibbonStyle()
            TelnoToSetRibbonDesign()
        End If
    End Sub
    ''' <summary>
    ''' Acts only in design mode. If any tab already exists it exits before adding tabs, which keeps
    ''' a ribbon saved on a form from being rebuilt, but the visibility, lock and quick-customize
    ''' settings above that check are still applied.
    ''' </summary>
    Private Sub TelnoToSetRibbonStyle()
        If Me.DesignMode Then
            ' Upper bound 2 gives three buttons (indices 0 to 2), and upper bound 3 below gives
            ' four tabs.
            Dim telnotoBtnName(2) As String
            Dim telnotoBtn(2) As Infragistics.Win.UltraWinToolbars.ButtonTool
            Dim telnotoRibbonName() = {"기본", "조회", "출력", "설정"}
            Dim telnotoRibbonTabName(3) As String
            Dim telnotoRibbonTab(3) As Infragistics.Win.UltraWinToolbars.RibbonTab
            Try
                Ribbon.Visible = True
                LockToolbars = True
                ShowQuickCustomizeButton = False
                If Ribbon.Tabs.Count > 0 Then
                    Exit Sub
                End If

                Dim telnotoGroup As New Infragistics.Win.UltraWinToolbars.RibbonGroup("telnotoRibbonGroup1")
                telnotoGroup.Caption = "공통"

                ' Each button's key and caption are both telnotoButton0, telnotoButton1 or
                ' telnotoButton2, and each is placed in the group at Large size.
                For i As Integer = 0 To telnotoBtnName.Count - 1
                    telnotoBtnName(i) = "telnotoButton" & i.ToString
                    telnotoBtn(i) = New Infragistics.Win.UltraWinToolbars.ButtonTool(telnotoBtnName(i))
                    telnotoBtn(i).SharedPropsInternal.Caption = telnotoBtnName(i)
                    telnotoBtn(i).InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
                    telnotoBtn(i).SharedProps.AppearancesLarge.Appearance.ForeColor = Color.White
                    telnotoBtn(i).SharedProps.AppearancesSmall.Appearance.ForeColor = Color.White
                    telnotoGroup.Tools.Add(telnotoBtn(i)) 'Elements Test Coding
                Next

                ' Tab keys are telnotoRibbonTab0 to telnotoRibbonTab3. Captions are taken by
                ' the same index, so telnotoRibbonName must hold at least four entries.
                For i As Integer = 0 To telnotoRibbonTab.Count - 1
                    telnotoRibbonTabName(i) = "telnotoRibbonTab" & i.ToString
                    ' Drops any tab that already uses the same key before the new tab is created,
                    ' so the later AddRange cannot hit a duplicate key.
                    If Ribbon.Tabs.Exists(telnotoRibbonTabName(i)) Then
                        Ribbon.Tabs.Remove(telnotoRibbonTabName(i))
                    End If
                    telnotoRibbonTab(i) = New Infragistics.Win.UltraWinToolbars.RibbonTab(telnotoRibbonTabName(i))
                    telnotoRibbonTab(i).Caption = telnotoRibbonName(i)
                    telnotoRibbonTab(i).Settings.Appearance.ForeColor = Color.White
                Next
                ' Tab images are set by index from project resources, in the same order as the
                ' captions.
                telnotoRibbonTab(0).Settings.Appearance.Image = My.Resources.basis
                telnotoRibbonTab(1).Settings.Appearance.Image = My.Resources.search
                telnotoRibbonTab(2).Settings.Appearance.Image = My.Resources.print
                telnotoRibbonTab(3).Settings.Appearance.Image = My.Resources.setting

                ' The shared group goes only on the first tab, as its first group.
                ' TelnoToSetFixGroupDesign relies on finding it there.
                telnotoRibbonTab(0).Groups.AddRange(New RibbonGroup() {telnotoGroup})

                ' The four tabs are added together, and only when the key of the second tab is not
                ' already present.
                If Not Ribbon.Tabs.Exists(telnotoRibbonTab(1).Key) Then
                    Ribbon.Tabs.AddRange(New RibbonTab() {telnotoRibbonTab(0), telnotoRibbonTab(1), telnotoRibbonTab(2), telnotoRibbonTab(3)})
                End If

            Catch ex As Exception
                ' Errors are shown in a message box and not propagated, so the designer keeps
                ' loading.
                MessageBox.Show(ex.ToString)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Runs at both design and run time. It needs at least one tab with at least one group, because
    ''' TelnoToSetFixGroupDesign reads Tabs(0).Groups(0); any exception is rethrown to OnEndInit.
    ''' </summary>
    Private Sub TelnoToSetRibbonDesign()
        Try
            moRibbonTabFix = Ribbon.Tabs(0)
            ' Installs a creation filter built for the ribbon-toolbar control kind, which then
            ' affects how the manager's UI elements are created.
            Me.CreationFilter = New CreatingUIElementCLS(mLControls.ENUM_CONTROL.RIBBONTOOLBAR)

            ' Tab and tab-area backgrounds are two-colour RGB values drawn as a gradient.
            Ribbon.TabSettings.Appearance.BackColor = Color.FromArgb(11, 116, 161)
            Ribbon.TabSettings.Appearance.BackColor2 = Color.FromArgb(11, 110, 151)

            Ribbon.TabAreaAppearance.BackColor = Color.FromArgb(44, 45, 47)
            Ribbon.TabAreaAppearance.BackColor2 = Color.FromArgb(42, 46, 47)
            Ribbon.TabAreaAppearance.BackGradientStyle = GradientStyle.Vertical

            Me.Appearance.ForeColorDisabled = Color.DarkGray
            Me.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Ribbon.TabItemToolbar.Settings.Appearance.FontData.SizeInPoints = 8.0F
            Ribbon.GroupSettings.Appearance.FontData.SizeInPoints = 8.0F
            Ribbon.TabSettings.Appearance.FontData.SizeInPoints = 9.0F

            ' Large tool images are drawn at 24 by 24 pixels.
            Me.ImageSizeLarge = New Size(24, 24)

            TelnoToSetFixGroupDesign()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Empties the groups inside each tab before clearing the tabs and the root tool collection. It
    ''' also resets moRibbonGroupFix, which stops the tab-selection handler from moving groups.
    ''' </summary>
    Private Sub TelnoToClearRibbonStyle()
        Ribbon.Visible = False
        moRibbonGroupFix = Nothing
        For Each telnotoRibbonTab As Infragistics.Win.UltraWinToolbars.RibbonTab In Ribbon.Tabs
            For Each telnotoRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup In telnotoRibbonTab.Groups
                telnotoRibbonGroup.Tools.Clear()
            Next
            telnotoRibbonTab.Groups.Clear()
        Next
        Ribbon.Tabs.Clear()
        Tools.Clear()

    End Sub

    Public Sub TelnoToSetFontStyle(ByVal peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
    End Sub

    ''' <summary>
    ''' Always records the shared group, whatever the flag says, but paints its tools only when
    ''' TelnoToUseCommonTabFix is TRUE. The tools are typed as Object, so SharedProps is reached
    ''' through late binding.
    ''' </summary>
    Public Sub TelnoToSetFixGroupDesign()
        moRibbonGroupFix = Ribbon.Tabs(0).Groups(0)
        If meUseCommonTabFix = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            For Each telnotoRibbonTools As Object In moRibbonGroupFix.Tools
                telnotoRibbonTools.SharedProps.AppearancesLarge.Appearance.BackColor = Color.FromArgb(5, 72, 99)
                telnotoRibbonTools.SharedProps.AppearancesLarge.Appearance.BackColor2 = Color.FromArgb(6, 89, 123)
                telnotoRibbonTools.SharedProps.AppearancesLarge.Appearance.BackGradientStyle = GradientStyle.Vertical
            Next
        End If
    End Sub
    Private Sub TelnoToRibbonToolbarMng_BeforeApplicationMenuDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.BeforeApplicationMenuDropDown
        ' The application menu never opens, because every dropdown request is cancelled.
        e.Cancel = True
    End Sub
    Private Sub TelnoToRibbonToolbarMng_BeforeRibbonTabSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeRibbonTabSelectedEventArgs) Handles Me.BeforeRibbonTabSelected
        Try
            ' Groups are moved only at run time, only after moRibbonGroupFix is set, and only
            ' while the fix flag is TRUE.
            If Me.DesignMode Then Exit Sub
            If moRibbonGroupFix Is Nothing Then
            Else
                If meUseCommonTabFix = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                    TelnoToSetFixRibbonGroup(e.Tab)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Example: the group sits on tab 0 and the user selects tab 2. The group is removed from tab
    ''' 0, inserted at index 0 of tab 2, and tab 2 becomes moRibbonTabFix. If pRibbonTab is Nothing,
    ''' the group is removed and not re-added, and moRibbonTabFix stays unchanged.
    ''' </summary>
    Private Sub TelnoToSetFixRibbonGroup(ByVal pRibbonTab As Infragistics.Win.UltraWinToolbars.RibbonTab)
        Try

            If moRibbonTabFix.Groups.Contains(moRibbonGroupFix) Then
                moRibbonTabFix.Groups.Remove(moRibbonGroupFix)
            End If

            If Not pRibbonTab Is Nothing Then
                pRibbonTab.Groups.Insert(0, moRibbonGroupFix)
                moRibbonTabFix = pRibbonTab
                ' Index 0 is the group that was just inserted, so only the shared group gets this
                ' background.
                pRibbonTab.Groups(0).Settings.Appearance.BackColor = Color.FromArgb(6, 89, 123)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "TelnoToProperty"
    ''' <summary>
    ''' Plain stored values that nothing in this class reads.
    ''' </summary>
    Public Property TelnoToUseFontStyle As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataProtect As PropertyListBAS.ENUM_TRUEFALSE
    Public Property TelnoToDataType As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster As PropertyListBAS.ENUM_BINDMASTER

#End Region

    ''' <summary>
    ''' Represents the behavior of buttons created by this provider.
    ''' </summary>
    Private Class ToolFactory
        Implements Infragistics.Win.UltraWinToolbars.IToolProvider

        ''' <summary>
        ''' Custom constructor for this class it takes no parameters and is used to 
        ''' register the various tools with the ultratoolbarsmanager class
        ''' </summary>
        Friend Sub New()
            Try

                ' Registers each custom tool type under its GUID with this provider. A False
                ' result shows a message box and the constructor carries on.
                If (Not Infragistics.Win.UltraWinToolbars.UltraToolbarsManager.RegisterCustomToolType(Me, CUSTOMBUTTON_TOOLID, "Custom Button", "CustomButtonTool")) Then
                    MessageBox.Show("Error registering CustomButtonTool class!")
                End If

                If (Not Infragistics.Win.UltraWinToolbars.UltraToolbarsManager.RegisterCustomToolType(Me, CUSTOMCOMBOBOX_TOOLID, "Custom ComboBox", "CustomComboBoxTool")) Then
                    MessageBox.Show("Error registering CustomComboBoxTool class!")
                End If
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Instantiates a new instance of the tool that corresponds to the id specified by 
        ''' the toolID parameter
        ''' </summary>
        ''' <param name="toolID">The guid that represents a specific tool type </param>
        ''' <param name="key">The key that will be used to add the newly created instance to the tools collection</param>
        ''' <returns>Returns an instance of a Custom<i>xxx</i>Tool class</returns>
        Public Function CreateToolInstance(ByVal toolID As System.Guid, ByVal key As String) As Infragistics.Win.UltraWinToolbars.ToolBase Implements Infragistics.Win.UltraWinToolbars.IToolProvider.CreateToolInstance

            ' Picks the tool class by GUID; any other GUID yields Nothing.
            If toolID.Equals(CUSTOMBUTTON_TOOLID) Then
                Return New ToolProvider.CustomButtonTool(key)
            ElseIf toolID.Equals(CUSTOMCOMBOBOX_TOOLID) Then
                Return New ToolProvider.CustomComboBoxTool(key)
            Else
                Return Nothing
            End If

        End Function

    End Class

#Region " Declares "
    ''' <summary>
    ''' Holds the instance of the toolfactory class which provides instances of the Custom<i>xxx</i>Tool classes
    ''' </summary>
    Private Shared moToolFactory As ToolFactory
    ''' <summary>
    ''' The shared constructor runs once, before the type is first used, so the custom tool types
    ''' are registered a single time for all manager instances.
    ''' </summary>
    Shared Sub New()
        moToolFactory = New ToolFactory()
    End Sub


    ''' <summary>
    ''' Guid that corresponds to the CustomButtonTool class
    ''' </summary>
    Friend Shared ReadOnly CUSTOMBUTTON_TOOLID As New System.Guid("AA512D0F-A6C8-47cb-B8FA-716164B092AD")


    ''' <summary>
    ''' Guid that corresponds to the CustomComboBoxTool class
    ''' </summary>
    Friend Shared ReadOnly CUSTOMCOMBOBOX_TOOLID As New System.Guid("FE3DAF22-809A-4ec6-983C-B26BE28C7B18")
#End Region

End Class
