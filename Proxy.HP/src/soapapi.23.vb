' Declares completion events on a SOAP client class derived from SoapHttpClientProtocol, with one
' event per remote operation covering web server MIME types, network profiles and assignations,
' team state and members, MAC lockouts and local mesh profiles. Each event's type is a delegate
' named after the event, and that delegate fixes the signature a subscriber's handler must have.
' Option Strict Off permits late binding and implicit narrowing conversions in this file, while
' Option Explicit On still requires every variable to be declared. Because the class is Partial,
' these events merge with any other declaration of soapapi into one type.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Only code inside soapapi can raise this event with RaiseEvent. Outside callers subscribe
    ''' through AddHandler, or through a WithEvents field with Handles. Raising the event when no
    ''' handler is attached does nothing rather than failing.
    ''' </summary>
    Public Event DeleteWebServerMIMETypeCompleted As DeleteWebServerMIMETypeCompletedEventHandler

    Public Event DeleteAllWebServerMIMETypesCompleted As DeleteAllWebServerMIMETypesCompletedEventHandler

    Public Event GetWebServerMIMETypeListCompleted As GetWebServerMIMETypeListCompletedEventHandler

    ''' <summary>
    ''' The network profile events cover add, update, delete, delete-all, list and single get. Each
    ''' is a separate event, so a caller tracking a whole edit cycle must subscribe to every one it
    ''' cares about.
    ''' </summary>
    Public Event AddNetworkProfileCompleted As AddNetworkProfileCompletedEventHandler

    Public Event UpdateNetworkProfileCompleted As UpdateNetworkProfileCompletedEventHandler

    Public Event DeleteNetworkProfileCompleted As DeleteNetworkProfileCompletedEventHandler

    Public Event DeleteAllNetworkProfilesCompleted As DeleteAllNetworkProfilesCompletedEventHandler

    Public Event GetNetworkProfileListCompleted As GetNetworkProfileListCompletedEventHandler

    Public Event GetNetworkProfileCompleted As GetNetworkProfileCompletedEventHandler

    Public Event AddNetworkAssignationCompleted As AddNetworkAssignationCompletedEventHandler

    Public Event DeleteNetworkAssignationCompleted As DeleteNetworkAssignationCompletedEventHandler

    ''' <summary>
    ''' Team settings pair an Update event with a Get event for state, connectivity, manager state
    ''' and management interface. A handler on an Update event is not notified by the matching Get
    ''' event.
    ''' </summary>
    Public Event UpdateTeamStateCompleted As UpdateTeamStateCompletedEventHandler

    Public Event GetTeamStateCompleted As GetTeamStateCompletedEventHandler

    Public Event UpdateTeamConnectivityCompleted As UpdateTeamConnectivityCompletedEventHandler

    Public Event GetTeamConnectivityCompleted As GetTeamConnectivityCompletedEventHandler

    Public Event UpdateTeamManagerStateCompleted As UpdateTeamManagerStateCompletedEventHandler

    Public Event GetTeamManagerStateCompleted As GetTeamManagerStateCompletedEventHandler

    Public Event UpdateTeamManagementInterfaceCompleted As UpdateTeamManagementInterfaceCompletedEventHandler

    Public Event GetTeamManagementInterfaceCompleted As GetTeamManagementInterfaceCompletedEventHandler

    Public Event UpdateActionIdCompleted As UpdateActionIdCompletedEventHandler

    ''' <summary>
    ''' AddTeamMemberInternal and AddTeamMember are distinct events, as are UpdateTeamMember and
    ''' UpdateTeamMemberInternal. A subscriber to one variant receives nothing from the other.
    ''' </summary>
    Public Event AddTeamMemberInternalCompleted As AddTeamMemberInternalCompletedEventHandler

    Public Event AddTeamMemberCompleted As AddTeamMemberCompletedEventHandler

    Public Event UpdateTeamMemberCompleted As UpdateTeamMemberCompletedEventHandler

    Public Event UpdateTeamMemberInternalCompleted As UpdateTeamMemberInternalCompletedEventHandler

    Public Event GetTeamMemberCompleted As GetTeamMemberCompletedEventHandler

    Public Event DeleteTeamMemberCompleted As DeleteTeamMemberCompletedEventHandler

    Public Event GetTeamMemberListCompleted As GetTeamMemberListCompletedEventHandler

    Public Event DeleteAllTeamMembersCompleted As DeleteAllTeamMembersCompletedEventHandler

    Public Event UpdateTeamMemberConfigRevisionCompleted As UpdateTeamMemberConfigRevisionCompletedEventHandler

    Public Event UpdateTeamMemberLogCompleted As UpdateTeamMemberLogCompletedEventHandler

    Public Event GetTeamMemberLogCompleted As GetTeamMemberLogCompletedEventHandler

    Public Event UpdateTeamMemberVLANStaticIPCompleted As UpdateTeamMemberVLANStaticIPCompletedEventHandler

    Public Event GetTeamMemberVLANStaticIPCompleted As GetTeamMemberVLANStaticIPCompletedEventHandler

    Public Event UpdateTeamMemberGRETunnelCompleted As UpdateTeamMemberGRETunnelCompletedEventHandler

    Public Event GetTeamMemberGRETunnelCompleted As GetTeamMemberGRETunnelCompletedEventHandler

    ''' <summary>
    ''' The three Execute events report actions rather than stored settings. Join and release are
    ''' separate events, so a handler watching both must be attached twice.
    ''' </summary>
    Public Event ExecuteTeamJoinCompleted As ExecuteTeamJoinCompletedEventHandler

    Public Event ExecuteTeamReleaseCompleted As ExecuteTeamReleaseCompletedEventHandler

    Public Event ExecuteToggleControlledAPDiscoveryCompleted As ExecuteToggleControlledAPDiscoveryCompletedEventHandler

    ''' <summary>
    ''' The MAC lockout events include bulk DeleteAll and UpdateAll completions alongside the
    ''' single-entry Add and Delete events. Each is subscribed to independently.
    ''' </summary>
    Public Event AddMACLockoutCompleted As AddMACLockoutCompletedEventHandler

    Public Event DeleteMACLockoutCompleted As DeleteMACLockoutCompletedEventHandler

    Public Event GetMACLockoutListCompleted As GetMACLockoutListCompletedEventHandler

    Public Event DeleteAllMACLockoutCompleted As DeleteAllMACLockoutCompletedEventHandler

    Public Event UpdateAllMACLockoutCompleted As UpdateAllMACLockoutCompletedEventHandler

    Public Event AddLocalMeshProfileCompleted As AddLocalMeshProfileCompletedEventHandler

    Public Event UpdateLocalMeshProfileCompleted As UpdateLocalMeshProfileCompletedEventHandler

    Public Event GetLocalMeshProfileCompleted As GetLocalMeshProfileCompletedEventHandler

    Public Event DeleteLocalMeshProfileCompleted As DeleteLocalMeshProfileCompletedEventHandler

    Public Event GetLocalMeshProfileListCompleted As GetLocalMeshProfileListCompletedEventHandler

    ''' <summary>
    ''' Static addressing, dynamic addressing and addressing type each have their own Update and Get
    ''' event. A change to the addressing type is therefore reported separately from changes to
    ''' either address set.
    ''' </summary>
    Public Event UpdateLocalMeshProfileStaticAddressingCompleted As UpdateLocalMeshProfileStaticAddressingCompletedEventHandler

    Public Event GetLocalMeshProfileStaticAddressingCompleted As GetLocalMeshProfileStaticAddressingCompletedEventHandler

    Public Event UpdateLocalMeshProfileDynamicAddressingCompleted As UpdateLocalMeshProfileDynamicAddressingCompletedEventHandler

    Public Event GetLocalMeshProfileDynamicAddressingCompleted As GetLocalMeshProfileDynamicAddressingCompletedEventHandler

    Public Event UpdateLocalMeshProfileAddressingTypeCompleted As UpdateLocalMeshProfileAddressingTypeCompletedEventHandler

    Public Event GetLocalMeshProfileAddressingTypeCompleted As GetLocalMeshProfileAddressingTypeCompletedEventHandler

    ''' <summary>
    ''' Ports are added and deleted as dynamic entries but updated as static ones. One port list
    ''' event reports the read side.
    ''' </summary>
    Public Event AddLocalMeshProfileDynamicPortCompleted As AddLocalMeshProfileDynamicPortCompletedEventHandler

    Public Event DeleteLocalMeshProfileDynamicPortCompleted As DeleteLocalMeshProfileDynamicPortCompletedEventHandler

    Public Event UpdateLocalMeshProfileStaticPortCompleted As UpdateLocalMeshProfileStaticPortCompletedEventHandler

    Public Event GetLocalMeshProfilePortListCompleted As GetLocalMeshProfilePortListCompletedEventHandler

    ''' <summary>
    ''' If a WithEvents field holding a soapapi instance is reassigned, Handles-bound handlers for
    ''' these events detach from the old instance and attach to the new one.
    ''' </summary>
    Public Event UpdateLocalMeshProfilePolicyManagerCompleted As UpdateLocalMeshProfilePolicyManagerCompletedEventHandler

End Class
