Namespace PRIRELOR.JSUN

    ''' <summary>
    ''' One parsed node: a key, the scalar strings read for it, and child nodes for nested members
    ''' or array elements. An array of scalars puts several strings in Values of a single node.
    ''' </summary>
    Public Class jsun
        Public Key As String
        ''' <summary>
        ''' Set by the parser to the enclosing node; Nothing for the "Root" node made by Parce_This.
        ''' </summary>
        Public Parent As jsun
        Public Children As New List(Of jsun)
        ''' <summary>
        ''' Holds one entry for a plain value and one per element for an array of scalars, in source
        ''' order.
        ''' </summary>
        Public Values As New List(Of String)


        ''' <summary>
        ''' Gives the first stored string, or "" when the node has no values, so callers never index
        ''' an empty list.
        ''' </summary>
        Public ReadOnly Property Value As String
            Get
                If Values.Count = 0 Then
                    Return ""
                Else
                    Return Values(0)
                End If
            End Get
        End Property


        ''' <summary>
        ''' Collects every node in the subtree whose key matches, in pre-order (this node, then each
        ''' child's subtree in list order). Returns an empty list when nothing matches.
        ''' </summary>
        Public Function Search__Return_List(ByVal searchKey As String) As List(Of jsun)
            Dim x As New List(Of jsun)
            If Key.ToUpper() = searchKey.ToUpper() Then
                x.Add(Me)
            End If

            For Each item In Children
                item.Search_Interal_Array(searchKey, x)
            Next

            Return x
        End Function
        ''' <summary>
        ''' Appends into the caller's list rather than building its own, so one list gathers matches
        ''' from the whole recursion.
        ''' </summary>
        Private Sub Search_Interal_Array(ByVal searchKey As String, ByRef vLst As List(Of jsun))
            If Key.ToUpper() = searchKey.ToUpper() Then
                vLst.Add(Me)
            End If

            For Each item In Children
                item.Search_Interal_Array(searchKey, vLst)
            Next
        End Sub

        ''' <summary>
        ''' Finds the first node in pre-order whose Values contain searchKey exactly. Unlike the key
        ''' searches, this comparison is case-sensitive. Returns Nothing when no node holds the
        ''' value.
        ''' </summary>
        Public Function Search_By_Value(ByVal searchKey As String) As jsun
            If Values.Contains(searchKey) Then Return Me
            Dim j As jsun = Nothing
            For Each item In Children
                If item.Search_By_Value_Interal(j, searchKey) Then Return j
            Next
            Return Nothing
        End Function
        ''' <summary>
        ''' Stops at the first hit and reports it through j, so sibling subtrees after a match are
        ''' never visited.
        ''' </summary>
        Private Function Search_By_Value_Interal(ByRef j As jsun, ByVal searchKey As String) As Boolean
            If Values.Contains(searchKey) Then
                j = Me
                Return True
            End If


            Dim jT As jsun = Nothing
            For Each item In Children
                If item.Search_By_Value_Interal(jT, searchKey) Then
                    j = jT
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Visits the entire subtree without stopping and overwrites CurrentV at each key match, so
        ''' the value of the last match in pre-order wins. For example, if "id" appears at depth 1
        ''' with "5" and later in a deeper child with "9", the result is "9". Returns "" with no
        ''' match.
        ''' </summary>
        Public Function Search__Return_Last_Value(ByVal searchKey As String) As String
            Dim CurrentV As String = ""
            If Me.Key.ToUpper = searchKey.ToUpper Then
                CurrentV = Me.Value
            End If
            Dim j As jsun = Nothing
            For Each item In Children
                item.Search_Last_Interal(j, searchKey, CurrentV)
            Next
            Return CurrentV
        End Function
        ''' <summary>
        ''' CurrentV is shared ByRef across the whole recursion, which is what lets later matches
        ''' replace earlier ones.
        ''' </summary>
        Private Sub Search_Last_Interal(ByRef j As jsun, ByVal searchKey As String, ByRef CurrentV As String)
            If Me.Key.ToUpper = searchKey.ToUpper Then
                CurrentV = Me.Value
            End If
            Dim jT As jsun = Nothing
            For Each item In Children
                item.Search_Last_Interal(jT, searchKey, CurrentV)
            Next
        End Sub

        ''' <summary>
        ''' Returns the first node in pre-order whose key matches case-insensitively, or Nothing.
        ''' </summary>
        Public Function Search(ByVal searchKey As String) As jsun
            If Key.ToUpper = searchKey.ToUpper Then Return Me
            Dim j As jsun = Nothing
            For Each item In Children
                If item.Search_Interal(j, searchKey) Then Return j
            Next
            Return Nothing
        End Function
        ''' <summary>
        ''' Like the plain string overload, but skips any child whose key is in Ignore_Keys,
        ''' together with its whole subtree. The ignore check is an exact, case-sensitive
        ''' List.Contains. This node itself is tested before any ignoring applies.
        ''' </summary>
        Public Function Search__Return_Value(ByVal searchKey As String, ByVal Ignore_Keys As String()) As String
            If Key.ToUpper = searchKey.ToUpper Then Return Me.Value
            Dim ignores As New List(Of String)
            ignores.AddRange(Ignore_Keys)
            Dim j As jsun = Nothing
            For Each item In Children
                ' Skipping here prunes the entire branch, not only the node, so matches nested
                ' under an ignored key are not found.
                If ignores.Contains(item.Key) Then Continue For
                If item.Search_Interal__IgnoreCheck(j, searchKey, ignores) Then Return j.Value
            Next
            Return ""
        End Function

        ''' <summary>
        ''' Returns the Value of the first matching node, or "" when none matches; a match with no
        ''' values also yields "".
        ''' </summary>
        Public Function Search__Return_Value(ByVal searchKey As String) As String
            If Key.ToUpper = searchKey.ToUpper Then Return Me.Value
            Dim j As jsun = Nothing
            For Each item In Children
                If item.Search_Interal(j, searchKey) Then Return j.Value
            Next
            Return ""
        End Function
        ''' <summary>
        ''' Same as above, but default_value replaces "" only when no key matches; a matching node
        ''' with no values still returns "".
        ''' </summary>
        Public Function Search__Return_Value(ByVal searchKey As String, ByVal default_value As String) As String
            If Key.ToUpper = searchKey.ToUpper Then Return Me.Value
            Dim j As jsun = Nothing
            For Each item In Children
                If item.Search_Interal(j, searchKey) Then Return j.Value
            Next
            Return default_value
        End Function
        ''' <summary>
        ''' Only the first matching node is read, and the search does not continue past it. "YES" or
        ''' "TRUE" in any case, or exactly "1", give True. Any other non-empty text gives False,
        ''' e.g. "no" or "2". An empty value or no match gives default_value.
        ''' </summary>
        Public Function Search__Return_Value(ByVal searchKey As String, Optional ByVal default_value As Boolean = False) As Boolean
            If Key.ToUpper = searchKey.ToUpper Then
                If String.IsNullOrEmpty(Me.Value) Then Return default_value

                If Me.Value.ToUpper = "YES" Then Return True
                If Me.Value = "1" Then Return True
                If Me.Value.ToUpper = "TRUE" Then Return True
                Return False
            End If
            Dim j As jsun = Nothing
            For Each item In Children
                If item.Search_Interal(j, searchKey) Then
                    If String.IsNullOrEmpty(j.Value) Then Return default_value

                    If j.Value.ToUpper = "YES" Then Return True
                    If j.Value = "1" Then Return True
                    If j.Value.ToUpper = "TRUE" Then Return True
                    Return False
                End If
            Next
            Return default_value
        End Function
        ''' <summary>
        ''' An empty value, text that Long.TryParse rejects (for example "12.5"), or no match
        ''' returns default_value. The first match ends the search even if its value fails to parse.
        ''' </summary>
        Public Function Search__Return_Value(ByVal searchKey As String, Optional ByVal default_value As Long = 0) As Long
            If Key.ToUpper = searchKey.ToUpper Then
                If String.IsNullOrEmpty(Me.Value) Then Return default_value
                Dim x As Long
                If Long.TryParse(Me.Value, x) Then Return x
                Return default_value
            End If

            Dim j As jsun = Nothing
            For Each item In Children
                If item.Search_Interal(j, searchKey) Then
                    If String.IsNullOrEmpty(j.Value) Then Return default_value
                    Dim x As Long
                    If Long.TryParse(j.Value, x) Then Return x
                    Return default_value
                End If
            Next
            Return default_value
        End Function
        ''' <summary>
        ''' Same rules as the Long overload, parsing with Decimal.TryParse in the current culture.
        ''' </summary>
        Public Function Search__Return_Value(ByVal searchKey As String, Optional ByVal default_value As Decimal = 0) As Decimal
            If Key.ToUpper = searchKey.ToUpper Then
                If String.IsNullOrEmpty(Me.Value) Then Return default_value
                Dim x As Decimal
                If Decimal.TryParse(Me.Value, x) Then Return x
                Return default_value
            End If

            Dim j As jsun = Nothing
            For Each item In Children
                If item.Search_Interal(j, searchKey) Then
                    If String.IsNullOrEmpty(j.Value) Then Return default_value
                    Dim x As Decimal
                    If Decimal.TryParse(j.Value, x) Then Return x
                    Return default_value
                End If
            Next
            Return default_value
        End Function
        ''' <summary>
        ''' Same rules as the Long overload; a value outside the Integer range fails TryParse and
        ''' yields default_value.
        ''' </summary>
        Public Function Search__Return_Value(ByVal searchKey As String, Optional ByVal default_value As Integer = 0) As Integer
            If Key.ToUpper = searchKey.ToUpper Then
                If String.IsNullOrEmpty(Me.Value) Then Return default_value
                Dim x As Integer
                If Integer.TryParse(Me.Value, x) Then Return x
                Return default_value
            End If

            Dim j As jsun = Nothing
            For Each item In Children
                If item.Search_Interal(j, searchKey) Then
                    If String.IsNullOrEmpty(j.Value) Then Return default_value
                    Dim x As Integer
                    If Integer.TryParse(j.Value, x) Then Return x
                    Return default_value
                End If
            Next
            Return default_value
        End Function
        ''' <summary>
        ''' An empty value, text that Guid.TryParse rejects, or no match returns default_value.
        ''' </summary>
        Public Function Search__Return_Value(ByVal searchKey As String, Optional ByVal default_value As Guid = Nothing) As Guid
            If IsNothing(default_value) Then default_value = Guid.Empty
            If Key.ToUpper = searchKey.ToUpper Then
                If String.IsNullOrEmpty(Me.Value) Then Return default_value
                Dim x As Guid
                If Guid.TryParse(Me.Value, x) Then Return x
                Return default_value
            End If

            Dim j As jsun = Nothing
            For Each item In Children
                If item.Search_Interal(j, searchKey) Then
                    If String.IsNullOrEmpty(j.Value) Then Return default_value
                    Dim x As Guid
                    If Guid.TryParse(j.Value, x) Then Return x
                    Return default_value
                End If
            Next
            Return default_value
        End Function
        ''' <summary>
        ''' Depth-first first-match search that never descends into children whose key is in
        ''' IgnoreList; the list is passed along unchanged.
        ''' </summary>
        Private Function Search_Interal__IgnoreCheck(ByRef j As jsun, ByVal searchKey As String, ByRef IgnoreList As List(Of String)) As Boolean
            If Key.ToUpper = searchKey.ToUpper Then
                j = Me
                Return True
            End If

            Dim jT As jsun = Nothing
            For Each item In Children
                If IgnoreList.Contains(item.Key) Then Continue For
                If item.Search_Interal__IgnoreCheck(jT, searchKey, IgnoreList) Then
                    j = jT
                    Return True
                End If
            Next
            Return False
        End Function
        ''' <summary>
        ''' Shared first-match worker for Search and the typed Search__Return_Value overloads. On
        ''' success it sets j to the matching node and returns True so callers can stop at once.
        ''' </summary>
        Private Function Search_Interal(ByRef j As jsun, ByVal searchKey As String) As Boolean
            If Key.ToUpper = searchKey.ToUpper Then
                j = Me
                Return True
            End If

            Dim jT As jsun = Nothing
            For Each item In Children
                If item.Search_Interal(jT, searchKey) Then
                    j = jT
                    Return True
                End If
            Next
            Return False
        End Function

        Public Function has_Children() As Boolean
            Return Me.Children.Count > 0
        End Function
        Public Function has_Values() As Boolean
            If Me.Values.Count = 0 Then
                Return False
            Else
                Return True
            End If
        End Function
        ''' <summary>
        ''' Produces an indented text dump of the subtree, one line per node, for inspection.
        ''' </summary>
        Public Function Breakdown() As String
            Dim s As String = ""
            Me.ToString(0, s)
            Return s
        End Function
        ''' <summary>
        ''' Appends to the shared string s with two spaces per depth level, then the key, then " : "
        ''' and the values. For example, key "ids" at depth 1 with values "1" and "2" gives "  ids :
        ''' 1, 2" followed by CRLF. A node with no values prints its key alone.
        ''' </summary>
        Private Sub ToString(ByVal lvl As Integer, ByRef s As String)
            s = s & Space(lvl * 2) & Me.Key
            If Values.Count = 0 Then

            Else
                If Values.Count > 1 Then
                    s = s & " : "
                    For Each item In Values
                        s = s & item & ", "
                    Next
                    ' Drops the ", " left after the last value in the joined list.
                    s = s.Substring(0, s.Length - 2)
                Else
                    s = s & " : " & Me.Value
                End If
            End If
            s = s & vbCrLf

            For Each item In Me.Children
                item.ToString(lvl + 1, s)
            Next
        End Sub

    End Class

    ''' <summary>
    ''' Turns JSON text into a jsun tree by scanning characters directly, using Cut and the two body
    ''' extractors to slice the string.
    ''' </summary>
    Public Class Parcer

        ''' <summary>
        ''' Returns Nothing for null or empty input. Otherwise the returned node has key "Root",
        ''' with the input's content parsed beneath it.
        ''' </summary>
        Public Shared Function Parce_This(ByVal json As String) As jsun
            If String.IsNullOrEmpty(json) Then Return Nothing
            Dim sX As String = json.Trim

            ' Wrapping the input as {"Root":...} lets the same key-then-value path handle both
            ' top-level objects and top-level arrays. For example, [1,2] becomes {"Root":[1,2]},
            ' so Root ends with Values "1" and "2".
            sX = """Root""" & ":" & sX
            sX = "{" & sX & "}"

            Dim j As New jsun
            j.Parent = Nothing

            If sX(0) = "{" Then
                ' Strips the outer braces. The result begins with "Root" in quotes, and the text
                ' after its colon is the original input.
                sX = get_Body_Bracket(sX)
            ElseIf sX(0) = "[" Then
                sX = """""" & ":" & sX
            Else : Throw New Exception("Invalid First Char")
            End If

            If sX(0) = """" Then
                Cut(sX, """")
                ' Reads up to the closing quote and colon, so Key becomes Root and sX is left
                ' holding just the original JSON.
                j.Key = Cut(sX, """:")
            Else
                j.Key = Cut(sX, ":").Trim
            End If

            Parce_Child(j, sX, False)
            Return j
        End Function
        ''' <summary>
        ''' Splits sChunk at the first sKey, returns the text before it and leaves the text after it
        ''' in sChunk. For example, Cut("ab:cd", ":") returns "ab" and leaves "cd". When sKey is at
        ''' the very start it returns "" and strips it. When sKey is absent it returns everything
        ''' and empties sChunk.
        ''' </summary>
        Public Shared Function Cut(ByRef sChunk As String, ByVal sKey As String) As String
            Select Case InStr(sChunk, sKey)
                Case 0 'does not have it then remove all of it
                    Cut = sChunk
                    sChunk = ""
                Case 1 'has it and at begining
                    sChunk = sChunk.Substring(sKey.Length)
                    Cut = ""
                Case Else 'has it and not at begining
                    Cut = sChunk.Substring(0, InStr(sChunk, sKey) - 1)
                    sChunk = sChunk.Substring(InStr(sChunk, sKey) + sKey.Length - 1)
            End Select
        End Function
        ''' <summary>
        ''' Reads one member of an object body or array element. A name followed by ":" becomes a
        ''' new child whose value Parce_Child parses. Text ended by "," is stored as a scalar on j.
        ''' With is_array True it keeps reading members after each comma or colon; with False it
        ''' stops after the first.
        ''' </summary>
        Private Shared Sub Parce_Next(ByRef j As jsun, ByRef batch As String, ByVal is_array As Boolean)
            If String.IsNullOrEmpty(batch) Then Exit Sub
            batch = batch.Trim
            Dim sVal As String = ""
            ' A leading quote means a quoted name or string; the text between the quotes is taken
            ' as-is and batch keeps what follows the closing quote.
            If batch(0) = """" Then
                Cut(batch, """")
                sVal = Cut(batch, """")
            End If


            For i As Integer = 0 To batch.Length - 1
                If batch(i) = "," Then
                    If String.IsNullOrEmpty(sVal) Then sVal = batch.Substring(0, i).Trim
                    ' Empty text between commas is not stored here, whereas Parce_Child stores it.
                    If Not String.IsNullOrEmpty(sVal) Then j.Values.Add(sVal)

                    batch = batch.Substring(i + 1)

                    If Not is_array Then Exit Sub
                    Parce_Next(j, batch, is_array)
                    Exit Sub
                ElseIf batch(i) = ":" Then
                    ' The key becomes a child of j, and Parce_Child consumes that key's value from
                    ' batch by reference, so the recursive call below starts at the next member.
                    Dim jC As New jsun
                    If String.IsNullOrEmpty(sVal) Then sVal = batch.Substring(0, i)

                    jC.Key = sVal
                    jC.Parent = j
                    j.Children.Add(jC)

                    batch = batch.Substring(i + 1).Trim()
                    Parce_Child(jC, batch, False)

                    If Not is_array Then Exit Sub
                    If String.IsNullOrEmpty(batch) Then Exit Sub
                    Parce_Next(j, batch, is_array)
                    Exit Sub

                End If
            Next

            If String.IsNullOrEmpty(sVal) Then
                If String.IsNullOrEmpty(batch) Then Exit Sub
                j.Values.Add(batch)
            Else
                j.Values.Add(sVal)
            End If
        End Sub
        ''' <summary>
        ''' Parses the value for node j from the start of batch. "[" begins an array, "{" an object,
        ''' "," ends a scalar, and ":" means the text read so far was j's own key. Text before "}"
        ''' is taken as a value. Anything left after the scan is stored as a single scalar.
        ''' </summary>
        Private Shared Sub Parce_Child(ByRef j As jsun, ByRef batch As String, ByVal is_array As Boolean)
            If String.IsNullOrEmpty(batch) Then Exit Sub
            If batch(0) = " " Then batch = batch.Trim

            Dim sVal As String = ""
            If batch(0) = """" Then
                Cut(batch, """")
                sVal = (Cut(batch, """"))
            End If

            For i As Integer = 0 To batch.Length - 1
                If batch(i) = "," Then
                    If String.IsNullOrEmpty(sVal) Then sVal = batch.Substring(0, i).Trim
                    ' The value is stored even when empty, so ",," records an empty string for j.
                    j.Values.Add(sVal)

                    batch = batch.Substring(i + 1)

                    If Not is_array Then Exit Sub
                    Parce_Child(j, batch, is_array)
                    Exit Sub

                ElseIf batch(i) = "[" Then
                    ' Takes the bracketed contents and leaves batch holding the text after the
                    ' matching "]", which the caller continues from.
                    Dim s As String = get_Body_Array(batch)

                    If Not String.IsNullOrEmpty(s) Then
                        ' An array of objects is first split into the body of each object. A
                        ' leading comma is cut before each extraction because get_Body_Bracket
                        ' leaves the separator at the front of the remainder.
                        If s(0) = "{" Then
                            Dim sB As New List(Of String)
                            Dim sCb As String
                            Do Until String.IsNullOrEmpty(s)
                                If s(0) = "," Then Cut(s, ",")
                                sCb = get_Body_Bracket(s)
                                sB.Add(sCb)
                            Loop

                            For Each itm In sB
                                Dim jC As New jsun
                                ' Each object element becomes its own child of j with the key read
                                ' before the bracket. Its members are read by Parce_Next with
                                ' is_array True so all of them are taken.
                                jC.Key = sVal
                                jC.Parent = j
                                j.Children.Add(jC)
                                Parce_Next(jC, itm, True)

                            Next
                        Else
                            ' Scalar arrays recurse with is_array True, so each comma-separated
                            ' element is added to j.Values. For example, "x","y" gives Values "x"
                            ' and "y".
                            Parce_Child(j, s, True)
                        End If
                    End If


                    Exit Sub

                ElseIf batch(i) = ":" Then
                    If String.IsNullOrEmpty(sVal) Then sVal = batch.Substring(0, i)
                    ' Here the text before the colon names the node itself, replacing j.Key, and
                    ' parsing continues on the value after it with the same array mode.
                    j.Key = sVal

                    batch = batch.Substring(i + 1).Trim()
                    Parce_Child(j, batch, is_array)
                    Exit Sub

                ElseIf batch(i) = "}" Then
                    j.Values.Add(batch.Substring(0, i))
                    Exit Sub

                ElseIf batch(i) = "{" Then
                    ' The object body is read member by member into children of j; is_array True
                    ' makes Parce_Next continue past each comma.
                    Parce_Next(j, get_Body_Bracket(batch), True)
                    Exit Sub
                End If
            Next

            If String.IsNullOrEmpty(sVal) Then
                If String.IsNullOrEmpty(batch) Then Exit Sub
                j.Values.Add(batch)
            Else
                j.Values.Add(sVal)
            End If
        End Sub
        ''' <summary>
        ''' Expects the trimmed batch to start with "{" and counts nested braces from index 1 to
        ''' find its partner. It returns the trimmed inner text and leaves the trimmed text after
        ''' the closing brace in batch. For example, {"a":{"b":1}}, x returns "a":{"b":1} and leaves
        ''' ", x". It throws if the braces never balance.
        ''' </summary>
        Private Shared Function get_Body_Bracket(ByRef batch As String) As String
            Dim depth As Integer = 0
            batch = batch.Trim
            For i As Integer = 1 To batch.Length - 1
                If batch(i) = "}" Then
                    If depth = 0 Then
                        Dim s As String = batch.Substring(1, i - 1).Trim
                        batch = batch.Substring(i + 1).Trim
                        Return s
                    Else
                        depth -= 1
                    End If
                ElseIf batch(i) = "{" Then
                    depth += 1
                End If
            Next
            Throw New Exception("Invalid JSON")
        End Function
        ''' <summary>
        ''' Same matching as get_Body_Bracket, but for "[" and "]". It returns the array contents
        ''' and leaves the remainder in batch, or throws when no matching "]" exists.
        ''' </summary>
        Private Shared Function get_Body_Array(ByRef batch As String) As String
            Dim depth As Integer = 0
            batch = batch.Trim
            For i As Integer = 1 To batch.Length - 1
                If batch(i) = "]" Then
                    If depth = 0 Then
                        Dim s As String = batch.Substring(1, i - 1).Trim
                        batch = batch.Substring(i + 1).Trim
                        Return s
                    Else
                        depth -= 1
                    End If
                ElseIf batch(i) = "[" Then
                    depth += 1
                End If
            Next
            Throw New Exception("Invalid JSON")
        End Function
    End Class
End Namespace
