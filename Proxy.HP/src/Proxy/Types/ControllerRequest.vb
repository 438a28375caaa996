' Request kinds numbered from 1: AddUser is 1, Version is 6, and 0 matches no member.
Imports Proxy.HP
Namespace Global.Proxy.Types
    Public Enum ControllerRequest
        AddUser = 1
        DeleteUser
        UpdateUser
        GetUser
        Authenticate
        Version
    End Enum
End Namespace
