''' <summary>
''' A call handed over on the clipboard by the locksmith quoter: the call screen imports it on its
''' first activation when the clipboard text holds the key OY7s%. The fields follow each other in
''' the order below, each ended by the key.
''' </summary>
Public Class Call_Import_Info
    Private Const Key As String = "OY7s%"

    ''' <summary>
    ''' True puts the imported notes in place of what is typed; False adds them to it.
    ''' </summary>
    Public Additional_Info__Will_Replace As Boolean
    Public Additional_Info As String = ""
    Public Sub_Area As String = ""
    Public Veh_Make As String = ""
    Public Veh_Model As String = ""
    Public Veh_Year As String = ""
    Public Task As String = ""
    Public Auth_Adj As String = ""

    Public Sub DeCompile(ByVal s As String)
        Additional_Info__Will_Replace = sBool(Cut(s, Key))
        Additional_Info = Cut(s, Key)
        Sub_Area = Cut(s, Key)
        Veh_Make = Cut(s, Key)
        Veh_Model = Cut(s, Key)
        Veh_Year = Cut(s, Key)
        Task = Cut(s, Key)
        Auth_Adj = Cut(s, Key)
    End Sub
End Class
