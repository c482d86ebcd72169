' Stand-in server (TPopServer): accounts payable (frm_Accounting_Payables), the torbeRia web
' service's Accounts_Payable__GetData / __Insert / __Update / __Delete web methods (the client's
' torbeRia_p proxy, at TPop's TPop_torberia_Service1 address). Each payable is kept in the
' `payables` table as the record the screen sends (its fields each ended by "Ǵ", "ǵ" ending it:
' UID, billed date, amount owed, payments "date<amount<check<", recipient, reference, notes,
' invoice detail, Loc_ID), keyed by its UID, group = its location.
Imports System.ServiceModel

Public Module Payables
    Private ReadOnly Lock As New Object

    Private Function Fields(data As String) As String()
        Return data.TrimEnd("ǵ"c).Split("Ǵ"c)
    End Function

    ''' <summary>The payables billed in the range at the locations of sLocs ("count&lt;id&lt;id&lt;"), oldest first.</summary>
    Public Function Get_Data(dStart As Date, dEnd As Date, sLocs As String) As String
        Dim locs As New HashSet(Of Long)((If(sLocs, "")).Split({"<"c}, StringSplitOptions.RemoveEmptyEntries).Skip(1).Select(Function(x) CLng(Val(x))))
        Dim hits = Store.T("payables").All().Where(Function(x) locs.Contains(x.Group)) _
                        .Select(Function(x) (Rec:=x, Billed:=Date.Parse(Fields(x.Data)(1)))) _
                        .Where(Function(x) x.Billed >= dStart AndAlso x.Billed <= dEnd).OrderBy(Function(x) x.Billed)
        Return String.Concat(hits.Select(Function(x) x.Rec.Data))
    End Function

    ''' <summary>A new payable: kept under the next number, which it answers (0 when it names no location).</summary>
    Public Function Insert(sData As String) As Long
        Dim f = Fields(If(sData, ""))
        If f.Length < 9 OrElse Val(f(8)) = 0 Then Return 0
        SyncLock Lock
            Dim t = Store.T("payables")
            Dim num = t.Next_Num(1)
            f(0) = num.ToString
            t.Put(num.ToString, num, CLng(Val(f(8))), String.Join("Ǵ", f) & "ǵ")
            Log.Write("payable " & num & " added: " & f(4) & " " & f(2))
            Return num
        End SyncLock
    End Function

    ''' <summary>A kept payable changed (date, amount, payments, recipient, reference, notes, detail): True once kept.</summary>
    Public Function Update(sData As String) As Boolean
        Dim f = Fields(If(sData, ""))
        SyncLock Lock
            Dim old = Store.T("payables").Get(CLng(Val(f(0))).ToString)
            If old Is Nothing OrElse f.Length < 9 Then Return False
            Store.T("payables").Put(old.Key, old.Num, CLng(Val(f(8))), String.Join("Ǵ", f) & "ǵ")
        End SyncLock
        Return True
    End Function
End Module

''' <summary>The client's torbeRia service (torbeRia_p/Service1.asmx, SOAP document/literal): its accounts payable web methods.</summary>
<ServiceContract(Namespace:="http://services.example/pulsar/actions/")>
Public Interface ITorbeRia_Payables
    <OperationContract(Action:="http://services.example/pulsar/actions/Accounts_Payable__GetData")>
    Function Accounts_Payable__GetData(sCode As String, dStart As Date, dEnd As Date, sLocs As String) As String
    <OperationContract(Action:="http://services.example/pulsar/actions/Accounts_Payable__Insert")>
    Function Accounts_Payable__Insert(sCode As String, sData As String) As Long
    <OperationContract(Action:="http://services.example/pulsar/actions/Accounts_Payable__Update")>
    Function Accounts_Payable__Update(sCode As String, sData As String) As Boolean
    <OperationContract(Action:="http://services.example/pulsar/actions/Accounts_Payable__Delete")>
    Function Accounts_Payable__Delete(sCode As String, lUID As Long) As Boolean
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Partial Public Class TorbeRia_Service
    Implements ITorbeRia_Payables

    Public Function Accounts_Payable__GetData(sCode As String, dStart As Date, dEnd As Date, sLocs As String) As String Implements ITorbeRia_Payables.Accounts_Payable__GetData
        Return Payables.Get_Data(dStart, dEnd, sLocs)
    End Function
    Public Function Accounts_Payable__Insert(sCode As String, sData As String) As Long Implements ITorbeRia_Payables.Accounts_Payable__Insert
        Return Payables.Insert(sData)
    End Function
    Public Function Accounts_Payable__Update(sCode As String, sData As String) As Boolean Implements ITorbeRia_Payables.Accounts_Payable__Update
        Return Payables.Update(sData)
    End Function
    Public Function Accounts_Payable__Delete(sCode As String, lUID As Long) As Boolean Implements ITorbeRia_Payables.Accounts_Payable__Delete
        Return Store.T("payables").Remove(lUID.ToString)
    End Function
End Class
