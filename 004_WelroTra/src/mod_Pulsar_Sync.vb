Module mod_Pulsar_Sync
    Public Pulsar_Sync__ID As Long = 0
    Public Pulsar_Sync__Queue As New Queue
    Private Last_Sync As System.DateTime = Now

    Structure strucSync
        Public AutoNum As Long
        Public Data_Target As String
        Public Data_Header As Integer
        Public Delete_Request As Boolean
        Public Loc_ID As String

        ''' <summary>
        ''' Fields are joined with "*" and the record ends with "$", so AutoNum 5, Data_Target "A",
        ''' Data_Header 2, Delete_Request False and Loc_ID "L" give "5*A*2*False*L$".
        ''' </summary>
        Public Function Compile() As String
            Compile = ""
            Compile &= AutoNum & "*"
            Compile &= Data_Target & "*"
            Compile &= Data_Header & "*"
            Compile &= Delete_Request & "*"
            Compile &= Loc_ID & "$"
        End Function

        ''' <summary>
        ''' Reads fields in the order Compile writes them.
        ''' </summary>
        Public Sub Decompile(ByRef Data As String)
            Dim Working_String As String = Cut(Data, "$") : AutoNum = CLng(Cut(Working_String, "*"))
            Data_Target = Cut(Working_String, "*")
            Data_Header = CInt(Cut(Working_String, "*"))
            Delete_Request = CBool(Cut(Working_String, "*"))
            Loc_ID = Cut(Working_String, "*")
        End Sub
    End Structure

    Public Sub Pulsar_Sync__Decompile(ByVal Data As String)
        Pulsar_Sync__ID = sLong(Cut(Data, "$"))

        Do Until Data = ""
            Dim Sync_Object As New strucSync
            Sync_Object.Decompile(Data)
            Pulsar_Sync__Queue.Enqueue(Sync_Object)
        Loop

        If Pulsar_Sync__Queue.Count > 0 Then Call Sync_Run_Request()
    End Sub

    Public Sub Run_Sync__Check()
        If Pulsar_Sync__Queue.Count = 0 Then
            TCP_Con.Send_Data(10098 & Pulsar_Sync__ID)
        ElseIf DateDiff(DateInterval.Second, Last_Sync, Now) > 60 Then
            Call Sync_Run_Request()
        End If
    End Sub

    ''' <summary>
    ''' Both callers reach this only when the queue holds at least one item.
    ''' </summary>
    Private Sub Sync_Run_Request()
        Dim C As Object = Pulsar_Sync__Queue.Peek
        Dim R As strucSync = If(C Is Nothing, New strucSync(), DirectCast(C, strucSync))

        TCP_Con.Send_Data(10097 & R.Compile)
        ' Restarts the 60-second wait checked in Run_Sync__Check.
        Last_Sync = Now
    End Sub
End Module
