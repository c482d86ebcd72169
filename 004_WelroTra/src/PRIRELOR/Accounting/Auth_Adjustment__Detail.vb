' Holds one authorized pay adjustment and converts it to and from two star-separated text forms.
' The call form is kept with a call. The setting form is longer and adds ID, ReRunNumbersOnChange
' and Default_Checked_On_Live_Call_Complete. Tasks limits which call tasks the adjustment covers,
' and both Is_Task and the Task__ properties read it. Figure_Pay turns Amount into money for a
' call according to Based_On, and Auth_Adjustment_Item__Detail wraps the call form around an
' already figured amount, optionally refilled from a board-wide setting.
Namespace PRIRELOR.Accounting
Public Class Auth_Adjustment__Detail

    Const ZndKey = "xJ;*"

    Public Title As String
    Public Affect_Gross As Boolean
    Public Reduce_Labor As Boolean
    Public Amount As String
    ''' <summary>
    ''' Expected as "1", "2" or "3", the codes Based_On_Type and Get_Based_On map; any other text
    ''' reads there as Amount Invoiced, though the Based_On field keeps the raw number.
    ''' </summary>
    Public Based_On_Value As String
    ''' <summary>
    ''' An empty value or Nothing means every task. A single character is a code: "2" all tasks, "3"
    ''' the three LS tasks, "4" CDU, "5" CDU, Gas, Jump and Tire, "6" Gas and "7" Tire. Any other
    ''' value is a flag string where "1" at a position turns that task on.
    ''' </summary>
    Public Tasks As String
    Public Selectable__Closeout As Boolean
    Public Selectable__NewCall As Boolean
    Public AutoApply As Boolean
    Public ID As Guid
    Public Default_Checked_On_Live_Call_Complete As Boolean
    Public Labor_Group__Injection As Boolean
    Public Labor_Group__ID As Integer
    Public ReRunNumbersOnChange As Boolean
    Public Count As Integer
    Public Based_On As Based_On__Types


    Public ReadOnly Property Task__CDU As Boolean
        Get
            ' Codes "4" and "5" are tested before Task__All; for a Nothing Tasks these comparisons
            ' are simply false in VB, and a flag string such as "1010000" reaches the index and
            ' returns True.
            If Tasks = "4" Then Return True
            If Tasks = "5" Then Return True
            If Task__All Then Return True
            Return Tasks(0) = "1"
        End Get
    End Property
    ''' <summary>
    ''' Every other Task__ property checks this before it reads a flag, so an empty or null Tasks
    ''' never reaches a Length call or an index.
    ''' </summary>
    Public ReadOnly Property Task__All As Boolean
        Get
            If String.IsNullOrEmpty(Tasks) Then Return True
            If Tasks = "2" Then Return True
            Return False
        End Get
    End Property
    Public ReadOnly Property Task__Gas As Boolean
        Get
            If Task__All Then Return True
            If Tasks = "6" Then Return True
            If Tasks = "5" Then Return True
            ' A flag string too short to reach this position counts as off, so Tasks "1" gives CDU
            ' on but Gas off.
            If Tasks.Length < 2 Then Return False
            Return Tasks(1) = "1"
        End Get
    End Property
    Public ReadOnly Property Task__JS As Boolean
        Get
            If Task__All Then Return True
            If Tasks = "5" Then Return True
            If Tasks.Length < 3 Then Return False
            Return Tasks(2) = "1"
        End Get
    End Property
    Public ReadOnly Property Task__Tire As Boolean
        Get
            If Task__All Then Return True
            If Tasks = "7" Then Return True
            If Tasks = "5" Then Return True
            If Tasks.Length < 4 Then Return False
            Return Tasks(3) = "1"
        End Get
    End Property
    Public ReadOnly Property Task__LS_Auto As Boolean
        Get
            If Task__All Then Return True
            If Tasks = "3" Then Return True
            If Tasks.Length < 5 Then Return False
            Return Tasks(4) = "1"
        End Get
    End Property
    Public ReadOnly Property Task__LS_Bus As Boolean
        Get
            If Task__All Then Return True
            If Tasks = "3" Then Return True
            If Tasks.Length < 6 Then Return False
            Return Tasks(5) = "1"
        End Get
    End Property
    Public ReadOnly Property Task__LS_Res As Boolean
        Get
            If Task__All Then Return True
            If Tasks = "3" Then Return True
            If Tasks.Length < 7 Then Return False
            Return Tasks(6) = "1"
        End Get
    End Property

    ''' <summary>
    ''' Returns a fraction, not a percent: Amount "15 %" gives Val("15") * 0.01 = 0.15, and an
    ''' Amount without "%" gives 0.
    ''' </summary>
    Public ReadOnly Property Percentage As Double
        Get
            If Amt_Percentage() = False Then Return 0
            Return Val(Amount.Replace("%", "").Trim) * 0.01
        End Get
    End Property

    Public Function Compile_Call() As String
        ' An untitled adjustment compiles to an empty string, so it leaves no record in a batch.
        If String.IsNullOrEmpty(Title) Then Return ""

        Return IIf(Affect_Gross, "1", "0") & "*" & Amount & "*" & Title & "*" & Based_On_Value & "*" & IIf(Reduce_Labor, "1", "0") & "*" & IIf(Selectable__Closeout, "1", "0") & "*" & IIf(AutoApply, "1", "0") & "*" & Tasks & "*" & IIf(Selectable__NewCall, "1", "0") & "*" & Labor_Group__Injection.ToString & "*" & Labor_Group__ID.ToString & "*" & ZndKey
    End Function
    Public Function Compile_Setting() As String
        If String.IsNullOrEmpty(Title) Then Return ""

        Return IIf(Affect_Gross, "1", "0") & "*" & Amount & "*" & Title & "*" & Based_On_Value & "*" & IIf(Reduce_Labor, "1", "0") & "*" & IIf(Selectable__Closeout, "1", "0") & "*" & IIf(AutoApply, "1", "0") & "*" & Tasks & "*" & IIf(Selectable__NewCall, "1", "0") & "*" & ID.ToString & "*" & ReRunNumbersOnChange.ToString & "*" & Default_Checked_On_Live_Call_Complete.ToString & "*" & Labor_Group__Injection.ToString & "*" & Labor_Group__ID.ToString & "*" & ZndKey
    End Function

    Public ReadOnly Property Based_On_Type As String
        Get
            Select Case Based_On_Value
                Case "1" : Return "Amount Invoiced"
                Case "2" : Return "Labor + (Parts - CoGs)"
                Case "3" : Return "Labor"
                Case Else : Return "Amount Invoiced"
            End Select
        End Get
    End Property
    Public Enum Based_On__Types
        Amount_Invoiced = 1
        Labor_Parts_CoG = 2
        Labor = 3
        Whole_Amt = 4
        Prompted = 5
    End Enum
    ''' <summary>
    ''' A label outside Based_On_Type's list leaves Based_On_Value unchanged, and neither overload
    ''' updates the Based_On field.
    ''' </summary>
    Public Sub Set_Based_On(stype As String)
        Select Case stype
            Case "Amount Invoiced" : Based_On_Value = "1"
            Case "Labor + (Parts - CoGs)" : Based_On_Value = "2"
            Case "Labor" : Based_On_Value = "3"
        End Select
    End Sub
    ''' <summary>
    ''' Whole_Amt and Prompted have no code here, so passing either leaves Based_On_Value as it was.
    ''' </summary>
    Public Sub Set_Based_On(otype As Based_On__Types)
        Select Case otype
            Case Based_On__Types.Amount_Invoiced : Based_On_Value = "1"
            Case Based_On__Types.Labor_Parts_CoG : Based_On_Value = "2"
            Case Based_On__Types.Labor : Based_On_Value = "3"
        End Select
    End Sub
    Public Function Get_Based_On() As Based_On__Types
        Select Case Based_On_Value
            Case "1" : Return Based_On__Types.Amount_Invoiced
            Case "2" : Return Based_On__Types.Labor_Parts_CoG
            Case "3" : Return Based_On__Types.Labor
            Case Else : Return Based_On__Types.Amount_Invoiced
        End Select
    End Function

    Public Sub Decompile_Call(ByRef sBatch As String)
        ' Takes the fields in Compile_Call's order. The call form carries no ID, so ID keeps
        ' whatever it held and is replaced only while it is still Guid.Empty.
        Dim s As String = Cut(sBatch, ZndKey)
        Affect_Gross = sBool(Cut(s, "*"))
        Amount = Cut(s, "*")
        Title = Cut(s, "*")
        Based_On_Value = Cut(s, "*")
        Reduce_Labor = sBool(Cut(s, "*"))
        Selectable__Closeout = sBool(Cut(s, "*"))
        AutoApply = sBool(Cut(s, "*"))
        Tasks = Cut(s, "*")
        Selectable__NewCall = sBool(Cut(s, "*"))
        Labor_Group__Injection = sBool(Cut(s, "*"))
        Labor_Group__ID = sInt(Cut(s, "*"))

        If ID = Guid.Empty Then ID = Guid.NewGuid
        Based_On = sInt(Based_On_Value)
    End Sub
    Public Sub Decompile_Setting(ByRef sBatch As String)
        Dim s As String = Cut(sBatch, ZndKey)
        Affect_Gross = sBool(Cut(s, "*"))
        Amount = Cut(s, "*")
        Title = Cut(s, "*")
        Based_On_Value = Cut(s, "*")
        Reduce_Labor = sBool(Cut(s, "*"))
        Selectable__Closeout = sBool(Cut(s, "*"))
        AutoApply = sBool(Cut(s, "*"))
        Tasks = Cut(s, "*")
        Selectable__NewCall = sBool(Cut(s, "*"))
        ID = sGuid(Cut(s, "*"))
        ReRunNumbersOnChange = sBool(Cut(s, "*"))
        Default_Checked_On_Live_Call_Complete = sBool(Cut(s, "*"))
        Labor_Group__Injection = sBool(Cut(s, "*"))
        Labor_Group__ID = sInt(Cut(s, "*"))

        ' A setting saved without an ID gets a fresh one here. The new ID lasts only if
        ' Compile_Setting writes it back, so two reads of the same text give two different IDs.
        If ID = Guid.Empty Then ID = Guid.NewGuid
        Based_On = sInt(Based_On_Value)
    End Sub


    Public Function Amt_Percentage() As Boolean
        Return Amount.Contains("%")
    End Function

    ''' <summary>
    ''' s is matched by substring, so any task name that contains "CDU", "Gas" or similar counts.
    ''' A jump start is "Jump" or "JS", the name the call screen gives it.
    ''' </summary>
    Public Function Is_Task(s As String) As Boolean
        ' Uses the same single-code meanings as Tasks. A coded value is answered here and never
        ' reaches the flag checks below.
        If String.IsNullOrEmpty(Tasks) Then Return True
        If Tasks = "2" Then Return True
        If Tasks = "3" Then
            If (s.Contains("Auto.LS") Or s.Contains("Res.LS") Or s.Contains("Bus.LS")) = False Then Return False
            Return True
        ElseIf Tasks = "4" Then
            If s.Contains("CDU") = False Then Return False
            Return True
        ElseIf Tasks = "5" Then
            If s.Contains("CDU") = False And s.Contains("Jump") = False And s.Contains("JS") = False And s.Contains("Tire") = False And s.Contains("Gas") = False Then Return False
            Return True
        ElseIf Tasks = "6" Then
            If s.Contains("Gas") = False Then Return False
            Return True
        ElseIf Tasks = "7" Then
            If s.Contains("Tire") = False Then Return False
            Return True
        End If

        ' Flag positions are CDU, Gas, Jump, Tire, Auto.LS, Bus.LS, Res.LS, as the adjustment
        ' forms write them. The Task__ properties read the same positions.
        If Tasks.Length > 5 Then
            If Tasks(0) = "1" And s.Contains("CDU") Then Return True
            If Tasks(1) = "1" And s.Contains("Gas") Then Return True
            If Tasks(2) = "1" And (s.Contains("Jump") Or s.Contains("JS")) Then Return True
            If Tasks(3) = "1" And s.Contains("Tire") Then Return True
            If Tasks(4) = "1" And s.Contains("Auto.LS") Then Return True
            If Tasks(5) = "1" And s.Contains("Bus.LS") Then Return True
            If Tasks(6) = "1" And s.Contains("Res.LS") Then Return True
            Return False
        End If

        Return False
    End Function


    ''' <summary>
    ''' The Based_On field is checked first, and Whole_Amt or Prompted returns Amount as a flat sum.
    ''' Otherwise Amount is a percent of the base that Get_Based_On picks from w. For example,
    ''' Amount "12.5" with Based_On_Value "3" and w.Labor of 99.99 gives 12.49875, which currency
    ''' formatting rounds to 12.50 under a two-decimal culture.
    ''' </summary>
    Friend Function Figure_Pay(w As ACall__Detail) As Decimal
        Dim Amt As Decimal = Cleand(Amount)
        If Based_On = Based_On__Types.Prompted Or Based_On = Based_On__Types.Whole_Amt Then
            Return Amt
        ElseIf Get_Based_On() = Accounting.Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced Then
            Return Cleand((Amt * 0.01 * w.Invoiced).ToString("c"))
        ElseIf Get_Based_On() = Accounting.Auth_Adjustment__Detail.Based_On__Types.Labor Then
            Return Cleand((Amt * 0.01 * w.Labor).ToString("c"))
        ElseIf Get_Based_On() = Accounting.Auth_Adjustment__Detail.Based_On__Types.Labor_Parts_CoG Then
            Return Cleand((Amt * 0.01 * w.Labor_plus_Parts_mins_CoG).ToString("c"))
        Else
            Return Amt
        End If
    End Function

