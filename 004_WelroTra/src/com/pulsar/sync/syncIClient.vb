' Proxy for the sync service: each method passes its arguments through the ClientBase channel and
' returns the service's reply as is. Check_Updates identifies the caller with a String PID, while
' the _v2 and _v3 variants take a Long EID instead. The Mobile_Check pair also take did as a
' String and return raw bytes rather than text.
Option Strict On
Option Explicit On

Namespace com.pulsar.sync
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class syncIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.sync.syncI)
        Implements WelroTra.com.pulsar.sync.syncI
        
        ''' <summary>
        ''' Uses the single configured endpoint for the syncI contract and fails when there is none
        ''' or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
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
        
        Public Function Check_Updates(ByVal eCode As String, ByVal Sync_ID As Long, ByVal PID As String) As String Implements WelroTra.com.pulsar.sync.syncI.Check_Updates
            ' The channel opens on first call. A fault or transport error surfaces as an
            ' exception, and the client must then be aborted and replaced.
            Return MyBase.Channel.Check_Updates(eCode, Sync_ID, PID)
        End Function
        
        Public Function Collect_Max(ByVal eCode As String) As Long Implements WelroTra.com.pulsar.sync.syncI.Collect_Max
            ' Returns a Long reply for the given eCode, with nothing else sent.
            Return MyBase.Channel.Collect_Max(eCode)
        End Function
        
        Public Function Check_Updates_v2(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long) As String Implements WelroTra.com.pulsar.sync.syncI.Check_Updates_v2
            Return MyBase.Channel.Check_Updates_v2(eCode, Sync_ID, EID)
        End Function
        
        Public Function Check_Updates_v3(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long) As String Implements WelroTra.com.pulsar.sync.syncI.Check_Updates_v3
            Return MyBase.Channel.Check_Updates_v3(eCode, Sync_ID, EID)
        End Function
        
        Public Function Mobile_Check(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long, ByVal did As String) As Byte() Implements WelroTra.com.pulsar.sync.syncI.Mobile_Check
            ' The byte reply is returned unchanged, with no decoding here.
            Return MyBase.Channel.Mobile_Check(eCode, Sync_ID, EID, did)
        End Function
        
        Public Function Mobile_Check_v2(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long, ByVal did As String) As Byte() Implements WelroTra.com.pulsar.sync.syncI.Mobile_Check_v2
            Return MyBase.Channel.Mobile_Check_v2(eCode, Sync_ID, EID, did)
        End Function
    End Class
End Namespace
