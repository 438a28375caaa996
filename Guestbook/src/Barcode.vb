Imports BarcodeLib
''' <summary>
''' Holds barcode settings: a BarcodeLib symbology type plus a height and a width. The properties
''' read and write them with no checks.
''' </summary>
Public NotInheritable Class Barcode

#Region "Variables"

    Private oType As BarcodeLib.TYPE
    Private oName As String
    Private oHeight As Integer
    Private oWidth As Integer

#End Region

#Region "Properties"

    Public Property Type() As BarcodeLib.TYPE
        Get
            Return Me.oType
        End Get
        Set(ByVal value As BarcodeLib.TYPE)
            Me.oType = value
        End Set
    End Property

    Public Property Height() As Integer
        Get
            Return Me.oHeight
        End Get
        Set(ByVal value As Integer)
            Me.oHeight = value
        End Set
    End Property

    Public Property Width() As Integer
        Get
            Return Me.oWidth
        End Get
        Set(ByVal value As Integer)
            Me.oWidth = value
        End Set
    End Property

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Leaves every field at its default: zero height and width, and Nothing for the name.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

End Class
