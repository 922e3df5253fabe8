Imports System.ComponentModel
Imports Infragistics.Win
Imports TelnoTo.Framework.UIControls
Imports TelnoTo.Framework.UIControls.PropertyListBAS

Public Class EditorsTests

    ''' <summary>A container whose sites report DesignMode, as the form designer's do.</summary>
    Private Class DesignContainer
        Inherits Container
        Protected Overrides Function CreateSite(component As IComponent, name As String) As ISite
            Return New DesignSite(component, Me)
        End Function
    End Class

    Private Class DesignSite
        Implements ISite
        Private ReadOnly moComponent As IComponent
        Private ReadOnly moContainer As IContainer
        Public Sub New(component As IComponent, container As IContainer)
            moComponent = component
            moContainer = container
        End Sub
        Public ReadOnly Property Component As IComponent Implements ISite.Component
            Get
                Return moComponent
            End Get
        End Property
        Public ReadOnly Property Container As IContainer Implements ISite.Container
            Get
                Return moContainer
            End Get
        End Property
        Public ReadOnly Property DesignMode As Boolean Implements ISite.DesignMode
            Get
                Return True
            End Get
        End Property
        Public Property Name As String Implements ISite.Name
        Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
            Return Nothing
        End Function
    End Class

    ' ---- TelnoToComboEditor ----

    <Fact>
    Public Sub ComboIsDropDownListOrFreeText()
        Using combo As New TelnoToComboEditor()
            combo.TelnoToUseDropDownList = ENUM_TRUEFALSE.TRUE
            Assert.Equal(ComboBoxStyle.DropDownList, CType(combo, ComboBox).DropDownStyle)
            combo.TelnoToUseDropDownList = ENUM_TRUEFALSE.FALSE
            Assert.Equal(ComboBoxStyle.DropDown, CType(combo, ComboBox).DropDownStyle)
            combo.Text = "typed"
            Assert.Equal("typed", combo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ComboNoneAlsoTakesFreeText()
        Using combo As New TelnoToComboEditor()
            combo.TelnoToUseDropDownList = ENUM_TRUEFALSE.TRUE
            combo.TelnoToUseDropDownList = ENUM_TRUEFALSE.NONE
            Assert.Equal(DropDownStyle.DropDown, combo.DropDownStyle)
        End Using
    End Sub

    ' ---- TelnoToOptionSet ----

    <Fact>
    Public Sub OptionSetStyleAndFont()
        Using options As New TelnoToOptionSet()
            options.TelnoToUseTelnoToStyle = ENUM_TRUEFALSE.TRUE
            options.TelnoToUseFontStyle = ENUM_TRUEFALSE.TRUE
            Assert.Equal(UIElementBorderStyle.Solid, options.BorderStyle)
            Assert.Equal("맑은 고딕", options.Appearance.FontData.Name)
            Assert.Equal(9.0F, options.Appearance.FontData.SizeInPoints)
        End Using
    End Sub

    <Fact>
    Public Sub OptionSetFalseClearsTheFontAndKeepsTheBorder()
        Using options As New TelnoToOptionSet()
            options.TelnoToUseTelnoToStyle = ENUM_TRUEFALSE.TRUE
            options.TelnoToUseFontStyle = ENUM_TRUEFALSE.TRUE
            options.TelnoToUseFontStyle = ENUM_TRUEFALSE.NONE
            Assert.Equal("맑은 고딕", options.Appearance.FontData.Name)
            options.TelnoToUseFontStyle = ENUM_TRUEFALSE.FALSE
            options.TelnoToUseTelnoToStyle = ENUM_TRUEFALSE.FALSE
            Assert.Null(options.Appearance.FontData.Name)
            Assert.Equal(0.0F, options.Appearance.FontData.SizeInPoints)
            Assert.Equal(UIElementBorderStyle.Solid, options.BorderStyle)
        End Using
    End Sub

End Class
