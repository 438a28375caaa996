Namespace Wsdl
    ''' <summary>
    ''' The values and their types that WsdlReader.Invoke passes to a web-service method.
    ''' </summary>
    Public Class properties
        Public MyValue As New List(Of Object)
        Public TypeParameter As New List(Of System.Type)
    End Class
End Namespace
