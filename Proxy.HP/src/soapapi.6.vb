' Declares the completion events of a SOAP client proxy that derives from SoapHttpClientProtocol,
' with one event per remote operation across user accounts, subscription plans and Active
' Directory groups. Each event is typed by its own handler delegate, and that delegate fixes the
' parameters a listener must accept. The class adds no fields here; URL, credentials and HTTP
' settings come from the base class. The Option statements must stay ahead of the Imports and the
' class, because Visual Basic rejects them anywhere later. Strict Off permits late binding and
' implicit narrowing conversions in this class.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each event below follows the same form. A listener subscribes with AddHandler and AddressOf,
    ''' or declares the proxy variable WithEvents and marks its handler with Handles.
    ''' </summary>
    Public Event GetUserAccountNonAccessControlledVirtualSCRestrictionListCompleted As GetUserAccountNonAccessControlledVirtualSCRestrictionListCompletedEventHandler
    
    ''' <summary>
    ''' Only code inside soapapi can raise these events with RaiseEvent. When nothing has
    ''' subscribed, RaiseEvent does nothing and does not throw.
    ''' </summary>
    Public Event ExecuteUserAccountLogoutCompleted As ExecuteUserAccountLogoutCompletedEventHandler
    
    Public Event GetUserAccountStatusCompleted As GetUserAccountStatusCompletedEventHandler
    
    ''' <summary>
    ''' A handler runs synchronously on whichever thread raises the event. A handler that updates UI
    ''' controls must therefore marshal the work to the UI thread itself.
    ''' </summary>
    Public Event ExecuteBackupUserAccountsPersistentDataCompleted As ExecuteBackupUserAccountsPersistentDataCompletedEventHandler
    
    Public Event ExecuteUserAccountRenewPlanCompleted As ExecuteUserAccountRenewPlanCompletedEventHandler
    
    ''' <summary>
    ''' The subscription plan events begin here. Add, Delete and DeleteAll each have a separate
    ''' event, so a listener attached to one is not called for the others.
    ''' </summary>
    Public Event AddSubscriptionPlanCompleted As AddSubscriptionPlanCompletedEventHandler
    
    Public Event DeleteSubscriptionPlanCompleted As DeleteSubscriptionPlanCompletedEventHandler
    
    Public Event DeleteAllSubscriptionPlansCompleted As DeleteAllSubscriptionPlansCompletedEventHandler
    
    Public Event UpdateSubscriptionPlanNameCompleted As UpdateSubscriptionPlanNameCompletedEventHandler
    
    Public Event GetSubscriptionPlanUniqueIdCompleted As GetSubscriptionPlanUniqueIdCompletedEventHandler
    
    Public Event GetSubscriptionPlanListCompleted As GetSubscriptionPlanListCompletedEventHandler
    
    ''' <summary>
    ''' The Update and Get events come in pairs, one pair per plan setting. A caller that writes a
    ''' value and then reads it back needs a handler on each event of the pair.
    ''' </summary>
    Public Event UpdateSubscriptionPlanOnlineTimeStateCompleted As UpdateSubscriptionPlanOnlineTimeStateCompletedEventHandler
    
    Public Event UpdateSubscriptionPlanValidityPeriodStateCompleted As UpdateSubscriptionPlanValidityPeriodStateCompletedEventHandler
    
    Public Event GetSubscriptionPlanOnlineTimeStateCompleted As GetSubscriptionPlanOnlineTimeStateCompletedEventHandler
    
    Public Event GetSubscriptionPlanValidityPeriodStateCompleted As GetSubscriptionPlanValidityPeriodStateCompletedEventHandler
    
    Public Event UpdateSubscriptionPlanOnlineTimeCompleted As UpdateSubscriptionPlanOnlineTimeCompletedEventHandler
    
    Public Event GetSubscriptionPlanOnlineTimeCompleted As GetSubscriptionPlanOnlineTimeCompletedEventHandler
    
    Public Event UpdateSubscriptionPlanValidityPeriodMethodStateCompleted As UpdateSubscriptionPlanValidityPeriodMethodStateCompletedEventHandler
    
    Public Event GetSubscriptionPlanValidityPeriodMethodStateCompleted As GetSubscriptionPlanValidityPeriodMethodStateCompletedEventHandler
    
    ''' <summary>
    ''' The validity period events come in four forms: For, Between, From and Until. Each form has
    ''' its own Update and Get event, so each needs its own subscription.
    ''' </summary>
    Public Event UpdateSubscriptionPlanValidityPeriodForCompleted As UpdateSubscriptionPlanValidityPeriodForCompletedEventHandler
    
    Public Event GetSubscriptionPlanValidityPeriodForCompleted As GetSubscriptionPlanValidityPeriodForCompletedEventHandler
    
    Public Event UpdateSubscriptionPlanValidityPeriodBetweenCompleted As UpdateSubscriptionPlanValidityPeriodBetweenCompletedEventHandler
    
    Public Event GetSubscriptionPlanValidityPeriodBetweenCompleted As GetSubscriptionPlanValidityPeriodBetweenCompletedEventHandler
    
    Public Event UpdateSubscriptionPlanValidityPeriodFromCompleted As UpdateSubscriptionPlanValidityPeriodFromCompletedEventHandler
    
    Public Event GetSubscriptionPlanValidityPeriodFromCompleted As GetSubscriptionPlanValidityPeriodFromCompletedEventHandler
    
    Public Event UpdateSubscriptionPlanValidityPeriodUntilCompleted As UpdateSubscriptionPlanValidityPeriodUntilCompletedEventHandler
    
    Public Event GetSubscriptionPlanValidityPeriodUntilCompleted As GetSubscriptionPlanValidityPeriodUntilCompletedEventHandler
    
    ''' <summary>
    ''' The Boolean, Int and BandwidthLevel attribute events differ only in their delegate types. A
    ''' handler written for one of these delegates cannot be attached to another event unless its
    ''' parameters are compatible.
    ''' </summary>
    Public Event UpdateSubscriptionPlanBooleanAttributeCompleted As UpdateSubscriptionPlanBooleanAttributeCompletedEventHandler
    
    Public Event GetSubscriptionPlanBooleanAttributeCompleted As GetSubscriptionPlanBooleanAttributeCompletedEventHandler
    
    Public Event UpdateSubscriptionPlanIntAttributeCompleted As UpdateSubscriptionPlanIntAttributeCompletedEventHandler
    
    Public Event GetSubscriptionPlanIntAttributeCompleted As GetSubscriptionPlanIntAttributeCompletedEventHandler
    
    Public Event UpdateSubscriptionPlanBandwidthLevelAttributeCompleted As UpdateSubscriptionPlanBandwidthLevelAttributeCompletedEventHandler
    
    Public Event GetSubscriptionPlanBandwidthLevelAttributeCompleted As GetSubscriptionPlanBandwidthLevelAttributeCompletedEventHandler
    
    ''' <summary>
    ''' The Active Directory events begin here, starting with settings and the realm join and then
    ''' covering groups.
    ''' </summary>
    Public Event UpdateActiveDirectorySettingsCompleted As UpdateActiveDirectorySettingsCompletedEventHandler
    
    Public Event GetActiveDirectorySettingsCompleted As GetActiveDirectorySettingsCompletedEventHandler
    
    Public Event ExecuteActiveDirectoryJoinRealmCompleted As ExecuteActiveDirectoryJoinRealmCompletedEventHandler
    
    Public Event AddActiveDirectoryGroupCompleted As AddActiveDirectoryGroupCompletedEventHandler
    
    Public Event DeleteActiveDirectoryGroupCompleted As DeleteActiveDirectoryGroupCompletedEventHandler
    
    Public Event DeleteAllActiveDirectoryGroupsCompleted As DeleteAllActiveDirectoryGroupsCompletedEventHandler
    
    Public Event UpdateActiveDirectoryGroupCompleted As UpdateActiveDirectoryGroupCompletedEventHandler
    
    Public Event UpdateActiveDirectoryGroupNameCompleted As UpdateActiveDirectoryGroupNameCompletedEventHandler
    
    ''' <summary>
    ''' This reset event has no matching Get event. A listener that needs the resulting group names
    ''' has to subscribe to the group list events as well.
    ''' </summary>
    Public Event ResetActiveDirectoryDefaultGroupNamesCompleted As ResetActiveDirectoryDefaultGroupNamesCompletedEventHandler
    
    Public Event UpdateActiveDirectoryGroupPushBackPriorityCompleted As UpdateActiveDirectoryGroupPushBackPriorityCompletedEventHandler
    
    Public Event GetActiveDirectoryGroupPriorityListCompleted As GetActiveDirectoryGroupPriorityListCompletedEventHandler
    
    Public Event GetActiveDirectoryGroupCompleted As GetActiveDirectoryGroupCompletedEventHandler
    
    Public Event GetActiveDirectoryGroupListCompleted As GetActiveDirectoryGroupListCompletedEventHandler
    
    ''' <summary>
    ''' Egress interface and restriction settings for a group use the same Update/Get pairing as the
    ''' plan attributes.
    ''' </summary>
    Public Event UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceCompleted As UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceCompletedEventHandler
    
    Public Event GetActiveDirectoryGroupNonAccessControlledEgressInterfaceCompleted As GetActiveDirectoryGroupNonAccessControlledEgressInterfaceCompletedEventHandler
    
    Public Event UpdateActiveDirectoryGroupAccessControlledRestrictionCompleted As UpdateActiveDirectoryGroupAccessControlledRestrictionCompletedEventHandler
    
    Public Event GetActiveDirectoryGroupAccessControlledRestrictionCompleted As GetActiveDirectoryGroupAccessControlledRestrictionCompletedEventHandler
    
    ''' <summary>
    ''' The last pair is an Add and a Delete for a group's account profile restriction. Any new
    ''' remote operation needs a new event here, declared with its own matching handler delegate
    ''' type.
    ''' </summary>
    Public Event AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompleted As AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompletedEventHandler
    
    Public Event DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompleted As DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionCompletedEventHandler
    
End Class
