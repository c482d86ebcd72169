' Stand-in server (TPopServer): one request as the handlers see it, whichever contract it came
' through (the *_T operations' Submit_Details, or the primary contract's eCode/header/l1/l2/s1/s2).

Public Class Req
    ''' <summary>The section, as WCF_Engine.Sections names it: the operation called (Active_T = Active_Jobs, Settings_T = Location_Settings ...).</summary>
    Public Section As String
    Public Header As Integer
    Public s() As String = {}
    Public l() As Long = {}
    Public g() As Guid = {}
    Public DID As Long
    Public EID As Long
    Public LID As Long
    Public PID As String
    Public PUID As Guid
    Public eCode As String
    Public pKey As String
    Public Token As Guid
    ''' <summary>The signed-in user the request's codes belong to.</summary>
    Public Session As Session

    ''' <summary>From a Submit_Details of any of the client's contracts (same members, several namespaces).</summary>
    Public Shared Function From(section As String, token As Guid, x As Object) As Req
        Dim r As New Req With {.Section = section, .Token = token}
        If x Is Nothing Then Return r
        Dim t = x.GetType()
        Dim p = Function(name As String) t.GetProperty(name).GetValue(x, Nothing)
        r.Header = CInt(p("header"))
        r.s = If(CType(p("s"), String()), New String() {})
        r.l = If(CType(p("l"), Long()), New Long() {})
        r.g = If(CType(p("g"), Guid()), New Guid() {})
        r.DID = CLng(p("DID"))
        r.EID = CLng(p("EID"))
        r.LID = CLng(p("LID"))
        r.PID = CStr(p("PID"))
        r.PUID = CType(p("PUID"), Guid)
        r.eCode = CStr(p("eCode"))
        r.pKey = CStr(p("pKey"))
        Return r
    End Function

    Public Function S_(i As Integer) As String
        If s Is Nothing OrElse i >= s.Length Then Return ""
        Return If(s(i), "")
    End Function
    Public Function L_(i As Integer) As Long
        If l Is Nothing OrElse i >= l.Length Then Return 0
        Return l(i)
    End Function
    Public Function G_(i As Integer) As Guid
        If g Is Nothing OrElse i >= g.Length Then Return Guid.Empty
        Return g(i)
    End Function

    Public Function Describe() As String
        Dim cut = Function(v As String) If(v Is Nothing, "Nothing", If(v.Length > 120, v.Substring(0, 120) & "...(" & v.Length & ")", v))
        Return "s={" & String.Join(" | ", (If(s, {})).Select(Function(v) cut(v))) & "} l={" & String.Join(",", If(l, {})) &
               "} g={" & String.Join(",", (If(g, {})).Select(Function(v) v.ToString())) & "} LID=" & LID & " EID=" & EID & " PID=" & PID
    End Function
End Class
