' Provides a WCF client for a sync contract in which each method passes its arguments unchanged to
' the channel that ClientBase builds and returns the service's reply. The constructors only choose
' how that channel is configured: a named endpoint from the application configuration, optionally
' with a replacement address, or a binding and address given in code. All calls block and share
' the instance's one channel, so the instance should be closed or aborted when the caller is done
' with it.
Namespace com.calvoza.sync
    
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class syncIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.calvoza.sync.syncI)
        Implements WelroTra.com.calvoza.sync.syncI
        
        ''' <summary>
        ''' Uses the contract's single endpoint from configuration; construction fails if there is
        ''' none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the configured binding but replaces its address with remoteAddress.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry; everything comes from the arguments.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function Check_Updates(ByVal eCode As String, ByVal Sync_ID As Long, ByVal PID As String) As String Implements WelroTra.com.calvoza.sync.syncI.Check_Updates
            Return MyBase.Channel.Check_Updates(eCode, Sync_ID, PID)
        End Function
        
        Public Function Collect_Max(ByVal eCode As String) As Long Implements WelroTra.com.calvoza.sync.syncI.Collect_Max
            Return MyBase.Channel.Collect_Max(eCode)
        End Function
        
        Public Function Check_Updates_v2(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long) As String Implements WelroTra.com.calvoza.sync.syncI.Check_Updates_v2
            Return MyBase.Channel.Check_Updates_v2(eCode, Sync_ID, EID)
        End Function
        
        Public Function Check_Updates_v3(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long) As String Implements WelroTra.com.calvoza.sync.syncI.Check_Updates_v3
            Return MyBase.Channel.Check_Updates_v3(eCode, Sync_ID, EID)
        End Function
        
        ''' <summary>
        ''' Unlike the Check_Updates calls, which return text, these return raw bytes exactly as the
        ''' service sent them.
        ''' </summary>
        Public Function Mobile_Check(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long, ByVal did As String) As Byte() Implements WelroTra.com.calvoza.sync.syncI.Mobile_Check
            Return MyBase.Channel.Mobile_Check(eCode, Sync_ID, EID, did)
        End Function
        
        Public Function Mobile_Check_v2(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long, ByVal did As String) As Byte() Implements WelroTra.com.calvoza.sync.syncI.Mobile_Check_v2
            Return MyBase.Channel.Mobile_Check_v2(eCode, Sync_ID, EID, did)
        End Function
    End Class
End Namespace
