Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event UpdateVirtualSCIdentityStationsByIPOnlyStateCompleted As UpdateVirtualSCIdentityStationsByIPOnlyStateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSCIdentityStationsByIPOnlyStateCompleted As GetVirtualSCIdentityStationsByIPOnlyStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateVirtualSCAccessControlLocalNASIdCompleted As UpdateVirtualSCAccessControlLocalNASIdCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSCAccessControlLocalNASIdCompleted As GetVirtualSCAccessControlLocalNASIdCompletedEventHandler
    
    '''<remarks/>
    Public Event AddVirtualSCLocalUserCompleted As AddVirtualSCLocalUserCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateVirtualSCLocalUserCompleted As UpdateVirtualSCLocalUserCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteVirtualSCLocalUserCompleted As DeleteVirtualSCLocalUserCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSCLocalUserCompleted As GetVirtualSCLocalUserCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSCLocalUsersListCompleted As GetVirtualSCLocalUsersListCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteLogoutVirtualSCLocalUserCompleted As ExecuteLogoutVirtualSCLocalUserCompletedEventHandler
    
    '''<remarks/>
    Public Event AddRADIUSProfileCompleted As AddRADIUSProfileCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRADIUSProfileCompleted As UpdateRADIUSProfileCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRADIUSProfileNameCompleted As UpdateRADIUSProfileNameCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteRADIUSProfileCompleted As DeleteRADIUSProfileCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllRADIUSProfilesCompleted As DeleteAllRADIUSProfilesCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllRADIUSRealmsCompleted As DeleteAllRADIUSRealmsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSProfileCompleted As GetRADIUSProfileCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSProfileUniqueIdCompleted As GetRADIUSProfileUniqueIdCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSProfileListCompleted As GetRADIUSProfileListCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRADIUSProfileServerCompleted As UpdateRADIUSProfileServerCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSProfileServerCompleted As GetRADIUSProfileServerCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRADIUSServerAllowedAuthenticationMethodCompleted As UpdateRADIUSServerAllowedAuthenticationMethodCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSServerAllowedAuthenticationMethodCompleted As GetRADIUSServerAllowedAuthenticationMethodCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRADIUSServerProxyDetectSSIDFromNASIdStateCompleted As UpdateRADIUSServerProxyDetectSSIDFromNASIdStateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSServerProxyDetectSSIDFromNASIdStateCompleted As GetRADIUSServerProxyDetectSSIDFromNASIdStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRADIUSServerProxyAccountingSessionNumberCompleted As UpdateRADIUSServerProxyAccountingSessionNumberCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSServerProxyAccountingSessionNumberCompleted As GetRADIUSServerProxyAccountingSessionNumberCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRADIUSServerClientAuthorizationStateCompleted As UpdateRADIUSServerClientAuthorizationStateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSServerClientAuthorizationStateCompleted As GetRADIUSServerClientAuthorizationStateCompletedEventHandler
    
    '''<remarks/>
    Public Event AddRADIUSServerClientAuthorizationCompleted As AddRADIUSServerClientAuthorizationCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteRADIUSServerClientAuthorizationCompleted As DeleteRADIUSServerClientAuthorizationCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllRADIUSServerClientAuthorizationCompleted As DeleteAllRADIUSServerClientAuthorizationCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSServerClientAuthorizationListCompleted As GetRADIUSServerClientAuthorizationListCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRADIUSServerDefaultSecretStateCompleted As UpdateRADIUSServerDefaultSecretStateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSServerDefaultSecretStateCompleted As GetRADIUSServerDefaultSecretStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRADIUSServerDefaultSecretCompleted As UpdateRADIUSServerDefaultSecretCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRADIUSServerDefaultSecretCompleted As GetRADIUSServerDefaultSecretCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllSubsectionCompleted As DeleteAllSubsectionCompletedEventHandler
    
    '''<remarks/>
    Public Event AddAccountProfileCompleted As AddAccountProfileCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAccountProfileCompleted As DeleteAccountProfileCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllAccountProfilesCompleted As DeleteAllAccountProfilesCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateAccountProfileNameCompleted As UpdateAccountProfileNameCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAccountProfileUniqueIdCompleted As GetAccountProfileUniqueIdCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAccountProfileListCompleted As GetAccountProfileListCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateAccountProfileAccessControlStateCompleted As UpdateAccountProfileAccessControlStateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAccountProfileAccessControlStateCompleted As GetAccountProfileAccessControlStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateAccountProfileBooleanAttributeCompleted As UpdateAccountProfileBooleanAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAccountProfileBooleanAttributeCompleted As GetAccountProfileBooleanAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateAccountProfileIntAttributeCompleted As UpdateAccountProfileIntAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAccountProfileIntAttributeCompleted As GetAccountProfileIntAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateAccountProfileStringAttributeCompleted As UpdateAccountProfileStringAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAccountProfileStringAttributeCompleted As GetAccountProfileStringAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateAccountProfileBandwidthLevelAttributeCompleted As UpdateAccountProfileBandwidthLevelAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAccountProfileBandwidthLevelAttributeCompleted As GetAccountProfileBandwidthLevelAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateAccountProfileTerminationActionAttributeCompleted As UpdateAccountProfileTerminationActionAttributeCompletedEventHandler
    
End Class
