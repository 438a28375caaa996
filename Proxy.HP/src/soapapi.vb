' A SOAP client proxy built on SoapHttpClientProtocol. Its constructor points every new instance
' at one fixed default endpoint. It declares one completion event per remote operation, each typed
' by its own delegate. The operations cover radio settings, link and port data-rate settings, DWDS
' and WDS options, VLANs and GRE. Callers subscribe to an operation's event to receive its
' completion notification.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' The base constructor runs first so the protocol defaults are in place before the endpoint is
    ''' assigned. Url is a public property, so a caller can point a single instance at another host
    ''' after construction and before making any call.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Each instance starts with this same address. Reassigning Url on one instance does not
        ' affect the others.
        Me.Url = "http://wireless.colubris.com/SOAP"
    End Sub
    
    ''' <summary>
    ''' Most radio settings come as an Update/Get pair of events. A handler attached only after a
    ''' notification has been raised does not receive it, so subscribe before starting the call.
    ''' </summary>
    Public Event UpdateRadioStateCompleted As UpdateRadioStateCompletedEventHandler
    
    Public Event GetRadioStateCompleted As GetRadioStateCompletedEventHandler
    
    Public Event UpdateRadioModeCompleted As UpdateRadioModeCompletedEventHandler
    
    Public Event GetRadioModeCompleted As GetRadioModeCompletedEventHandler
    
    Public Event UpdateRadioAutoChannelIntervalCompleted As UpdateRadioAutoChannelIntervalCompletedEventHandler
    
    Public Event GetRadioAutoChannelIntervalCompleted As GetRadioAutoChannelIntervalCompletedEventHandler
    
    Public Event UpdateRadioAutoChannelTimeOfDayCompleted As UpdateRadioAutoChannelTimeOfDayCompletedEventHandler
    
    Public Event GetRadioAutoChannelTimeOfDayCompleted As GetRadioAutoChannelTimeOfDayCompletedEventHandler
    
    ''' <summary>
    ''' Power, RTS threshold, multicast rate and antenna events follow the same Update/Get pairing
    ''' as the earlier radio settings.
    ''' </summary>
    Public Event UpdateRadioPowerControlCompleted As UpdateRadioPowerControlCompletedEventHandler
    
    Public Event GetRadioPowerControlCompleted As GetRadioPowerControlCompletedEventHandler
    
    Public Event UpdateRadioRTSThresholdCompleted As UpdateRadioRTSThresholdCompletedEventHandler
    
    Public Event GetRadioRTSThresholdCompleted As GetRadioRTSThresholdCompletedEventHandler
    
    Public Event UpdateRadioMultiCastTxRateCompleted As UpdateRadioMultiCastTxRateCompletedEventHandler
    
    Public Event GetRadioMultiCastTxRateCompleted As GetRadioMultiCastTxRateCompletedEventHandler
    
    Public Event UpdateRadioAntennaSelectionCompleted As UpdateRadioAntennaSelectionCompletedEventHandler
    
    Public Event GetRadioAntennaSelectionCompleted As GetRadioAntennaSelectionCompletedEventHandler
    
    Public Event UpdateRadioAntennaGainCompleted As UpdateRadioAntennaGainCompletedEventHandler
    
    Public Event GetRadioAntennaGainCompleted As GetRadioAntennaGainCompletedEventHandler
    
    Public Event UpdateRadioAPDistanceCompleted As UpdateRadioAPDistanceCompletedEventHandler
    
    Public Event GetRadioAPDistanceCompleted As GetRadioAPDistanceCompletedEventHandler
    
    Public Event UpdateRadioChannelCompleted As UpdateRadioChannelCompletedEventHandler
    
    Public Event GetRadioChannelCompleted As GetRadioChannelCompletedEventHandler
    
    ''' <summary>
    ''' Disabled channels are managed as a collection, so this group has separate Add, Delete and
    ''' whole-list Get events instead of a single Update/Get pair.
    ''' </summary>
    Public Event AddRadioDisabledChannelCompleted As AddRadioDisabledChannelCompletedEventHandler
    
    Public Event DeleteRadioDisabledChannelCompleted As DeleteRadioDisabledChannelCompletedEventHandler
    
    Public Event GetRadioDisabledChannelsCompleted As GetRadioDisabledChannelsCompletedEventHandler
    
    Public Event UpdateRadioBeaconIntervalCompleted As UpdateRadioBeaconIntervalCompletedEventHandler
    
    Public Event GetRadioBeaconIntervalCompleted As GetRadioBeaconIntervalCompletedEventHandler
    
    Public Event UpdateRadioMaximumClientsCompleted As UpdateRadioMaximumClientsCompletedEventHandler
    
    Public Event GetRadioMaximumClientsCompleted As GetRadioMaximumClientsCompletedEventHandler
    
    ''' <summary>
    ''' The link and port data-rate events return to the Update/Get pattern, one pair for each
    ''' setting.
    ''' </summary>
    Public Event UpdateLinkSettingCompleted As UpdateLinkSettingCompletedEventHandler
    
    Public Event GetLinkSettingCompleted As GetLinkSettingCompletedEventHandler
    
    Public Event UpdatePortDataRateLimitCompleted As UpdatePortDataRateLimitCompletedEventHandler
    
    Public Event GetPortDataRateLimitCompleted As GetPortDataRateLimitCompletedEventHandler
    
    Public Event UpdatePortDataRateLevelCompleted As UpdatePortDataRateLevelCompletedEventHandler
    
    Public Event GetPortDataRateLevelCompleted As GetPortDataRateLevelCompletedEventHandler
    
    ''' <summary>
    ''' The DWDS events declared here are updates and QoS-profile list changes only, with no Get
    ''' counterpart among them.
    ''' </summary>
    Public Event UpdateDWDSProvisioningGroupCompleted As UpdateDWDSProvisioningGroupCompletedEventHandler
    
    Public Event UpdateDWDSGroupCompleted As UpdateDWDSGroupCompletedEventHandler
    
    Public Event AddDWDSIPQoSProfileCompleted As AddDWDSIPQoSProfileCompletedEventHandler
    
    Public Event DeleteAllDWDSIPQoSProfilesCompleted As DeleteAllDWDSIPQoSProfilesCompletedEventHandler
    
    ''' <summary>
    ''' WDS settings, including its security mode, WEP, PSK and QoS options, each have an Update/Get
    ''' pair.
    ''' </summary>
    Public Event UpdateWDSCompleted As UpdateWDSCompletedEventHandler
    
    Public Event GetWDSCompleted As GetWDSCompletedEventHandler
    
    Public Event UpdateWDSSecurityModeCompleted As UpdateWDSSecurityModeCompletedEventHandler
    
    Public Event GetWDSSecurityModeCompleted As GetWDSSecurityModeCompletedEventHandler
    
    Public Event UpdateWDSWepSecurityCompleted As UpdateWDSWepSecurityCompletedEventHandler
    
    Public Event GetWDSWepSecurityCompleted As GetWDSWepSecurityCompletedEventHandler
    
    Public Event UpdateWDSPSKCompleted As UpdateWDSPSKCompletedEventHandler
    
    Public Event GetWDSPSKCompleted As GetWDSPSKCompletedEventHandler
    
    Public Event UpdateWDSQoSCompleted As UpdateWDSQoSCompletedEventHandler
    
    Public Event GetWDSQoSCompleted As GetWDSQoSCompletedEventHandler
    
    Public Event UpdateRadioAckDistanceCompleted As UpdateRadioAckDistanceCompletedEventHandler
    
    Public Event GetRadioAckDistanceCompleted As GetRadioAckDistanceCompletedEventHandler
    
    ''' <summary>
    ''' VLANs support single-entry Update, Get, Add and Delete, plus whole-collection DeleteAll and
    ''' GetVLANList events.
    ''' </summary>
    Public Event UpdateVLANCompleted As UpdateVLANCompletedEventHandler
    
    Public Event GetVLANCompleted As GetVLANCompletedEventHandler
    
    Public Event AddVLANCompleted As AddVLANCompletedEventHandler
    
    Public Event DeleteVLANCompleted As DeleteVLANCompletedEventHandler
    
    Public Event DeleteAllVLANsCompleted As DeleteAllVLANsCompletedEventHandler
    
    Public Event GetVLANListCompleted As GetVLANListCompletedEventHandler
    
    ''' <summary>
    ''' The GRE events cover update, rename, read and add operations.
    ''' </summary>
    Public Event UpdateGRECompleted As UpdateGRECompletedEventHandler
    
    Public Event UpdateGRENameCompleted As UpdateGRENameCompletedEventHandler
    
    Public Event GetGRECompleted As GetGRECompletedEventHandler
    
    Public Event AddGRECompleted As AddGRECompletedEventHandler
    
End Class
