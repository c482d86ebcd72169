' Stand-in server (TPopServer): the call-centre connect service (com.cynelix.connect.IService1, at
' cynelix/connect), which can't be had. The call screen asks it (Call_Center.Lookup.get_Account,
' Send_Data 2000, when the dispatch centre checks callers) which account a caller's number belongs
' to; the answer is worked out from the calls kept: the club (RCName) of the newest call whose
' callback number is that number, or "" when it has called only as a member of the public.
Imports System.ServiceModel
Imports WelroTra.PRIRELOR

Public Module Cynelix_Connect
    Public Function Send_Data(header As Integer, s As String()) As String
        If header <> 2000 OrElse s Is Nothing OrElse s.Length = 0 Then
            Log.Write("cynelix connect " & header & ": not kept by this server")
            Return ""
        End If
        Dim digits = Function(x As String) New String(If(x, "").Where(AddressOf Char.IsDigit).ToArray())
        Dim number = digits(s(0))
        Dim newest = Reports.All_Calls().Where(Function(c) number <> "" AndAlso digits(c.Phone_CallBack).EndsWith(number)) _
                                        .OrderByDescending(Function(c) c.StatusDate.Dispatched).FirstOrDefault()
        Return If(newest Is Nothing, "", If(newest.RCName, ""))
    End Function
End Module

''' <summary>The connect service's Send_Data under the names and action of TPop's proxy.</summary>
<ServiceContract(Name:="IService1", Namespace:="http://tempuri.org/")>
Public Interface ICynelix_Connect
    <OperationContract(Action:="http://tempuri.org/IService1/Send_Data", ReplyAction:="http://tempuri.org/IService1/Send_DataResponse")>
    Function Send_Data(xCode As String, Header As Integer, s As String()) As String
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Cynelix_Connect_Service
    Implements ICynelix_Connect

    Public Function Send_Data(xCode As String, Header As Integer, s As String()) As String Implements ICynelix_Connect.Send_Data
        Return Cynelix_Connect.Send_Data(Header, s)
    End Function
End Class
