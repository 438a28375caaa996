Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Handlers attached here run in the order they were added. An exception thrown by one
    ''' stops the ones after it and reaches whatever raised the event. With no handler attached,
    ''' raising it does nothing, so the result of a started request goes unnoticed.
    ''' </summary>
    Public Event ControlledNetworkGetRadioAntennaSelectionCompleted As ControlledNetworkGetRadioAntennaSelectionCompletedEventHandler
    
    ''' <summary>
    ''' A handler must match the delegate type named on its own event, not the one on its
    ''' sibling Get or Update event.
    ''' </summary>
    Public Event ControlledNetworkUpdateRadioAntennaGainCompleted As ControlledNetworkUpdateRadioAntennaGainCompletedEventHandler
    
    ''' <summary>
    ''' Raising the Get event named here reaches only its own handlers; a handler attached to the
    ''' Update gain event above receives nothing from this one, and the reverse holds too.
    ''' </summary>
    Public Event ControlledNetworkGetRadioAntennaGainCompleted As ControlledNetworkGetRadioAntennaGainCompletedEventHandler
    
    ''' <summary>
    ''' An attached handler's object stays reachable for as long as this proxy instance does.
    ''' Detach it with RemoveHandler once its owner no longer needs the notification.
    ''' </summary>
    Public Event ControlledNetworkUpdateRadioAPDistanceCompleted As ControlledNetworkUpdateRadioAPDistanceCompletedEventHandler
    
    ''' <summary>
    ''' Calling AddHandler twice with the same handler makes it run twice on each raise, and a
    ''' single RemoveHandler takes off only one of those copies.
    ''' </summary>
    Public Event ControlledNetworkGetRadioAPDistanceCompleted As ControlledNetworkGetRadioAPDistanceCompletedEventHandler
    
    ''' <summary>
    ''' RemoveHandler with a handler that is not attached leaves the list unchanged and throws
    ''' nothing, so detaching twice does no harm.
    ''' </summary>
    Public Event ControlledNetworkUpdateRadioBeaconIntervalCompleted As ControlledNetworkUpdateRadioBeaconIntervalCompletedEventHandler
    
    ''' <summary>
    ''' A lambda given to AddHandler cannot be removed by writing the same lambda again, since each
    ''' lambda expression builds a new delegate. Keep the delegate in a variable and pass that
    ''' variable to both statements.
    ''' </summary>
    Public Event ControlledNetworkGetRadioBeaconIntervalCompleted As ControlledNetworkGetRadioBeaconIntervalCompletedEventHandler
    
    ''' <summary>
    ''' Only code inside soapapi, in any of its parts, can use RaiseEvent on this; code outside the
    ''' class can only add and remove handlers.
    ''' </summary>
    Public Event ControlledNetworkUpdateRadioSpectralinkViewStateCompleted As ControlledNetworkUpdateRadioSpectralinkViewStateCompletedEventHandler
    
    ''' <summary>
    ''' A Handles clause needs a field declared WithEvents of type soapapi. Assigning a new instance
    ''' to that field moves its Handles handlers off the old proxy and onto the new one.
    ''' </summary>
    Public Event ControlledNetworkGetRadioSpectralinkViewStateCompleted As ControlledNetworkGetRadioSpectralinkViewStateCompletedEventHandler
    
    ''' <summary>
    ''' Setting such a WithEvents field to Nothing detaches its Handles handlers from the old proxy,
    ''' and they stay detached until an instance is assigned to the field again.
    ''' </summary>
    Public Event ControlledNetworkUpdateRadioStationDetectionStateCompleted As ControlledNetworkUpdateRadioStationDetectionStateCompletedEventHandler
    
    ''' <summary>
    ''' The delegate type named here must be a Sub, because VB rejects an event whose delegate
    ''' returns a value, so this line stops compiling if that type becomes a Function.
    ''' </summary>
    Public Event ControlledNetworkGetRadioStationDetectionStateCompleted As ControlledNetworkGetRadioStationDetectionStateCompletedEventHandler
    
    Public Event ControlledNetworkUpdateRadioGuardIntervalCompleted As ControlledNetworkUpdateRadioGuardIntervalCompletedEventHandler
    
    ''' <summary>
    ''' Handlers run one after another on the thread that executes RaiseEvent, inside that call, so
    ''' a slow handler delays the raising code and every handler after it.
    ''' </summary>
    Public Event ControlledNetworkGetRadioGuardIntervalCompleted As ControlledNetworkGetRadioGuardIntervalCompletedEventHandler
    
    Public Event ControlledNetworkUpdateRadioChannelWidthCompleted As ControlledNetworkUpdateRadioChannelWidthCompletedEventHandler
    
    ''' <summary>
    ''' Delegates are immutable, so a handler that calls AddHandler or RemoveHandler during a raise
    ''' changes only later raises, and the handlers already lined up for the current raise still
    ''' run.
    ''' </summary>
    Public Event ControlledNetworkGetRadioChannelWidthCompleted As ControlledNetworkGetRadioChannelWidthCompletedEventHandler
    
    Public Event ControlledNetworkUpdateRadioChannelExtensionCompleted As ControlledNetworkUpdateRadioChannelExtensionCompletedEventHandler
    
    ''' <summary>
    ''' VB keeps each of these events in a hidden field named with the event name plus Event, so a
    ''' member called ControlledNetworkGetRadioChannelExtensionCompletedEvent in another part would
    ''' clash with it.
    ''' </summary>
    Public Event ControlledNetworkGetRadioChannelExtensionCompleted As ControlledNetworkGetRadioChannelExtensionCompletedEventHandler
    
    ''' <summary>
    ''' Through relaxed delegate conversion, a method with no parameters can be attached here as a
    ''' handler; it then runs on each raise without seeing the event's arguments.
    ''' </summary>
    Public Event ControlledNetworkUpdateRadioMulticastModulationCodingSchemeCompleted As ControlledNetworkUpdateRadioMulticastModulationCodingSchemeCompletedEventHandler
    
    Public Event ControlledNetworkGetRadioMulticastModulationCodingSchemeCompleted As ControlledNetworkGetRadioMulticastModulationCodingSchemeCompletedEventHandler
    
    ''' <summary>
    ''' One method may handle several of these events by naming them, separated by commas, in a
    ''' single Handles clause, as long as its signature fits each delegate type.
    ''' </summary>
    Public Event ControlledNetworkUpdateRadioMIMOAntennaModeCompleted As ControlledNetworkUpdateRadioMIMOAntennaModeCompletedEventHandler
    
    Public Event ControlledNetworkGetRadioMIMOAntennaModeCompleted As ControlledNetworkGetRadioMIMOAntennaModeCompletedEventHandler
    
    Public Event ControlledNetworkUpdateRadioMaximumClientsCompleted As ControlledNetworkUpdateRadioMaximumClientsCompletedEventHandler
    
    Public Event ControlledNetworkGetRadioMaximumClientsCompleted As ControlledNetworkGetRadioMaximumClientsCompletedEventHandler
    
    ''' <summary>
    ''' The events ending in Inheritance here and below keep handler lists apart from the events of
    ''' the same name without that word, so a handler on one never sees the other.
    ''' </summary>
    Public Event ControlledNetworkUpdateRadioInheritanceCompleted As ControlledNetworkUpdateRadioInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetRadioInheritanceCompleted As ControlledNetworkGetRadioInheritanceCompletedEventHandler
    
    ''' <summary>
    ''' The Sensor events share no handler list with the radio events above, so a handler attached
    ''' to a radio event never runs for a Sensor raise.
    ''' </summary>
    Public Event ControlledNetworkUpdateSensorCompleted As ControlledNetworkUpdateSensorCompletedEventHandler
    
    Public Event ControlledNetworkGetSensorCompleted As ControlledNetworkGetSensorCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSensorInheritanceCompleted As ControlledNetworkUpdateSensorInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetSensorInheritanceCompleted As ControlledNetworkGetSensorInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSecurity8021XCompleted As ControlledNetworkUpdateSecurity8021XCompletedEventHandler
    
    Public Event ControlledNetworkGetSecurity8021XCompleted As ControlledNetworkGetSecurity8021XCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSecurity8021XInheritanceCompleted As ControlledNetworkUpdateSecurity8021XInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetSecurity8021XInheritanceCompleted As ControlledNetworkGetSecurity8021XInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkUpdateRADIUSNASIdCompleted As ControlledNetworkUpdateRADIUSNASIdCompletedEventHandler
    
    Public Event ControlledNetworkGetRADIUSNASIdCompleted As ControlledNetworkGetRADIUSNASIdCompletedEventHandler
    
    Public Event ControlledNetworkUpdateRADIUSNASIdInheritanceCompleted As ControlledNetworkUpdateRADIUSNASIdInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetRADIUSNASIdInheritanceCompleted As ControlledNetworkGetRADIUSNASIdInheritanceCompletedEventHandler
    
    ''' <summary>
    ''' Renaming any event here breaks, at compile time, every Handles clause and AddHandler
    ''' statement that names it.
    ''' </summary>
    Public Event ControlledNetworkAddL3MobilitySubnetCompleted As ControlledNetworkAddL3MobilitySubnetCompletedEventHandler
    
    ''' <summary>
    ''' This Delete event and the DeleteAll event after it have separate handler lists, so code that
    ''' wants both notifications must attach to each one.
    ''' </summary>
    Public Event ControlledNetworkDeleteL3MobilitySubnetCompleted As ControlledNetworkDeleteL3MobilitySubnetCompletedEventHandler
    
    Public Event ControlledNetworkDeleteAllL3MobilitySubnetsCompleted As ControlledNetworkDeleteAllL3MobilitySubnetsCompletedEventHandler
    
    Public Event ControlledNetworkGetL3MobilitySubnetListCompleted As ControlledNetworkGetL3MobilitySubnetListCompletedEventHandler
    
    Public Event ControlledNetworkUpdateL3MobilitySubnetListInheritanceCompleted As ControlledNetworkUpdateL3MobilitySubnetListInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetL3MobilitySubnetListInheritanceCompleted As ControlledNetworkGetL3MobilitySubnetListInheritanceCompletedEventHandler
    
    ''' <summary>
    ''' The LLDP and LLDPMED events are distinct despite their shared prefix, and attaching to one
    ''' does not subscribe to the other.
    ''' </summary>
    Public Event ControlledNetworkUpdateLLDPSettingsCompleted As ControlledNetworkUpdateLLDPSettingsCompletedEventHandler
    
    Public Event ControlledNetworkGetLLDPSettingsCompleted As ControlledNetworkGetLLDPSettingsCompletedEventHandler
    
    Public Event ControlledNetworkUpdateLLDPMEDSettingsCompleted As ControlledNetworkUpdateLLDPMEDSettingsCompletedEventHandler
    
    Public Event ControlledNetworkGetLLDPMEDSettingsCompleted As ControlledNetworkGetLLDPMEDSettingsCompletedEventHandler
    
    Public Event ControlledNetworkUpdateLLDPInheritanceCompleted As ControlledNetworkUpdateLLDPInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetLLDPInheritanceCompleted As ControlledNetworkGetLLDPInheritanceCompletedEventHandler
    
    ''' <summary>
    ''' All parts of this Partial class compile into one type, so these event names must not
    ''' clash with a member declared in any other part.
    ''' </summary>
    Public Event ControlledNetworkAddNetworkAssignationCompleted As ControlledNetworkAddNetworkAssignationCompletedEventHandler
    
    ''' <summary>
    ''' This event pairs by name with the Add event above it but shares no handler list with it, so
    ''' attaching to Add does not subscribe to Delete.
    ''' </summary>
    Public Event ControlledNetworkDeleteNetworkAssignationCompleted As ControlledNetworkDeleteNetworkAssignationCompletedEventHandler
    
End Class
