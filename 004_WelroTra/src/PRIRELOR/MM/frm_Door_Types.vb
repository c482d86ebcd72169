Namespace PRIRELOR.MM
Public Class frm_Door_Types
    Public Result As String
    Dim Currently_Selected As String
    Dim UsageType As Integer
    Dim Source_ID As Integer
    Public Result_Count As Integer
    ''' <summary>
    ''' Door-type mode. currentlySelected must not be Nothing, because Load calls Contains on it.
    ''' </summary>
    Public Sub New(ByVal currentlySelected As String)
        InitializeComponent()
        Currently_Selected = currentlySelected
        UsageType = 1 'Selection of Door_Types Enum
        Source_ID = 0
    End Sub
    ''' <summary>
    ''' Model mode. Make_ID limits the list to models whose Make_ID matches.
    ''' </summary>
    Public Sub New(ByVal currentlySelected As String, Make_ID As Integer)
        InitializeComponent()
        Currently_Selected = currentlySelected
        UsageType = 2 'Selection of Model_ID
        Source_ID = Make_ID
    End Sub
    ''' <summary>
    ''' Fills ListView1 and checks each row whose ID appears in Currently_Selected. Each ID is
    ''' searched with a comma on both sides, so ",1," does not match inside ",12,".
    ''' </summary>
    Private Sub frm_Door_Types_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Result = ""
        If 1 = UsageType Then
            ' Row labels map to codes 1 to 9 in this order. Button1_Click maps them back by the
            ' same label text, so a label changed here must also change there.
            ListView1.Items.Add("2 Door").Checked = Currently_Selected.Contains(",1,")
            ListView1.Items.Add("2-4 Door").Checked = Currently_Selected.Contains(",2,")
            ListView1.Items.Add("3 Door").Checked = Currently_Selected.Contains(",3,")
            ListView1.Items.Add("4 Door").Checked = Currently_Selected.Contains(",4,")
            ListView1.Items.Add("5 Door").Checked = Currently_Selected.Contains(",5,")
            ListView1.Items.Add("6 Door").Checked = Currently_Selected.Contains(",6,")
            ListView1.Items.Add("Sliding Door").Checked = Currently_Selected.Contains(",7,")
            ListView1.Items.Add("Trunk").Checked = Currently_Selected.Contains(",8,")
            ListView1.Items.Add("Hatchback").Checked = Currently_Selected.Contains(",9,")
        Else
            ' Only Vehicle entries are listed, so Nickname and Ref entries can never be chosen.
            ' Each row keeps the model ID in its second column for Button1_Click to read.
            For Each m As Model__Detail In Mgr.LSModels
                If m.Make_ID = Source_ID AndAlso m.Entry_Type = Model__Detail.Entry_Types.Vehicle Then
                    Dim Hold = ListView1.Items.Add(m.Name)
                    Hold.SubItems.Add(CStr(m.MyID))
                    Hold.Checked = Currently_Selected.Contains("," & m.MyID & ",")
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Builds Result and Result_Count from the checked rows, then sets DialogResult to OK, which
    ''' closes the form when it is shown modally.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Result_Count = 0
        Result = ""
        If 1 = UsageType Then
            ' Checking "2 Door" and "Trunk" gives "1,8," with Result_Count 2. The step at the end
            ' of this method then turns it into ",1,8,".
            For Each i As ListViewItem In ListView1.CheckedItems
                Select Case i.Text
                    Case "2 Door" : Result &= "1," : Result_Count += 1
                    Case "2-4 Door" : Result &= "2," : Result_Count += 1
                    Case "3 Door" : Result &= "3," : Result_Count += 1
                    Case "4 Door" : Result &= "4," : Result_Count += 1
                    Case "5 Door" : Result &= "5," : Result_Count += 1
                    Case "6 Door" : Result &= "6," : Result_Count += 1
                    Case "Sliding Door" : Result &= "7," : Result_Count += 1
                    Case "Trunk" : Result &= "8," : Result_Count += 1
                    Case "Hatchback" : Result &= "9," : Result_Count += 1
                End Select
            Next
        Else
            For Each i As ListViewItem In ListView1.CheckedItems
                ' A row whose ID no longer matches a model from Mgr.Model is skipped and is not
                ' counted.
                Dim Hold = Mgr.Model(i.SubItems(1).Text)
                If Not IsNothing(Hold) Then
                    Result &= Hold.MyID & ","
                    Result_Count += 1
                End If
            Next
        End If
        ' The leading comma is added only when something was picked. An empty selection gives ""
        ' with Result_Count 0, not ",".
        If Not String.IsNullOrEmpty(Result) Then
            Result = "," & Result
        End If
        Me.DialogResult = DialogResult.OK
    End Sub


End Class

#Region "Model_Detail"
Public Class Make__Detail
    Public Name As String
    Public MyID As Integer
    Public NickNames As String
    Public Country_Code As String
    Public Const Key_Znd As String = ".*:k"
    ''' <summary>
    ''' Writes Name, MyID and NickNames, each followed by its delimiter, then Key_Znd to mark the
    ''' end of the record. Country_Code is not written.
    ''' </summary>
    Public Function Compile() As String
        Dim sResult As String = ""
        sResult &= Name & "qou`"
        sResult &= MyID & "qou`"
        sResult &= NickNames
        sResult &= Key_Znd
        Return sResult
    End Function
    ''' <summary>
    ''' sBatch is passed ByRef, so the caller's string can be read record after record. Data holds
    ''' the text before Key_Znd, and the fields are taken from it in the order Compile wrote them.
    ''' </summary>
    Public Sub Decompile(ByRef sBatch As String)
        Dim Data As String = Cut(sBatch, Key_Znd)
        Name = Cut(Data, "qou`")
        MyID = sInt(Cut(Data, "qou`"))
        NickNames = Cut(Data, "qou`")
    End Sub
End Class
Public Class Model__Detail
    Public Enum Entry_Types As Integer
        Vehicle = 0
        Nickname = 1
        Ref = 2
    End Enum
    Public Const Key_Znd As String = "H);U"
    Public Name As String
    Public MyID As Integer
    ''' <summary>
    ''' Make_ID is read-only and returns this value.
    ''' </summary>
    Public VMake_ID As Integer 'Hiding meaning. Caller should look at Make_ID.
    Public Make As Make__Detail
    Public ReadOnly Property Make_ID() As Integer 'Hides VMake_ID.
        Get
            Return VMake_ID
        End Get
    End Property
    Public Years As New List(Of Integer)

    ''' <summary>
    ''' Gives the make name, a space, then the model name, or only the model name when Make is
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property Name_Full() As String
        Get
            If IsNothing(Make) Then Return (Name)
            Return Make.Name & " " & Name
        End Get
    End Property
    Public ReadOnly Property Make_Title() As String
        Get
            If IsNothing(Make) Then Return ("")
            Return Make.Name
        End Get
    End Property

    Public Function Compile() As String
        Dim Result As String = ""
        Result &= Name & "d}rY"
        Result &= MyID & "d}rY"
        Result &= VMake_ID & "d}rY"
        For Each i In Years
            Result &= i & "*"
        Next
        Result &= "d}rY"
        Result &= Ref_Model & "d}rY"
        Result &= Ref_Models & "d}rY"
        Result &= Door_Types & "d}rY"
        Result &= CInt(Entry_Type) & "d}rY"
        Result &= CInt(Model_Type) & "d}rY"
        Result &= NickNames & "d}rY"
        Result &= Key_Znd
        Return Result
    End Function
    Public Sub Decompile(ByRef sBatch As String)
        Dim Data As String = Cut(sBatch, Key_Znd)
        Name = Cut(Data, "d}rY")
        MyID = sInt(Cut(Data, "d}rY"))
        VMake_ID = sInt(Cut(Data, "d}rY"))
        ' Hold is the whole years field. The loop ends only when Cut shortens Hold to "", one year
        ' per pass.
        Dim Hold As String = Cut(Data, "d}rY")
        Years.Clear()
        While Hold <> ""
            Dim y As Integer = sInt(Cut(Hold, "*"))
            Years.Add(y)
        End While
        Ref_Model = sInt(Cut(Data, "d}rY"))
        Ref_Models = Cut(Data, "d}rY")
        Door_Types = Cut(Data, "d}rY")
        ' The stored integers are cast back to the enums without a range check.
        Entry_Type = CType(sInt(Cut(Data, "d}rY")), Entry_Types)
        Model_Type = CType(sInt(Cut(Data, "d}rY")), Model_Types)
        NickNames = Cut(Data, "d}rY")
    End Sub
    Public Sub Decompile__old(ByRef sModel As String)
        Dim Fields As String() = sModel.Split({"<"c}, 3)
        sModel = Fields(2)
        Dim I = 0
        Name = Fields(I) : I += 1
        VMake_ID = sInt(Fields(I)) : I += 1
    End Sub
    ''' <summary>
    ''' Returns the display text for Entry_Type. Any value outside the three enum members shows as
    ''' "Unknown".
    ''' </summary>
    Public ReadOnly Property Entry__Type() As String
        Get
            Select Case Entry_Type
                Case Model__Detail.Entry_Types.Ref : Return "Reference"
                Case Model__Detail.Entry_Types.Nickname : Return "Nickname"
                Case Model__Detail.Entry_Types.Vehicle : Return "Model"
                Case Else : Return "Unknown"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Turns the stored door codes into labels. For ",1,8," it gives "2 Door,Trunk", since the
    ''' trailing comma is cut off at the end. Empty pieces and codes outside 1 to 9 add nothing.
    ''' Code 7 shows as "Sliding_Door", not as the dialog's "Sliding Door".
    ''' </summary>
    Public ReadOnly Property Door__Types() As String
        Get
            Dim Hold As String = Door_Types
            Dim d As Integer
            Dim sResult As String = ""

            While Not String.IsNullOrEmpty(Hold)
                d = sInt(Cut(Hold, ","))
                Select Case d
                    Case 1 : sResult &= "2 Door,"
                    Case 2 : sResult &= "2-4 Door,"
                    Case 3 : sResult &= "3 Door,"
                    Case 4 : sResult &= "4 Door,"
                    Case 5 : sResult &= "5 Door,"
                    Case 6 : sResult &= "6 Door,"
                    Case 7 : sResult &= "Sliding_Door,"
                    Case 8 : sResult &= "Trunk,"
                    Case 9 : sResult &= "Hatchback,"
                    Case 0 : 'None
                    Case Else
                End Select
            End While
            sResult = If(Not String.IsNullOrEmpty(sResult), sResult.Substring(0, sResult.Length - 1), sResult)
            Return sResult
        End Get
    End Property

    ''' <summary>
    ''' Walks the comma list of referenced model IDs, skips 0 and any ID that Mgr.Model does not
    ''' resolve, and joins the names that remain with ", ". For example, ",12,40," gives the name of
    ''' model 12, a comma and space, then the name of model 40.
    ''' </summary>
    Friend ReadOnly Property Ref__Models() As String
        Get
            Dim Hold As String = Ref_Models
            Dim refMod As Integer
            Dim model As Model__Detail
            Dim Result As String = ""

            While Not String.IsNullOrEmpty(Hold)
                refMod = sInt(Cut(Hold, ","))
                If 0 <> refMod Then
                    model = Mgr.Model(refMod, False)
                    If Not IsNothing(model) Then
                        If String.IsNullOrEmpty(Result) Then
                            Result &= model.Name
                        Else
                            Result &= ", " & model.Name
                        End If
                    End If
                End If
            End While
            Return Result
        End Get
    End Property
    ''' <summary>
    ''' Title text must match Model__Type_Title exactly for a round trip. An unmatched title returns
    ''' 0.
    ''' </summary>
    Friend Shared ReadOnly Property Model__Type_ID(ByVal title As String) As Integer
        Get
            Select Case title
                Case "Unknown" : Return Model_Types.Unknown
                Case "Subcompact Car" : Return Model_Types.Subcompact_Car
                Case "Compant Car" : Return Model_Types.Compact_Car
                Case "Mid-Size Car" : Return Model_Types.Mid_Size_Car
                Case "Full-Size Car" : Return Model_Types.Full_Size_Car
                Case "Convertible" : Return Model_Types.Convertible
                Case "Minivan/MPV" : Return Model_Types.Minivan_MPV
                Case "Van" : Return Model_Types.Van
                Case "SUV" : Return Model_Types.SUV
                Case "Pickup" : Return Model_Types.Pickup
                Case "Heavy Duty Pickup" : Return Model_Types.Heavy_Duty_Pickup
                Case "Special Purpose Vehicle" : Return Model_Types.Special_Purpose_Vehicle
                Case "Limousine" : Return Model_Types.Limousine
                Case "Big Rig/Trailer Truck" : Return Model_Types.Big_Rig_Trailer_Truck
                Case "Motorcycle" : Return Model_Types.Motorcycle
                Case "Scooter" : Return Model_Types.Scooter
                Case "ATV" : Return Model_Types.ATV
                Case "Snowmobile" : Return Model_Types.Snowmobile
            End Select
            Return (0)
        End Get
    End Property
    ''' <summary>
    ''' Reverse of Model__Type_ID. An unmatched ID returns "Unknown".
    ''' </summary>
    Friend Shared ReadOnly Property Model__Type_Title(ByVal ID As Integer) As String
        Get
            Select Case ID
                Case Model_Types.Unknown : Return "Unknown"
                Case Model_Types.Subcompact_Car : Return "Subcompact Car"
                Case Model_Types.Compact_Car : Return "Compant Car"
                Case Model_Types.Mid_Size_Car : Return "Mid-Size Car"
                Case Model_Types.Full_Size_Car : Return "Full-Size Car"
                Case Model_Types.Convertible : Return "Convertible"
                Case Model_Types.Minivan_MPV : Return "Minivan/MPV"
                Case Model_Types.Van : Return "Van"
                Case Model_Types.SUV : Return "SUV"
                Case Model_Types.Pickup : Return "Pickup"
                Case Model_Types.Heavy_Duty_Pickup : Return "Heavy Duty Pickup"
                Case Model_Types.Special_Purpose_Vehicle : Return "Special Purpose Vehicle"
                Case Model_Types.Limousine : Return "Limousine"
                Case Model_Types.Big_Rig_Trailer_Truck : Return "Big Rig/Trailer Truck"
                Case Model_Types.Motorcycle : Return "Motorcycle"
                Case Model_Types.Scooter : Return "Scooter"
                Case Model_Types.ATV : Return "ATV"
                Case Model_Types.Snowmobile : Return "Snowmobile"
            End Select
            Return ("Unknown")
        End Get
    End Property
    Friend ReadOnly Property Model__Type() As String
        Get
            Return (Model__Type_Title(CInt(Model_Type)))
        End Get
    End Property
    Public Door_Types As String
    Public Entry_Type As Entry_Types
    Public Ref_Model As Integer
    Public Ref_Models As String
    Public Model_Type As Model_Types
    Public NickNames As String
End Class
#End Region

#Region "Auto_Tech_Detail"
Public Class Auto_Tech__Detail
    ''' <summary>
    ''' key_mid follows every field, Image_URLs included, and key_end closes the record.
    ''' </summary>
    Const key_mid As String = "Y#MG"
    Const key_end As String = "Ji[|v"
    Public AutoNum As Long
    Public Make_ID As Integer
    Public Model_ID As Integer
    Public Vehicle_Year As Integer
    Public SubModel_ID As Integer
    Public Field As String
    Public Data As String
    Public Author As String
    Public Data_Type As Integer
    Public Category As String
    Public DT_Changed As Date
    Public Image_URLs As String
    Public Function Compile() As String
        Dim sResult As String = ""
        sResult &= AutoNum & key_mid
        sResult &= Make_ID & key_mid
        sResult &= Model_ID & key_mid
        sResult &= Vehicle_Year & key_mid
        sResult &= SubModel_ID & key_mid
        sResult &= Field & key_mid
        sResult &= Data & key_mid
        sResult &= Author & key_mid
        sResult &= Data_Type & key_mid
        sResult &= Category & key_mid
        sResult &= Date_TS.SDT(DT_Changed) & key_mid
        sResult &= Image_URLs & key_mid
        sResult &= key_end
        Return sResult
    End Function
    ''' <summary>
    ''' Reads the text before key_end from the caller's ByRef string, then the twelve fields in
    ''' Compile's order, parsing the numeric ones with sLong and sInt.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim Block As String = Cut(sBlock, key_end)
        AutoNum = sLong(Cut(Block, key_mid))
        Make_ID = sInt(Cut(Block, key_mid))
        Model_ID = sInt(Cut(Block, key_mid))
        Vehicle_Year = sInt(Cut(Block, key_mid))
        SubModel_ID = sInt(Cut(Block, key_mid))
        Field = Cut(Block, key_mid)
        Data = Cut(Block, key_mid)
        Author = Cut(Block, key_mid)
        Data_Type = sInt(Cut(Block, key_mid))
        Category = Cut(Block, key_mid)
        DT_Changed = Date_TS.set_SDT(Cut(Block, key_mid))
        Image_URLs = Cut(Block, key_mid)
    End Sub
End Class
#End Region
End Namespace
