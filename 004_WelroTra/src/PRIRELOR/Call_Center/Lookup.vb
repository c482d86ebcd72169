Namespace PRIRELOR.Call_Center
''' <summary>
''' Looks up an account for a caller number through one shared service client. Setup must run first
''' so that TCode is set before any request.
''' </summary>
Public Class Lookup
    Private Shared TCode As String
    Private Shared Connection As com.cynelix.connect.Service1Client
    Private Shared Connection_Is_Setup As Boolean = False
    Public Shared Sub Setup(v As String)
        TCode = v
    End Sub

    Public Shared Async Function get_Account(CallerID As String) As Task(Of String)
        ' OrElse matters here: on the first call Connection is Nothing, so State must not be read.
        ' A client in the faulted state is aborted and replaced.
        If Not Connection_Is_Setup OrElse Connection.State = System.ServiceModel.CommunicationState.Faulted Then
            If Connection IsNot Nothing Then Connection.Abort()
            Connection = New com.cynelix.connect.Service1Client("BasicHttpsBinding_IService15")
            Connection.Open()
            Connection_Is_Setup = True
        End If
        Dim PHNM As String = Misc.PhoneNumber_Clean(CallerID)
        ' Only numbers that clean down to exactly ten characters are sent; anything else returns
        ' an empty string.
        If PHNM.Length <> 10 Then Return ""
        Return Await Send_Data(2000, {PHNM})

    End Function
    ''' <summary>
    ''' Every request carries TCode, a numeric header and the string array; get_Account uses header
    ''' 2000.
    ''' </summary>
    Private Shared Async Function Send_Data(Header As Integer, s() As String) As Task(Of String)
        Return Await Connection.Send_DataAsync(TCode, Header, s)
    End Function
End Class
End Namespace
