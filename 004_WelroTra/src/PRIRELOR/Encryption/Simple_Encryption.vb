Namespace PRIRELOR.Encryption
Public Class Simple_Encryption

    ''' <summary>
    ''' Reverses Encrypt by reading the text two letters at a time from the left. The first pair
    ''' becomes the key digit, and every later pair becomes a digit from that key's table. The
    ''' digits come back in their original order. Example: "APCF" gives key 2 from "AP", then "CF"
    ''' in table 2 gives 4, so the result is "42".
    ''' </summary>
    Public Shared Function Decrypt(v As String) As String
        ' Null and empty input both come back as an empty string, so callers never receive
        ' Nothing.
        If String.IsNullOrEmpty(v) Then
            Return ""
        Else
            ' Built up by reference inside Glue_This and Glue; it starts empty so the first
            ' decoded digit becomes the whole key string.
            Dim new_value As String = ""
            '
            ' v contains encrypted string
            ' 
            Dim spot As Integer = 0
            ' Decoding starts at index 0 because Encrypt puts the key pair first. The input must
            ' have an even length: at an odd length the last Substring(spot, 2) runs past the end
            ' and throws ArgumentOutOfRangeException, and a one-letter input fails on the very
            ' first pair.
            Glue_This(v, spot, new_value)
            Return new_value
        End If
    End Function
    ''' <summary>
    ''' Turns a string of decimal digits into letter pairs, two letters per digit. The last digit is
    ''' the key and is written first with the fixed table in Smash_This. Then every earlier digit,
    ''' walking right to left, is written with the table that key selects in Smash. Example: "42"
    ''' has key 2, written "AP"; then 4 in table 2 is "CF", giving "APCF".
    ''' </summary>
    Public Shared Function Encrypt(v As String) As String
        ' Null and empty give an empty string, which Decrypt also maps back to an empty string.
        If String.IsNullOrEmpty(v) Then
            Return ""
        Else
            ' Appended to by Smash_This and Smash through ByRef, so the pairs come out in the
            ' order the digits are visited, right to left.
            Dim new_value As String = ""
            '
            ' v contains the string to encrypt
            '
            Dim spot As Integer = v.Length - 1
            ' The last character is passed both as the position to start at and, converted to a
            ' String, as the key for every later digit. Characters other than 0 to 9 match no Case
            ' and add nothing; if the last character is not a digit, no key table matches either
            ' and the result is empty.
            Smash_This(v, spot, new_value, v(v.Length - 1))
            Return new_value
        End If

    End Function
    ''' <summary>
    ''' Decodes the first pair with the fixed key table and hands the rest to Glue, using the digit
    ''' just decoded as the key. The pairs listed here are exactly those Smash_This writes, so each
    ''' pair maps back to the digit that produced it.
    ''' </summary>
    Public Shared Sub Glue_This(ByRef v As String, ByRef spot As Integer, ByRef new_value As String)
        '
        ' Get 2 Characters
        '
        Select Case v.Substring(spot, 2)
            ' Prepending rather than appending only matters from the second digit on; here
            ' new_value is still empty, so it becomes the single key digit.
            Case "AR"
                new_value = "0" & new_value
            Case "EY"
                new_value = "1" & new_value
            Case "AP"
                new_value = "2" & new_value
            Case "VR"
                new_value = "3" & new_value
            Case "EA"
                new_value = "4" & new_value
            Case "YE"
                new_value = "5" & new_value
            Case "RA"
                new_value = "6" & new_value
            Case "RV"
                new_value = "7" & new_value
            Case "YA"
                new_value = "8" & new_value
            Case "VE"
                new_value = "9" & new_value
        End Select
        '
        ' Now decode another 2 characters
        '
        spot += 2
        ' spot now points at the second pair; with a two-letter input spot is 2 and Length - 1 is
        ' 1, so no further pair is read and the key digit alone is returned.
        If spot <= v.Length - 1 Then
            ' new_value is passed twice: by reference as the text to grow, and by value as the
            ' key. The by-value copy fixes the key digit now, so later prepends cannot change
            ' which table Glue uses. If the first pair matched no entry, the key is empty, no
            ' table in Glue matches, and the whole result is empty.
            Glue(v, spot, new_value, new_value)
        End If


    End Sub
    ''' <summary>
    ''' Decodes the pair at spot with the table chosen by key, prepends the digit, then calls itself
    ''' for the next pair, so recursion depth equals the number of remaining pairs. Prepending
    ''' undoes Smash's right-to-left walk, and the key digit stays at the end. Example: "VRDFOE"
    ''' gives 3 from VR, then DF under key 3 gives "23", then OE gives "123".
    ''' </summary>
    Public Shared Sub Glue(ByRef v As String, ByRef spot As Integer, ByRef new_value As String, key As String)
        ' Each table below matches the Smash table for the same key digit pair for pair. The two
        ' must be edited together, or round trips stop returning the original digits.
        Select Case key
            Case "0"
                ' A pair with no entry in the selected table is skipped, so its digit is lost and
                ' the result is shorter than the original.
                Select Case v.Substring(spot, 2)
                    Case "YX"
                        new_value = "0" & new_value
                    Case "VV"
                        new_value = "1" & new_value
                    Case "GT"
                        new_value = "2" & new_value
                    Case "XW"
                        new_value = "3" & new_value
                    Case "OR"
                        new_value = "4" & new_value
                    Case "VL"
                        new_value = "5" & new_value
                    Case "DA"
                        new_value = "6" & new_value
                    Case "KU"
                        new_value = "7" & new_value
                    Case "YO"
                        new_value = "8" & new_value
                    Case "SS"
                        new_value = "9" & new_value
                End Select
            ' Pairs repeat across tables: KU is 7 under key 0 but 3 under key 2. A pair can
            ' therefore only be read together with its key.
            Case "1"
                Select Case v.Substring(spot, 2)
                    Case "AD"
                        new_value = "0" & new_value
                    Case "PU"
                        new_value = "1" & new_value
                    Case "TI"
                        new_value = "2" & new_value
                    Case "RB"
                        new_value = "3" & new_value
                    Case "NO"
                        new_value = "4" & new_value
                    Case "QN"
                        new_value = "5" & new_value
                    Case "PG"
                        new_value = "6" & new_value
                    Case "DL"
                        new_value = "7" & new_value
                    Case "LE"
                        new_value = "8" & new_value
                    Case "RY"
                        new_value = "9" & new_value
                End Select
            Case "2"
                Select Case v.Substring(spot, 2)
                    Case "HC"
                        new_value = "0" & new_value
                    Case "TS"
                        new_value = "1" & new_value
                    Case "JC"
                        new_value = "2" & new_value
                    Case "KU"
                        new_value = "3" & new_value
                    Case "CF"
                        new_value = "4" & new_value
                    Case "IN"
                        new_value = "5" & new_value
                    Case "PB"
                        new_value = "6" & new_value
                    Case "AR"
                        new_value = "7" & new_value
                    Case "NJ"
                        new_value = "8" & new_value
                    Case "CW"
                        new_value = "9" & new_value
                End Select
            Case "3"
                Select Case v.Substring(spot, 2)
                    Case "CH"
                        new_value = "0" & new_value
                    Case "OE"
                        new_value = "1" & new_value
                    Case "DF"
                        new_value = "2" & new_value
                    Case "TC"
                        new_value = "3" & new_value
                    Case "KW"
                        new_value = "4" & new_value
                    Case "BO"
                        new_value = "5" & new_value
                    Case "ZM"
                        new_value = "6" & new_value
                    Case "JK"
                        new_value = "7" & new_value
                    Case "KK"
                        new_value = "8" & new_value
                    Case "GB"
                        new_value = "9" & new_value
                End Select
            Case "4"
                Select Case v.Substring(spot, 2)
                    Case "PS"
                        new_value = "0" & new_value
                    Case "ZI"
                        new_value = "1" & new_value
                    Case "DK"
                        new_value = "2" & new_value
                    Case "BO"
                        new_value = "3" & new_value
                    Case "ZP"
                        new_value = "4" & new_value
                    Case "YD"
                        new_value = "5" & new_value
                    Case "BY"
                        new_value = "6" & new_value
                    Case "ZZ"
                        new_value = "7" & new_value
                    Case "TN"
                        new_value = "8" & new_value
                    Case "NN"
                        new_value = "9" & new_value
                End Select
            ' PS reads as 0 under both key 4 and key 5, so the same pair can come from different
            ' keys and still decode the same way only because the key is known.
            Case "5"
                Select Case v.Substring(spot, 2)
                    Case "PS"
                        new_value = "0" & new_value
                    Case "MD"
                        new_value = "1" & new_value
                    Case "DA"
                        new_value = "2" & new_value
                    Case "WG"
                        new_value = "3" & new_value
                    Case "GR"
                        new_value = "4" & new_value
                    Case "HE"
                        new_value = "5" & new_value
                    Case "YL"
                        new_value = "6" & new_value
                    Case "CW"
                        new_value = "7" & new_value
                    Case "DM"
                        new_value = "8" & new_value
                    Case "WF"
                        new_value = "9" & new_value
                End Select
            Case "6"
                Select Case v.Substring(spot, 2)
                    Case "HE"
                        new_value = "0" & new_value
                    Case "LN"
                        new_value = "1" & new_value
                    Case "QB"
                        new_value = "2" & new_value
                    Case "LU"
                        new_value = "3" & new_value
                    Case "IX"
                        new_value = "4" & new_value
                    Case "QL"
                        new_value = "5" & new_value
                    Case "RA"
                        new_value = "6" & new_value
                    Case "YT"
                        new_value = "7" & new_value
                    Case "OE"
                        new_value = "8" & new_value
                    Case "GM"
                        new_value = "9" & new_value
                End Select
            Case "7"
                Select Case v.Substring(spot, 2)
                    Case "CF"
                        new_value = "0" & new_value
                    Case "DB"
                        new_value = "1" & new_value
                    Case "UH"
                        new_value = "2" & new_value
                    Case "CU"
                        new_value = "3" & new_value
                    Case "GI"
                        new_value = "4" & new_value
                    Case "OD"
                        new_value = "5" & new_value
                    Case "JO"
                        new_value = "6" & new_value
                    Case "UA"
                        new_value = "7" & new_value
                    Case "GL"
                        new_value = "8" & new_value
                    Case "LH"
                        new_value = "9" & new_value
                End Select
            Case "8"
                Select Case v.Substring(spot, 2)
                    Case "WW"
                        new_value = "0" & new_value
                    Case "BH"
                        new_value = "1" & new_value
                    Case "RJ"
                        new_value = "2" & new_value
                    Case "VG"
                        new_value = "3" & new_value
                    Case "LC"
                        new_value = "4" & new_value
                    Case "PE"
                        new_value = "5" & new_value
                    Case "XJ"
                        new_value = "6" & new_value
                    Case "NU"
                        new_value = "7" & new_value
                    Case "MX"
                        new_value = "8" & new_value
                    Case "GR"
                        new_value = "9" & new_value
                End Select
            Case "9"
                Select Case v.Substring(spot, 2)
                    Case "UJ"
                        new_value = "0" & new_value
                    Case "AA"
                        new_value = "1" & new_value
                    Case "WW"
                        new_value = "2" & new_value
                    Case "QH"
                        new_value = "3" & new_value
                    Case "UU"
                        new_value = "4" & new_value
                    Case "DS"
                        new_value = "5" & new_value
                    Case "DR"
                        new_value = "6" & new_value
                    Case "WT"
                        new_value = "7" & new_value
                    Case "TU"
                        new_value = "8" & new_value
                    Case "BA"
                        new_value = "9" & new_value
                End Select
        End Select
        '
        ' Now get another 2 characters
        '
        spot += 2
        ' Stops once spot passes the last index. spot is shared by reference through every call,
        ' and nothing after the recursive call reads it, so its final value does not affect the
        ' result.
        If spot <= v.Length - 1 Then
            ' key is passed on unchanged, so every pair after the first is read with the same
            ' table.
            Glue(v, spot, new_value, key)
        End If
    End Sub
    ''' <summary>
    ''' Writes the character at spot, which Encrypt sets to the last one, using a table that does
    ''' not depend on any key. It then hands the remaining characters to Smash, moving left. The key
    ''' parameter is not read here; it is only passed on to Smash.
    ''' </summary>
    Public Shared Sub Smash_This(ByRef v As String, ByRef spot As Integer, ByRef new_value As String, key As String)

        ' Only 0 to 9 have an entry, and this table is the one Glue_This reads back into the key
        ' digit.
        Select Case v(spot)
            Case "0"
                new_value = new_value & "AR"
            Case "1"
                new_value = new_value & "EY"
            Case "2"
                new_value = new_value & "AP"
            Case "3"
                new_value = new_value & "VR"
            Case "4"
                new_value = new_value & "EA"
            Case "5"
                new_value = new_value & "YE"
            Case "6"
                new_value = new_value & "RA"
            Case "7"
                new_value = new_value & "RV"
            Case "8"
                new_value = new_value & "YA"
            Case "9"
                new_value = new_value & "VE"
        End Select
        '
        ' Now encode another character
        '
        spot -= 1
        ' For a one-digit input spot becomes -1 here, so the output is just the key pair; for
        ' example "7" gives "RV".
        If spot >= 0 Then
            ' From here on key decides the table; it is the original last character, not the
            ' character now at spot.
            Smash(v, spot, new_value, key)
        End If
    End Sub
    ''' <summary>
    ''' Encodes the character at spot with the table chosen by key, appends the pair, and calls
    ''' itself with spot one lower until index 0 has been written. An n-digit input therefore yields
    ''' 2n letters. Because the walk goes right to left, the pair for the first character of v is
    ''' the last pair in the output.
    ''' </summary>
    Public Shared Sub Smash(ByRef v As String, ByRef spot As Integer, ByRef new_value As String, key As String)
        ' The key text must be exactly one of "0" to "9"; anything else matches no table, so
        ' nothing is appended for any remaining character.
        Select Case key
            Case "0"
                ' Within each table the ten pairs are all different, which is what lets Glue find
                ' exactly one digit per pair under a known key.
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "YX"
                    Case "1"
                        new_value = new_value & "VV"
                    Case "2"
                        new_value = new_value & "GT"
                    Case "3"
                        new_value = new_value & "XW"
                    Case "4"
                        new_value = new_value & "OR"
                    Case "5"
                        new_value = new_value & "VL"
                    Case "6"
                        new_value = new_value & "DA"
                    Case "7"
                        new_value = new_value & "KU"
                    Case "8"
                        new_value = new_value & "YO"
                    Case "9"
                        new_value = new_value & "SS"
                End Select
            Case "1"
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "AD"
                    Case "1"
                        new_value = new_value & "PU"
                    Case "2"
                        new_value = new_value & "TI"
                    Case "3"
                        new_value = new_value & "RB"
                    Case "4"
                        new_value = new_value & "NO"
                    Case "5"
                        new_value = new_value & "QN"
                    Case "6"
                        new_value = new_value & "PG"
                    Case "7"
                        new_value = new_value & "DL"
                    Case "8"
                        new_value = new_value & "LE"
                    Case "9"
                        new_value = new_value & "RY"
                End Select
            Case "2"
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "HC"
                    Case "1"
                        new_value = new_value & "TS"
                    Case "2"
                        new_value = new_value & "JC"
                    Case "3"
                        new_value = new_value & "KU"
                    Case "4"
                        new_value = new_value & "CF"
                    Case "5"
                        new_value = new_value & "IN"
                    Case "6"
                        new_value = new_value & "PB"
                    Case "7"
                        new_value = new_value & "AR"
                    Case "8"
                        new_value = new_value & "NJ"
                    Case "9"
                        new_value = new_value & "CW"
                End Select
            Case "3"
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "CH"
                    Case "1"
                        new_value = new_value & "OE"
                    Case "2"
                        new_value = new_value & "DF"
                    Case "3"
                        new_value = new_value & "TC"
                    Case "4"
                        new_value = new_value & "KW"
                    Case "5"
                        new_value = new_value & "BO"
                    Case "6"
                        new_value = new_value & "ZM"
                    Case "7"
                        new_value = new_value & "JK"
                    Case "8"
                        new_value = new_value & "KK"
                    Case "9"
                        new_value = new_value & "GB"
                End Select
            Case "4"
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "PS"
                    Case "1"
                        new_value = new_value & "ZI"
                    Case "2"
                        new_value = new_value & "DK"
                    Case "3"
                        new_value = new_value & "BO"
                    Case "4"
                        new_value = new_value & "ZP"
                    Case "5"
                        new_value = new_value & "YD"
                    Case "6"
                        new_value = new_value & "BY"
                    Case "7"
                        new_value = new_value & "ZZ"
                    Case "8"
                        new_value = new_value & "TN"
                    Case "9"
                        new_value = new_value & "NN"
                End Select
            Case "5"
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "PS"
                    Case "1"
                        new_value = new_value & "MD"
                    Case "2"
                        new_value = new_value & "DA"
                    Case "3"
                        new_value = new_value & "WG"
                    Case "4"
                        new_value = new_value & "GR"
                    Case "5"
                        new_value = new_value & "HE"
                    Case "6"
                        new_value = new_value & "YL"
                    Case "7"
                        new_value = new_value & "CW"
                    Case "8"
                        new_value = new_value & "DM"
                    Case "9"
                        new_value = new_value & "WF"
                End Select
            Case "6"
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "HE"
                    Case "1"
                        new_value = new_value & "LN"
                    Case "2"
                        new_value = new_value & "QB"
                    Case "3"
                        new_value = new_value & "LU"
                    Case "4"
                        new_value = new_value & "IX"
                    Case "5"
                        new_value = new_value & "QL"
                    Case "6"
                        new_value = new_value & "RA"
                    Case "7"
                        new_value = new_value & "YT"
                    Case "8"
                        new_value = new_value & "OE"
                    Case "9"
                        new_value = new_value & "GM"
                End Select
            Case "7"
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "CF"
                    Case "1"
                        new_value = new_value & "DB"
                    Case "2"
                        new_value = new_value & "UH"
                    Case "3"
                        new_value = new_value & "CU"
                    Case "4"
                        new_value = new_value & "GI"
                    Case "5"
                        new_value = new_value & "OD"
                    Case "6"
                        new_value = new_value & "JO"
                    Case "7"
                        new_value = new_value & "UA"
                    Case "8"
                        new_value = new_value & "GL"
                    Case "9"
                        new_value = new_value & "LH"
                End Select
            ' WW stands for 0 here but for 2 under key 9; Glue tells them apart only by the key
            ' pair at the front of the encrypted text.
            Case "8"
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "WW"
                    Case "1"
                        new_value = new_value & "BH"
                    Case "2"
                        new_value = new_value & "RJ"
                    Case "3"
                        new_value = new_value & "VG"
                    Case "4"
                        new_value = new_value & "LC"
                    Case "5"
                        new_value = new_value & "PE"
                    Case "6"
                        new_value = new_value & "XJ"
                    Case "7"
                        new_value = new_value & "NU"
                    Case "8"
                        new_value = new_value & "MX"
                    Case "9"
                        new_value = new_value & "GR"
                End Select
            Case "9"
                Select Case v(spot)
                    Case "0"
                        new_value = new_value & "UJ"
                    Case "1"
                        new_value = new_value & "AA"
                    Case "2"
                        new_value = new_value & "WW"
                    Case "3"
                        new_value = new_value & "QH"
                    Case "4"
                        new_value = new_value & "UU"
                    Case "5"
                        new_value = new_value & "DS"
                    Case "6"
                        new_value = new_value & "DR"
                    Case "7"
                        new_value = new_value & "WT"
                    Case "8"
                        new_value = new_value & "TU"
                    Case "9"
                        new_value = new_value & "BA"
                End Select
        End Select
        '
        ' Now get another character
        '
        spot -= 1
        ' spot is shared by reference with the caller; after the last character it ends at -1 and
        ' the chain of calls returns.
        If spot >= 0 Then
            ' One call is made per remaining character, so recursion depth grows with the length
            ' of the input.
            Smash(v, spot, new_value, key)
        End If
    End Sub
End Class
End Namespace
