Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace com.pswin.secure
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub SendMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As SendMessagesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub SendMultipleWapPushCompletedEventHandler(ByVal sender As Object, ByVal e As SendMultipleWapPushCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub SendSingleMessageCompletedEventHandler(ByVal sender As Object, ByVal e As SendSingleMessageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub SendSingleWapPushCompletedEventHandler(ByVal sender As Object, ByVal e As SendSingleWapPushCompletedEventArgs)
    
End Namespace
