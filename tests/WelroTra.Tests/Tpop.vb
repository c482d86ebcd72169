Imports System.Configuration
Imports System.Reflection
Imports Xunit

' The tests share TPop's static state (the call manager's list, the version read from ver.dat),
' so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches into TPop.exe: its Friend members by reflection, its My.Settings, and a filler that
''' gives every field of a record a distinct value for the Compile/DeCompile round trips.
''' </summary>
Friend Module Tpop
    Friend ReadOnly Asm As Assembly = GetType(WelroTra.PRIRELOR.Core).Assembly

    ''' <summary>
    ''' Calls a Shared member (Friend or Public) of a TPop type or module by its full name. The
    ''' overload is chosen by argument count and types; ByRef arguments come back in args.
    ''' </summary>
    Friend Function Friend_Call(typeName As String, name As String, ParamArray args() As Object) As Object
        Dim t As Type = Asm.GetType(typeName, True)
        For Each m In t.GetMethods(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
            If m.Name <> name Then Continue For
            Dim ps = m.GetParameters()
            If ps.Length <> args.Length Then Continue For
            Dim fits As Boolean = True
            For i = 0 To ps.Length - 1
                Dim pt = ps(i).ParameterType
                If pt.IsByRef Then pt = pt.GetElementType()
                If args(i) IsNot Nothing AndAlso Not pt.IsInstanceOfType(args(i)) Then fits = False
            Next
            If Not fits Then Continue For
            Try
                Return m.Invoke(Nothing, args)
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
        Next
        Throw New MissingMethodException(typeName, name)
    End Function

    ''' <summary>TPop's My.Settings (a Friend class).</summary>
    Friend Function Settings() As ApplicationSettingsBase
        Return CType(Asm.GetType("WelroTra.My.MySettings", True).GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
    End Function

    ''' <summary>
    ''' Gives every field a record can carry a distinct value of its type: public and Friend fields
    ''' and auto-property backing fields, the elements of their arrays, and the fields of nested
    ''' detail objects and structures of TPop or 003. Hand-written backing fields (whose setters
    ''' parse) and framework types such as Color are left alone.
    ''' </summary>
    Friend Function Fill(o As Object, ByRef n As Integer, Optional depth As Integer = 0) As Object
        If depth > 2 Then Return o
        ' Visual Basic copies a boxed structure whenever it is passed as Object, so a structure is
        ' written through a ValueType reference and handed back.
        Dim box As ValueType = TryCast(o, ValueType)
        For Each f In o.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If f.IsInitOnly OrElse f.IsLiteral Then Continue For
            Dim auto As Boolean = f.IsPrivate AndAlso f.GetCustomAttributes(GetType(Runtime.CompilerServices.CompilerGeneratedAttribute), False).Length > 0
            If Not (f.IsPublic OrElse f.IsAssembly OrElse auto) Then Continue For
            Dim t = f.FieldType
            If t.IsArray Then
                Dim a = TryCast(f.GetValue(o), Array)
                If a Is Nothing Then Continue For
                For i = 0 To a.Length - 1
                    a.SetValue(Make(t.GetElementType(), a.GetValue(i), n, depth, True), i)
                Next
            Else
                Dim v = Make(t, f.GetValue(o), n, depth, False)
                If box IsNot Nothing Then f.SetValue(box, v) Else f.SetValue(o, v)
            End If
        Next
        If box IsNot Nothing Then Return box
        Return o
    End Function

    Private Function Ours(t As Type) As Boolean
        Return t.Assembly Is Asm OrElse t.Assembly Is GetType(Pulsar_Call_Screen.Call_Status).Assembly
    End Function

    Private Function Make(t As Type, current As Object, ByRef n As Integer, depth As Integer, create As Boolean) As Object
        n += 1
        If t Is GetType(String) Then Return "v" & n & "x"
        If t Is GetType(Boolean) Then Return n Mod 3 <> 0
        If t Is GetType(Byte) Then Return CByte(n Mod 250 + 1)
        If t Is GetType(Short) Then Return CShort(n + 100)
        If t Is GetType(Integer) Then Return n + 1000
        If t Is GetType(Long) Then Return CLng(n) + 100000
        If t Is GetType(Single) Then Return CSng(n) + 0.5F
        If t Is GetType(Double) Then Return CDbl(n) + 0.25
        If t Is GetType(Decimal) Then Return CDec(n) + 0.75D
        If t Is GetType(Date) Then Return New Date(2001, 2, 3, 4, 5, 6).AddMinutes(n * 61).AddMilliseconds(n)
        If t Is GetType(Guid) Then Return New Guid(n, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10)
        If t.IsEnum Then
            Dim vals = [Enum].GetValues(t)
            Return vals.GetValue(n Mod vals.Length)
        End If
        If Not Ours(t) OrElse t.IsAbstract OrElse GetType(Windows.Forms.Control).IsAssignableFrom(t) Then Return current
        ' A nested detail object or structure: filled in place (a missing array element is made;
        ' a field left Nothing stays so).
        Dim inner = current
        If inner Is Nothing Then
            If Not create OrElse t.GetConstructor(Type.EmptyTypes) Is Nothing Then Return Nothing
            inner = Activator.CreateInstance(t)
        End If
        Return Fill(inner, n, depth + 1)
    End Function

    ''' <summary>
    ''' Asserts that DeCompile reads back what Compile wrote: the second record's compile equals the
    ''' first's, field by field (split at the record's field key, so the first field that moved is
    ''' named by its position).
    ''' </summary>
    Friend Sub Assert_Same_Record(expected As String, actual As String, fieldKey As String)
        Dim e = expected.Split({fieldKey}, StringSplitOptions.None)
        Dim a = actual.Split({fieldKey}, StringSplitOptions.None)
        For i = 0 To Math.Min(e.Length, a.Length) - 1
            Assert.True(e(i) = a(i), "field " & i & ": wrote '" & e(i) & "', read back '" & a(i) & "'")
        Next
        Assert.Equal(e.Length, a.Length)
    End Sub
End Module
