' Declares the completion events of a SOAP client proxy, one event per remote operation. The
' operations cover SNMP traps and the SNMP responder, local and remote logs, persistent
' information backup, the CLI, the serial port, time zone and time servers, DNS, 802.1X, and IP,
' PPTP and GRE routes. Because the class is Partial, these declarations merge at compile time with
' the other soapapi parts into one type, and the inherited SoapHttpClientProtocol supplies the
' SOAP transport. Single settings mostly come as Update/Get pairs, while list data adds Add,
' Delete or DeleteAll events. Option Strict Off allows implicit narrowing and late binding here,
' but Option Explicit On still requires declared variables.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Each event is typed by its own named delegate rather than an inline parameter list, so every
    ''' operation has a distinct handler signature. Subscribers attach through AddHandler or a
    ''' WithEvents field with Handles, and RaiseEvent on an event with no attached handler does
    ''' nothing.
    ''' </summary>
    Public Event UpdateSNMPTrapHeartbeatCompleted As UpdateSNMPTrapHeartbeatCompletedEventHandler

    Public Event GetSNMPTrapHeartbeatCompleted As GetSNMPTrapHeartbeatCompletedEventHandler

    Public Event UpdateSNMPTrapWirelessCompleted As UpdateSNMPTrapWirelessCompletedEventHandler

    Public Event GetSNMPTrapWirelessCompleted As GetSNMPTrapWirelessCompletedEventHandler

    Public Event UpdateSNMPTrapSatelliteCompleted As UpdateSNMPTrapSatelliteCompletedEventHandler

    Public Event GetSNMPTrapSatelliteCompleted As GetSNMPTrapSatelliteCompletedEventHandler

    Public Event UpdateSNMPTrapClientEventCompleted As UpdateSNMPTrapClientEventCompletedEventHandler

    Public Event GetSNMPTrapClientEventCompleted As GetSNMPTrapClientEventCompletedEventHandler

    Public Event UpdateSNMPTrapEquipmentCompleted As UpdateSNMPTrapEquipmentCompletedEventHandler

    Public Event GetSNMPTrapEquipmentCompleted As GetSNMPTrapEquipmentCompletedEventHandler

    Public Event UpdateSNMPTrapDeviceManagementCompleted As UpdateSNMPTrapDeviceManagementCompletedEventHandler

    Public Event GetSNMPTrapDeviceManagementCompleted As GetSNMPTrapDeviceManagementCompletedEventHandler

    Public Event UpdateSNMPTrapServiceControllerManagementCompleted As UpdateSNMPTrapServiceControllerManagementCompletedEventHandler

    Public Event GetSNMPTrapServiceControllerManagementCompleted As GetSNMPTrapServiceControllerManagementCompletedEventHandler

    Public Event UpdateSNMPTrapBillingRecordsCompleted As UpdateSNMPTrapBillingRecordsCompletedEventHandler

    Public Event GetSNMPTrapBillingRecordsCompleted As GetSNMPTrapBillingRecordsCompletedEventHandler

    ''' <summary>
    ''' The SNMP responder has only an Update event in this file, with no matching Get event, unlike
    ''' the trap categories above it.
    ''' </summary>
    Public Event UpdateSNMPResponderCompleted As UpdateSNMPResponderCompletedEventHandler

    Public Event UpdateLocalLogCompleted As UpdateLocalLogCompletedEventHandler

    Public Event GetLocalLogCompleted As GetLocalLogCompletedEventHandler

    ''' <summary>
    ''' Remote logs behave as a collection, so adding, updating, deleting one entry, deleting all,
    ''' reading one entry and reading the whole list each have their own event and delegate type.
    ''' </summary>
    Public Event AddRemoteLogCompleted As AddRemoteLogCompletedEventHandler

    Public Event UpdateRemoteLogCompleted As UpdateRemoteLogCompletedEventHandler

    Public Event DeleteRemoteLogCompleted As DeleteRemoteLogCompletedEventHandler

    Public Event DeleteAllRemoteLogsCompleted As DeleteAllRemoteLogsCompletedEventHandler

    Public Event GetRemoteLogCompleted As GetRemoteLogCompletedEventHandler

    Public Event GetRemoteLogListCompleted As GetRemoteLogListCompletedEventHandler

    ''' <summary>
    ''' Backup period and backup state are separate settings, each with its own Update and Get
    ''' event, so handling one never covers the other.
    ''' </summary>
    Public Event UpdatePersistentInformationBackupPeriodCompleted As UpdatePersistentInformationBackupPeriodCompletedEventHandler

    Public Event GetPersistentInformationBackupPeriodCompleted As GetPersistentInformationBackupPeriodCompletedEventHandler

    Public Event UpdatePersistentInformationBackupStateCompleted As UpdatePersistentInformationBackupStateCompletedEventHandler

    Public Event GetPersistentInformationBackupStateCompleted As GetPersistentInformationBackupStateCompletedEventHandler

    Public Event UpdateCLIInterfaceCompleted As UpdateCLIInterfaceCompletedEventHandler

    Public Event GetCLIInterfaceCompleted As GetCLIInterfaceCompletedEventHandler

    Public Event UpdateCLIAuthenticationCompleted As UpdateCLIAuthenticationCompletedEventHandler

    Public Event GetCLIAuthenticationCompleted As GetCLIAuthenticationCompletedEventHandler

    Public Event UpdateSerialPortCompleted As UpdateSerialPortCompletedEventHandler

    Public Event GetSerialPortCompleted As GetSerialPortCompletedEventHandler

    Public Event UpdateTimezoneRuleCompleted As UpdateTimezoneRuleCompletedEventHandler

    Public Event GetTimezoneRuleCompleted As GetTimezoneRuleCompletedEventHandler

    Public Event UpdateTimeServerModeCompleted As UpdateTimeServerModeCompletedEventHandler

    Public Event GetTimeServerModeCompleted As GetTimeServerModeCompletedEventHandler

    ''' <summary>
    ''' Time servers form a list with Add, Delete, DeleteAll and Get events, but no Update event.
    ''' </summary>
    Public Event AddTimeServerCompleted As AddTimeServerCompletedEventHandler

    Public Event DeleteTimeServerCompleted As DeleteTimeServerCompletedEventHandler

    Public Event DeleteAllTimeServersCompleted As DeleteAllTimeServersCompletedEventHandler

    Public Event GetTimeServerCompleted As GetTimeServerCompletedEventHandler

    Public Event UpdateLocalTimeCompleted As UpdateLocalTimeCompletedEventHandler

    Public Event GetLocalTimeCompleted As GetLocalTimeCompletedEventHandler

    Public Event UpdateDNSServersCompleted As UpdateDNSServersCompletedEventHandler

    Public Event GetDNSServersCompleted As GetDNSServersCompletedEventHandler

    Public Event UpdateDNSLogoutSettingsCompleted As UpdateDNSLogoutSettingsCompletedEventHandler

    Public Event GetDNSLogoutSettingsCompleted As GetDNSLogoutSettingsCompletedEventHandler

    Public Event UpdateSecurity8021XCompleted As UpdateSecurity8021XCompletedEventHandler

    Public Event GetSecurity8021XCompleted As GetSecurity8021XCompletedEventHandler

    ''' <summary>
    ''' IP routes are changed only by adding or deleting, with DeleteAll for clearing, and are read
    ''' back as a whole list.
    ''' </summary>
    Public Event AddIPRouteCompleted As AddIPRouteCompletedEventHandler

    Public Event DeleteIPRouteCompleted As DeleteIPRouteCompletedEventHandler

    Public Event DeleteAllIPRoutesCompleted As DeleteAllIPRoutesCompletedEventHandler

    Public Event GetIPRouteListCompleted As GetIPRouteListCompletedEventHandler

    ''' <summary>
    ''' The gateway list has only a Get event here, so it is read-only through this set of events.
    ''' </summary>
    Public Event GetIPGatewayListCompleted As GetIPGatewayListCompletedEventHandler

    ''' <summary>
    ''' Persistent PPTP routes have list, add and single-delete events but no DeleteAll counterpart.
    ''' </summary>
    Public Event GetPersistentPPTPIPRouteListCompleted As GetPersistentPPTPIPRouteListCompletedEventHandler

    Public Event AddPersistentPPTPIPRouteCompleted As AddPersistentPPTPIPRouteCompletedEventHandler

    Public Event DeletePersistentPPTPIPRouteCompleted As DeletePersistentPPTPIPRouteCompletedEventHandler

    ''' <summary>
    ''' Persistent GRE routes have only a list-read event in this file.
    ''' </summary>
    Public Event GetPersistentGREIPRouteListCompleted As GetPersistentGREIPRouteListCompletedEventHandler

End Class
