' Holds four integer padding values that the ExpandableObjectConverter attribute lets a property
' grid expand into separately editable fields, with ToString giving the collapsed one-line
' summary.
Imports System.ComponentModel

<TypeConverter(GetType(System.ComponentModel.ExpandableObjectConverter)), _
  Description("TelnoToMarginCLS")> _
Public Class MarginCLS : Inherits ExpandableObjectConverter

    ''' <summary>
    ''' Each side starts at 2; the setters below store any integer as given, with no range check, so
    ''' negative values are kept.
    ''' </summary>
    Private miPaddingLeft As Integer = 2
    Private miPaddingRight As Integer = 2
    Private miPaddingTop As Integer = 2
    Private miPaddingBottom As Integer = 2

    <Description("Set the Padding Left")> Public Property TelnoToPaddingLeft() As Integer
        Get
            Return miPaddingLeft
        End Get
        Set(ByVal value As Integer)
            miPaddingLeft = value
        End Set
    End Property

    <Description("Set the Padding Top")> Public Property TelnoToPaddingTop() As Integer
        Get
            Return miPaddingTop
        End Get
        Set(ByVal value As Integer)
            miPaddingTop = value
        End Set
    End Property

    <Description("Set the Padding Right")> Public Property TelnoToPaddingRight() As Integer
        Get
            Return miPaddingRight
        End Get
        Set(ByVal value As Integer)
            miPaddingRight = value
        End Set
    End Property

    <Description("Set the Padding Bottom")> Public Property TelnoToPaddingBottom() As Integer
        Get
            Return miPaddingBottom
        End Get
        Set(ByVal value As Integer)
            miPaddingBottom = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' The order is left, top, right, bottom, which differs from the field order; for example,
        ' left 5 and bottom 0 give "5, 2, 2, 0".
        Return TelnoToPaddingLeft & ", " & TelnoToPaddingTop & ", " & TelnoToPaddingRight & ", " & TelnoToPaddingBottom
    End Function


End Class
