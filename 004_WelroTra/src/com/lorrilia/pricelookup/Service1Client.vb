Option Strict On
Option Explicit On

Namespace com.lorrilia.pricelookup
    
    ''' <summary>
    ''' IService1Channel combines IService1 with IClientChannel, so one channel object exposes both
    ''' the service calls and the channel lifetime methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface IService1Channel
        Inherits WelroTra.com.lorrilia.pricelookup.IService1, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' Every method of Service1Client forwards its arguments unchanged to MyBase.Channel, which
    ''' ClientBase creates from the endpoint chosen by the constructor. Closing or aborting the
    ''' client ends that channel for all later calls.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.lorrilia.pricelookup.IService1)
        Implements WelroTra.com.lorrilia.pricelookup.IService1
        
        ''' <summary>
        ''' The parameterless form takes the endpoint for IService1 from configuration. ClientBase
        ''' throws if configuration has no such endpoint or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The remoteAddress string replaces the configured address, while the binding still comes
        ''' from the named endpoint.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Binding and address are supplied in code here, so this form needs no configuration
        ''' entry.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Price_This returns raw bytes. Their layout is decided by the service, and nothing here
        ''' interprets them.
        ''' </summary>
        Public Function Price_This(ByVal code_id As Long, ByVal VMake As Integer, ByVal VModel As Integer, ByVal VYear As Integer) As Byte() Implements WelroTra.com.lorrilia.pricelookup.IService1.Price_This
            Return MyBase.Channel.Price_This(code_id, VMake, VModel, VYear)
        End Function
        
        Public Function Makes__Load(ByVal sCode As String) As Byte() Implements WelroTra.com.lorrilia.pricelookup.IService1.Makes__Load
            Return MyBase.Channel.Makes__Load(sCode)
        End Function
        
        Public Function Models__Load(ByVal sCode As String) As Byte() Implements WelroTra.com.lorrilia.pricelookup.IService1.Models__Load
            Return MyBase.Channel.Models__Load(sCode)
        End Function
        
        Public Function PricingProfiles__Load(ByVal sCode As String, ByVal lID As Long) As Byte() Implements WelroTra.com.lorrilia.pricelookup.IService1.PricingProfiles__Load
            Return MyBase.Channel.PricingProfiles__Load(sCode, lID)
        End Function
    End Class
End Namespace
