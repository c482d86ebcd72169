' Splits and joins delimited strings that hold job identifiers. One class reads three
' asterisk-separated IDs. The other writes three fields with separator constants and reads them
' back in the same order.
Namespace PRIRELOR.Digital
Public Class SELVATIA_Account_Tracking_ID
    Public Job_ID As String
    Public Disp_ID As String
    Public Resp_ID As String

    Public Sub New(v As String)
        Dim t As String = v

        ' AndAlso skips t(0) when the value is empty, where indexing would throw.
        If Not String.IsNullOrEmpty(t) AndAlso t(0) = "*"c Then
            t.Cut("*")
        End If

        Disp_ID = t.Cut("*")
        Job_ID = t.Cut("*")
        Resp_ID = t.Cut("*")

    End Sub
End Class

Public Class Digital_Assignment__Detail
    Public Center_ID As String
    Public Dispatch_Center As String
    Public Position As String

    Const key_mid As String = "a`ho"
    Const key_end As String = "9#q>h"

    Public Function Compile() As String
        Dim sTemp As String = ""

        ' The & operator turns a Nothing field into empty text, so an unset field still produces
        ' its separator.
        sTemp += Center_ID & key_mid
        sTemp += Dispatch_Center & key_mid
        sTemp += Position & key_mid

        sTemp += key_end

        Return sTemp

    End Function

    Public Sub DeCompile(ByRef sBlock As String)
        Dim sTemp As String = sBlock.Cut(key_end)

        Center_ID = sTemp.Cut(key_mid)
        Dispatch_Center = sTemp.Cut(key_mid)
        Position = sTemp.Cut(key_mid)
    End Sub

End Class

End Namespace
