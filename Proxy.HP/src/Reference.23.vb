' Declares the handler signatures for completion events of asynchronous SOAP calls, one per remote
' Get operation, plus one XML-serializable enum used in message contracts. Each delegate pairs the
' Object that raised the event with an args type named after the same operation, so a handler
' built for one operation is type-checked against that operation's outcome only. A subscriber
' attaches a method matching the signature, starts the call, and reads the outcome from e when the
' handler runs. No delegate returns a value, so e is the only channel back. XmlSerializer reads
' and writes the enum by member name within its declared XML namespace.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Every delegate below has the same shape. Because sender is typed Object, a handler that needs
''' the raising object must cast it: DirectCast throws InvalidCastException when the object is of
''' another type, while TryCast yields Nothing and lets the handler check first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanValidityPeriodUntilCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanValidityPeriodUntilCompletedEventArgs)

''' <summary>
''' Because these are Subs, a handler cannot hand a value back to whoever raised the event. Anything
''' it computes must be stored elsewhere, and the outcome of the remote call is read from e rather
''' than from a return value.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanValidityPeriodStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanValidityPeriodStateCompletedEventArgs)

''' <summary>
''' Visual Basic's relaxed delegate conversion lets AddHandler accept a Sub with no parameters for a
''' signature like this one. That is enough when the handler only needs to know that the call
''' finished and never inspects sender or e.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanValidityPeriodMethodStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanValidityPeriodMethodStateCompletedEventArgs)

''' <summary>
''' A variable of this type can hold several handlers combined. Invoking it calls them in the order
''' they were added, and each receives the same e instance, so a change a handler makes through a
''' writable member of e is visible to every handler after it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanValidityPeriodFromCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanValidityPeriodFromCompletedEventArgs)

''' <summary>
''' If one handler in a combined list throws, the exception propagates to the invoker and the
''' handlers after it are not called. Handlers that must all run should catch their own exceptions.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanValidityPeriodForCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanValidityPeriodForCompletedEventArgs)

''' <summary>
''' Calling a variable of this type directly while it is Nothing throws NullReferenceException. VB's
''' RaiseEvent statement checks for Nothing first, so an event with no subscribers is simply
''' skipped.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSystemInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetSystemInfoCompletedEventArgs)

''' <summary>
''' Subscribing an instance method stores a reference to that instance inside the delegate. The
''' subscriber therefore stays reachable as long as the publisher holds the handler, and detaching
''' it with RemoveHandler once it is finished lets it be collected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTeamConnectivityCompletedEventHandler(ByVal sender As Object, ByVal e As GetTeamConnectivityCompletedEventArgs)

''' <summary>
''' RemoveHandler only detaches a delegate equal to one previously added, meaning the same target
''' object and the same method. A lambda written twice produces two different delegates, so keep the
''' lambda in a variable when it must later be removed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTeamManagementInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As GetTeamManagementInterfaceCompletedEventArgs)

''' <summary>
''' Reassigning e inside a handler changes only that handler's copy of the reference, because the
''' parameter is ByVal. Later handlers in the list still receive the original object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTeamManagerStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetTeamManagerStateCompletedEventArgs)

''' <summary>
''' These types are Public and declared at namespace level, so other assemblies can bind to them.
''' Changing a parameter type or the parameter order forces every compiled subscriber to be rebuilt
''' against the new signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTeamMemberCompletedEventHandler(ByVal sender As Object, ByVal e As GetTeamMemberCompletedEventArgs)

''' <summary>
''' GeneratedCodeAttribute marks each of these types as tool output. Code analysis tools commonly
''' leave such types out of their warnings, so problems here are less likely to be reported than in
''' hand-written code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTeamMemberGRETunnelCompletedEventHandler(ByVal sender As Object, ByVal e As GetTeamMemberGRETunnelCompletedEventArgs)

