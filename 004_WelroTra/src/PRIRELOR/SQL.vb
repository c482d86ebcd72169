Namespace PRIRELOR
Public Class SQL

    ''' <summary>
    ''' Only strings longer than iLen are shortened, and the cut is then trimmed, so the result can
    ''' end up shorter than iLen.
    ''' </summary>
    Public Shared Sub Check_Len(ByRef s As String, iLen As Integer)
        If Not String.IsNullOrEmpty(s) AndAlso s.Length > iLen Then
            s = s.Substring(0, iLen).Trim()
        End If
    End Sub

    Public Class DateTime2
        Public DT As DateTime
        Private _Precision As Long
        Private Const Midkey As String = "Z(s"
        Private Const EndKey As String = "My9"

        ''' <summary>
        ''' Values are clamped to 0..9999999, the range of the seven-digit fraction that toSQL
        ''' passes with precision 7.
        ''' </summary>
        Public Property Precision As Long
            Get
                Return _Precision
            End Get
            Set(value As Long)
                If value < 0 Then
                    _Precision = 0
                    Exit Property
                End If
                If value > 9999999 Then
                    _Precision = 9999999
                    Exit Property
                End If
                _Precision = value
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Function Compile() As String
            Return "" & Date_TS.get_SDT(DT) & Midkey & _Precision.ToString & EndKey
        End Function

        ''' <summary>
        ''' Reads the date and then the precision, in the order Compile writes them.
        ''' </summary>
        Public Sub Decompile(ByRef sBatch As String)
            Dim sTemp As String = Cut(sBatch, EndKey)
            DT = Date_TS.set_SDT(Cut(sTemp, Midkey))
            _Precision = sLong(Cut(sTemp, Midkey))
        End Sub

        Public Sub New(dt_ As DateTime, Precision_ As String)
            set_Percision_From_SQL(Precision_)
            DT = dt_
        End Sub

        Public Sub set_Percision_From_SQL(amt As String)
            If String.IsNullOrEmpty(amt) OrElse amt = "0" Then
                Precision = 0
                Exit Sub
            End If
            ' The last two characters are dropped before parsing, so "1234500" becomes 12345.
            amt = amt.Substring(0, amt.Length - 2)
            Precision = sLong(amt)
        End Sub

        Public Sub set_Percision(amt As Long)
            Precision = amt
        End Sub

        Public Shared Function getNow() As Object
            Dim c As New DateTime2 With {.DT = Now}
            Randomize()
            Dim a As Integer = c.DT.Millisecond
            ' The value is three-digit milliseconds followed by four random digits; 42 ms and a
            ' random 17 give "0420017", which parses as 420017.
            c.Precision = Long.Parse(a.ToString("000") & Math.Truncate(Rnd() * 9999).ToString("0000"))
            Return c
        End Function

        Public Function toDisplay() As String
            Return DT.ToShortDateString() & " " & DT.ToString("h:mm:ss") & "." & Precision.ToString("0000000") & DT.ToString(" tt")
        End Function

        Public Function toSQL() As String
            Return "DATETIME2FROMPARTS (" & DT.Year & " , " & DT.Month & "," & DT.Day & "," & DT.Hour & "," & DT.Minute & "," & DT.Second & "," & Precision & ",7)"
        End Function
    End Class
End Class
End Namespace
