' Gives the application a synchronous client for a GPS fetch service contract. Each method
' forwards sCode and one or more IDs through the ClientBase channel and returns the reply as is,
' mostly as byte arrays left for the caller to decode. Calls block until the service answers, and
' any failure surfaces as an exception because nothing here catches it.
Option Strict On
Option Explicit On


Namespace com.gps
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class GPS_FetchIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.gps.GPS_FetchI)
        Implements WelroTra.com.gps.GPS_FetchI
        
        ''' <summary>
        ''' Reads the single endpoint for GPS_FetchI from configuration; other overloads pick an
        ''' entry by name or take a binding and address in code.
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
        
        Public Function Collect_Points(ByVal sCode As String, ByVal lID As Long) As Byte() Implements WelroTra.com.gps.GPS_FetchI.Collect_Points
            Return MyBase.Channel.Collect_Points(sCode, lID)
        End Function
        
        ''' <summary>
        ''' dStart and dEnd are sent as given; this client does not check their order.
        ''' </summary>
        Public Function Collect_History(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As Byte() Implements WelroTra.com.gps.GPS_FetchI.Collect_History
            Return MyBase.Channel.Collect_History(sCode, lID, dStart, dEnd)
        End Function
        
        ''' <summary>
        ''' Sends every ID in one call, so N points cost one round trip instead of N. Whatever array
        ''' is given goes to the service as is.
        ''' </summary>
        Public Function Collect_Points__Lots(ByVal sCode As String, ByVal lID() As Long) As Byte() Implements WelroTra.com.gps.GPS_FetchI.Collect_Points__Lots
            Return MyBase.Channel.Collect_Points__Lots(sCode, lID)
        End Function
        
        Public Function Load_Flag__Disabled(ByVal sCode As String, ByVal lID As Long) As Byte() Implements WelroTra.com.gps.GPS_FetchI.Load_Flag__Disabled
            Return MyBase.Channel.Load_Flag__Disabled(sCode, lID)
        End Function
        
        ''' <summary>
        ''' Sends dvalue to the service and returns its Boolean reply; Load_Flag__Disabled reads the
        ''' flag back as bytes.
        ''' </summary>
        Public Function Update_Flag__Disabled(ByVal sCode As String, ByVal lID As Long, ByVal dvalue As Boolean) As Boolean Implements WelroTra.com.gps.GPS_FetchI.Update_Flag__Disabled
            Return MyBase.Channel.Update_Flag__Disabled(sCode, lID, dvalue)
        End Function
        
        Public Function Collect_Points__v2(ByVal sCode As String, ByVal lID As Long) As Byte() Implements WelroTra.com.gps.GPS_FetchI.Collect_Points__v2
            Return MyBase.Channel.Collect_Points__v2(sCode, lID)
        End Function
    End Class
End Namespace
