' Gives the application a synchronous client for a chat service contract. Each method sends its
' arguments over the channel that ClientBase manages and returns the service's reply unchanged,
' with no local state, checks or error handling. Messages go out either as a byte array (Post_Msg,
' or Post_Msg__v2 with a channel number) or as a String (Post_Msg__string). The Collect_Messages
' family returns byte arrays whose layout this client never inspects. The Collect variants differ
' only in the arguments they send, so switching one for another changes what the service receives,
' not how the reply is handled here.
Option Strict On
Option Explicit On


Namespace com.chatter
    
    ''' <summary>
    ''' Endpoint choice works as in the other service clients: configuration by default or by entry
    ''' name, or a binding and address given in code. The parameterless constructor throws if
    ''' configuration does not name exactly one endpoint for IService1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.chatter.IService1)
        Implements WelroTra.com.chatter.IService1
        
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
        
        ''' <summary>
        ''' The Boolean is the service's own answer; a transport failure throws instead of returning
        ''' False.
        ''' </summary>
        Public Function Post_Msg(ByVal The_Code As String, ByVal The_Msg() As Byte, ByVal Msg_By As String) As Boolean Implements WelroTra.com.chatter.IService1.Post_Msg
            Return MyBase.Channel.Post_Msg(The_Code, The_Msg, Msg_By)
        End Function
        
        ''' <summary>
        ''' Returns whatever bytes the service sends, possibly Nothing or empty, without decoding
        ''' them; the caller must interpret the result.
        ''' </summary>
        Public Function Collect_Messages(ByVal The_Code As String, ByVal lID As Long) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages
            Return MyBase.Channel.Collect_Messages(The_Code, lID)
        End Function
        
        ''' <summary>
        ''' The v2 to v5 variants differ in how dt_stmap travels: as a Date in v2 and v3, a String
        ''' in v4 and a Long in v5. The caller must supply the value in the form the chosen
        ''' operation expects, because this client passes it on as given.
        ''' </summary>
        Public Function Collect_Messages__v2(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As Date, ByVal handle As String) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages__v2
            Return MyBase.Channel.Collect_Messages__v2(The_Code, lID, dt_stmap, handle)
        End Function
        
        Public Function Collect_Messages__v3(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As Date, ByVal handle As String) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages__v3
            Return MyBase.Channel.Collect_Messages__v3(The_Code, lID, dt_stmap, handle)
        End Function
        
        Public Function Collect_Messages__v4(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As String, ByVal handle As String) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages__v4
            Return MyBase.Channel.Collect_Messages__v4(The_Code, lID, dt_stmap, handle)
        End Function
        
        Public Function Collect_Messages__v5(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As Long, ByVal handle As String) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages__v5
            Return MyBase.Channel.Collect_Messages__v5(The_Code, lID, dt_stmap, handle)
        End Function
        
        ''' <summary>
        ''' Adds one channel number to the v4 arguments; Collect_Messages__Channels below takes two
        ''' channel numbers instead.
        ''' </summary>
        Public Function Collect_Messages__v6(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As String, ByVal handle As String, ByVal channel As Long) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages__v6
            Return MyBase.Channel.Collect_Messages__v6(The_Code, lID, dt_stmap, handle, channel)
        End Function
        
        Public Function Collect_Messages__Channels(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stamp As String, ByVal handle As String, ByVal channel1 As Long, ByVal channel2 As Long) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages__Channels
            Return MyBase.Channel.Collect_Messages__Channels(The_Code, lID, dt_stamp, handle, channel1, channel2)
        End Function
        
        Public Function Collect_Messages__Channels__No_Users(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stamp As String, ByVal handle As String, ByVal channel1 As Long, ByVal channel2 As Long) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages__Channels__No_Users
            Return MyBase.Channel.Collect_Messages__Channels__No_Users(The_Code, lID, dt_stamp, handle, channel1, channel2)
        End Function
        
        ''' <summary>
        ''' Sends no timestamp, whereas Collect_Messages__No_Users__v2 drops lID and sends a String
        ''' stamp instead.
        ''' </summary>
        Public Function Collect_Messages__No_Users(ByVal The_Code As String, ByVal lID As Long, ByVal handle As String) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages__No_Users
            Return MyBase.Channel.Collect_Messages__No_Users(The_Code, lID, handle)
        End Function
        
        Public Function Collect_Messages__No_Users__v2(ByVal The_Code As String, ByVal sdt_Stamp As String, ByVal handle As String) As Byte() Implements WelroTra.com.chatter.IService1.Collect_Messages__No_Users__v2
            Return MyBase.Channel.Collect_Messages__No_Users__v2(The_Code, sdt_Stamp, handle)
        End Function
        
        ''' <summary>
        ''' Returns nothing, so the caller learns of a failure only through an exception from the
        ''' channel.
        ''' </summary>
        Public Sub Enter_Chat(ByVal handle As String) Implements WelroTra.com.chatter.IService1.Enter_Chat
            MyBase.Channel.Enter_Chat(handle)
        End Sub
        
        Public Sub Leave_Chat(ByVal handle As String) Implements WelroTra.com.chatter.IService1.Leave_Chat
            MyBase.Channel.Leave_Chat(handle)
        End Sub
        
        ''' <summary>
        ''' Adds a channel number to Enter_Chat; Leave_Chat__v2 takes the same pair, so callers that
        ''' pass a channel on entry can pass the same value on leaving.
        ''' </summary>
        Public Sub Enter_Chat__v2(ByVal handle As String, ByVal channel As Long) Implements WelroTra.com.chatter.IService1.Enter_Chat__v2
            MyBase.Channel.Enter_Chat__v2(handle, channel)
        End Sub
        
        Public Sub Leave_Chat__v2(ByVal handle As String, ByVal channel As Long) Implements WelroTra.com.chatter.IService1.Leave_Chat__v2
            MyBase.Channel.Leave_Chat__v2(handle, channel)
        End Sub
        
        ''' <summary>
        ''' Takes no arguments; the returned name comes entirely from the service.
        ''' </summary>
        Public Function Create_Profile_Name() As String Implements WelroTra.com.chatter.IService1.Create_Profile_Name
            Return MyBase.Channel.Create_Profile_Name
        End Function
        
        ''' <summary>
        ''' Sends the message as a String, whereas Post_Msg and Post_Msg__v2 send a byte array.
        ''' </summary>
        Public Function Post_Msg__string(ByVal The_Code As String, ByVal The_Msg As String, ByVal Msg_By As String) As Boolean Implements WelroTra.com.chatter.IService1.Post_Msg__string
            Return MyBase.Channel.Post_Msg__string(The_Code, The_Msg, Msg_By)
        End Function
        
        Public Function Post_Msg__v2(ByVal The_Code As String, ByVal The_Msg() As Byte, ByVal Msg_By As String, ByVal Channel As Long) As Boolean Implements WelroTra.com.chatter.IService1.Post_Msg__v2
            Return MyBase.Channel.Post_Msg__v2(The_Code, The_Msg, Msg_By, Channel)
        End Function
    End Class
End Namespace
