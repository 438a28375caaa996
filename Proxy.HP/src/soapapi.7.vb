' Declares the completion events of soapapi, a SOAP-over-HTTP client proxy that inherits its
' request plumbing from SoapHttpClientProtocol. Each event has its own delegate type, so a handler
' must match that delegate's signature to be attached. Visual Basic lets only the declaring class
' raise an event, so these can be raised only from code inside soapapi, and raising one that has
' no subscriber does nothing. The events come in families: Add, Delete, DeleteAll and GetList sets
' for collections, and Update and Get pairs for single settings. Option Strict Off allows late
' binding and implicit narrowing conversions in this part of the class, while Option Explicit On
' still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Callers subscribe either with AddHandler, or by holding a soapapi instance in a WithEvents
    ''' variable and using Handles clauses. Either way, the handler's parameters must fit the
    ''' delegate named after the event.
    ''' </summary>
    Public Event DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsCompleted As DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsCompletedEventHandler

    ''' <summary>
    ''' The GetList completion closes the account-profile restriction family for access-controlled
    ''' Active Directory groups. A handler attached here is not called for the DeleteAll event
    ''' above, because each operation has its own event.
    ''' </summary>
    Public Event GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListCompleted As GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListCompletedEventHandler

    ''' <summary>
    ''' The virtual SC restriction events for access-controlled groups follow the same Add, Delete,
    ''' DeleteAll, GetList order. A subscriber that tracks every change to that collection must
    ''' attach to all four.
    ''' </summary>
    Public Event AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompleted As AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompletedEventHandler

    Public Event DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompleted As DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionCompletedEventHandler

    Public Event DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsCompleted As DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsCompletedEventHandler

    Public Event GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListCompleted As GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListCompletedEventHandler

    ''' <summary>
    ''' The restriction families repeat here for non-access-controlled groups. They begin with an
    ''' Update and Get pair for a single restriction instead of an Add and Delete set.
    ''' </summary>
    Public Event UpdateActiveDirectoryGroupNonAccessControlledRestrictionCompleted As UpdateActiveDirectoryGroupNonAccessControlledRestrictionCompletedEventHandler

    Public Event GetActiveDirectoryGroupNonAccessControlledRestrictionCompleted As GetActiveDirectoryGroupNonAccessControlledRestrictionCompletedEventHandler

    Public Event AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompleted As AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompletedEventHandler

    Public Event DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompleted As DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionCompletedEventHandler

    Public Event DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsCompleted As DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsCompletedEventHandler

    Public Event GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListCompleted As GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListCompletedEventHandler

    Public Event AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompleted As AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompletedEventHandler

    Public Event DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompleted As DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionCompletedEventHandler

    Public Event DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsCompleted As DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsCompletedEventHandler

    Public Event GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListCompleted As GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListCompletedEventHandler

    ''' <summary>
    ''' Local configuration events start here. The access list family has separate Add, Delete and
    ''' Get completions, so a handler on one of them sees only that kind of operation.
    ''' </summary>
    Public Event AddLocalConfigAccessListCompleted As AddLocalConfigAccessListCompletedEventHandler

    Public Event DeleteLocalConfigAccessListCompleted As DeleteLocalConfigAccessListCompletedEventHandler

    Public Event GetLocalConfigAccessListCompleted As GetLocalConfigAccessListCompletedEventHandler

    ''' <summary>
    ''' UseAccessList and UseAccessListUnauth, below, are separate settings. Each has its own Update
    ''' and Get event, so handlers for one are never invoked for the other.
    ''' </summary>
    Public Event UpdateLocalConfigUseAccessListCompleted As UpdateLocalConfigUseAccessListCompletedEventHandler

    Public Event GetLocalConfigUseAccessListCompleted As GetLocalConfigUseAccessListCompletedEventHandler

    Public Event UpdateLocalConfigUseAccessListUnauthCompleted As UpdateLocalConfigUseAccessListUnauthCompletedEventHandler

    Public Event GetLocalConfigUseAccessListUnauthCompleted As GetLocalConfigUseAccessListUnauthCompletedEventHandler

    ''' <summary>
    ''' The upstream proxy, SSL certificate URL and config file URL settings each form an Update
    ''' then Get pair. Every pair needs its own handlers.
    ''' </summary>
    Public Event UpdateLocalConfigHTTPProxyUpstreamCompleted As UpdateLocalConfigHTTPProxyUpstreamCompletedEventHandler

    Public Event GetLocalConfigHTTPProxyUpstreamCompleted As GetLocalConfigHTTPProxyUpstreamCompletedEventHandler

    Public Event UpdateLocalConfigSSLCertificateURLCompleted As UpdateLocalConfigSSLCertificateURLCompletedEventHandler

    Public Event GetLocalConfigSSLCertificateURLCompleted As GetLocalConfigSSLCertificateURLCompletedEventHandler

    Public Event UpdateLocalConfigConfigFileURLCompleted As UpdateLocalConfigConfigFileURLCompletedEventHandler

    Public Event GetLocalConfigConfigFileURLCompleted As GetLocalConfigConfigFileURLCompletedEventHandler

    ''' <summary>
    ''' The MAC address access list mirrors the access list trio above with Add, Delete and Get
    ''' completions.
    ''' </summary>
    Public Event AddLocalConfigMACAddressAccessListCompleted As AddLocalConfigMACAddressAccessListCompletedEventHandler

    Public Event DeleteLocalConfigMACAddressAccessListCompleted As DeleteLocalConfigMACAddressAccessListCompletedEventHandler

    Public Event GetLocalConfigMACAddressAccessListCompleted As GetLocalConfigMACAddressAccessListCompletedEventHandler

    ''' <summary>
    ''' The default user settings from here through UsePublicIPSubnet are Update and Get pairs. The
    ''' DNAT server collection interrupts them.
    ''' </summary>
    Public Event UpdateLocalConfigDefaultUserAccountingInterimUpdateCompleted As UpdateLocalConfigDefaultUserAccountingInterimUpdateCompletedEventHandler

    Public Event GetLocalConfigDefaultUserAccountingInterimUpdateCompleted As GetLocalConfigDefaultUserAccountingInterimUpdateCompletedEventHandler

    Public Event UpdateLocalConfigDefaultUserQuotaCompleted As UpdateLocalConfigDefaultUserQuotaCompletedEventHandler

    Public Event GetLocalConfigDefaultUserQuotaCompleted As GetLocalConfigDefaultUserQuotaCompletedEventHandler

    Public Event UpdateLocalConfigDefaultUserTimeoutsCompleted As UpdateLocalConfigDefaultUserTimeoutsCompletedEventHandler

    Public Event GetLocalConfigDefaultUserTimeoutsCompleted As GetLocalConfigDefaultUserTimeoutsCompletedEventHandler

    ''' <summary>
    ''' The DNAT server collection uses Add, Delete and GetList completions, like the list families
    ''' elsewhere in this class.
    ''' </summary>
    Public Event AddLocalConfigDNATServerCompleted As AddLocalConfigDNATServerCompletedEventHandler

    Public Event DeleteLocalConfigDNATServerCompleted As DeleteLocalConfigDNATServerCompletedEventHandler

    Public Event GetLocalConfigDNATServerListCompleted As GetLocalConfigDNATServerListCompletedEventHandler

    Public Event UpdateLocalConfigDefaultUserSMTPServerCompleted As UpdateLocalConfigDefaultUserSMTPServerCompletedEventHandler

    Public Event GetLocalConfigDefaultUserSMTPServerCompleted As GetLocalConfigDefaultUserSMTPServerCompletedEventHandler

    Public Event UpdateLocalConfigDefaultUserOneToOneNATCompleted As UpdateLocalConfigDefaultUserOneToOneNATCompletedEventHandler

    Public Event GetLocalConfigDefaultUserOneToOneNATCompleted As GetLocalConfigDefaultUserOneToOneNATCompletedEventHandler

    Public Event UpdateLocalConfigDefaultUserUsePublicIPSubnetCompleted As UpdateLocalConfigDefaultUserUsePublicIPSubnetCompletedEventHandler

    Public Event GetLocalConfigDefaultUserUsePublicIPSubnetCompleted As GetLocalConfigDefaultUserUsePublicIPSubnetCompletedEventHandler

    Public Event UpdateLocalConfigInternalPagesURLsCompleted As UpdateLocalConfigInternalPagesURLsCompletedEventHandler

    Public Event GetLocalConfigInternalPagesURLsCompleted As GetLocalConfigInternalPagesURLsCompletedEventHandler

    ''' <summary>
    ''' The custom pages URL update is the last event in this block. Like every event here, it has
    ''' no effect until a handler is attached and soapapi raises it.
    ''' </summary>
    Public Event UpdateLocalConfigCustomPagesURLCompleted As UpdateLocalConfigCustomPagesURLCompletedEventHandler

End Class
