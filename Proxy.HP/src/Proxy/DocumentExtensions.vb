Imports Proxy.HP
Imports System.Runtime.CompilerServices
Imports System.Xml
Imports System.Xml.Linq

Namespace Global.Proxy
Module DocumentExtensions
    ''' <summary>
    ''' Translate XDocument from Linq2Xml back to more common XmlDocument
    ''' </summary>
    ''' <param name="xDocument ">The XDocument</param>
    ''' <returns>An XmlDocument Object</returns>
    ''' <remarks></remarks>
    <Extension()>
    Public Function ToXmlDocument(ByVal xDocument As XDocument) As XmlDocument
        Dim xmlDocument As New Xml.XmlDocument()
        ' The declaration is copied up front when the source XDocument has one.
        Dim xmlDeclaration As XmlDeclaration = Nothing
        If xDocument.Declaration IsNot Nothing Then
            xmlDeclaration = xmlDocument.CreateXmlDeclaration(xDocument.Declaration.Version, xDocument.Declaration.Encoding, xDocument.Declaration.Standalone)
        End If
        ' Load or Save with an XDocument saves declaration by default.
        Using xmlReader = xDocument.CreateReader()
            ' The reader from CreateReader does not yield the XDeclaration, so the loaded document
            ' has no declaration until it is inserted below.
            xmlDocument.Load(xmlReader)
        End Using
        Dim xmlElement As XmlElement = xmlDocument.DocumentElement
        ' Inserting before DocumentElement puts the declaration first. The source therefore needs
        ' a root element.
        If xmlDeclaration IsNot Nothing Then
            xmlDocument.InsertBefore(xmlDeclaration, xmlElement)
        End If
        Return xmlDocument
    End Function

    ''' <summary>
    ''' Translate XmlDocument into its Linq2Xml XDocument equivalent.
    ''' Uses XDocument.Load to populate a new XDocument object.
    ''' </summary>
    ''' <param name="xmlDocument">The XmlDocument object.</param>
    ''' <returns>An XDocument object populated.</returns>
    ''' <remarks></remarks>
    <Extension()>
    Public Function ToXDocument(ByVal xmlDocument As XmlDocument) As XDocument
        Dim xDocument As XDocument
        Using xmlReader As New XmlNodeReader(xmlDocument)
            ' Read positions the reader on the first node, so any declaration, leading comments or
            ' processing instructions are copied into the resulting XDocument.
            xmlReader.Read()
            xDocument = System.Xml.Linq.XDocument.Load(xmlReader)
        End Using
        Return xDocument
    End Function

End Module
End Namespace
