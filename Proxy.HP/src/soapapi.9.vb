Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event GetSelectedAuthenticatedUsersCompleted As GetSelectedAuthenticatedUsersCompletedEventHandler
    
    '''<remarks/>
    Public Event AddIPSECPolicyCompleted As AddIPSECPolicyCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateIPSECPolicyCompleted As UpdateIPSECPolicyCompletedEventHandler
    
    '''<remarks/>
    Public Event GetIPSECPolicyCompleted As GetIPSECPolicyCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteIPSECPolicyCompleted As DeleteIPSECPolicyCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateIPSECPeerInfoCompleted As UpdateIPSECPeerInfoCompletedEventHandler
    
    '''<remarks/>
    Public Event GetIPSECPeerInfoCompleted As GetIPSECPeerInfoCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateIPSECSecurityInfoCompleted As UpdateIPSECSecurityInfoCompletedEventHandler
    
    '''<remarks/>
    Public Event GetIPSECSecurityInfoCompleted As GetIPSECSecurityInfoCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateIPSECAuthenticationModeCompleted As UpdateIPSECAuthenticationModeCompletedEventHandler
    
    '''<remarks/>
    Public Event GetIPSECAuthenticationModeCompleted As GetIPSECAuthenticationModeCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateIPSECVLANMappingCompleted As UpdateIPSECVLANMappingCompletedEventHandler
    
    '''<remarks/>
    Public Event GetIPSECVLANMappingCompleted As GetIPSECVLANMappingCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateWEBServerPortCompleted As UpdateWEBServerPortCompletedEventHandler
    
    '''<remarks/>
    Public Event GetWEBServerPortCompleted As GetWEBServerPortCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateWEBServerLoginControlCompleted As UpdateWEBServerLoginControlCompletedEventHandler
    
    '''<remarks/>
    Public Event GetWEBServerLoginControlCompleted As GetWEBServerLoginControlCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateWEBServerOperatorLoginControlCompleted As UpdateWEBServerOperatorLoginControlCompletedEventHandler
    
    '''<remarks/>
    Public Event GetWEBServerOperatorLoginControlCompleted As GetWEBServerOperatorLoginControlCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateAdminAuthenticationCompleted As UpdateAdminAuthenticationCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAdminAuthenticationCompleted As GetAdminAuthenticationCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateWEBServerAutoRefreshCompleted As UpdateWEBServerAutoRefreshCompletedEventHandler
    
    '''<remarks/>
    Public Event GetWEBServerAutoRefreshCompleted As GetWEBServerAutoRefreshCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateWEBServerInactivityLogoutCompleted As UpdateWEBServerInactivityLogoutCompletedEventHandler
    
    '''<remarks/>
    Public Event GetWEBServerInactivityLogoutCompleted As GetWEBServerInactivityLogoutCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateWEBServerSecurityPoliciesCompleted As UpdateWEBServerSecurityPoliciesCompletedEventHandler
    
    '''<remarks/>
    Public Event GetWEBServerSecurityPoliciesCompleted As GetWEBServerSecurityPoliciesCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateWEBServerLockingControlCompleted As UpdateWEBServerLockingControlCompletedEventHandler
    
    '''<remarks/>
    Public Event GetWEBServerLockingControlCompleted As GetWEBServerLockingControlCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPInterfaceCompleted As UpdateSNMPInterfaceCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPInterfaceCompleted As GetSNMPInterfaceCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPAgentInterfaceStateCompleted As UpdateSNMPAgentInterfaceStateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPAgentInterfaceStateCompleted As GetSNMPAgentInterfaceStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPAgentInterfacePortCompleted As UpdateSNMPAgentInterfacePortCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPAgentInterfacePortCompleted As GetSNMPAgentInterfacePortCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPAgentInterfaceProtocolVersionCompleted As UpdateSNMPAgentInterfaceProtocolVersionCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPAgentInterfaceProtocolVersionCompleted As GetSNMPAgentInterfaceProtocolVersionCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPTrapInterfaceCompleted As UpdateSNMPTrapInterfaceCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPTrapInterfaceCompleted As GetSNMPTrapInterfaceCompletedEventHandler
    
    '''<remarks/>
    Public Event AddSNMPTrapDestinationCompleted As AddSNMPTrapDestinationCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPTrapDestinationCompleted As UpdateSNMPTrapDestinationCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteSNMPTrapDestinationCompleted As DeleteSNMPTrapDestinationCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllSNMPTrapDestinationsCompleted As DeleteAllSNMPTrapDestinationsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPTrapDestinationCompleted As GetSNMPTrapDestinationCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPTrapDestinationListCompleted As GetSNMPTrapDestinationListCompletedEventHandler
    
    '''<remarks/>
    Public Event AddSNMPUserCompleted As AddSNMPUserCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPUserCompleted As UpdateSNMPUserCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPUserNameCompleted As UpdateSNMPUserNameCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteSNMPUserCompleted As DeleteSNMPUserCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllSNMPUsersCompleted As DeleteAllSNMPUsersCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPUserCompleted As GetSNMPUserCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPUserListCompleted As GetSNMPUserListCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPTrapAuthenticationCompleted As UpdateSNMPTrapAuthenticationCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPTrapAuthenticationCompleted As GetSNMPTrapAuthenticationCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPTrapMaintenanceCompleted As UpdateSNMPTrapMaintenanceCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPTrapMaintenanceCompleted As GetSNMPTrapMaintenanceCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSNMPTrapSyslogCompleted As UpdateSNMPTrapSyslogCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSNMPTrapSyslogCompleted As GetSNMPTrapSyslogCompletedEventHandler
End Class
