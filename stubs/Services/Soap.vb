' Part of the stand-in for the outside web services: reading SOAP 1.1 requests and writing SOAP 1.1
' replies and faults, as the SOAP services stood in for (controllers, SMS gateways, licence) answer.
Imports System.Security

Public Module Soap
    Public Const EnvelopeNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    ''' <summary>The request's envelope.</summary>
    Public Function Envelope(oRequest As HttpRequest) As XElement
        Return XDocument.Parse(oRequest.Body).Root
    End Function

    ''' <summary>The operation: the local name of the first element in the body.</summary>
    Public Function Operation(oEnvelope As XElement) As String
        Return oEnvelope.Elements().First(Function(e) e.Name.LocalName = "Body").Elements().First().Name.LocalName
    End Function

    ''' <summary>The SOAPAction header without its quotes.</summary>
    Public Function Action(oRequest As HttpRequest) As String
        Return oRequest.Header("SOAPAction").Trim(""""c)
    End Function

    ''' <summary>Text of the first element with this local name under oParent; Nothing when absent or nil.</summary>
    Public Function Value(oParent As XElement, sLocalName As String) As String
        Dim x = oParent.Descendants().FirstOrDefault(Function(d) d.Name.LocalName = sLocalName)
        If x Is Nothing OrElse x.Attributes().Any(Function(a) a.Name.LocalName = "nil" AndAlso a.Value = "true") Then Return Nothing
        Return x.Value
    End Function

    Public Function Esc(s As String) As String
        Return SecurityElement.Escape(If(s, ""))
    End Function

    Public Function Reply(sBodyXml As String) As HttpResponse
        Return HttpResponse.Xml(200, "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & EnvelopeNs & """><soap:Body>" & sBodyXml & "</soap:Body></soap:Envelope>")
    End Function

    Public Function Fault(sCode As String, sText As String, Optional sDetailXml As String = Nothing) As HttpResponse
        Dim sDetail As String = If(sDetailXml Is Nothing, "", "<detail>" & sDetailXml & "</detail>")
        Dim oResponse = Reply("<soap:Fault><faultcode>soap:" & sCode & "</faultcode><faultstring>" & Esc(sText) & "</faultstring>" & sDetail & "</soap:Fault>")
        oResponse.Status = 500
        Return oResponse
    End Function
End Module

''' <summary>
''' Part of the controller stand-ins: the guest accounts each controller keeps in memory, by user
''' name, with the settings it was sent. GET /accounts/NAME lists them, one line per account.
''' </summary>
Public Class AccountStore
    Private Shared ReadOnly dStores As New Dictionary(Of String, AccountStore)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly dAccounts As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

    Public Sub New(sController As String)
        SyncLock dStores
            dStores(sController) = Me
        End SyncLock
    End Sub

    Public Function Exists(sUser As String) As Boolean
        SyncLock dAccounts
            Return sUser IsNot Nothing AndAlso dAccounts.ContainsKey(sUser)
        End SyncLock
    End Function

    ''' <summary>Adds the account, or sets the given fields of an existing one.</summary>
    Public Sub Save(sUser As String, ParamArray sFields() As String)
        SyncLock dAccounts
            If Not dAccounts.ContainsKey(sUser) Then dAccounts(sUser) = New Dictionary(Of String, String)
            For i As Integer = 0 To sFields.Length - 2 Step 2
                If sFields(i + 1) IsNot Nothing Then dAccounts(sUser)(sFields(i)) = sFields(i + 1)
            Next
        End SyncLock
    End Sub

    Public Function Field(sUser As String, sField As String) As String
        SyncLock dAccounts
            Dim sValue As String = Nothing
            If dAccounts.ContainsKey(sUser) Then dAccounts(sUser).TryGetValue(sField, sValue)
            Return sValue
        End SyncLock
    End Function

    ''' <summary>The user name of the account whose field has this value; Nothing when none has.</summary>
    Public Function FindBy(sField As String, sValue As String) As String
        SyncLock dAccounts
            Return dAccounts.Where(Function(a) a.Value.ContainsKey(sField) AndAlso a.Value(sField) = sValue).Select(Function(a) a.Key).FirstOrDefault
        End SyncLock
    End Function

    Public Function Remove(sUser As String) As Boolean
        SyncLock dAccounts
            Return sUser IsNot Nothing AndAlso dAccounts.Remove(sUser)
        End SyncLock
    End Function

    ''' <summary>GET /accounts/NAME: "user&lt;TAB&gt;field=value&lt;TAB&gt;…" per account.</summary>
    Public Shared Function List(sController As String) As HttpResponse
        Dim oStore As AccountStore = Nothing
        SyncLock dStores
            ' a controller not called yet has no accounts
            If Not dStores.TryGetValue(sController, oStore) Then Return HttpResponse.Text(200, "")
        End SyncLock
        SyncLock oStore.dAccounts
            Return HttpResponse.Text(200, String.Concat(oStore.dAccounts.Select(Function(a) a.Key & String.Concat(a.Value.Select(Function(f) vbTab & f.Key & "=" & f.Value)) & vbLf)))
        End SyncLock
    End Function
End Class
