Imports System.ComponentModel

''' <summary>A container whose sites report DesignMode, as the form designer's do: design-time branches run in it.</summary>
Friend Class DesignContainer
    Inherits Container
    ''' <summary>
    ''' Every component added here gets a DesignSite in place of the base site, so its DesignMode
    ''' reads True; the name argument is dropped, so Name stays Nothing until someone sets it.
    ''' </summary>
    Protected Overrides Function CreateSite(component As IComponent, name As String) As ISite
        Return New DesignSite(component, Me)
    End Function
End Class

Friend Class DesignSite
    Implements ISite
    Public Sub New(component As IComponent, container As IContainer)
        Me.Component = component
        Me.Container = container
    End Sub
    Public ReadOnly Property Component As IComponent Implements ISite.Component
    Public ReadOnly Property Container As IContainer Implements ISite.Container
    ''' <summary>
    ''' Fixed at True with no setter, for the whole life of the site.
    ''' </summary>
    Public ReadOnly Property DesignMode As Boolean = True Implements ISite.DesignMode
    Public Property Name As String Implements ISite.Name
    ''' <summary>
    ''' The site offers no services, so any lookup made through it gets Nothing.
    ''' </summary>
    Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
        Return Nothing
    End Function
End Class
