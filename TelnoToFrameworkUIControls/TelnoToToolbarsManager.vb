' Toolbar manager whose TelnoTo properties write into the Infragistics toolbar settings as soon as
' they are assigned. The style switch locks docking, floating and customising, and sets bold
' 8-point captions, 24x24 large images and a creation filter, while two further switches set
' caption placement and large-image use. A shared constructor builds a single ToolFactory when the
' type is first used. That factory registers eleven custom tool types, each under one of the
' class's GUID fields, and later turns a GUID and key back into a new tool from the ToolProvider
' namespace. The data-protect and bind properties are only stored.
#Region " Imports "

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Drawing

#End Region

''' <summary>
''' Toolbar manager that applies the house look when TelnoToUseTelnoToStyle is TRUE. The nested
''' ToolFactory registers the custom tool types and builds them from their GUIDs.
''' </summary>
Public Class TelnoToToolbarsManager
    Inherits Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Implements iTelnoToControlProperty

    ''' <summary>
    ''' All three switches start at NONE, and field initializers bypass the setters, so the manager
    ''' keeps its Infragistics defaults until a TelnoTo property is assigned.
    ''' </summary>
    Private meUseTelnoToStyle As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseCaptionBelowImage As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE
    Private meUseLargeImagesToolbar As PropertyListBAS.ENUM_TRUEFALSE = PropertyListBAS.ENUM_TRUEFALSE.NONE

    ''' <summary>
    ''' Plain stored value. Setting it does not call TelnoToSetFontStyle, unlike the tooltip
    ''' manager.
    ''' </summary>
    Public Property TelnoToUseFontStyle() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToUseTelnoToStyle() As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return (meUseTelnoToStyle)
        End Get
        Set(Value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseTelnoToStyle = Value
            ' The style is applied on every assignment, so assigning TRUE a second time re-runs
            ' each step, including building a new creation filter.
            TelnoToSetToolbarStyle()
        End Set
    End Property

    ''' <summary>
    ''' Browsable and Category list this switch in the designer's property grid under TelnoTo
    ''' Design, and Description supplies the text shown for it there.
    ''' </summary>
    <System.ComponentModel.Browsable(True), System.ComponentModel.Description("TelnoTo 툴바 캡션을 이미지 아래로 내리는 여부"), System.ComponentModel.Category("TelnoTo Design")> _
    Public Property TelnoToCaptionBelowImage As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return (meUseCaptionBelowImage)
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseCaptionBelowImage = value
            ' Only TRUE and FALSE change CaptionPlacement, while NONE just stores the value. For
            ' example, TRUE followed by NONE keeps captions below images.
            If meUseCaptionBelowImage = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
                ToolbarSettings.CaptionPlacement = TextPlacement.BelowImage
            ElseIf meUseCaptionBelowImage = PropertyListBAS.ENUM_TRUEFALSE.FALSE Then
                ToolbarSettings.CaptionPlacement = TextPlacement.Standard
            End If
        End Set
    End Property

    <System.ComponentModel.Category("TelnoTo Design"), System.ComponentModel.Browsable(True), System.ComponentModel.Description("TelnoTo 툴바 이미지 Size 설정")> _
    Public Property TelnoToUseLargeImagesOnToolbar As PropertyListBAS.ENUM_TRUEFALSE
        Get
            Return meUseLargeImagesToolbar
        End Get
        Set(value As PropertyListBAS.ENUM_TRUEFALSE)
            meUseLargeImagesToolbar = value

            ' Unlike the caption switch, NONE is not ignored here, because TelnoToToolbarImage
            ' treats anything other than TRUE as off.
            TelnoToToolbarImage(meUseLargeImagesToolbar)
        End Set
    End Property

    Public Property TelnoToDataProtect() As PropertyListBAS.ENUM_TRUEFALSE

    Public Property TelnoToDataType() As PropertyListBAS.ENUM_PROTECTDATA

    Public Property TelnoToBindDTL() As PropertyListBAS.ENUM_BINDDETAIL

    Public Property TelnoToBindMaster() As PropertyListBAS.ENUM_BINDMASTER

    ''' <summary>
    ''' Applies the house look only for TRUE. FALSE and NONE reach the empty Else, so nothing set by
    ''' an earlier TRUE is undone.
    ''' </summary>
    Private Sub TelnoToSetToolbarStyle()

        If meUseTelnoToStyle = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then

            ' CreationFilter holds one filter object, so this replaces any filter assigned before,
            ' and the TOOLBAR enum value is handed to the new filter.
            Me.CreationFilter = New CreatingUIElementCLS(mLControls.ENUM_CONTROL.TOOLBAR)

            ' Customising, every dock side and floating are all switched off, and LockToolbars is
            ' set, so toolbars stay where they were laid out. FillEntireRow stretches each toolbar
            ' across its row.
            Me.ToolbarSettings.AllowCustomize = DefaultableBoolean.False
            Me.ToolbarSettings.AllowDockBottom = DefaultableBoolean.False
            Me.ToolbarSettings.AllowDockLeft = DefaultableBoolean.False
            Me.ToolbarSettings.AllowDockRight = DefaultableBoolean.False
            Me.ToolbarSettings.AllowDockTop = DefaultableBoolean.False
            Me.ToolbarSettings.AllowFloating = DefaultableBoolean.False
            Me.ToolbarSettings.FillEntireRow = DefaultableBoolean.True
            Me.LockToolbars = True

            Me.ToolbarSettings.Appearance.FontData.SizeInPoints = 8.0!
            Me.ToolbarSettings.Appearance.FontData.Bold = DefaultableBoolean.True

            ' This overrides TelnoToUseLargeImagesOnToolbar, so the outcome depends on order:
            ' whichever of the two setters runs last decides whether large images show.
            Me.UseLargeImagesOnToolbar = True

            Me.Appearance.ForeColorDisabled = Color.DarkGray

            ' This size only shows on toolbars while UseLargeImagesOnToolbar is True. If
            ' TelnoToUseLargeImagesOnToolbar later turns large images off, the 24x24 value stays
            ' stored.
            Me.ImageSizeLarge = New System.Drawing.Size(24, 24)
        Else

        End If

    End Sub

    ''' <summary>
    ''' Maps the three-state switch onto a Boolean. TRUE gives True, while FALSE and NONE both give
    ''' False.
    ''' </summary>
    Private Sub TelnoToToolbarImage(meUseToolbarImageSize As PropertyListBAS.ENUM_TRUEFALSE)

        If meUseToolbarImageSize = PropertyListBAS.ENUM_TRUEFALSE.TRUE Then
            Me.UseLargeImagesOnToolbar = True
        Else
            Me.UseLargeImagesOnToolbar = False
        End If

    End Sub

    ''' <summary>
    ''' Empty, but required by iTelnoToControlProperty, so calling it changes nothing on a toolbar.
    ''' </summary>
    Public Sub TelnoToSetFontStyle(peFontStyle As PropertyListBAS.ENUM_TRUEFALSE) Implements iTelnoToControlProperty.TelnoToSetFontStyle
    End Sub

    ''' <summary>
    ''' Kept in a shared field, so one factory and one round of registrations serve every
    ''' TelnoToToolbarsManager in the application domain.
    ''' </summary>
    Private Shared moToolFactory As ToolFactory
    ''' <summary>
    ''' Runs once, before the first instance or shared member is used. VB runs the GUID fields'
    ''' shared initializers ahead of this body, so the factory reads GUIDs that are already set.
    ''' </summary>
    Shared Sub New()
        moToolFactory = New ToolFactory()
    End Sub
    ''' <summary>
    ''' ToolFactory passes itself as the provider in each registration, so the toolbars library
    ''' calls back its CreateToolInstance whenever a tool of a registered type has to be built.
    ''' </summary>
    Private Class ToolFactory
        Implements IToolProvider

        Friend Sub New()

            ' An exception from any registration jumps to the empty Catch, which skips the
            ' registrations after it with no message and still lets the type initializer finish.
            Try

                ' The arguments are this provider, the GUID, a display name and a type-name
                ' string. A False result only shows a message box, and registration carries on
                ' with the next type.
                Dim success As Boolean = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMBUTTON_TOOLID, _
                    "Custom Button", "CustomButtonTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomButtonTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMCOMBOBOX_TOOLID, _
                    "Custom ComboBox", "CustomComboBoxTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomComboBoxTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMCONTROLCONTAINER_TOOLID, _
                    "Custom ControlContainer", "CustomControlContainerTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomControlContainerTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMFONTLIST_TOOLID, _
                    "Custom FontList", "CustomFontListTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomFontListTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMLABEL_TOOLID, _
                   "Custom Label", "CustomLabelTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomLabelTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMLIST_TOOLID, _
                    "Custom List", "CustomListTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomListTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMMDIWINDOWLIST_TOOLID, _
                    "Custom MDIWindowList", "CustomMDIWindowListTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomMDIWindowListTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMPOPUPCONTROLCONTAINER_TOOLID, _
                    "Custom PopupControlContainer", "CustomPopupControlContainerTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomPopupControlContainerTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMPOPUPMENU_TOOLID, _
                    "Custom PopupMenu", "CustomPopupMenuTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomPopupMenuTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMSTATEBUTTON_TOOLID, _
                    "Custom StateButton", "CustomStateButtonTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomStateButtonTool class!")
                End If

                success = UltraToolbarsManager.RegisterCustomToolType(Me, TelnoToToolbarsManager.CUSTOMTEXTBOX_TOOLID, _
                    "Custom TextBox", "CustomTextBoxTool")
                If Not success Then
                    MessageBox.Show("Error registering CustomTextBoxTool class!")
                End If

            Catch
            End Try

        End Sub

        ''' <summary>
        ''' Builds a new tool from the caller's key, with each branch pairing a GUID with the tool
        ''' registered for it above. Adding a tool type therefore needs a GUID field, a registration
        ''' and a branch here.
        ''' </summary>
        Public Function CreateToolInstance(ByVal toolID As System.Guid, ByVal key As String) As Infragistics.Win.UltraWinToolbars.ToolBase Implements Infragistics.Win.UltraWinToolbars.IToolProvider.CreateToolInstance

            If toolID = TelnoToToolbarsManager.CUSTOMBUTTON_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomButtonTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMCOMBOBOX_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomComboBoxTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMCONTROLCONTAINER_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomControlContainerTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMFONTLIST_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomFontListTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMLABEL_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomLabelTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMLIST_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomListTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMMDIWINDOWLIST_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomMDIWindowListTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMPOPUPCONTROLCONTAINER_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomPopupControlContainerTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMPOPUPMENU_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomPopupMenuTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMSTATEBUTTON_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomStateButtonTool(key)

            ElseIf toolID = TelnoToToolbarsManager.CUSTOMTEXTBOX_TOOLID Then
                Return New TelnoTo.Framework.UIControls.ToolProvider.CustomTextboxTool(key)
            Else
                'Just in case we became out of sync, do not crash.
                Return Nothing
            End If
        End Function
    End Class


#Region " Custom tool id's. "

    ' ID's so that we can dynamically register custom tools. Instances of these can then be created by the 
    ' TelnoToToolbarsManager.
    ' 
    Friend Shared ReadOnly CUSTOMBUTTON_TOOLID As Guid = New Guid("3ac38d7c-f053-4e55-94f6-85036a509b24")
    ''' <summary>
    ''' Keep each value unchanged, because the registration and the CreateToolInstance comparison
    ''' both read the same field. A tool is created only when the incoming GUID equals one of these
    ''' fields.
    ''' </summary>
    Friend Shared ReadOnly CUSTOMCOMBOBOX_TOOLID As Guid = New Guid("77D13ACE-7C08-46b7-9DCF-00D3ED3FE094")
    Friend Shared ReadOnly CUSTOMCONTROLCONTAINER_TOOLID As Guid = New Guid("73555cd5-9c7f-4fed-ad0b-cc3771d9c9b6")
    Friend Shared ReadOnly CUSTOMFONTLIST_TOOLID As Guid = New Guid("A9A616C4-0810-4e53-998F-425299F55007")
    Friend Shared ReadOnly CUSTOMLABEL_TOOLID As Guid = New Guid("3B82A9AC-96CF-43ed-8E8E-083B39AAE1FC")
    Friend Shared ReadOnly CUSTOMLIST_TOOLID As Guid = New Guid("4001506E-17A8-41d6-A44C-5D25A1991B1C")
    Friend Shared ReadOnly CUSTOMMDIWINDOWLIST_TOOLID As Guid = New Guid("3367D8B7-00DF-4c24-B9AB-76E43C1EEFA5")
    Friend Shared ReadOnly CUSTOMPOPUPCONTROLCONTAINER_TOOLID As Guid = New Guid("5c2f4417-eeb7-4f7b-a722-c84b3bf52838")
    Friend Shared ReadOnly CUSTOMPOPUPMENU_TOOLID As Guid = New Guid("6911da0a-ef5d-489e-86fe-01f52761bc75")
    Friend Shared ReadOnly CUSTOMSTATEBUTTON_TOOLID As Guid = New Guid("c80d12ef-67d0-44e3-b20d-d5c8d6b8c481")
    Friend Shared ReadOnly CUSTOMTEXTBOX_TOOLID As Guid = New Guid("2f7c623d-1126-492a-b55d-c63fa3c9a36b")

#End Region ' Custom tool id's.

End Class