''' <summary>
''' Delegate names mirror operation names exactly, including case. For the operation
''' GetTeamMemberList, the handler type is GetTeamMemberList plus CompletedEventHandler, and the
''' args type is GetTeamMemberList plus CompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTeamMemberListCompletedEventHandler(ByVal sender As Object, ByVal e As GetTeamMemberListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTeamMemberLogCompletedEventHandler(ByVal sender As Object, ByVal e As GetTeamMemberLogCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTeamMemberVLANStaticIPCompletedEventHandler(ByVal sender As Object, ByVal e As GetTeamMemberVLANStaticIPCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTeamStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetTeamStateCompletedEventArgs)

''' <summary>
''' One handler method can be attached to several objects that raise this event. sender is what
''' tells those raisers apart, since e identifies the outcome, not the object that produced it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTimeServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetTimeServerCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTimeServerModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetTimeServerModeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetTimezoneRuleCompletedEventHandler(ByVal sender As Object, ByVal e As GetTimezoneRuleCompletedEventArgs)

''' <summary>
''' The user-account delegates below come in AccessControlled and NonAccessControlled pairs, and
''' each member of a pair has its own args type. A single typed handler therefore cannot serve both,
''' but a parameterless Sub, or one taking Object for both parameters, is accepted for either
''' through relaxed conversion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountAccessControlledAccountProfileRestrictionListCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountAccessControlledAccountProfileRestrictionListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountAccessControlledRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountAccessControlledRestrictionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountAccessControlledVirtualSCRestrictionListCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountAccessControlledVirtualSCRestrictionListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountChargeableUserIdentityCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountChargeableUserIdentityCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountEgressVLANCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountEgressVLANCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountIdleTimeoutCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountIdleTimeoutCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountListCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountMaxConcurrentSessionCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountMaxConcurrentSessionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountNonAccessControlledAccountProfileRestrictionListCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountNonAccessControlledAccountProfileRestrictionListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountNonAccessControlledRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountNonAccessControlledRestrictionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountNonAccessControlledVirtualSCRestrictionListCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountNonAccessControlledVirtualSCRestrictionListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountReauthenticationPeriodCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountReauthenticationPeriodCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountRemovalSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountRemovalSettingsCompletedEventArgs)

''' <summary>
''' A handler can detach itself while it runs. The current invocation still finishes the list it
''' started with, because removing a handler builds a new delegate instead of altering the one being
''' invoked.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountUniqueIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountUniqueIdCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountValidityCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountValidityCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountValidityDateTimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountValidityDateTimeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountValidityMethodCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountValidityMethodCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserAccountValiditySubscriptionPlanCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserAccountValiditySubscriptionPlanCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserReauthenticationOnLocationChangeStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserReauthenticationOnLocationChangeStateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetUserTrackingSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserTrackingSettingsCompletedEventArgs)

''' <summary>
''' GetVLANBridgeSpanningTreeProtocol and its WithPriority variant are separate operations with
''' separate args types. A handler written against one is checked against a different args type when
''' attached to the other, even though the names overlap.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVLANBridgeSpanningTreeProtocolCompletedEventHandler(ByVal sender As Object, ByVal e As GetVLANBridgeSpanningTreeProtocolCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVLANBridgeSpanningTreeProtocolWithPriorityCompletedEventHandler(ByVal sender As Object, ByVal e As GetVLANBridgeSpanningTreeProtocolWithPriorityCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVLANCompletedEventHandler(ByVal sender As Object, ByVal e As GetVLANCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVLANListCompletedEventHandler(ByVal sender As Object, ByVal e As GetVLANListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVPNAddressPoolCompletedEventHandler(ByVal sender As Object, ByVal e As GetVPNAddressPoolCompletedEventArgs)

''' <summary>
''' The VirtualSC handlers below form the largest run in this list. Code that treats them uniformly,
''' for example logging every completion, can attach one Sub taking Object for both parameters,
''' because relaxed conversion accepts wider parameter types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSC8021XCalledStationIdContentCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSC8021XCalledStationIdContentCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCAccessControlCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCAccessControlCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCAccessControlLocalNASIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCAccessControlLocalNASIdCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCBandwidthControlCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCBandwidthControlCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCBeaconCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCBeaconCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCBroadcastCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCBroadcastCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCDHCPRelayCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCDHCPRelayCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCDHCPServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCDHCPServerCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCDataRateCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCDataRateCompletedEventArgs)

''' <summary>
''' Invoking a variable of any of these types, either through Invoke or with parentheses, runs its
''' handlers synchronously on the calling thread.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCDisplay8021xSessionPageCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCDisplay8021xSessionPageCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCEgressMappingCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCEgressMappingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCForceDataTunnelingStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCForceDataTunnelingStateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCHTMLAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCHTMLAuthenticationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCHTMLRedirectCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCHTMLRedirectCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCIPFiltersCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCIPFiltersCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCIPFiltersStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCIPFiltersStateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCIPQosProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCIPQosProfilesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCIdentityStationsByIPOnlyStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCIdentityStationsByIPOnlyStateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCIngressMappingCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCIngressMappingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCIngressTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCIngressTypeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCL2FastAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCL2FastAuthenticationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCL3MobilityCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCL3MobilityCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCL3MobilityStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCL3MobilityStateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCListCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCLocalUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCLocalUserCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCLocalUsersListCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCLocalUsersListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCLocationAwareCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCLocationAwareCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCMACAuthTimeoutCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCMACAuthTimeoutCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCMACBasedAuthCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCMACBasedAuthCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCMACBasedCalledStationIdContentCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCMACBasedCalledStationIdContentCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCMACFiltersCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCMACFiltersCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCMACFiltersModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCMACFiltersModeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCMaxAssociationCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCMaxAssociationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCPSKCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCPSKCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCPhyDataRateCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCPhyDataRateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCPublicForwardingCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCPublicForwardingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCRadioAssignationCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCRadioAssignationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCRadioStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCRadioStateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCRealmStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCRealmStateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCSSIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCSSIDCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCSecurityCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCSecurityCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCUniqueIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCUniqueIdCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCUseAccessControllerCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCUseAccessControllerCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCUseForAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCUseForAuthenticationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCUserRateCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCUserRateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCVPNAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCVPNAuthenticationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCWEPCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCWEPCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCWPAAtMSCCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCWPAAtMSCCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCWirelessQoSCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCWirelessQoSCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCWirelessSecurityFilterCustomCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCWirelessSecurityFilterCustomCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCWirelessSecurityFilterMACCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCWirelessSecurityFilterMACCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCWirelessSecurityFilterModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCWirelessSecurityFilterModeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetVirtualSCWirelessToLANBridgingCompletedEventHandler(ByVal sender As Object, ByVal e As GetVirtualSCWirelessToLANBridgingCompletedEventArgs)

''' <summary>
''' Handlers can be attached with AddHandler at run time, or declared with Handles on a WithEvents
''' field. Both require a method compatible with this signature, and with Handles the subscription
''' moves to whatever object is assigned to the field.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWDSCompletedEventHandler(ByVal sender As Object, ByVal e As GetWDSCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWDSInterfacesStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetWDSInterfacesStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWDSPSKCompletedEventHandler(ByVal sender As Object, ByVal e As GetWDSPSKCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWDSQoSCompletedEventHandler(ByVal sender As Object, ByVal e As GetWDSQoSCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWDSSecurityModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetWDSSecurityModeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWDSWepSecurityCompletedEventHandler(ByVal sender As Object, ByVal e As GetWDSWepSecurityCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWEBServerAutoRefreshCompletedEventHandler(ByVal sender As Object, ByVal e As GetWEBServerAutoRefreshCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWEBServerInactivityLogoutCompletedEventHandler(ByVal sender As Object, ByVal e As GetWEBServerInactivityLogoutCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWEBServerLockingControlCompletedEventHandler(ByVal sender As Object, ByVal e As GetWEBServerLockingControlCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWEBServerLoginControlCompletedEventHandler(ByVal sender As Object, ByVal e As GetWEBServerLoginControlCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWEBServerOperatorLoginControlCompletedEventHandler(ByVal sender As Object, ByVal e As GetWEBServerOperatorLoginControlCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWEBServerPortCompletedEventHandler(ByVal sender As Object, ByVal e As GetWEBServerPortCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWEBServerSecurityPoliciesCompletedEventHandler(ByVal sender As Object, ByVal e As GetWEBServerSecurityPoliciesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWISPRoamingConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As GetWISPRoamingConfigurationCompletedEventArgs)

''' <summary>
''' A handler doing lengthy work blocks the thread that raised the event until it returns. It also
''' delays every handler after it in the list.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWebContentFilesCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebContentFilesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWebServerMIMETypeListCompletedEventHandler(ByVal sender As Object, ByVal e As GetWebServerMIMETypeListCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessAssociatedClientCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessAssociatedClientCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessAssociatedClientDataRatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessAssociatedClientDataRatesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessAssociatedClientStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessAssociatedClientStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessDHCPClientIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessDHCPClientIdCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessIGMPSnoopingHelpersStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessIGMPSnoopingHelpersStateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessIPAssignationModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessIPAssignationModeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessNATCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessNATCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessNeighborhoodAuthorizedAPListURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessNeighborhoodAuthorizedAPListURLCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessNeighborhoodScanModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessNeighborhoodScanModeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessNeighborhoodStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessNeighborhoodStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessPortsStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessPortsStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessRogueAPStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessRogueAPStatusCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWirelessStaticAddrCompletedEventHandler(ByVal sender As Object, ByVal e As GetWirelessStaticAddrCompletedEventArgs)

''' <summary>
''' An Async lambda attached as a handler of a Sub delegate runs as an Async Sub. The invoker does
''' not wait for it, and an exception thrown after its first Await does not reach the invoker's
''' call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetWorldPayPaymentServiceCompletedEventHandler(ByVal sender As Object, ByVal e As GetWorldPayPaymentServiceCompletedEventArgs)

''' <summary>
''' SerializableAttribute lets runtime serializers include this enum, and XmlTypeAttribute places
''' its schema type in the declared service namespace. XmlSerializer writes a member's name, not its
''' number, so GuardInterval.Long travels as the text Long, and the numeric values matter only
''' inside .NET code.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Enum GuardInterval As Integer
    
    ''' <summary>
    ''' Brackets are required because Short is a VB keyword, but they are not part of the member
    ''' name, so the XML text is Short. As 0, this is also the value of any GuardInterval field
    ''' never assigned, so such a field reads and serializes as Short.
    ''' </summary>
    [Short] = 0
    
    ''' <summary>
    ''' Long is bracketed for the same keyword reason. When reading, XmlSerializer rejects text
    ''' matching no member name, including a different letter case, with an
    ''' InvalidOperationException. An Integer such as 2 cast into this enum cannot be written
    ''' either, so renaming a member breaks exchange with the service.
    ''' </summary>
    [Long] = 1
End Enum