End Class
End Namespace
Namespace PRIRELOR.Accounting
''' <summary>
''' One adjustment applied to a call, as ACall__Detail.Auth_Adj keeps it: the call form of
''' Auth_Adjustment__Detail (Compile_Call), with Amount as the figured sum. Auth_Set is the
''' board-wide adjustment of the same title, when the caller has matched one.
''' </summary>
Public Class Auth_Adjustment_Item__Detail
    Public Title As String
    Public Amount As Decimal
    ''' <summary>1 = A (affects gross), 2 = L (reduces labor), 0 = neither.</summary>
    Public Adjusted_Type As Integer
    Public Auth_Set As Auth_Adjustment__Detail = Nothing

    ' The stored call form; fields this item does not change are written back as they were read.
    Private Stored As New Auth_Adjustment__Detail

    Public Function get_Adj_Type() As String
        Select Case Adjusted_Type
            Case 1 : Return "A"
            Case 2 : Return "L"
            Case Else : Return ""
        End Select
    End Function
    Public Function Adj_Type() As String
        Return get_Adj_Type()
    End Function

    Public Function Compile() As String
        ' The copy passes through the setting text form, so Stored receives its own values rather
        ' than becoming Auth_Set. Title, Amount and the two flags below always come from this
        ' item, and any Adjusted_Type other than 1 or 2 clears both flags.
        If Not IsNothing(Auth_Set) Then Stored.Decompile_Setting(Auth_Set.Compile_Setting)
        Stored.Title = Title
        Stored.Amount = Amount.ToString
        Stored.Affect_Gross = (Adjusted_Type = 1)
        Stored.Reduce_Labor = (Adjusted_Type = 2)
        Return Stored.Compile_Call
    End Function
    Public Sub Decompile(ByRef sBatch As String)
        Stored.Decompile_Call(sBatch)
        Title = Stored.Title
        Amount = Cleand(Stored.Amount)
        ' Affect_Gross wins when both flags are set, so such a record reads as 1 and compiles back
        ' with Reduce_Labor cleared.
        Adjusted_Type = If(Stored.Affect_Gross, 1, If(Stored.Reduce_Labor, 2, 0))
    End Sub
End Class
End Namespace

Namespace PRIRELOR
''' <summary>
''' The adjustment as the older payroll screen (frm_Accounting) names it: the call form of
''' Accounting.Auth_Adjustment__Detail, read and written with Compile/Decompile.
''' </summary>
Public Class Auth_Adjustment
    Inherits Accounting.Auth_Adjustment__Detail

    ''' <summary>
    ''' Only the call form is used, so ID, ReRunNumbersOnChange and
    ''' Default_Checked_On_Live_Call_Complete are not written, and ID gets a new Guid on read when
    ''' it is empty.
    ''' </summary>
    Public Function Compile() As String
        Return Compile_Call()
    End Function
    Public Sub Decompile(ByRef sBatch As String)
        Decompile_Call(sBatch)
    End Sub
End Class
End Namespace
