' Stand-in server (TPopServer): its settings, read from TPopServer.exe.config (appSettings).
Imports System.Configuration

Public Module Config
    Public Function Value(key As String, Optional def As String = "") As String
        Dim v = ConfigurationManager.AppSettings(key)
        Return If(String.IsNullOrEmpty(v), def, v)
    End Function

    Public ReadOnly Property Base_Address As String
        Get
            Dim b = Value("Base_Address", "http://localhost:8731/")
            Return If(b.EndsWith("/"), b, b & "/")
        End Get
    End Property

    Public ReadOnly Property TripleDES_Key As String
        Get
            Return Value("TripleDES_Key")
        End Get
    End Property

    ''' <summary>A folder setting; a relative path is taken beside the exe.</summary>
    Public Function Folder(key As String, def As String) As String
        Dim f = Value(key, def)
        If Not Path.IsPathRooted(f) Then f = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, f)
        Return f
    End Function

    Public ReadOnly Property Page_Size As Integer
        Get
            Return CInt(Value("Page_Size", "500"))
        End Get
    End Property

    ''' <summary>
    ''' A version in ver.dat's "a.b.c*minor" form as the number Core.Check_Version compares:
    ''' a*1000000 + b*10000 + c*100 + minor.
    ''' </summary>
    Public Function Version_Number(v As String) As Integer
        Dim main As String = v.Split("*"c)(0)
        Dim minor As Integer = 0
        If v.Contains("*") Then Integer.TryParse(v.Split("*"c)(1), minor)
        Dim parts = main.Split("."c)
        Dim n As Integer = 0
        Dim weights = {1000000, 10000, 100}
        For i = 0 To Math.Min(parts.Length, 3) - 1
            Dim p As Integer = 0
            Integer.TryParse(parts(i), p)
            n += p * weights(i)
        Next
        Return n + minor
    End Function
End Module
