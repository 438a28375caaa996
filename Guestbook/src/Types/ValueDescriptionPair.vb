' Pairs an arbitrary value with display text, both fixed at construction. ToString returns the
' text, so controls that list items by ToString show the description while code reads Value.
Namespace Types
Public Class ValueDescriptionPair
#Region " Private Properties "

    Private m_Value As Object

    Private m_Description As String

#End Region

#Region " Public Properties "

    Public ReadOnly Property Value() As Object
        Get
            Return m_Value
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return m_Description
        End Get
    End Property

#End Region

#Region " Public Methods "
    Public Sub New(ByVal NewValue As Object, ByVal NewDescription As String)
        Me.m_Value = NewValue
        Me.m_Description = NewDescription
    End Sub

    Public Overrides Function ToString() As [String]
        Return Me.m_Description
    End Function
#End Region
End Class
End Namespace
