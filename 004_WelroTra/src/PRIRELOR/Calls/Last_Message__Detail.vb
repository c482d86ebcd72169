Namespace PRIRELOR.Calls
Public Class Last_Message__Detail
    '----- this is the information that will be displayed in the calls grid

    Public DT As Date                       ' time it was sent
    Public User As String                   ' who sent it
    Public Msg As String                    ' message that was sent
    Public Action As Actions
    Public Enum Actions
        Noted = 1
        Messaged = 2
    End Enum
    Public Target As String       ' target cell

#Region "suport"

    Public Local_DT As Date                 ' Converted to the time of cal subj

    Private Const key_mid As String = "x7&1"
    Private Const key_end As String = "1$3ra"

    ' ----- Save and Load
    Function Compile() As String
        Dim s As String
        s = ""
        ' Local_DT is not stored. It is worked out again on load from DT and the location.
        s &= Date_TS.get_SDT(DT) & key_mid
        s &= User & key_mid
        s &= Msg & key_mid
        ' Action is written as its enum number, 1 or 2.
        s &= Action & key_mid
        s &= Target & key_mid
        s &= key_end
        Return s
    End Function

    ''' <summary>
    ''' l must not be Nothing, since it is used to set Local_DT.
    ''' </summary>
    Sub DeCompile(ByRef sBlock As String, l As Location.Location__Detail)
        Dim _data As String

        _data = Cut(sBlock, key_end)
        DT = Date_TS.set_SDT(Cut(_data, key_mid))
        User = Cut(_data, key_mid)
        Msg = Cut(_data, key_mid)
        Action = sInt(Cut(_data, key_mid))
        Target = Cut(_data, key_mid)

        Local_DT = l.Get_Local_Time(DT)          ' Find the local time, based on CER
    End Sub

    Friend Function getMsg() As String
        Return Msg
    End Function
    ''' <summary>
    ''' Any value other than 1 or 2, including 0 from an unset Action, shows as "Noted".
    ''' </summary>
    Friend Function getAction() As String
        Select Case Action
            Case Actions.Noted
                Return "Noted"
            Case Actions.Messaged
                Return "Msg"
            Case Else
                Return "Noted"
        End Select
    End Function

#End Region

End Class
End Namespace
