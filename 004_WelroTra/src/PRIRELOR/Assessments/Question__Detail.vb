Namespace PRIRELOR.Assessments
''' <summary>
''' A question with its answers, serialized like the other detail records but with every answer's
''' compiled record nested inside one middle field.
''' </summary>
Public Class Question__Detail
    Public ID As Long = Misc.Get_Special_ID()
    Public Question As String
    Public Answers As New List(Of Answer__Detail)
    Public QCode As String
    Private Const key_mid = "1nds"
    Private Const key_end = "ZiDb&"
    Public Function Compile() As String
        Dim ret As String = ""
        ret &= ID & key_mid
        ret &= Question & key_mid
        ' Answer records are joined back to back into a single field between key_mid markers.
        Dim sAns As String = ""
        For Each ans In Answers
            sAns &= ans.Compile
        Next
        ret &= sAns & key_mid
        ret &= QCode & key_mid
        ret &= key_end
        Return ret
    End Function
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sPacket As String = Cut(sBlock, key_end)
        ID = sLong(Cut(sPacket, key_mid))
        Question = Cut(sPacket, key_mid)
        Dim sAnswers As String = Cut(sPacket, key_mid)
        Answers.Clear()
        While Not String.IsNullOrEmpty(sAnswers)
            Dim ans As New Answer__Detail
            ans.DeCompile(sAnswers)
            Answers.Add(ans)
        End While
        QCode = Cut(sPacket, key_mid)
    End Sub

    ''' <summary>
    ''' Returns its input unchanged.
    ''' </summary>
    Private Function Chop_This_Up(v As String) As String
        Return v
    End Function

    Friend Function getQuestion() As String
        Return Chop_This_Up(Question)
    End Function

    ''' <summary>
    ''' Each answer becomes "Answer: Result" followed by two CRLF line breaks, so an answer "Yes"
    ''' with result "5" gives "Yes: 5" plus two breaks. No answers gives an empty string.
    ''' </summary>
    Friend Function getAnswers() As String
        Dim ret As String = ""
        For Each a In Answers
            ret &= Chop_This_Up(a.Answer & ": " & a.Result) & vbCrLf & vbCrLf
        Next
        Return ret
    End Function
End Class
End Namespace
