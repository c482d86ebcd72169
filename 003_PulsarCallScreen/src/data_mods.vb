''' <summary>
''' Holds the delimiters used to pack values into saved text, and the helpers that split that text
''' apart and turn the pieces back into typed values. Cut and CutIt consume a chunk passed by
''' reference one field at a time, so a record is read by calling them repeatedly in the same order
''' its fields were written. The s-prefixed converters return 0, False or a fixed date for empty,
''' Nothing or non-numeric pieces, so records missing trailing fields still load.
''' </summary>
Module data_mods
    Public Const Midkey As String = "<"
    Public Const Midkey_Chr As Char = "<"
#Region "Constants for Storage/serialization of Variables"
    Public Const MKey As String = "`"
    Public Const MidK As String = Chr(1)
    Public Const SideKey As String = "ð"
    Public Const SideKey_Chr As Char = "ð"
    Public Const cEndKey As String = "¿"
    Public Const MidWa As String = "Ǵ"
    Public Const MidWb As String = "ǵ"
    Public Const Key_Mid_2 As String = "pk17L5"
    Public Const Key_Mid As String = "hg95ks"
    Public Const Key_Sub As String = "oo45Pf"
    Public Const Key_Sub_Znd As String = "yq8Hfx"
    Public Const Key_Sub_Znd_Sub As String = "o114k"
    Public Const Key_Znd As String = "juAfj4"
#End Region

    ''' <summary>
    ''' Returns the text before the first sKey and leaves sChunk holding what follows it. With key
    ''' "*", "a*b*" returns "a" and leaves "b*". A chunk starting with the key returns "". A chunk
    ''' without the key is returned whole and sChunk becomes empty, so later calls keep returning
    ''' "".
    ''' </summary>
    Public Function Cut(ByRef sChunk As String, Optional ByVal sKey As String = Key_Mid) As String 'Cuts the part before the key off the front of the chunk
        Dim sTemp As String
        Select Case InStr(sChunk, sKey)
            Case 0
                sTemp = sChunk
                sChunk = ""
            Case 1
                sChunk = sChunk.Substring(sKey.Length)
                Return ""
            Case Else
                ' InStr is 1-based, so for "a*b" it gives 2: one character is taken before the
                ' key, and reading resumes at index 2, just past it.
                sTemp = sChunk.Substring(0, InStr(sChunk, sKey) - 1)
                sChunk = sChunk.Substring(InStr(sChunk, sKey) + sKey.Length - 1)
        End Select
        Return sTemp
    End Function
    ''' <summary>
    ''' Splits the same way as Cut, but the default key is Midkey instead of Key_Mid.
    ''' </summary>
    Public Function CutIt(ByRef sChunk As String, Optional ByVal sKey As String = Midkey) As String 'Cuts the part before the key off the front of the chunk
        Dim sTemp As String
        Select Case InStr(sChunk, sKey)
            Case 0
                sTemp = sChunk
                sChunk = ""
            Case 1
                sChunk = sChunk.Substring(sKey.Length)
                Return ""
            Case Else
                sTemp = sChunk.Substring(0, InStr(sChunk, sKey) - 1)
                sChunk = sChunk.Substring(InStr(sChunk, sKey) + sKey.Length - 1)
        End Select
        Return sTemp
    End Function
    ''' <summary>
    ''' sChunk is passed by value, so the reassignments below only change the local copy.
    ''' </summary>
    Public Function Peek(ByVal sChunk As String, ByVal sKey As String) As String 'Returns the part before the key without changing the caller's chunk
        Dim sTemp As String
        Select Case InStr(sChunk, sKey)
            Case 0
                sTemp = sChunk
                sChunk = ""
            Case 1
                sChunk = sChunk.Substring(sKey.Length)
                Return ""
            Case Else
                sTemp = sChunk.Substring(0, InStr(sChunk, sKey) - 1)
                sChunk = sChunk.Substring(InStr(sChunk, sKey) + sKey.Length - 1)
        End Select
        Return sTemp
    End Function
    ''' <summary>
    ''' Val of the trimmed text gates the conversion. Empty, Nothing, zero or non-numeric text, and
    ''' values of 256 or more, all leave the default return of 0.
    ''' </summary>
    Public Function sByte_(ByVal s As String) As Byte
        If Val(String.Concat(s, "").Trim) <> 0 Then
            If Val(s) < 256 Then sByte_ = s.Trim
        End If
    End Function
    Public Function _sByte(ByVal s As String) As Byte 'This is the same sByte, just with a different name to accomidate for files saved with that name. We'll have to find and change all occurances for this to be perminant
        If Val(String.Concat(s, "").Trim) <> 0 Then
            If Val(s) < 256 Then _sByte = s.Trim
        End If
    End Function
    ''' <summary>
    ''' Returns 0 unless Val of the trimmed text is non-zero.
    ''' </summary>
    Public Function sInt(ByVal s As String) As Integer
        If Val(String.Concat(s, "").Trim) <> 0 Then sInt = s.Trim
    End Function
    ''' <summary>
    ''' The text passes through Single before widening to Double, so the result carries only Single
    ''' precision.
    ''' </summary>
    Public Function sSingle(ByVal s As String) As Double
        If Val(String.Concat(s, "").Trim) <> 0 Then
            sSingle = CSng(s.Trim)
        Else
            sSingle = 0
        End If
    End Function
    Public Function sDouble(ByVal s As String) As Double
        If Val(String.Concat(s, "").Trim) <> 0 Then
            sDouble = s.Trim
        Else
            sDouble = 0
        End If
    End Function
    Public Function sLong(ByVal s As String) As Long
        If Val(String.Concat(s, "").Trim) <> 0 Then
            sLong = s.Trim
        Else
            sLong = 0
        End If
    End Function
    ''' <summary>
    ''' Accepts "true" in any case with surrounding spaces, or exactly "1". This reads back the True
    ''' and False text that the Compile methods write.
    ''' </summary>
    Public Function sBool(ByVal s As String) As Boolean
        If String.Concat(s, "").ToUpper.Trim = "TRUE" Or s = "1" Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Empty, Nothing and unparsable text all map to midnight on 1 January 1980.
    ''' </summary>
    Public Function sDate(ByVal s As String) As Date
        If String.Concat(s, "") = "" Then
            sDate = New Date(1980, 1, 1, 0, 0, 0)
        ElseIf IsDate(s) Then
            sDate = s
        Else
            sDate = New Date(1980, 1, 1, 0, 0, 0)
        End If
    End Function
    ''' <summary>
    ''' Commas and dollar signs are removed before Val, so "$1,234.50" gives 1234.5. Empty or
    ''' Nothing gives 0.
    ''' </summary>
    Public Function sMoney(ByVal s As String) As Double
        If String.Concat(s, "") = "" Then Return 0
        Return Val(s.Replace(",", "").Replace("$", "").Trim)
    End Function
    ''' <summary>
    ''' Math.Round with two digits rounds midpoints to even by default. The argument is left
    ''' unchanged even though it is passed by reference.
    ''' </summary>
    Public Function oMoney(ByRef oValue As Double) As Double
        Return Math.Round(oValue, 2)
    End Function
End Module
