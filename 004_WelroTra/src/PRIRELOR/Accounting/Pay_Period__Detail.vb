Namespace PRIRELOR.Accounting
Public Class Pay_Period__Detail

    Public ID As Integer
    Public DT_Start As Date
    Public DT_End As Date

    Public ph As PP_Drop_Header__Detail = Nothing

    ''' <summary>
    ''' Each status prefix is nine characters wide. For example, ID 3 with a Completed header gives
    ''' "Comp  |  PP 3: " followed by the two short dates joined by "  to  ".
    ''' </summary>
    Friend Function get_Title(Optional includeStatus As Boolean = True) As String
        Dim status As String = ""
        If includeStatus Then
            If IsNothing(ph) Then
                status = "Open  |  "
            ElseIf ph.Status = PP_Drop_Header__Detail.Statuses.Open Then
                status = "Open  |  "
            ElseIf ph.Status = PP_Drop_Header__Detail.Statuses.Completed Then
                status = "Comp  |  "
            Else
                status = "      |  "
            End If
        End If
        Return status & "PP " & ID & ": " & DT_Start.ToShortDateString & "  to  " & DT_End.ToShortDateString
    End Function

    Friend Function get_PP_Title() As String
        Return "PP " & ID & " - " & DT_Start.Year
    End Function

    Friend Function Title() As String
        Return get_Title()
    End Function
    Friend Function PP_Title() As String
        Return get_PP_Title()
    End Function

    ''' <summary>
    ''' Both ends are inclusive and compared as full Date values, so on DT_End's day a time later
    ''' than DT_End's own time does not match.
    ''' </summary>
    Friend Function isMatch(pay_Period As Date) As Boolean
        If DT_Start > pay_Period Then Return False
        If DT_End < pay_Period Then Return False
        Return True
    End Function

End Class
Public Class PP_Drop_Header__Detail

    Private Const key_mid As String = "y+g-"
    Private Const key_end As String = "$J>+D"

    Public AutoNum As Long
    Public PP_Year As Integer
    Public PP_ID As Integer
    Public Notes As String
    Public MA_ID As Long
    Public Status As Statuses
    Enum Statuses
        Open = 0
        Completed = 10
    End Enum


    Public Sub New()

    End Sub

    Public Function Compile() As String
        Return "" &
            AutoNum & key_mid &
            PP_Year & key_mid &
            PP_ID & key_mid &
            Notes & key_mid &
            MA_ID & key_mid &
            Status & key_mid &
            key_end
    End Function
    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)
        AutoNum = sLong(Cut(s, key_mid))
        PP_Year = sInt(Cut(s, key_mid))
        PP_ID = sInt(Cut(s, key_mid))
        Notes = Cut(s, key_mid)
        MA_ID = sLong(Cut(s, key_mid))
        Status = sByte_(Cut(s, key_mid))
    End Sub

    Friend Function get_Title() As String
        Return "PP " & PP_ID.ToString & " - " & PP_Year.ToString
    End Function

End Class
Public Class Rule__Detail

End Class
''' <summary>
''' The pay-period calendar of a master account (Master_Account__Detail.Accounting__PP__Type, kept
''' as its number in the account's settings). An account that never set one reads 0, which is both
''' None and Not_Set.
''' </summary>
Public Enum Pay_Period_Types As Integer
    None = 0
    Not_Set = 0
    Weekly = 1
    Every_2_Weeks = 2
    Twice_A_Month = 3
End Enum
''' <summary>
''' The same calendar numbers as frm_Deposit_View reads them; DepositBased accounts date each deposit
''' to its own pay-period date.
''' </summary>
Public Enum MasterAccount__PP_Cycle As Integer
    Not_Set = 0
    Weekly = 1
    Every_2_Weeks = 2
    Twice_A_Month = 3
    DepositBased = 4
End Enum
End Namespace
