Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event GetAccountProfileTerminationActionAttributeCompleted As GetAccountProfileTerminationActionAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event AddAccountProfileCustomAttributeCompleted As AddAccountProfileCustomAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAccountProfileCustomAttributeCompleted As DeleteAccountProfileCustomAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllAccountProfileCustomAttributesCompleted As DeleteAllAccountProfileCustomAttributesCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateAccountProfileCustomAttributeCompleted As UpdateAccountProfileCustomAttributeCompletedEventHandler
    
    '''<remarks/>
    Public Event GetAccountProfileCustomAttributeListCompleted As GetAccountProfileCustomAttributeListCompletedEventHandler
    
    '''<remarks/>
    Public Event AddUserAccountCompleted As AddUserAccountCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteUserAccountCompleted As DeleteUserAccountCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllUserAccountsCompleted As DeleteAllUserAccountsCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountCompleted As UpdateUserAccountCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountCompleted As GetUserAccountCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountUniqueIdCompleted As GetUserAccountUniqueIdCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountNameCompleted As UpdateUserAccountNameCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountListCompleted As GetUserAccountListCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountMaxConcurrentSessionCompleted As UpdateUserAccountMaxConcurrentSessionCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountMaxConcurrentSessionCompleted As GetUserAccountMaxConcurrentSessionCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountChargeableUserIdentityCompleted As UpdateUserAccountChargeableUserIdentityCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountChargeableUserIdentityCompleted As GetUserAccountChargeableUserIdentityCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountIdleTimeoutCompleted As UpdateUserAccountIdleTimeoutCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountIdleTimeoutCompleted As GetUserAccountIdleTimeoutCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountReauthenticationPeriodCompleted As UpdateUserAccountReauthenticationPeriodCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountReauthenticationPeriodCompleted As GetUserAccountReauthenticationPeriodCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountValidityCompleted As UpdateUserAccountValidityCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountValidityCompleted As GetUserAccountValidityCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountValidityMethodCompleted As UpdateUserAccountValidityMethodCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountValidityMethodCompleted As GetUserAccountValidityMethodCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountValiditySubscriptionPlanCompleted As UpdateUserAccountValiditySubscriptionPlanCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountValiditySubscriptionPlanCompleted As GetUserAccountValiditySubscriptionPlanCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountValidityDateTimeCompleted As UpdateUserAccountValidityDateTimeCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountValidityDateTimeCompleted As GetUserAccountValidityDateTimeCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountEgressVLANCompleted As UpdateUserAccountEgressVLANCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountEgressVLANCompleted As GetUserAccountEgressVLANCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountRemovalSettingsCompleted As UpdateUserAccountRemovalSettingsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountRemovalSettingsCompleted As GetUserAccountRemovalSettingsCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountAccessControlledRestrictionCompleted As UpdateUserAccountAccessControlledRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountAccessControlledRestrictionCompleted As GetUserAccountAccessControlledRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserAccountNonAccessControlledRestrictionCompleted As UpdateUserAccountNonAccessControlledRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountNonAccessControlledRestrictionCompleted As GetUserAccountNonAccessControlledRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event AddUserAccountAccessControlledAccountProfileRestrictionCompleted As AddUserAccountAccessControlledAccountProfileRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteUserAccountAccessControlledAccountProfileRestrictionCompleted As DeleteUserAccountAccessControlledAccountProfileRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllUserAccountAccessControlledAccountProfileRestrictionsCompleted As DeleteAllUserAccountAccessControlledAccountProfileRestrictionsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountAccessControlledAccountProfileRestrictionListCompleted As GetUserAccountAccessControlledAccountProfileRestrictionListCompletedEventHandler
    
    '''<remarks/>
    Public Event AddUserAccountAccessControlledVirtualSCRestrictionCompleted As AddUserAccountAccessControlledVirtualSCRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteUserAccountAccessControlledVirtualSCRestrictionCompleted As DeleteUserAccountAccessControlledVirtualSCRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllUserAccountAccessControlledVirtualSCRestrictionsCompleted As DeleteAllUserAccountAccessControlledVirtualSCRestrictionsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountAccessControlledVirtualSCRestrictionListCompleted As GetUserAccountAccessControlledVirtualSCRestrictionListCompletedEventHandler
    
    '''<remarks/>
    Public Event AddUserAccountNonAccessControlledAccountProfileRestrictionCompleted As AddUserAccountNonAccessControlledAccountProfileRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteUserAccountNonAccessControlledAccountProfileRestrictionCompleted As DeleteUserAccountNonAccessControlledAccountProfileRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsCompleted As DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserAccountNonAccessControlledAccountProfileRestrictionListCompleted As GetUserAccountNonAccessControlledAccountProfileRestrictionListCompletedEventHandler
    
    '''<remarks/>
    Public Event AddUserAccountNonAccessControlledVirtualSCRestrictionCompleted As AddUserAccountNonAccessControlledVirtualSCRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteUserAccountNonAccessControlledVirtualSCRestrictionCompleted As DeleteUserAccountNonAccessControlledVirtualSCRestrictionCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsCompleted As DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsCompletedEventHandler
    
End Class
