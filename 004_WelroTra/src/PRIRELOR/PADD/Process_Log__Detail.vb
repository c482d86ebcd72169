Namespace PRIRELOR.PADD
Public Class Process_Log__Detail
    Public Process, Detail As String
    Public DT As Date
    Public PADDID As Long
    Public Stage As Integer
End Class
Public Class Logs
    ''' <summary>
    ''' This list is shared across the process and only grows; nothing in this file removes entries.
    ''' </summary>
    Public Shared Process_Log As New List(Of Process_Log__Detail)

    ''' <summary>
    ''' Section is not kept in the local entry but is sent. Loc_ID, MA_ID and Call_UID also go only
    ''' to the outgoing message.
    ''' </summary>
    Public Shared Sub Record(Title As String, Section As String, Detail As String, PADD_ID As Long, Current_Stage As Integer, Loc_ID As Long, MA_ID As Long, Call_UID As Guid)
        Dim a As New Process_Log__Detail
        a.Process = Title
        a.Detail = Detail
        a.DT = Now
        a.PADDID = PADD_ID
        a.Stage = Current_Stage
        Process_Log.Add(a)

        ' The message sends the text fields, the stage, and the timestamp in both local and UTC
        ' form, plus the three ids and the call GUID.
        WCF_Engine.SendData(4200, WCF_Engine.Sections.Active_Jobs, 0, 0, {Title, Section, Detail, Current_Stage, Date_TS.get_SDT(a.DT), Date_TS.get_SDT(a.DT.ToUniversalTime)}, {PADD_ID, MA_ID, Loc_ID}, {Call_UID})
    End Sub
End Class
Public Class Banned_Zips
    Public Shared Queens As New List(Of Integer) From {11001, 11004, 11005, 11096, 11101, 11102, 11103, 11104, 11105, 11106, 11109, 11120, 11351, 11352, 11354, 11355, 11356, 11357, 11358, 11359, 11360, 11361, 11362, 11363, 11364, 11365, 11366, 11367, 11368, 11369, 11370, 11372, 11373, 11374, 11375, 11377, 11378, 11379, 11380, 11381, 11385, 11405, 11411, 11412, 11413, 11414, 11415, 11416, 11417, 11418, 11419, 11420, 11421, 11422, 11423, 11424, 11425, 11426, 11427, 11428, 11429, 11430, 11431, 11432, 11433, 11434, 11435, 11436, 11439, 11451, 11691, 11692, 11693, 11694, 11697}
    ''' <summary>
    ''' For example, " 11101 " trims to five characters and is found, so the result is True. Input
    ''' that is Nothing throws on Trim and returns False through the catch, as does any other error.
    ''' </summary>
    Public Shared Function check_Zip_is_in_Queens(providedzip As String) As Boolean
        Try
            providedzip = providedzip.Trim
            If providedzip.Length = 5 Then Return Queens.Contains(mod_General.sInt(providedzip))
            providedzip = mod_General.Cut(providedzip, "-").Trim
            If providedzip.Length = 5 Then Return Queens.Contains(mod_General.sInt(providedzip))
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
Public Class PADD_Host__Detail
    Private Const MidKey As String = "w[8X"
    Private Const ZndKey As String = "a6]!%"
    Public MA_Host_ID As Long
    Public Pseudo_Name As String
    Public Assigned_MAs As String
    Public Specific_Call_Type As String
    Public Paddy_ID As String
    Public Paddy_PerID As String
    Public DT_Created As Date
    Public Center_Name As String
    Public PRate As Decimal
    Public IsEnabled As Boolean
    Public Total As Integer
    Public Specific_Accounts As String

    Public Function Compile() As String
        Return "" & MA_Host_ID & MidKey & Pseudo_Name & MidKey & Assigned_MAs & MidKey & Specific_Call_Type & MidKey & Paddy_ID & MidKey & Paddy_PerID & MidKey & Date_TS.get_SDT(DT_Created) & MidKey & Center_Name & MidKey & PRate & MidKey & IsEnabled & MidKey & Specific_Accounts & MidKey & ZndKey
    End Function
    ''' <summary>
    ''' data is ByRef, so the Cut on ZndKey may change the caller's string. To add a field, write it
    ''' at the same position in Compile and read it at that position here.
    ''' </summary>
    Public Sub Decompile(ByRef data As String)

        Dim Basedate As String = Cut(data, ZndKey)
        Me.MA_Host_ID = CLng(Cut(Basedate, MidKey))
        Me.Pseudo_Name = Cut(Basedate, MidKey)
        Me.Assigned_MAs = Cut(Basedate, MidKey)
        Me.Specific_Call_Type = Cut(Basedate, MidKey)
        Me.Paddy_ID = Cut(Basedate, MidKey)
        Me.Paddy_PerID = Cut(Basedate, MidKey)
        Me.DT_Created = Date_TS.set_SDT(Cut(Basedate, MidKey))
        Me.Center_Name = Cut(Basedate, MidKey)
        Me.PRate = mod_General.sDecimal(Cut(Basedate, MidKey))
        Me.IsEnabled = mod_General.sBool(Cut(Basedate, MidKey))
        Me.Specific_Accounts = Cut(Basedate, MidKey)
    End Sub



End Class
End Namespace
