Imports Newtonsoft.Json

Namespace PRIRELOR.SMS
    Public Class Direct_Targets__Detail
        Public Per_ID As String
        Public Title As String
        Public Phone_Number As String

        Private Const key_mid = "W7D+"
        Private Const key_end = ",GgO["
        Public Function Compile() As String
            Return "" _
            & Per_ID & key_mid _
                    & Title & key_mid _
                    & Phone_Number & key_mid _
                    & key_end
        End Function
        ''' <summary>
        ''' Reads the fields back in the order Compile writes them, so adding a field means changing
        ''' both methods together.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData As String = Cut(sBlock, key_end)
            Per_ID = Cut(sData, key_mid)
            Title = Cut(sData, key_mid)
            Phone_Number = Cut(sData, key_mid)
        End Sub
    End Class

    Public Class SMS_Manager
        Friend Shared TCode As String
        Private Const FILE_TAG As String = "SMS_Manager"

        Private Shared Connection As com.pulsar.connect.Service1Client
        Private Shared Connection_Is_Setup As Boolean = False

        Friend Shared Function send_SMS(ByVal body As String, targetNumber As String,
                           ByVal MA_ID As Long, ByVal Loc_ID As Long, ByVal Call_UID As Guid) As Boolean

            Try
                ' A ten-digit number gets a leading 1, so 5551234567 is sent as +15551234567.
                ' Shorter numbers return False, and longer ones pass unchanged.
                If (targetNumber.Length = 10) Then targetNumber = "1" & targetNumber
                If (targetNumber.Length < 10) Then Return False

                ' The shared client is built on the first call. It is rebuilt, after aborting the
                ' old one, whenever it has faulted.
                If (Not Connection_Is_Setup) OrElse Connection.State = System.ServiceModel.CommunicationState.Faulted Then
                    If Connection IsNot Nothing Then Connection.Abort()
                    Connection = New com.pulsar.connect.Service1Client
                    Connection.Open()
                    Connection_Is_Setup = True
                End If
                Return Connection.SMS_Log(TCode, body, "+" & targetNumber, MA_ID, Call_UID, Loc_ID)

            Catch ex As Exception
                ' Any failure, including a failed connection, is logged and reported to the caller
                ' as False.
                Loggingx.Logger.Record(ex, "send_SMS", FILE_TAG, True)
                Return False
            End Try
        End Function

    End Class

    Public Class SMS_Message__Detail
        Public AutoNum As Long
        Public SMS_Msg As String
        Public MA_ID As Long
        Public Title As String

        Private Const key_mid = "24,("
        Private Const key_end = "+N?Y>"
        Public Function Compile() As String
            Return "" _
            & AutoNum & key_mid _
                    & SMS_Msg & key_mid _
                    & MA_ID & key_mid _
                    & Title & key_mid _
                    & key_end
        End Function
        ''' <summary>
        ''' AutoNum and MA_ID take the cut text through implicit conversion to Long, so non-numeric
        ''' text throws here.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData As String = Cut(sBlock, key_end)
            AutoNum = Cut(sData, key_mid)
            SMS_Msg = Cut(sData, key_mid)
            MA_ID = Cut(sData, key_mid)
            Title = Cut(sData, key_mid)
        End Sub
    End Class


End Namespace
