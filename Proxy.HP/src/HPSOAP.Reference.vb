Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum APDistance
    
    '''<remarks/>
    Small
    
    '''<remarks/>
    Medium
    
    '''<remarks/>
    Large
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/")>  _
Public Enum AccountProfileTermination
    
    '''<remarks/>
    Reauthenticate
    
    '''<remarks/>
    Logout
End Enum
