' Signals that the database reports a version newer than UpdateDAC.UpdateDatabase supports. Each
' constructor passes its arguments to the matching Exception constructor, including the
' serialization one.
Imports System.Runtime.Serialization

Namespace DataAccess
    Public Class ObsoleteVersionException
        Inherits Exception

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
