' Stand-in server (TPopServer): the first run's data, from the seed folder (ServerSeed beside the
' exe). Each file holds records of one client class, one "Field = Value" a line (the class's own
' field names), records apart by a blank line; the server builds the object and stores what its own
' Compile writes. A table is seeded only while the data folder has none of it yet.
Imports System.Drawing
Imports System.Reflection
Imports WelroTra.PRIRELOR

Public Module Seed
    Public Sub Run(folder As String)
        If Not Directory.Exists(folder) Then
            Log.Write("no seed folder " & folder)
            Return
        End If
        Seed_Table(folder, "master_accounts",
                   Function(v) New Master_Account.Master_Account__Detail(),
                   Sub(o, v)
                       Dim m = CType(o, Master_Account.Master_Account__Detail)
                       Store.T("master_accounts").Put(m.AutoNum.ToString, m.AutoNum, m.AutoNum, m.Compile())
                   End Sub)
        Seed_Table(folder, "locations",
                   Function(v) New Location.Location__Detail(),
                   Sub(o, v)
                       Dim l = CType(o, Location.Location__Detail)
                       l.Services_Block &= Services_Of(folder, l.Loc_ID)
                       Store.T("locations").Put(l.Loc_ID.ToString, l.Loc_ID, l.MA_ID, l.Compile_v5())
                   End Sub)
        Seed_Table(folder, "sub_areas",
                   Function(v) New Sub_Areas.Area__Detail(),
                   Sub(o, v)
                       Dim a = CType(o, Sub_Areas.Area__Detail)
                       Store.T("sub_areas").Put(a.UID.ToString, a.UID, a.Loc_ID, a.Compile())
                   End Sub)
        Seed_Table(folder, "pricing_profiles",
                   Function(v) New LORRILIA.Pricing_Profile__Detail(),
                   Sub(o, v)
                       Dim p = CType(o, LORRILIA.Pricing_Profile__Detail)
                       Store.T("pricing_profiles").Put(p.ID.ToString, p.ID, 0, p.Compile())
                   End Sub)
        Seed_Table(folder, "dispatch_centers",
                   Function(v) New Dispatch_Centers.Dispatch_Center__Detail(),
                   Sub(o, v)
                       Dim c = CType(o, Dispatch_Centers.Dispatch_Center__Detail)
                       Store.T("dispatch_centers").Put(c.Center_ID, CLng(Val(c.Center_ID)), 0, c.Compile())
                   End Sub)
        Seed_Table(folder, "makes",
                   Function(v) New MM.Make__Detail(),
                   Sub(o, v)
                       Dim m = CType(o, MM.Make__Detail)
                       Store.T("makes").Put(m.MyID.ToString, m.MyID, 0, m.Compile())
                   End Sub)
        Seed_Table(folder, "models",
                   Function(v) New MM.Model__Detail(),
                   Sub(o, v)
                       Dim m = CType(o, MM.Model__Detail)
                       Store.T("models").Put(m.MyID.ToString, m.MyID, m.Make_ID, m.Compile())
                   End Sub)
        Seed_Table(folder, "accounts", Function(v) New Accountsx.Account__Detail(), Sub(o, v) Admin_Store.Keep_Account(CType(o, Accountsx.Account__Detail)))
        Seed_Table(folder, "digital_accounts",
                   Function(v) New Digital.Account__Detail(),
                   Sub(o, v)
                       Dim a = CType(o, Digital.Account__Detail)
                       Store.T("digital_accounts").Put(a.Account_UID.ToString, a.Auto_Num, a.Loc_ID, a.Compile_v2())
                   End Sub)
        Seed_Table(folder, "digital_offers", Function(v) New Digital.Digital__Detail(), Sub(o, v) Digitals.Keep_Offer(CType(o, Digital.Digital__Detail)))
        Seed_Table(folder, "personnel",
                   Function(v) New Personnel.Personnel__Detail(),
                   Sub(o, v)
                       Dim p = CType(o, Personnel.Personnel__Detail)
                       If p.UID = Guid.Empty Then p.UID = Guid.NewGuid
                       Store.T("personnel").Put(p.ID, p.Emp_ID, p.MA_ID, p.Compile_v5())
                       ' Password is no field of the record: it goes to the auth table with the user name.
                       If Not String.IsNullOrEmpty(p.Login_Name) AndAlso v.ContainsKey("Password") Then
                           Dim a As New Auth_Entry With {.Per_ID = p.ID, .Login_Name = p.Login_Name}
                           Sessions.Set_Password(a, v("Password"))
                           Sessions.Put_Auth(a)
                       End If
                   End Sub)
        Seed_Table(folder, "contacts", Function(v) New WelroTra.frm_Talvadex_List.C_Detail(),
                   Sub(o, v) Store.T("contacts").Put(CStr(Store.T("contacts").Next_Num()), Store.T("contacts").Next_Num(), 0, CType(o, WelroTra.frm_Talvadex_List.C_Detail).Compile()))
        Seed_Table(folder, "opening_techniques", Function(v) New Vehicles.OT__Detail(),
                   Sub(o, v)
                       Dim t = CType(o, Vehicles.OT__Detail)
                       Store.T("opening_techniques").Put(t.ANum.ToString, t.ANum, t.Make, t.Compile())
                   End Sub)
        ' A closed call: a blank record as the client's reader leaves it (its "no date" stamps), the
        ' "Close." lines its close packet.
        Seed_Table(folder, "closed_calls", Function(v) Call_Store.Read(""),
                   Sub(o, v)
                       Dim c = CType(o, Calls.Call__Detail)
                       Dim p As New Calls.Call_Close__Packet
                       For Each kv In v.Where(Function(x) x.Key.StartsWith("Close."))
                           Set_Member(p, kv.Key.Substring(6), kv.Value)
                       Next
                       c.Close_Information = p.Compile()
                       Store.T("closed_calls").Put(c.Call_UID.ToString, c.Call_ID, c.Loc_ID, c.Compile_5())
                   End Sub)
    End Sub

    Private Sub Seed_Table(folder As String, table As String, make As Func(Of Dictionary(Of String, String), Object),
                           keep As Action(Of Object, Dictionary(Of String, String)))
        Dim file = Path.Combine(folder, table & ".txt")
        If Not IO.File.Exists(file) OrElse Store.T(table).Exists_On_Disk Then Return
        Dim n = 0
        For Each v In Read(file)
            Dim o = make(v)
            Fill_Arrays(o)
            For Each kv In v
                If kv.Key = "Password" OrElse kv.Key.StartsWith("Close.") Then Continue For
                Set_Member(o, kv.Key, kv.Value)
            Next
            keep(o, v)
            n += 1
        Next
        Log.Write("seeded " & table & ": " & n & " from " & file)
    End Sub

    ''' <summary>
    ''' The services a seeded location offers (location_services.txt: Loc_ID and the
    ''' Service_Header__Detail fields), each open all day on every day, as its Services_Block: what
    ''' the call screen lists for a call's task.
    ''' </summary>
    Private Function Services_Of(folder As String, loc_ID As Long) As String
        Dim file = Path.Combine(folder, "location_services.txt")
        If Not IO.File.Exists(file) Then Return ""
        Dim block As String = ""
        For Each v In Read(file).Where(Function(x) x.ContainsKey("Loc_ID") AndAlso CLng(x("Loc_ID")) = loc_ID)
            Dim h As New Location.Service_Header__Detail
            For Each kv In v.Where(Function(x) x.Key <> "Loc_ID")
                Set_Member(h, kv.Key, kv.Value)
            Next
            Dim hours As New WelroTra.mod_Location.TC_Service__Detail With {.Title = h.Title}
            For d = 0 To 6
                hours.Days(d) = True
            Next
            h.Detail_List.Add(hours)
            block &= h.Compile()
        Next
        Return block
    End Function

    ''' <summary>The records of a seed file: "Name = Value" lines, "#" comments, a blank line between records.</summary>
    Public Function Read(file As String) As List(Of Dictionary(Of String, String))
        Dim list As New List(Of Dictionary(Of String, String))
        Dim cur As Dictionary(Of String, String) = Nothing
        For Each raw In IO.File.ReadAllLines(file)
            Dim line = raw.Trim
            If line.StartsWith("#") Then Continue For
            If line.Length = 0 Then
                cur = Nothing
                Continue For
            End If
            Dim i = line.IndexOf("="c)
            If i < 0 Then Continue For
            If cur Is Nothing Then
                cur = New Dictionary(Of String, String)
                list.Add(cur)
            End If
            cur(line.Substring(0, i).Trim) = line.Substring(i + 1).Trim
        Next
        Return list
    End Function

    ''' <summary>Array fields the class's constructor sizes but leaves holding Nothing (Location__Detail.Discount) get new elements, as its reader does.</summary>
    Private Sub Fill_Arrays(o As Object)
        For Each fi In o.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
            If Not fi.FieldType.IsArray Then Continue For
            Dim et = fi.FieldType.GetElementType()
            If et Is GetType(String) OrElse et.IsValueType OrElse et.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
            Dim arr = CType(fi.GetValue(o), Array)
            If arr Is Nothing Then Continue For
            For i = 0 To arr.Length - 1
                If arr.GetValue(i) Is Nothing Then arr.SetValue(Activator.CreateInstance(et), i)
            Next
        Next
    End Sub

    Private Sub Set_Member(o As Object, name As String, value As String)
        Dim t = o.GetType()
        Dim fl = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        ' "T.Cus_Name": a field of the structure held in field T, set on its boxed copy, which is put back.
        Dim dot = name.IndexOf("."c)
        If dot > 0 AndAlso t.GetField(name.Substring(0, dot), fl) IsNot Nothing Then
            Dim outer = t.GetField(name.Substring(0, dot), fl)
            Dim inner As ValueType = outer.GetValue(o)
            Dim f = outer.FieldType.GetField(name.Substring(dot + 1), fl)
            f.SetValue(inner, Convert_To(f.FieldType, value))
            outer.SetValue(o, inner)
            Return
        End If
        Dim fi = t.GetField(name, fl)
        If fi IsNot Nothing Then
            fi.SetValue(o, Convert_To(fi.FieldType, value))
            Return
        End If
        Dim pi = t.GetProperty(name, fl)
        If pi IsNot Nothing AndAlso pi.CanWrite Then
            pi.SetValue(o, Convert_To(pi.PropertyType, value), Nothing)
            Return
        End If
        Log.Write("seed: " & t.Name & " has no member " & name)
    End Sub

    Private Function Convert_To(t As Type, v As String) As Object
        If t Is GetType(String) Then Return v
        If t Is GetType(Guid) Then Return If(v.ToLowerInvariant = "new", Guid.NewGuid, Guid.Parse(v))
        If t Is GetType(Date) Then Return Stamps.Parse(v)
        If t Is GetType(Color) Then
            Dim argb As Integer
            If Integer.TryParse(v, argb) Then Return Color.FromArgb(argb)
            Return ColorTranslator.FromHtml(v)
        End If
        If t.IsEnum Then Return [Enum].Parse(t, v, True)
        Return System.Convert.ChangeType(v, t, Globalization.CultureInfo.InvariantCulture)
    End Function
End Module
