' Declares a completion-callback type for each update operation of a web service client proxy.
' Every delegate has the same signature: the object that raised the event, plus a
' System.ComponentModel.AsyncCompletedEventArgs. Because the base args class is used rather than a
' subclass, a handler learns only three things: whether the call failed (Error), whether it was
' cancelled (Cancelled), and which call it was (UserState). There is no result to read. Option
' Strict Off allows late binding and implicit narrowing conversions in this file only, so handler
' methods written in other files under stricter settings still need explicit casts.
Option Strict Off
Option Explicit On


''' <summary>
''' GeneratedCodeAttribute marks each declaration as tool-produced, which lets analysis and coverage
''' tools treat it separately from hand-written code. The signature follows the standard event
''' pattern. Because sender is typed Object, a handler that needs the raising instance must cast it.
''' A handler should test e.Error first: when it is not Nothing, the call failed and the exception
''' explains why.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPAgentInterfaceProtocolVersionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This has the same shape as the handler above. One method with the signature (Object,
''' AsyncCompletedEventArgs) can be attached with AddressOf to any of these delegate types, so one
''' routine can serve several completions. The types stay distinct, though: an instance of one
''' cannot be assigned to a variable of another without wrapping it in a new delegate.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPAgentInterfaceStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Declarations run in ordinal, case-sensitive name order. For example,
''' UpdateSNMPAgentInterfaceState sorts before UpdateSNMPInterface because "A" (0x41) precedes "I"
''' (0x49) at the first differing character. Placing a new delegate by the same comparison keeps
''' related operations adjacent, and a second declaration with an existing name will not compile.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' When Error is Nothing, e.Cancelled still has to be checked before the call is treated as having
''' completed normally. With the base args class, these two properties are the whole success signal;
''' there is no Result property that would throw on failure.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPResponderCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The SNMP trap delegates from here through UpdateSNMPTrapWireless differ only in name. Which one
''' fires depends on the event that holds it, not on anything in the signature. Authentication sorts
''' before BillingRecords because "A" precedes "B".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UserState holds the state object supplied when the asynchronous call was started. When several
''' updates are in flight and share one handler, comparing UserState is the only way the shown types
''' offer to tell which completion has arrived, because the signature carries no operation-specific
''' data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapBillingRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' AsyncCompletedEventArgs exposes its values through read-only properties. When several handlers
''' are chained on one event, each therefore sees the same Error, Cancelled and UserState, whatever
''' earlier handlers did.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapClientEventCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Nothing in these types forces the Error check. Reading Cancelled or UserState never throws, so a
''' handler that skips Error gets no signal that the update failed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapDestinationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateSNMPTrapDeviceManagement sorts after UpdateSNMPTrapDestination. Both suffixes start with
''' "De", and at the third letter "v" follows "s".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapDeviceManagementCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapEquipmentCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapHeartbeatCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The names Interface, Maintenance and later Satellite follow the same ordinal rule within the
''' trap group, with each name compared character by character from the left.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapMaintenanceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' "Satellite" precedes "ServiceControllerManagement" because the second letters compare as "a"
''' before "e". "Syslog" comes next because "y" follows "e".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapSatelliteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapServiceControllerManagementCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapSyslogCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' This is the last of the trap delegates. "Wireless" sorts after "Syslog" because "W" (0x57)
''' follows "S" (0x53).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPTrapWirelessCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateSNMPUser sorts before UpdateSNMPUserName because the whole name takes part in the
''' comparison. "UserCompleted…" meets "UserName…", and "C" precedes "N".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPUserCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSNMPUserNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateSOAPInterface sorts before UpdateScheduledFirmwareUpdate only because the comparison is
''' ordinal: uppercase "O" (0x4F) precedes lowercase "c" (0x63). A case-insensitive sort would put
''' Scheduled first, since "c" precedes "o".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSOAPInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSOAPServerStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The handler receives no information about the update that was scheduled. Anything it needs about
''' the request, such as which device or image was involved, has to travel in UserState or be kept
''' by the caller.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateScheduledFirmwareUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateSecurity8021X precedes UpdateSecurityAuth because the digit "8" (0x38) sorts before any
''' letter in ordinal order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSecurity8021XCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSecurityAuthCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateSecuritySensor comes before UpdateSensor because "Sec" and "Sen" differ at the third
''' letter, and "c" precedes "n". The longer name does not push it later.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSecuritySensorCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSensorCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateSerialPort precedes UpdateServiceAvailability because "Seri" and "Serv" differ at the
''' fourth letter, and "i" precedes "v".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSerialPortCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateServiceAvailabilityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateSflowCompleted precedes UpdateSflowCounterTable. "Com" meets "Cou", and "m" precedes "u".
''' This shows that the CompletedEventHandler suffix itself decides the order when one operation
''' name is a prefix of another.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSflowCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The Sflow table variants (Counter, Global, Receiver, Sampling) all share one signature. A
''' handler attached to more than one of them cannot tell from e alone which table's update finished
''' unless distinct UserState values were supplied.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSflowCounterTableCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSflowGlobalTableCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSflowReceiverTableCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSflowSamplingTableCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The station profile delegates follow the same pattern. EAPMethod precedes PSKKey, which precedes
''' Security, by plain letter order of their first characters.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateStationProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateStationProfileEAPMethodCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' A handler for a key update sees only the outcome. No key material or request data reaches it
''' through AsyncCompletedEventArgs, so logging e exposes nothing beyond the exception, the cancel
''' flag and the caller's state object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateStationProfilePSKKeyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateStationProfileSecurityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateStationProfileWEPEncryptionKeys precedes UpdateStationProfileWirelessQoS because uppercase
''' "E" precedes lowercase "i" at the second letter.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateStationProfileWEPEncryptionKeysCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateStationProfileWirelessQoSCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The subscription plan attribute delegates (BandwidthLevel, Boolean, Int) share one signature.
''' Whatever value was sent does not come back in e, so a handler that needs it must have placed it
''' in UserState when the call began.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanBandwidthLevelAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanBooleanAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanIntAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateSubscriptionPlanOnlineTime precedes its State variant because "OnlineTimeCompleted…" meets
''' "OnlineTimeState…", and "C" precedes "S".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanOnlineTimeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanOnlineTimeStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanValidityPeriodBetweenCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Among the validity-period delegates, For precedes From because "o" comes before "r". Between and
''' Method come earlier or later by their first letters.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanValidityPeriodForCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanValidityPeriodFromCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanValidityPeriodMethodStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanValidityPeriodStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSubscriptionPlanValidityPeriodUntilCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The switch port group starts with 8021XState because digits sort before letters. For example,
''' "8" (0x38) comes before "D" (0x44) of DeviceAuthentication.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPort8021XStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortDeviceAuthenticationRADIUSServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortDynamicVLANAssignmentStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortEgressRateLimitingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortEgressVLANTaggingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortFlowControlCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateSwitchPortIngressRateLimiting precedes its TrafficType variant because the shorter name
''' continues with "Completed", and "C" precedes "T".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortIngressRateLimitingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortIngressRateLimitingTrafficTypeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortMACFilterStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortPowerForwardingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortPowerLimitCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' QosDefaultPriority and QosLookupScheme precede QuarantineVLAN because "Qo" and "Qu" differ at
''' the second letter, and "o" precedes "u".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortQosDefaultPriorityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortQosLookupSchemeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortQuarantineVLANCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortRADIUSMACAuthenticationStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' State, UseVSCState and VLANMode close the switch port group in the order "S", "U", "V". Any new
''' switch port delegate slots in by the same comparison.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortUseVSCStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateSwitchPortVLANModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The team delegates behave like the others. A failure appears only as a non-Nothing e.Error, and
''' a cancellation only as e.Cancelled being True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamConnectivityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamManagementInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' ManagerState follows ManagementInterface. The names share "Manage", then "m" meets "r", and "m"
''' precedes "r".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamManagerStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamMemberCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateTeamMemberConfigRevision follows UpdateTeamMember because "MemberCompleted" and
''' "MemberConfig" first differ at "m" versus "n".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamMemberConfigRevisionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamMemberGRETunnelCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamMemberInternalCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamMemberLogCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamMemberVLANStaticIPCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTeamStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateTimeServerMode precedes UpdateTimezoneRule because uppercase "S" (0x53) sorts before
''' lowercase "z" (0x7A).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTimeServerModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateTimezoneRuleCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' In the user account group, AccessControlledRestriction comes first. The plain
''' UpdateUserAccountCompletedEventHandler sits after ChargeableUserIdentity because "Ch" precedes
''' "Co".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountAccessControlledRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountChargeableUserIdentityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountEgressVLANCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The idle-timeout and concurrent-session delegates carry no limit values back to the handler. A
''' caller that shows the applied setting after completion must keep the value it sent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountIdleTimeoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountMaxConcurrentSessionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountNonAccessControlledRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountReauthenticationPeriodCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountRemovalSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateUserAccountValidity precedes its DateTime, Method and SubscriptionPlan variants.
''' "ValidityCompleted" compares "C" against "D", "M" and "S", and "C" precedes them all.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountValidityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountValidityDateTimeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountValidityMethodCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserAccountValiditySubscriptionPlanCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateUserReauthenticationOnLocationChangeState follows every UpdateUserAccount delegate because
''' "R" follows "A" after the shared "UpdateUser" prefix.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserReauthenticationOnLocationChangeStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateUserTrackingSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateVLANBridgeSpanningTreeProtocol precedes its WithPriority variant because
''' "ProtocolCompleted" meets "ProtocolWith", and "C" precedes "W".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVLANBridgeSpanningTreeProtocolCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVLANBridgeSpanningTreeProtocolWithPriorityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateVLAN follows both bridge delegates because "VLANB" sorts before "VLANC".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVLANCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateVPNAddressPool comes between the VLAN and VirtualSC delegates. Comparing at the second
''' letter of "V…", uppercase "L" and "P" both precede lowercase "i".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVPNAddressPoolCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' The VirtualSC group is the longest run here, and it starts with the 8021X variant because a
''' digit sorts before letters. All members share the one handler signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSC8021XCalledStationIdContentCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCAccessControlCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCAccessControlLocalNASIdCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCBandwidthControlCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCBeaconCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCBroadcastCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateVirtualSCCompletedEventHandler follows Broadcast because "SCB" precedes "SCC". The base
''' operation is therefore not first in its own group.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCDHCPRelayCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCDHCPServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' DataRate follows DHCPServer because uppercase "H" (0x48) precedes lowercase "a" (0x61) at the
''' second letter after "SCD".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCDataRateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCDisplay8021xSessionPageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCEgressMappingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCForceDataTunnelingStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCHTMLAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCHTMLRedirectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' IPFiltersState precedes IdentityStationsByIPOnlyState because uppercase "P" sorts before
''' lowercase "d". IngressType follows because "d" precedes "n".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCIPFiltersStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCIdentityStationsByIPOnlyStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCIngressTypeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCL2FastAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' UpdateVirtualSCL3Mobility precedes L3MobilityState because "MobilityCompleted" meets
''' "MobilityState", and "C" precedes "S".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCL3MobilityCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCL3MobilityStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCLocalUserCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' LocationAware follows LocalUser. The names share "Loca", then "l" meets "t", and "l" precedes
''' "t".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCLocationAwareCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCMACAuthTimeoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCMACBasedAuthCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCMACBasedCalledStationIdContentCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCMACFiltersModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' MaxAssociation is last. It follows MACFiltersMode because uppercase "A" (0x41) precedes
''' lowercase "a" (0x61) at the second letter after "SCM".
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub UpdateVirtualSCMaxAssociationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
