Imports Pulsar_Call_Screen.Per.mod_Per
Imports Microsoft.Win32

Public Class My_Settings
    Public Shared MeMe As strucPersonnel
    Public Shared Time_Zone As Integer = 0
    Public Shared Disable_Req_Referral As Boolean = True
    Public Shared Prompt_Account As Boolean = False
    Public Shared Disable_Req_GPS As Boolean = False

    Public Shared My_Center As String = ""
    Public Shared Disable_Popup As Boolean = False
    Public Shared Login_Name As String = ""
    Public Shared My_ID As String = ""
    Public Shared Call_Type As String = ""
    Public Shared View_Tech_Names As Boolean = False

End Class

Public Structure strucDispatch_Center
    Dim Center_ID As String
    Dim Center_Name As String
    Dim Center_Nick As String
    Dim Flagged_Locations As String
    Dim Digital_Locations As String
    Dim Center_Settings As String

    Dim Flagged_Active As Boolean
    Dim Flagged_Dispatcher As Long
    Dim Flagged_Super As Long
    Dim Flagged_Nav As Long

    Function Compile() As String
        Dim sFinal As String = ""
        sFinal &= Center_Name & "IR)m"
        sFinal &= Center_Nick & "IR)m"
        sFinal &= Center_ID & "IR)m"
        sFinal &= Flagged_Locations & "IR)m"
        ' Boolean and Long fields are written with their default string conversion and read back
        ' through sBool and sLong.
        sFinal &= Flagged_Active & "IR)m"
        sFinal &= Flagged_Dispatcher & "IR)m"
        sFinal &= Flagged_Super & "IR)m"
        sFinal &= Flagged_Nav & "IR)m"
        sFinal &= Digital_Locations & ""
        sFinal &= "Ym)I1"

        Return (sFinal)
    End Function

    Sub Decompile(ByRef sBatch As String)
        Dim s As String = Cut(sBatch, "Ym)I1")

        Center_Name = Cut(s, "IR)m")
        Center_Nick = Cut(s, "IR)m")
        Center_ID = Cut(s, "IR)m")
        Flagged_Locations = Cut(s, "IR)m")
        Flagged_Active = sBool(Cut(s, "IR)m"))
        Flagged_Dispatcher = sLong(Cut(s, "IR)m"))
        Flagged_Super = sLong(Cut(s, "IR)m"))
        Flagged_Nav = sLong(Cut(s, "IR)m"))
        Digital_Locations = Cut(s, "IR)m")
    End Sub

    Public Property Flagged_Profiles() As String
        Get
            ' Joins the three profile numbers, each followed by the delimiter; the setter reads
            ' them back in the same order.
            Return CStr(Flagged_Dispatcher) & "oo45Pf" & Flagged_Super & "oo45Pf" & Flagged_Nav & "oo45Pf"
        End Get
        Set(ByVal value As String)
            Flagged_Dispatcher = sLong(Cut(value, "oo45Pf"))
            Flagged_Super = sLong(Cut(value, "oo45Pf"))
            Flagged_Nav = sLong(Cut(value, "oo45Pf"))
        End Set
    End Property

    Public Function Check_Setting(ByVal o As Dispatch_Center_Settings) As Boolean
        ' An enum value past the end of the string counts as off: with "010", index 1 is True but
        ' index 5 is False.
        If Center_Settings.Length <= o Then Return False 'bounds check

        If Center_Settings(o) = "0" Then Return False

        Return True
    End Function

    Public Sub Set_Setting(ByVal o As Dispatch_Center_Settings, ByVal oSet As Boolean)
        If Center_Settings.Length <= o Then
            ' Padding with "0" lets a new setting be written at an index past the current end
            ' while every added setting stays off.
            Center_Settings &= "0000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"
            'make sure we have enough space, fillin out with false / disabled
        End If


        ' The string is rebuilt with only the character at index o replaced, so all other settings
        ' keep their values.
        Center_Settings = Center_Settings.Substring(0, o) & If(oSet = True, "1", "0") & Center_Settings.Substring(o + 1)
    End Sub
End Structure
