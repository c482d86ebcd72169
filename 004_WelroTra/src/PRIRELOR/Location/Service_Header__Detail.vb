Imports WelroTra.PRIRELOR.Location

Namespace PRIRELOR.Location
''' <summary>
''' Leaving mod_location.TC_Service__Detail as the Detail Object
''' Since this class has been form fit to work with the location file
''' rather then the Enpoint system
''' </summary>
Public Class Service_Header__Detail

    Public Detail_Data As String '<---fit in due to location file
    Public Title As String
    Public ID As Long
    Public Short_Title As String
    '================used in CDK H2K types 
    Public UID As Guid
    Public Detail_List As New List(Of TC_Service__Detail)
    Private Const Key_Sub As String = "oo45Pf"
    Private Const Key_Sub_Znd As String = "yq8Hfx"
    Private Const Key_Sub_Znd_Sub As String = "o114k"

    ''' <summary>
    ''' These five GUIDs share the leading fields 1, 0, 0 and differ only in the last byte, which
    ''' runs from 0 through 4.
    ''' </summary>
    Public Shared EDU_CDU_ID As Guid = New Guid(1, 0, 0, Byte.Parse("0"),
                                Byte.Parse("0"),
                                Byte.Parse("0"),
                                Byte.Parse("0"),
                                Byte.Parse("0"),
                                Byte.Parse("0"),
                                Byte.Parse("0"),
                                Byte.Parse("0"))

    Public Shared EDU_Pick_ID As Guid = New Guid(1, 0, 0, Byte.Parse("0"),
                               Byte.Parse("0"),
                               Byte.Parse("0"),
                               Byte.Parse("0"),
                               Byte.Parse("0"),
                               Byte.Parse("0"),
                               Byte.Parse("0"),
                               Byte.Parse("1"))
    Public Shared LS_Single As Guid = New Guid(1, 0, 0, Byte.Parse("0"),
                            Byte.Parse("0"),
                            Byte.Parse("0"),
                            Byte.Parse("0"),
                            Byte.Parse("0"),
                            Byte.Parse("0"),
                            Byte.Parse("0"),
                            Byte.Parse("2"))
    Public Shared LS_Pick As Guid = New Guid(1, 0, 0, Byte.Parse("0"),
                           Byte.Parse("0"),
                           Byte.Parse("0"),
                           Byte.Parse("0"),
                           Byte.Parse("0"),
                           Byte.Parse("0"),
                           Byte.Parse("0"),
                           Byte.Parse("3"))
    Public Shared LS_Batt As Guid = New Guid(1, 0, 0, Byte.Parse("0"),
                         Byte.Parse("0"),
                         Byte.Parse("0"),
                         Byte.Parse("0"),
                         Byte.Parse("0"),
                         Byte.Parse("0"),
                         Byte.Parse("0"),
                         Byte.Parse("4"))
    Public Shared LS_Auto As Guid = New Guid("AC46752C-0688-477B-9F5E-8958C7A42116")
    Public Shared LS_Bus As Guid = New Guid("75AC2E56-AACB-4A63-B05E-4C299DC5F8F6")
    Public Shared LS_Res As Guid = New Guid("91C134BC-EBC3-434E-B785-FD7269E31CFB")
    ''' <summary>
    ''' Matches the same three values as LS_Res, LS_Auto and LS_Bus, because Guid comparison ignores
    ''' the letter case of the parsed text.
    ''' </summary>
    Public Function is_Locksmith() As Boolean

        If Me.UID = Guid.Parse("91c134bc-ebc3-434e-b785-fd7269e31cfb") OrElse
                Me.UID = Guid.Parse("ac46752c-0688-477b-9f5e-8958c7a42116") OrElse
                Me.UID = Guid.Parse("75ac2e56-aacb-4a63-b05e-4c299dc5f8f6") Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Returns True only for the LS_Auto value.
    ''' </summary>
    Public Function is_Automotive() As Boolean
        If Me.UID = Guid.Parse("ac46752c-0688-477b-9f5e-8958c7a42116") Then Return True
        Return False
    End Function

    ''' <summary>
    ''' The record ends at Key_Sub_Znd_Sub. The part before Key_Sub_Znd holds the header fields in
    ''' Compile's order, and the rest holds the entries.
    ''' </summary>
    Public Sub Decompile(ByRef sData As String)
        Dim ss As String = Cut(sData, Key_Sub_Znd_Sub)
        Dim zData As String = Cut(ss, Key_Sub_Znd)
        Me.Title = Cut(zData, Key_Sub)
        ' Val reads leading digits, so an ID piece with no leading digits becomes 0.
        Me.ID = Val(Cut(zData, Key_Sub))
        Me.Short_Title = Cut(zData, Key_Sub)
        Me.Detail_Data = Cut(zData, Key_Sub)

        Me.UID = sGuid(Cut(zData, Key_Sub))
        Dim dtstart As DateTime = Now

        Me.Detail_List.Clear()
        Do Until ss = ""
            Dim ent As New TC_Service__Detail
            ent.Decompile(ss)
            Me.Detail_List.Add(ent)
        Loop
    End Sub

    Public Function Compile() As String
        Dim sData As String = ""
        sData &= Title & Key_Sub
        sData &= ID & Key_Sub
        sData &= Short_Title & Key_Sub
        sData &= Detail_Data & Key_Sub
        sData &= UID.ToString & Key_Sub

        sData &= Key_Sub_Znd
        For Each itm In Me.Detail_List
            If String.IsNullOrEmpty(itm.Title) Then Continue For
            sData &= itm.Compile
        Next
        sData &= Key_Sub_Znd_Sub
        Return sData
    End Function

    ''' <summary>
    ''' Several IDs share an icon, e.g. 8, 9, 10 and 14 all give 3. Any ID with no case, such as 16,
    ''' gives 14.
    ''' </summary>
    Friend Function getIconID() As Integer
        Select Case Me.ID
            Case 1
                Return 0 '"LOCKSMITH"
            Case 2
                Return 2 '"Mechanical"
            Case 3
                Return 11 '"ROADSIDE"
            Case 4
                Return 13 '"TOWING"
            Case 5
                Return 6 '"CAR RENTAL"
            Case 6
                Return 12 '"SHUTTLE RENTAL"
            Case 7
                Return 10 '"GLA"
            Case 8, 9, 10
                Return 3 '"PLUMBER, CHIMNEY, HVAC"
            Case 11
                Return 8 '"AUTO REPAIR"
            Case 12
                Return 7 '"TIRES"
            Case 13
                Return 14 '"FUNERAL HOME"
            Case 14
                Return 3 '"HOSPITAL"
            Case 15
                Return 15 '"ORGAN COCETTO"
            Case 17
                Return 14 '"LOCAL PD"
            Case 18
                Return 0 '"locksmith"
            Case 19
                Return 19 '"Oil Change - lube haul"
            Case 20
                Return 21 '"Propane"
            Case 21
                Return 20 '"VET"
            Case 22
                Return 18 '"Animal Control"
            Case 23
                Return 16 '"A/G"
            Case 24
                Return 17 '"A/V"
            Case 25
                Return 22 '"Taxi"
            Case Else
                Return 14
        End Select
    End Function
End Class
End Namespace
