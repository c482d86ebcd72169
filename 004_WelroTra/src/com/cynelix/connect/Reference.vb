' Defines a data contract for a status reply and a WCF client whose methods forward to the channel
' of the service contract. Status_Detail carries one integer and keeps any XML members it does not
' declare in ExtensionData, so those members survive being read and sent back. Service1Client
' offers each operation twice, as a blocking call and as a Task-returning call, and both pass
' their arguments straight to the channel. Check_Status_v2 returns a Status_Detail, where
' Check_Status returns a bare integer.
Namespace com.cynelix.connect
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Runtime.Serialization.DataContractAttribute(Name:="Status_Detail", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsarConnect"), _
     System.SerializableAttribute()> _
    Public Class Status_Detail
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Members received that the class does not declare are stored here; NonSerialized keeps
        ''' them out of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Optional: if a serialized copy lacks this field, it keeps its default of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private StatusField As Integer

        ''' <summary>
        ''' The data contract serializer fills and reads this; leaving it untouched lets undeclared
        ''' members go back out unchanged.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property

        <Global.System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Status() As Integer
            Get
                Return Me.StatusField
            End Get
            Set
                ' Only a real change raises PropertyChanged: setting 0 when the value is already 0
                ' does nothing, while setting 3 over 0 stores it and raises the event for Status.
                If (Me.StatusField.Equals(value) <> True) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property

        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' With no handler attached, RaiseEvent does nothing, so callers need no check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.cynelix.connect.IService1)
        Implements WelroTra.com.cynelix.connect.IService1
        
        ''' <summary>
        ''' Uses the single configured endpoint for the contract; construction fails if there is
        ''' none or more than one.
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
        
        ''' <summary>
        ''' Needs no configuration entry; the binding and the address come from the arguments.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function Lookup__By_Number(ByVal lcode As String, ByVal phonenumber As String) As Byte() Implements WelroTra.com.cynelix.connect.IService1.Lookup__By_Number
            Return MyBase.Channel.Lookup__By_Number(lcode, phonenumber)
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task as it is, without awaiting it.
        ''' </summary>
        Public Function Lookup__By_NumberAsync(ByVal lcode As String, ByVal phonenumber As String) As System.Threading.Tasks.Task(Of Byte()) Implements WelroTra.com.cynelix.connect.IService1.Lookup__By_NumberAsync
            Return MyBase.Channel.Lookup__By_NumberAsync(lcode, phonenumber)
        End Function
        
        Public Function Check_Status(ByVal sCall_id As String) As Integer Implements WelroTra.com.cynelix.connect.IService1.Check_Status
            Return MyBase.Channel.Check_Status(sCall_id)
        End Function
        
        Public Function Check_StatusAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Integer) Implements WelroTra.com.cynelix.connect.IService1.Check_StatusAsync
            Return MyBase.Channel.Check_StatusAsync(sCall_id)
        End Function
        
        Public Function Fetch_Pictures(ByVal sCall_id As String) As Byte() Implements WelroTra.com.cynelix.connect.IService1.Fetch_Pictures
            Return MyBase.Channel.Fetch_Pictures(sCall_id)
        End Function
        
        Public Function Fetch_PicturesAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Byte()) Implements WelroTra.com.cynelix.connect.IService1.Fetch_PicturesAsync
            Return MyBase.Channel.Fetch_PicturesAsync(sCall_id)
        End Function
        
        Public Function Fetch_Quote(ByVal sCall_id As String) As Byte() Implements WelroTra.com.cynelix.connect.IService1.Fetch_Quote
            Return MyBase.Channel.Fetch_Quote(sCall_id)
        End Function
        
        Public Function Fetch_QuoteAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Byte()) Implements WelroTra.com.cynelix.connect.IService1.Fetch_QuoteAsync
            Return MyBase.Channel.Fetch_QuoteAsync(sCall_id)
        End Function
        
        ''' <summary>
        ''' Takes the same call id as Check_Status, but the reply is the Status_Detail contract
        ''' above instead of a bare integer.
        ''' </summary>
        Public Function Check_Status_v2(ByVal sCall_id As String) As Status_Detail Implements WelroTra.com.cynelix.connect.IService1.Check_Status_v2
            Return MyBase.Channel.Check_Status_v2(sCall_id)
        End Function
        
        Public Function Check_Status_v2Async(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Status_Detail) Implements WelroTra.com.cynelix.connect.IService1.Check_Status_v2Async
            Return MyBase.Channel.Check_Status_v2Async(sCall_id)
        End Function
        
        ''' <summary>
        ''' Has no return value; its Task twin completes without a result.
        ''' </summary>
        Public Sub Questions_Results(ByVal scode As String, ByVal s As String) Implements WelroTra.com.cynelix.connect.IService1.Questions_Results
            MyBase.Channel.Questions_Results(scode, s)
        End Sub
        
        Public Function Questions_ResultsAsync(ByVal scode As String, ByVal s As String) As System.Threading.Tasks.Task Implements WelroTra.com.cynelix.connect.IService1.Questions_ResultsAsync
            Return MyBase.Channel.Questions_ResultsAsync(scode, s)
        End Function
        
        ''' <summary>
        ''' Call_UID is sent as a Guid unchanged, and the Boolean reply comes straight from the
        ''' service.
        ''' </summary>
        Public Function SMS_Log(ByVal smcode As String, ByVal data As String, ByVal target As String, ByVal MA_ID As Long, ByVal Call_UID As System.Guid, ByVal Loc_ID As Long) As Boolean Implements WelroTra.com.cynelix.connect.IService1.SMS_Log
            Return MyBase.Channel.SMS_Log(smcode, data, target, MA_ID, Call_UID, Loc_ID)
        End Function
        
        Public Function SMS_LogAsync(ByVal smcode As String, ByVal data As String, ByVal target As String, ByVal MA_ID As Long, ByVal Call_UID As System.Guid, ByVal Loc_ID As Long) As System.Threading.Tasks.Task(Of Boolean) Implements WelroTra.com.cynelix.connect.IService1.SMS_LogAsync
            Return MyBase.Channel.SMS_LogAsync(smcode, data, target, MA_ID, Call_UID, Loc_ID)
        End Function
        
        ''' <summary>
        ''' Sends the string array s together with the integer Header and returns the service's text
        ''' reply unchanged.
        ''' </summary>
        Public Function Send_Data(ByVal xCode As String, ByVal Header As Integer, ByVal s() As String) As String Implements WelroTra.com.cynelix.connect.IService1.Send_Data
            Return MyBase.Channel.Send_Data(xCode, Header, s)
        End Function
        
        Public Function Send_DataAsync(ByVal xCode As String, ByVal Header As Integer, ByVal s() As String) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.cynelix.connect.IService1.Send_DataAsync
            Return MyBase.Channel.Send_DataAsync(xCode, Header, s)
        End Function
    End Class
End Namespace
