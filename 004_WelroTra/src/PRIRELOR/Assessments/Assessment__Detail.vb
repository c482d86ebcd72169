Namespace PRIRELOR.Assessments
Public Class Assessment__Detail
    Public AutoNum As Long
    Public Title As String
    Public Target_Services As String
    Public Question_Data As String
    Public Assessment_Type As Integer
    Public GMT_Stamp As Date
    Public MA_ID As Long
    Public Cus_Page__Enable As Boolean
    Public Cus_Page__Template As Long
    Public Cus_Page__Send_Time As Date
    Public Assess_Enabled As Boolean
    ''' <summary>
    ''' No field value may contain key_mid or key_end, or the record splits at the wrong place when
    ''' read back.
    ''' </summary>
    Private Const key_mid = "MagB"
    Private Const key_end = "D<A`>"
    Public Function Compile() As String
        Dim ret As String = ""
        ret &= AutoNum & key_mid
        ret &= Title & key_mid
        ret &= Target_Services & key_mid
        ret &= Question_Data & key_mid
        ret &= Assessment_Type & key_mid
        ret &= Date_TS.get_SDT(GMT_Stamp) & key_mid
        ret &= MA_ID & key_mid
        ret &= Cus_Page__Enable & key_mid
        ret &= Cus_Page__Template & key_mid
        ret &= Date_TS.get_SDT(Cus_Page__Send_Time) & key_mid
        ret &= Assess_Enabled & key_mid
        ret &= key_end
        Return ret
    End Function
    ''' <summary>
    ''' Takes the text up to key_end from sBlock, then assigns the fields from it one key_mid
    ''' segment at a time. Moving any line here without matching Compile shifts every later field.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sPacket As String = Cut(sBlock, key_end)
        AutoNum = Cut(sPacket, key_mid)
        Title = Cut(sPacket, key_mid)
        Target_Services = Cut(sPacket, key_mid)
        Question_Data = Cut(sPacket, key_mid)
        Assessment_Type = Cut(sPacket, key_mid)
        GMT_Stamp = Date_TS.set_SDT(Cut(sPacket, key_mid))
        MA_ID = Cut(sPacket, key_mid)
        Cus_Page__Enable = Cut(sPacket, key_mid)
        Cus_Page__Template = Cut(sPacket, key_mid)
        Cus_Page__Send_Time = Date_TS.set_SDT(Cut(sPacket, key_mid))
        Assess_Enabled = sBool(Cut(sPacket, key_mid))
    End Sub

    ''' <summary>
    ''' Only template 0 has a display name; any other number gives an empty string.
    ''' </summary>
    Friend Function getCustomer_Template() As String
        Select Case Cus_Page__Template
            Case 0
                Return "Assessment Template"
            Case Else
                Return ""
        End Select
    End Function


    ''' <summary>
    ''' Known types get a name; any other value comes back as the number itself, so 3 gives "3".
    ''' </summary>
    Friend Function getAssessment_Type() As String
        Select Case Assessment_Type
            Case 1
                Return "Questionnaire"
            Case 2
                Return "Quote"
            Case Else
                Return Assessment_Type
        End Select
    End Function

    ''' <summary>
    ''' Returns the same text whatever Target_Services holds.
    ''' </summary>
    Friend Function getTarget_Services() As String
        Return "All Services"
    End Function
End Class
End Namespace
