' Stands in for Sendega's account order (GET http://api.sendega.com/createaccount.asp, called by
' SmsClass.OrderSMS from the SMS order form) and for the address lookup the form makes first
' (http://www.findmyipaddress.com/: the caller's address in the page title); tools/services points
' both host names at 127.0.0.1. An order with every field the order form requires makes an account
' (a new cid, the password ordered), kept in memory (GET /accounts/sendega lists them by cid); an
' order missing one is answered with success false and an errormsg.
Imports System.Web

Public Module SmsOrder
    Private ReadOnly oAccounts As New AccountStore("sendega")
    Private iLastCid As Integer = 10000
    ' the fields frmSMSOrder marks as required (*), as OrderSMS names them
    Private ReadOnly sRequired() As String = {"Companyname", "CompanyNo", "Address1", "Zip", "City", "Email", "Mobile", "Password", "ActivatedBy"}

    Public Function CreateAccount(oRequest As HttpRequest) As HttpResponse
        Dim q = HttpUtility.ParseQueryString(oRequest.Query)
        Dim sMissing As String = sRequired.FirstOrDefault(Function(f) String.IsNullOrWhiteSpace(q(f)))
        If sMissing IsNot Nothing Then Return Reply("<success>false</success><errormsg>Feltet " & sMissing & " mangler</errormsg>")
        Dim sCid As String = Threading.Interlocked.Increment(iLastCid).ToString
        oAccounts.Save(sCid, q.AllKeys.SelectMany(Function(k) {k, q(k)}).ToArray)
        Return Reply("<success>true</success><cid>" & sCid & "</cid><password>" & Soap.Esc(q("Password")) & "</password>")
    End Function

    Private Function Reply(sXml As String) As HttpResponse
        Return HttpResponse.Xml(200, "<?xml version=""1.0"" encoding=""utf-8""?><createaccount>" & sXml & "</createaccount>")
    End Function

    ''' <summary>The address lookup's page, "My IP Address: a.b.c.d" in its title.</summary>
    Public Function Address(oRequest As HttpRequest) As HttpResponse
        Return HttpResponse.Xml(200, "<html><head><title>My IP Address: " & oRequest.RemoteAddress & "</title></head><body>" & oRequest.RemoteAddress & "</body></html>", "text/html; charset=utf-8")
    End Function
End Module
