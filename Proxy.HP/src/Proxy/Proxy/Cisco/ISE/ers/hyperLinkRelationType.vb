' Relation kinds for hyperlinks; NEXT is bracketed because Next is a Visual Basic keyword.
Imports Proxy.HP
Namespace Global.Proxy.Proxy.Cisco.ISE.ers
    
    Public enum hyperLinkRelationType
        SELF
        RELATED
        [NEXT]
        PREVIOUS
    End Enum
    
End NameSpace
