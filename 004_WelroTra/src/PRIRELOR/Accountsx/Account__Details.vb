Namespace PRIRELOR.Accountsx
Public Class Login_Detail
    Public Creds As String
    Public Source As String
    Public Locations As New List(Of Long)
    Public ID As Integer
    Private Const key_mid As String = "Q7$1"
    Private Const key_end As String = "oTPk."

    Public Function Compile() As String
        Dim s As String = ""
        s &= Creds & key_mid
        s &= Source & key_mid
        Dim n As String = ""
        For Each i In Locations
            n &= i.ToString & "*"
        Next
        s &= n & key_mid
        s &= ID.ToString & key_mid
        s &= key_end
        Return s
    End Function

    ''' <summary>
    ''' Zero location numbers are skipped, so "5*0*9*" becomes {5, 9}.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)
        Me.Creds = Cut(s, key_mid)
        Me.Source = Cut(s, key_mid)
        Dim kl As String = Cut(s, key_mid)
        Me.Locations.Clear()
        Dim u As Long
        While Not String.IsNullOrEmpty(kl)
            u = sLong(Cut(kl, "*"))
            If Not u = 0 Then Me.Locations.Add(u)
        End While
        Me.ID = sInt(Cut(s, key_mid))
    End Sub
    Friend Function getLocations() As String
        ' An empty Locations list stands for every location under the master account. Otherwise
        ' the full names are joined and the trailing ", " is removed.
        If Me.Locations.Count = 0 Then Return "All Locations Under Master Account"
        Dim k As String = ""
        For Each i In Me.Locations
            k &= Location.Locations.Get__Name_Full(i) & ", "
        Next
        If Not String.IsNullOrEmpty(k) Then k = k.Substring(0, k.Length - 2)
        Return k
    End Function
End Class


End Namespace
Namespace PRIRELOR.Accountsx
Public Class Required_Image__Detail
    Public Description As String
    Public isRequired As Boolean

    Public Specific_Tasks As String

    Public ID As Guid
    Public Image_Category As Integer
    Public Targeted_Services As New List(Of Services.Service__Detail)

    Private Const key_mid As String = "!_it5"
    Private Const key_end As String = "f4R6!"


    ''' <summary>
    ''' Replaces the targets and rebuilds Specific_Tasks so that each service UID is followed by
    ''' "*". AddRange throws if services is Nothing.
    ''' </summary>
    Friend Sub update_Targeted_Services(ByVal services() As WelroTra.PRIRELOR.Services.Service__Detail)
        Targeted_Services.Clear()
        Targeted_Services.AddRange(services)
        Specific_Tasks = ""
        For Each service In Me.Targeted_Services
            Specific_Tasks &= service.UID.ToString & "*"
        Next
    End Sub

    ''' <summary>
    ''' Maps the stored category codes 1 through 9 to labels; any other code returns Nothing.
    ''' </summary>
    Friend Function getImage_Category() As String
        Select Case Image_Category
            Case 1
                Return "Customer Submitted"
            Case 2
                Return "Before Service"
            Case 3
                Return "After Service"
            Case 4
                Return "Image of Document"
            Case 5
                Return "Link"
            Case 6
                Return "ID"
            Case 7
                Return "VIN"
            Case 8
                Return "Work Complete"
            Case 9
                Return "Existing Damage"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' An empty Specific_Tasks means there is no service filter. Otherwise the short titles come
    ''' from Targeted_Services, which can hold fewer entries than Specific_Tasks if a lookup failed
    ''' during decoding.
    ''' </summary>
    Friend Function getSpecific_Tasks() As String
        If Not String.IsNullOrEmpty(Specific_Tasks) Then
            Dim s As String = ""
            For Each f In Me.Targeted_Services
                s &= f.Short_Title & ","
            Next
            If Not String.IsNullOrEmpty(s) Then s = s.Substring(0, s.Length - 1).Trim
            Return s
        Else
            Return "All Services"
        End If
    End Function

    Public Function Compile() As String
        Dim s As String = ""
        s &= Description & key_mid
        s &= ID.ToString & key_mid
        s &= Specific_Tasks & key_mid
        s &= isRequired.ToString & key_mid
        s &= Image_Category.ToString & key_mid
        s &= key_end
        Return s
    End Function

    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)
        Me.Description = Cut(s, key_mid)
        Me.ID = sGuid(Cut(s, key_mid))
        Me.Specific_Tasks = Cut(s, key_mid)
        Me.isRequired = sBool(Cut(s, key_mid))
        Me.Image_Category = sInt(Cut(s, key_mid))
        DeCompile__Specific_Tasks()
    End Sub

    ''' <summary>
    ''' Services that the manager lookup does not find are left out of Targeted_Services.
    ''' Specific_Tasks still keeps their IDs, so Compile still writes them.
    ''' </summary>
    Private Sub DeCompile__Specific_Tasks()
        Dim x As String = Me.Specific_Tasks
        Me.Targeted_Services.Clear()
        Dim h As Services.Service__Detail
        While Not String.IsNullOrEmpty(x)
            h = WelroTra.PRIRELOR.Services.Mgr.get_Service(sGuid(Cut(x, "*")))
            If Not IsNothing(h) Then Me.Targeted_Services.Add(h)
        End While

    End Sub

End Class


End Namespace
