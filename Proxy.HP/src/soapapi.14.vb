' Declares fifty public events on soapapi, a SOAP-over-HTTP client class, one for each
' controlled-network operation name, covering APs, virtual SC bindings, AP logs, local mesh
' profiles and provisioning settings. Because the class is Partial, these declarations merge at
' compile time with every other soapapi declaration in the project, and code in any of those parts
' may use RaiseEvent on them. Each event takes its handler signature from its own named delegate
' type, so a handler written for one event fits another only if the delegate types match. Option
' Strict Off allows implicit narrowing conversions and late binding throughout this file.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Subscribers attach with AddHandler, or with a WithEvents variable plus Handles. Several
    ''' handlers combine into one multicast delegate, and they run synchronously, in subscription
    ''' order, on whichever thread raises the event.
    ''' </summary>
    Public Event ControlledNetworkUpdateAPCompleted As ControlledNetworkUpdateAPCompletedEventHandler
    
    ''' <summary>
    ''' While no handler is attached, the hidden backing delegate is Nothing. RaiseEvent checks for
    ''' that, so raising this event with no subscribers does nothing rather than throwing.
    ''' </summary>
    Public Event ControlledNetworkUpdateAPGroupCompleted As ControlledNetworkUpdateAPGroupCompletedEventHandler
    
    ''' <summary>
    ''' If a handler throws, the exception propagates to the code that raised the event, and any
    ''' handlers subscribed after it do not run for that raise.
    ''' </summary>
    Public Event ControlledNetworkGetAPCompleted As ControlledNetworkGetAPCompletedEventHandler
    
    ''' <summary>
    ''' This event and the five after it cover adding, updating, deleting and deleting all virtual
    ''' SC bindings, plus fetching one binding or the list. Each has a distinct delegate type, so
    ''' their handlers are not interchangeable.
    ''' </summary>
    Public Event ControlledNetworkAddVirtualSCBindingCompleted As ControlledNetworkAddVirtualSCBindingCompletedEventHandler
    
    Public Event ControlledNetworkUpdateVirtualSCBindingCompleted As ControlledNetworkUpdateVirtualSCBindingCompletedEventHandler
    
    Public Event ControlledNetworkDeleteVirtualSCBindingCompleted As ControlledNetworkDeleteVirtualSCBindingCompletedEventHandler
    
    ''' <summary>
    ''' An attached handler keeps its target object reachable for as long as this soapapi instance
    ''' lives. Long-lived clients should therefore use RemoveHandler when a subscriber is discarded.
    ''' </summary>
    Public Event ControlledNetworkDeleteAllVirtualSCBindingsCompleted As ControlledNetworkDeleteAllVirtualSCBindingsCompletedEventHandler
    
    Public Event ControlledNetworkGetVirtualSCBindingCompleted As ControlledNetworkGetVirtualSCBindingCompletedEventHandler
    
    Public Event ControlledNetworkGetVirtualSCBindingListCompleted As ControlledNetworkGetVirtualSCBindingListCompletedEventHandler
    
    Public Event ControlledNetworkExecuteActionCompleted As ControlledNetworkExecuteActionCompletedEventHandler
    
    Public Event ControlledNetworkExecuteActionOnAPListCompleted As ControlledNetworkExecuteActionOnAPListCompletedEventHandler
    
    Public Event ControlledNetworkExecuteRemoveAndRediscoverCompleted As ControlledNetworkExecuteRemoveAndRediscoverCompletedEventHandler
    
    ''' <summary>
    ''' These are instance events, so handlers attached to one soapapi object never see raises from
    ''' another instance.
    ''' </summary>
    Public Event ControlledNetworkGetFilteredAPListCompleted As ControlledNetworkGetFilteredAPListCompletedEventHandler
    
    Public Event ControlledNetworkGetConfiguredAPListCompleted As ControlledNetworkGetConfiguredAPListCompletedEventHandler
    
    Public Event ControlledNetworkGetDiscoveredAPStatusCompleted As ControlledNetworkGetDiscoveredAPStatusCompletedEventHandler
    
    Public Event ControlledNetworkExecuteSystemActionCompleted As ControlledNetworkExecuteSystemActionCompletedEventHandler
    
    Public Event ControlledNetworkUpdateAPLogCompleted As ControlledNetworkUpdateAPLogCompletedEventHandler
    
    Public Event ControlledNetworkGetAPLogCompleted As ControlledNetworkGetAPLogCompletedEventHandler
    
    Public Event ControlledNetworkUpdateAPLogInheritanceCompleted As ControlledNetworkUpdateAPLogInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetAPLogInheritanceCompleted As ControlledNetworkGetAPLogInheritanceCompletedEventHandler
    
    ''' <summary>
    ''' The local mesh events come in Update/Get pairs, and each setting also has a separate pair
    ''' for its inheritance variant. A handler for the Update side is not called when the Get side
    ''' fires, and the reverse also holds.
    ''' </summary>
    Public Event ControlledNetworkUpdateLocalMeshProfileCompleted As ControlledNetworkUpdateLocalMeshProfileCompletedEventHandler
    
    Public Event ControlledNetworkGetLocalMeshProfileCompleted As ControlledNetworkGetLocalMeshProfileCompletedEventHandler
    
    Public Event ControlledNetworkUpdateLocalMeshProfileInheritanceCompleted As ControlledNetworkUpdateLocalMeshProfileInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetLocalMeshProfileInheritanceCompleted As ControlledNetworkGetLocalMeshProfileInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkUpdateLocalMeshProvisioningProfileCompleted As ControlledNetworkUpdateLocalMeshProvisioningProfileCompletedEventHandler
    
    Public Event ControlledNetworkGetLocalMeshProvisioningProfileCompleted As ControlledNetworkGetLocalMeshProvisioningProfileCompletedEventHandler
    
    Public Event ControlledNetworkResetLocalMeshProfileStatesCompleted As ControlledNetworkResetLocalMeshProfileStatesCompletedEventHandler
    
    Public Event ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceCompleted As ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetLocalMeshProvisioningProfileInheritanceCompleted As ControlledNetworkGetLocalMeshProvisioningProfileInheritanceCompletedEventHandler
    
    ''' <summary>
    ''' The IP QoS events add profile-level Add, Delete, DeleteAll and list events beside the
    ''' Update/Get and inheritance pairs, mirroring the virtual SC binding group above.
    ''' </summary>
    Public Event ControlledNetworkUpdateLocalMeshIPQoSCompleted As ControlledNetworkUpdateLocalMeshIPQoSCompletedEventHandler
    
    Public Event ControlledNetworkGetLocalMeshIPQoSCompleted As ControlledNetworkGetLocalMeshIPQoSCompletedEventHandler
    
    Public Event ControlledNetworkAddLocalMeshIPQoSProfileCompleted As ControlledNetworkAddLocalMeshIPQoSProfileCompletedEventHandler
    
    Public Event ControlledNetworkDeleteLocalMeshIPQoSProfileCompleted As ControlledNetworkDeleteLocalMeshIPQoSProfileCompletedEventHandler
    
    Public Event ControlledNetworkDeleteAllLocalMeshIPQoSProfilesCompleted As ControlledNetworkDeleteAllLocalMeshIPQoSProfilesCompletedEventHandler
    
    Public Event ControlledNetworkGetLocalMeshIPQoSProfileListCompleted As ControlledNetworkGetLocalMeshIPQoSProfileListCompletedEventHandler
    
    Public Event ControlledNetworkUpdateLocalMeshIPQoSInheritanceCompleted As ControlledNetworkUpdateLocalMeshIPQoSInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetLocalMeshIPQoSInheritanceCompleted As ControlledNetworkGetLocalMeshIPQoSInheritanceCompletedEventHandler
    
    ''' <summary>
    ''' Provisioning interface events keep the static IP settings and the connectivity mode list
    ''' separate from the main interface pair, each with its own delegate type.
    ''' </summary>
    Public Event ControlledNetworkUpdateProvisioningInterfaceCompleted As ControlledNetworkUpdateProvisioningInterfaceCompletedEventHandler
    
    Public Event ControlledNetworkUpdateProvisioningInterfaceStaticIPCompleted As ControlledNetworkUpdateProvisioningInterfaceStaticIPCompletedEventHandler
    
    Public Event ControlledNetworkGetProvisioningInterfaceCompleted As ControlledNetworkGetProvisioningInterfaceCompletedEventHandler
    
    Public Event ControlledNetworkGetProvisioningInterfaceStaticIPCompleted As ControlledNetworkGetProvisioningInterfaceStaticIPCompletedEventHandler
    
    Public Event ControlledNetworkAddProvisioningInterfaceConnectivityModeCompleted As ControlledNetworkAddProvisioningInterfaceConnectivityModeCompletedEventHandler
    
    Public Event ControlledNetworkDeleteProvisioningInterfaceConnectivityModeCompleted As ControlledNetworkDeleteProvisioningInterfaceConnectivityModeCompletedEventHandler
    
    Public Event ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeCompleted As ControlledNetworkDeleteAllProvisioningInterfaceConnectivityModeCompletedEventHandler
    
    Public Event ControlledNetworkGetProvisioningInterfaceConnectivityModeListCompleted As ControlledNetworkGetProvisioningInterfaceConnectivityModeListCompletedEventHandler
    
    Public Event ControlledNetworkUpdateProvisioningCountryCodeCompleted As ControlledNetworkUpdateProvisioningCountryCodeCompletedEventHandler
    
    Public Event ControlledNetworkUpdateProvisioningLocalMeshSettingsCompleted As ControlledNetworkUpdateProvisioningLocalMeshSettingsCompletedEventHandler
    
    Public Event ControlledNetworkGetProvisioningLocalMeshSettingsCompleted As ControlledNetworkGetProvisioningLocalMeshSettingsCompletedEventHandler
    
    Public Event ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationCompleted As ControlledNetworkUpdateProvisioningLocalMeshRadioConfigurationCompletedEventHandler
    
    ''' <summary>
    ''' Calling RemoveHandler with a delegate that was never added leaves the invocation list
    ''' unchanged and raises no error, so detaching is harmless when the subscription state is
    ''' unknown.
    ''' </summary>
    Public Event ControlledNetworkGetProvisioningLocalMeshRadioConfigurationCompleted As ControlledNetworkGetProvisioningLocalMeshRadioConfigurationCompletedEventHandler
    
End Class
