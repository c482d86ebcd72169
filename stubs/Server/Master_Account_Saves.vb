' Stand-in server (TPopServer): the rest of the master account screen's saves (its settings as
' frm_Master_Account sends them, location groups, delete, the web-access password), its vehicles,
' the location and master account overrides (uc_Overridesv3) and the SVP rules (frm_SVP2). Each is
' kept where the boot and the sync fetches read it, in the client's record format. Also the zip
' codes a location owns, which the client asks its torbeRia web service for (TorbeRia_Service, with the payables of Payables.vb).
Imports System.Reflection
Imports System.ServiceModel
Imports System.Text
Imports WelroTra.PRIRELOR

Public Module Master_Account_Saves
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 5300 (frm_Master_Account.Update_Settings): the same save as 245, l = {AutoNum, section, connection}.
        add("Location_Settings", 5300, AddressOf Admin_Store.Save_MA_Settings)
        ' 230 the master account's location groups (s1), 220 the account deleted (LID), 250 its web-access password.
        add("Location_Settings", 230, AddressOf Save_Loc_Groups)
        add("Location_Settings", 220, AddressOf Delete_MA)
        add("Location_Settings", 250, AddressOf Web_Password)
        ' Vehicles (uc_Vehicle_Mgr): 600 new (answers its number), 700 changed, 701 its GPS device
        ' taken off, 800 deleted (l1); 710 one, as the Syncer fetches it on 4000.
        add("Location_Settings", 600, AddressOf New_Vehicle)
        add("Location_Settings", 700, AddressOf Save_Vehicle)
        add("Location_Settings", 701, AddressOf Save_Vehicle)
        add("Location_Settings", 800, Function(r) If(Store.T("vehicles").Remove(r.L_(0).ToString), "1", "0"))
        add("Location_Settings", 710, Function(r) Admin_Store.One("vehicles", r.L_(0).ToString))
        ' Overrides v2: 5200 a location's saved, 5220 deleted; 5206 / 5226 the master account's;
        ' 5210 / 5216 all of one (l1), as the Syncer fetches them on 1004 / 1005.
        add("Location_Settings", 5200, Function(r) Override(r, "locations", False))
        add("Location_Settings", 5220, Function(r) Override(r, "locations", True))
        add("Location_Settings", 5206, Function(r) Override(r, "master_accounts", False))
        add("Location_Settings", 5226, Function(r) Override(r, "master_accounts", True))
        add("Location_Settings", 5210, Function(r) Overrides_Of("locations", r.L_(0)))
        add("Location_Settings", 5216, Function(r) Overrides_Of("master_accounts", r.L_(0)))
        ' SVP rules (frm_SVP2): 7020 new, 7010 changed (s1 = SVP__Detail.Compile), 7030 deleted
        ' (l1), kept where the boot's 7000 pages from; a deleted one stays with "DELETED" as its notes.
        add("Location_Settings", 7020, AddressOf Save_SVP)
        add("Location_Settings", 7010, AddressOf Save_SVP)
        add("Location_Settings", 7030, AddressOf Delete_SVP)
    End Sub

#Region "Master account"
    Private Function MA_Of(rec As Record) As Master_Account.Master_Account__Detail
        Dim m As New Master_Account.Master_Account__Detail
        m.DeCompile(rec.Data & "")
        Return m
    End Function

    ''' <summary>230: s1 = Location_Group__Detail records, l1 = the account. Announced as 1007.</summary>
    Private Function Save_Loc_Groups(r As Req) As String
        SyncLock Lock
            Dim rec = Store.T("master_accounts").Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim m = MA_Of(rec)
            m.DeCompile__Loc_Group(r.S_(0))
            Store.T("master_accounts").Put(rec.Key, rec.Num, rec.Group, m.Compile())
        End SyncLock
        SyncLog.Add(1007, 0, , r.L_(0))
        Return "True"
    End Function

    ''' <summary>220: LID = the account. It leaves the list the boot's 240 sends.</summary>
    Private Function Delete_MA(r As Req) As String
        Return If(Store.T("master_accounts").Remove(r.LID.ToString), "True", "False")
    End Function

    ''' <summary>250: s1 = the new password of the account's web access (l1), kept hashed.</summary>
    Private Function Web_Password(r As Req) As String
        If r.S_(0) = "" OrElse Store.T("master_accounts").Get(r.L_(0).ToString) Is Nothing Then Return "False"
        Dim salt = Guid.NewGuid.ToString("N")
        Store.T("ma_web_access").Put(r.L_(0).ToString, r.L_(0), r.L_(0), salt & "*" & Sessions.Hash(salt, r.S_(0)))
        Return "True"
    End Function
#End Region

#Region "Vehicles"
    ''' <summary>600: s1 = Vehicle_Details.Compile, l1 = the sender's connection. Announced as 4000 (Data_Target = its number).</summary>
    Private Function New_Vehicle(r As Req) As String
        Dim v As New Vehicles.Vehicle_Details
        v.DeCompile(r.S_(0))
        If v.MA_ID = 0 OrElse String.IsNullOrEmpty(v.Title) Then Return "0"
        SyncLock Lock
            Dim t = Store.T("vehicles")
            v.AutoNum = t.Next_Num(1)
            t.Put(v.AutoNum.ToString, v.AutoNum, v.MA_ID, v.Compile())
        End SyncLock
        SyncLog.Add(4000, r.L_(0), , , v.AutoNum.ToString)
        Return v.AutoNum.ToString
    End Function

    ''' <summary>700 / 701: s1 = Vehicle_Details.Compile of a kept vehicle (its master account may change). "1" when kept.</summary>
    Private Function Save_Vehicle(r As Req) As String
        Dim v As New Vehicles.Vehicle_Details
        v.DeCompile(r.S_(0))
        Dim t = Store.T("vehicles")
        If t.Get(v.AutoNum.ToString) Is Nothing Then Return "0"
        t.Put(v.AutoNum.ToString, v.AutoNum, v.MA_ID, v.Compile())
        SyncLog.Add(4000, r.L_(0), , , v.AutoNum.ToString)
        Return "1"
    End Function
#End Region

#Region "Overrides"
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' 5200 / 5206: s1 = Override__Detail.Compile, l = {target, 1 new / 2 changed, page}; 5220 /
    ''' 5226: l = {target, 1, page, override ID}. The target's Overrides_v2 changes through its own
    ''' update_Overrides_V2 / delete_Overrides_V2; announced as 1004 (location) or 1005 (account).
    ''' </summary>
    Private Function Override(r As Req, table As String, delete As Boolean) As String
        Dim o As New Location.Override__Detail
        If delete Then o.ID = r.L_(3) Else o.Decompile(r.S_(0))
        If o.ID = 0 Then Return "False"
        Dim is_Loc = table = "locations"
        SyncLock Lock
            Dim rec = Store.T(table).Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim target As Object
            If is_Loc Then
                Dim l As New Location.Location__Detail
                l.Decompile_v5(rec.Data & "")
                target = l
            Else
                target = MA_Of(rec)
            End If
            target.GetType().GetMethod(If(delete, "delete_Overrides_V2", "update_Overrides_V2"), Flags).Invoke(target, {o})
            Store.T(table).Put(rec.Key, rec.Num, rec.Group, If(is_Loc, CType(target, Location.Location__Detail).Compile_v5(), CType(target, Master_Account.Master_Account__Detail).Compile()))
        End SyncLock
        SyncLog.Add(If(is_Loc, 1004, 1005), 0, , r.L_(0))
        Return "True"
    End Function

    ''' <summary>5210 / 5216: the Overrides_v2 of location / master account l1.</summary>
    Private Function Overrides_Of(table As String, id As Long) As String
        Dim rec = Store.T(table).Get(id.ToString)
        If rec Is Nothing Then Return ""
        If table = "master_accounts" Then Return MA_Of(rec).Overrides_v2
        Dim l As New Location.Location__Detail
        l.Decompile_v5(rec.Data & "")
        Return l.Overrides_v2
    End Function
#End Region

#Region "SVP rules"
    ''' <summary>7020 / 7010: s1 = SVP__Detail.Compile with the ID the client gave it, LID = its location.</summary>
    Private Function Save_SVP(r As Req) As String
        Dim s As New SVP.SVP__Detail
        s.DeCompile(r.S_(0))
        If s.SVP_ID = 0 Then Return "False"
        If s.Loc_ID = 0 Then s.Loc_ID = r.LID
        Store.T("svp").Put(s.SVP_ID.ToString, s.SVP_ID, s.Loc_ID, s.Compile())
        Return "True"
    End Function

    ''' <summary>7030: l1 = the rule. Kept with "DELETED" as its notes, which the boot's 7000 reads as a removal.</summary>
    Private Function Delete_SVP(r As Req) As String
        SyncLock Lock
            Dim rec = Store.T("svp").Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim s As New SVP.SVP__Detail
            s.DeCompile(rec.Data & "")
            s.Notes = "DELETED"
            Store.T("svp").Put(rec.Key, rec.Num, rec.Group, s.Compile())
        End SyncLock
        Return "True"
    End Function
#End Region
End Module

''' <summary>
''' The zip codes a location owns (frm_LocationN's Owned Zipcodes tab), through the client's
''' torbeRia Service1 web service (torbeRia_p/Service1.asmx, SOAP document/literal): each kept in
''' the zip_codes table as frm_LocationN.ZipCodes.Compile (key = the zip code, group = its
''' location); bData is that record in UTF-8.
''' </summary>
<ServiceContract(Namespace:="http://wser.telsania.com/pulsar/actions/")>
Public Interface IZip_Codes
    <OperationContract(Action:="http://wser.telsania.com/pulsar/actions/ZipCodes__Load")>
    Function ZipCodes__Load(sCode As String, lID As Long) As Byte()
    <OperationContract(Action:="http://wser.telsania.com/pulsar/actions/ZipCodes__Load_Single")>
    Function ZipCodes__Load_Single(sCode As String, sZip As String) As Byte()
    <OperationContract(Action:="http://wser.telsania.com/pulsar/actions/ZipCodes__Insert")>
    Function ZipCodes__Insert(sCode As String, bData As Byte()) As Boolean
    <OperationContract(Action:="http://wser.telsania.com/pulsar/actions/ZipCodes__Update")>
    Function ZipCodes__Update(sCode As String, bData As Byte()) As Boolean
    ' The client names this one's request in another namespace.
    <OperationContract(Action:="http://wser.vendor.example/pulsar/actions/ZipCodes__Delete")>
    Function ZipCodes__Delete(r As Zip_Delete_Request) As Zip_Delete_Response
End Interface

<MessageContract(WrapperName:="ZipCodes__Delete", WrapperNamespace:="http://wser.vendor.example/pulsar/actions/", IsWrapped:=True)>
Public Class Zip_Delete_Request
    <MessageBodyMember(Namespace:="http://wser.vendor.example/pulsar/actions/", Order:=0)> Public sCode As String
    <MessageBodyMember(Namespace:="http://wser.vendor.example/pulsar/actions/", Order:=1)> Public ZipCode As String
End Class

<MessageContract(WrapperName:="ZipCodes__DeleteResponse", WrapperNamespace:="http://wser.vendor.example/pulsar/actions/", IsWrapped:=True)>
Public Class Zip_Delete_Response
    <MessageBodyMember(Namespace:="http://wser.vendor.example/pulsar/actions/")> Public ZipCodes__DeleteResult As Integer
End Class

Partial Public Class TorbeRia_Service
    Implements IZip_Codes

    Private Shared Function Zip_Of(data As String) As WelroTra.frm_LocationN.ZipCodes
        Dim z As New WelroTra.frm_LocationN.ZipCodes
        z.DeCompile(data)
        Return z
    End Function

    ''' <summary>The location's zip codes (lID = Loc_ID), back to back.</summary>
    Public Function ZipCodes__Load(sCode As String, lID As Long) As Byte() Implements IZip_Codes.ZipCodes__Load
        Return Encoding.UTF8.GetBytes(Paging.Concat(Store.T("zip_codes").All().Where(Function(x) x.Group = lID).OrderBy(Function(x) x.Key)))
    End Function

    Public Function ZipCodes__Load_Single(sCode As String, sZip As String) As Byte() Implements IZip_Codes.ZipCodes__Load_Single
        Return Encoding.UTF8.GetBytes(Admin_Store.One("zip_codes", (sZip & "").Trim))
    End Function

    ''' <summary>A zip code another location (or this one) owns already is refused.</summary>
    Public Function ZipCodes__Insert(sCode As String, bData As Byte()) As Boolean Implements IZip_Codes.ZipCodes__Insert
        Dim z = Zip_Of(Encoding.UTF8.GetString(bData))
        If String.IsNullOrEmpty(z.Zipcode) OrElse z.Location = 0 OrElse Store.T("zip_codes").Get(z.Zipcode) IsNot Nothing Then Return False
        Store.T("zip_codes").Put(z.Zipcode, 0, z.Location, z.Compile())
        Return True
    End Function

    Public Function ZipCodes__Update(sCode As String, bData As Byte()) As Boolean Implements IZip_Codes.ZipCodes__Update
        Dim z = Zip_Of(Encoding.UTF8.GetString(bData))
        If String.IsNullOrEmpty(z.Zipcode) OrElse Store.T("zip_codes").Get(z.Zipcode) Is Nothing Then Return False
        Store.T("zip_codes").Put(z.Zipcode, 0, z.Location, z.Compile())
        Return True
    End Function

    ''' <summary>1 when the zip code was removed, 0 when there was none.</summary>
    Public Function ZipCodes__Delete(r As Zip_Delete_Request) As Zip_Delete_Response Implements IZip_Codes.ZipCodes__Delete
        Return New Zip_Delete_Response With {.ZipCodes__DeleteResult = If(Store.T("zip_codes").Remove((r.ZipCode & "").Trim), 1, 0)}
    End Function
End Class
