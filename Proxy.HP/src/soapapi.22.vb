' Declares the completion events of the soapapi SOAP client, which inherits HTTP transport and
' SOAP message handling from SoapHttpClientProtocol. Each event carries one remote operation's
' name, mostly as Update/Get pairs plus Add/Delete groups for list-style settings. Each event has
' its own handler delegate, so a subscriber's method must match that operation's delegate
' signature. Because the class is Partial, these declarations merge at compile time with the other
' soapapi parts, and only code inside soapapi can raise them with RaiseEvent. Option Strict Off
' allows late binding and implicit narrowing conversions there, while Option Explicit On still
' requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Update and Get events are declared side by side for each setting, so a caller that writes a
    ''' value and then reads it back must subscribe to two separate events with two different
    ''' delegate types.
    ''' </summary>
    Public Event UpdateStationProfileEAPMethodCompleted As UpdateStationProfileEAPMethodCompletedEventHandler
    
    Public Event GetStationProfileEAPMethodCompleted As GetStationProfileEAPMethodCompletedEventHandler
    
    Public Event UpdateStationProfilePSKKeyCompleted As UpdateStationProfilePSKKeyCompletedEventHandler
    
    Public Event GetStationProfilePSKKeyCompleted As GetStationProfilePSKKeyCompletedEventHandler
    
    ''' <summary>
    ''' The fast-roaming threshold, delta threshold and threshold count events are independent of
    ''' each other, and a handler attached to one receives nothing from the others.
    ''' </summary>
    Public Event UpdateRadioFastRoamingThresholdCompleted As UpdateRadioFastRoamingThresholdCompletedEventHandler
    
    Public Event GetRadioFastRoamingThresholdCompleted As GetRadioFastRoamingThresholdCompletedEventHandler
    
    Public Event UpdateRadioFastRoamingDeltaThresholdCompleted As UpdateRadioFastRoamingDeltaThresholdCompletedEventHandler
    
    Public Event GetRadioFastRoamingDeltaThresholdCompleted As GetRadioFastRoamingDeltaThresholdCompletedEventHandler
    
    Public Event UpdateRadioFastRoamingThresholdCountCompleted As UpdateRadioFastRoamingThresholdCountCompletedEventHandler
    
    Public Event GetRadioFastRoamingThresholdCountCompleted As GetRadioFastRoamingThresholdCountCompletedEventHandler
    
    Public Event UpdateRadioMinimumRSSIThresholdCompleted As UpdateRadioMinimumRSSIThresholdCompletedEventHandler
    
    Public Event GetRadioMinimumRSSIThresholdCompleted As GetRadioMinimumRSSIThresholdCompletedEventHandler
    
    Public Event UpdateRadioScanChannelDelayCompleted As UpdateRadioScanChannelDelayCompletedEventHandler
    
    Public Event GetRadioScanChannelDelayCompleted As GetRadioScanChannelDelayCompletedEventHandler
    
    Public Event UpdateRadioFastScanChannelDelayCompleted As UpdateRadioFastScanChannelDelayCompletedEventHandler
    
    Public Event GetRadioFastScanChannelDelayCompleted As GetRadioFastScanChannelDelayCompletedEventHandler
    
    Public Event UpdateRadioRoamingPersistanceCompleted As UpdateRadioRoamingPersistanceCompletedEventHandler
    
    Public Event GetRadioRoamingPersistanceCompleted As GetRadioRoamingPersistanceCompletedEventHandler
    
    ''' <summary>
    ''' Restricted channels use Add, Delete and a plural Get event instead of an Update/Get pair, so
    ''' each channel change is a separate operation with its own completion.
    ''' </summary>
    Public Event AddRadioRestrictedChannelCompleted As AddRadioRestrictedChannelCompletedEventHandler
    
    Public Event DeleteRadioRestrictedChannelCompleted As DeleteRadioRestrictedChannelCompletedEventHandler
    
    Public Event GetRadioRestrictedChannelsCompleted As GetRadioRestrictedChannelsCompletedEventHandler
    
    Public Event UpdateRadioProfileCompleted As UpdateRadioProfileCompletedEventHandler
    
    Public Event GetRadioProfileCompleted As GetRadioProfileCompletedEventHandler
    
    ''' <summary>
    ''' The wireless NAT, DHCP client ID, IP assignment mode and static address events follow the
    ''' same Update/Get pattern, each with its own delegate.
    ''' </summary>
    Public Event UpdateWirelessNATCompleted As UpdateWirelessNATCompletedEventHandler
    
    Public Event GetWirelessNATCompleted As GetWirelessNATCompletedEventHandler
    
    Public Event UpdateWirelessDHCPClientIdCompleted As UpdateWirelessDHCPClientIdCompletedEventHandler
    
    Public Event GetWirelessDHCPClientIdCompleted As GetWirelessDHCPClientIdCompletedEventHandler
    
    Public Event UpdateWirelessIPAssignationModeCompleted As UpdateWirelessIPAssignationModeCompletedEventHandler
    
    Public Event GetWirelessIPAssignationModeCompleted As GetWirelessIPAssignationModeCompletedEventHandler
    
    Public Event UpdateWirelessStaticAddrCompleted As UpdateWirelessStaticAddrCompletedEventHandler
    
    Public Event GetWirelessStaticAddrCompleted As GetWirelessStaticAddrCompletedEventHandler
    
    ''' <summary>
    ''' Certificate events cover entries handled by ID and usage as well as 802.1x entries removed
    ''' by name, and each of these uses a distinct delegate.
    ''' </summary>
    Public Event GetAPCertificateCompleted As GetAPCertificateCompletedEventHandler
    
    Public Event AddCertificateCompleted As AddCertificateCompletedEventHandler
    
    Public Event DeleteCertificateCompleted As DeleteCertificateCompletedEventHandler
    
    Public Event GetCertificatesIDsCompleted As GetCertificatesIDsCompletedEventHandler
    
    Public Event GetCertificateUsageCompleted As GetCertificateUsageCompletedEventHandler
    
    Public Event UpdateCertificateUsageCompleted As UpdateCertificateUsageCompletedEventHandler
    
    Public Event Get8021xCertificatesNamesCompleted As Get8021xCertificatesNamesCompletedEventHandler
    
    Public Event Remove8021xCertificateByNameCompleted As Remove8021xCertificateByNameCompletedEventHandler
    
    Public Event UpdateCRLInCACompleted As UpdateCRLInCACompletedEventHandler
    
    Public Event DeleteCRLFromCACompleted As DeleteCRLFromCACompletedEventHandler
    
    ''' <summary>
    ''' These four events stand alone with no matching Update event.
    ''' </summary>
    Public Event InstallFirmwareCompleted As InstallFirmwareCompletedEventHandler
    
    Public Event GetMiltopeNumbersCompleted As GetMiltopeNumbersCompletedEventHandler
    
    Public Event GetDiscretePinStatusCompleted As GetDiscretePinStatusCompletedEventHandler
    
    Public Event GetDHCPClientInfoCompleted As GetDHCPClientInfoCompletedEventHandler
    
    ''' <summary>
    ''' IP QoS profiles are managed as a list through Add, Get and Delete events, while wireless QoS
    ''' is a single setting with an Update/Get pair.
    ''' </summary>
    Public Event AddStationProfileIPQosProfileCompleted As AddStationProfileIPQosProfileCompletedEventHandler
    
    Public Event GetStationProfileIPQosProfilesCompleted As GetStationProfileIPQosProfilesCompletedEventHandler
    
    Public Event DeleteStationProfileIPQosProfileCompleted As DeleteStationProfileIPQosProfileCompletedEventHandler
    
    Public Event UpdateStationProfileWirelessQoSCompleted As UpdateStationProfileWirelessQoSCompletedEventHandler
    
    Public Event GetStationProfileWirelessQoSCompleted As GetStationProfileWirelessQoSCompletedEventHandler
    
    Public Event GetStationProfilesListCompleted As GetStationProfilesListCompletedEventHandler
    
    ''' <summary>
    ''' The L2TP server, PPTP server and VPN address pool events are separate Update/Get pairs.
    ''' </summary>
    Public Event UpdateL2TPServerCompleted As UpdateL2TPServerCompletedEventHandler
    
    Public Event GetL2TPServerCompleted As GetL2TPServerCompletedEventHandler
    
    Public Event UpdatePPTPServerCompleted As UpdatePPTPServerCompletedEventHandler
    
    Public Event GetPPTPServerCompleted As GetPPTPServerCompletedEventHandler
    
    Public Event UpdateVPNAddressPoolCompleted As UpdateVPNAddressPoolCompletedEventHandler
    
    Public Event GetVPNAddressPoolCompleted As GetVPNAddressPoolCompletedEventHandler
    
    ''' <summary>
    ''' Web server MIME types have only Add and Update events. When no handler is attached,
    ''' RaiseEvent on any event in this class does nothing, so subscribing is optional.
    ''' </summary>
    Public Event AddWebServerMIMETypeCompleted As AddWebServerMIMETypeCompletedEventHandler
    
    Public Event UpdateWebServerMIMETypeCompleted As UpdateWebServerMIMETypeCompletedEventHandler
    
End Class
