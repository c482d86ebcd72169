' Wraps the email service's IService1 contract in a ClientBase proxy. Its constructors choose the
' endpoint, either from configuration by name or from a binding and address given in code. Its
' methods pass their six arguments through the channel unchanged. Each operation has a blocking
' form and a Task form on the same channel.
Option Strict On
Option Explicit On


Namespace com.pulsar.emailport

    ''' <summary>
    ''' The constructors mirror ClientBase's, so the endpoint is fixed at construction and the
    ''' channel opens on the first call.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.emailport.IService1)
        Implements WelroTra.com.pulsar.emailport.IService1

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' A Sub with no result, so success means only that the channel raised no exception.
        ''' </summary>
        Public Sub Email_Submit__Fire(ByVal code As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean) Implements WelroTra.com.pulsar.emailport.IService1.Email_Submit__Fire
            MyBase.Channel.Email_Submit__Fire(code, sTarget, sSubject, sBody, sFrom, Is_HTML)
        End Sub

        Public Function Email_Submit__FireAsync(ByVal code As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean) As System.Threading.Tasks.Task Implements WelroTra.com.pulsar.emailport.IService1.Email_Submit__FireAsync
            Return MyBase.Channel.Email_Submit__FireAsync(code, sTarget, sSubject, sBody, sFrom, Is_HTML)
        End Function

        ''' <summary>
        ''' Takes the same six arguments as Email_Submit__Fire but returns the service's String
        ''' reply unchanged.
        ''' </summary>
        Public Function Email_Test(ByVal code As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean) As String Implements WelroTra.com.pulsar.emailport.IService1.Email_Test
            Return MyBase.Channel.Email_Test(code, sTarget, sSubject, sBody, sFrom, Is_HTML)
        End Function

        ''' <summary>
        ''' A fault or timeout is carried in the returned Task and rethrown when it is awaited.
        ''' </summary>
        Public Function Email_TestAsync(ByVal code As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.pulsar.emailport.IService1.Email_TestAsync
            Return MyBase.Channel.Email_TestAsync(code, sTarget, sSubject, sBody, sFrom, Is_HTML)
        End Function

    End Class

End Namespace
