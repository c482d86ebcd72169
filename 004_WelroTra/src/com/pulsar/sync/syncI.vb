' Declares the same syncI operations as com.calvoza.sync, with identical Actions and signatures.
' Only the ConfigurationName differs, so each contract binds to its own endpoint entry. Every call
' starts from an eCode string, and the update checks add a Sync_ID Long plus either a PID string
' or an EID Long.
Namespace com.pulsar.sync
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.sync.syncI")>  _
    Public Interface syncI
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/syncI/Check_Updates", ReplyAction:="http://tempuri.org/syncI/Check_UpdatesResponse")>  _
        Function Check_Updates(ByVal eCode As String, ByVal Sync_ID As Long, ByVal PID As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/syncI/Collect_Max", ReplyAction:="http://tempuri.org/syncI/Collect_MaxResponse")>  _
        Function Collect_Max(ByVal eCode As String) As Long
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/syncI/Check_Updates_v2", ReplyAction:="http://tempuri.org/syncI/Check_Updates_v2Response")>  _
        Function Check_Updates_v2(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/syncI/Check_Updates_v3", ReplyAction:="http://tempuri.org/syncI/Check_Updates_v3Response")>  _
        Function Check_Updates_v3(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long) As String
        
        ''' <summary>
        ''' The mobile checks take an extra did string and return a byte array instead of text.
        ''' Mobile_Check_v2 shares this signature and differs only in Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/syncI/Mobile_Check", ReplyAction:="http://tempuri.org/syncI/Mobile_CheckResponse")>  _
        Function Mobile_Check(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long, ByVal did As String) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/syncI/Mobile_Check_v2", ReplyAction:="http://tempuri.org/syncI/Mobile_Check_v2Response")>  _
        Function Mobile_Check_v2(ByVal eCode As String, ByVal Sync_ID As Long, ByVal EID As Long, ByVal did As String) As Byte()
    End Interface
End Namespace
