Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

Public Class CreatingUIElementCLS
    Implements IUIElementCreationFilter

    Private meControl As mLControls.ENUM_CONTROL = mLControls.ENUM_CONTROL.NONE

    Public Sub New(ByVal peControl As mLControls.ENUM_CONTROL)
        meControl = peControl
    End Sub

    Public Sub AfterCreateChildElements(ByVal parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements
        Dim qatQuickCustomizeToolUIElement As QatQuickCustomizeToolUIElement
        Dim ribbonTabItemUIElement As RibbonTabItemUIElement
        Dim tabGroupUIElement As Infragistics.Win.UltraWinTabs.TabGroupUIElement

        Select Case meControl
            Case mLControls.ENUM_CONTROL.RIBBONTOOLBAR, mLControls.ENUM_CONTROL.TOOLBAR
                If meControl = mLControls.ENUM_CONTROL.RIBBONTOOLBAR Then

                    ribbonTabItemUIElement = TryCast(parent, RibbonTabItemUIElement)

                    If Not ribbonTabItemUIElement Is Nothing Then
                        ribbonTabItemUIElement.Rect = New Rectangle(ribbonTabItemUIElement.Rect.X, ribbonTabItemUIElement.Parent.Rect.Y + 3, ribbonTabItemUIElement.Rect.Width, 20)
                    End If
                End If

                qatQuickCustomizeToolUIElement = TryCast(parent, QatQuickCustomizeToolUIElement)

                If Not qatQuickCustomizeToolUIElement Is Nothing Then
                    qatQuickCustomizeToolUIElement.Rect = New Rectangle(qatQuickCustomizeToolUIElement.Rect.X, qatQuickCustomizeToolUIElement.Rect.Y, 0, 0) 'Hide QAT Down Arrow
                End If
            Case mLControls.ENUM_CONTROL.DOCKINGMGR
                tabGroupUIElement = TryCast(parent, Infragistics.Win.UltraWinTabs.TabGroupUIElement)

                If Not tabGroupUIElement Is Nothing Then
                    tabGroupUIElement.Offset(0, 3)
                End If

        End Select
    End Sub

    Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
        Return False
    End Function
End Class
