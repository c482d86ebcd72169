Namespace PRIRELOR.Master_Account.Royalties
Public Class Royalty_Breakdown__Detail

    Friend Total_Count As Integer
    Friend Total_Collected As Decimal
    Friend Total_Tax As Decimal

    Friend EDU_Count As Integer
    Friend CDU_Count As Integer
    Friend Tire_Count As Integer
    Friend Jump_Count As Integer
    Friend Gas_Count As Integer
    Friend Trunk_Count As Integer
    Friend Trunk_Collected As Decimal
    Friend Pick_Count As Integer
    Friend CDU_Collected As Decimal
    Friend Tire_Collected As Decimal
    Friend Tire_Tax As Decimal
    Friend Jump_Collected As Decimal
    Friend Jump_Tax As Decimal
    Friend Gas_Collected As Decimal
    Friend Gas_Tax As Decimal
    Friend Roadside_Count As Integer
    Friend Roadside_Collected As Decimal
    Friend Roadside_Tax As Decimal
    Friend LS_Count As Integer
    Friend LS_Collected As Decimal
    Friend LS_Tax As Decimal
    Friend CDU_Trunk_Tax As Decimal
    Friend RS_GOA_Count As Integer
    Friend RS_GOA_Collected As Decimal
    Friend RS_Dead_Count As Integer

    ''' <summary>
    ''' Derived and not stored: it sums seven collected amounts, leaves out Trunk_Collected, and is
    ''' not written by Compile. For example, CDU_Collected 10 and Tire_Collected 5 with the rest at
    ''' 0 give 15.
    ''' </summary>
    Public ReadOnly Property Total() As Decimal
        Get
            Return CDU_Collected + Tire_Collected + Jump_Collected + Gas_Collected + Roadside_Collected + LS_Collected + RS_GOA_Collected
        End Get
    End Property

    Const End_Key As String = "#$f3"

    ''' <summary>
    ''' Emits 28 values, each followed by "*", and then End_Key. A record with only Total_Count set
    ''' to 2 begins "2*0*0*". Jump_Tax sits after Gas_Count and the Trunk pair comes last, apart
    ''' from their related fields.
    ''' </summary>
    Public Function Compile() As String
        Compile = "" _
            & Total_Count & "*" _
            & Total_Collected & "*" _
            & Total_Tax & "*" _
            & EDU_Count & "*" _
            & CDU_Count & "*" _
            & Tire_Count & "*" _
            & Jump_Count & "*" _
            & Gas_Count & "*" _
            & Jump_Tax & "*" _
            & Pick_Count & "*" _
            & CDU_Collected & "*" _
            & Tire_Collected & "*" _
            & Jump_Collected & "*" _
            & Gas_Collected & "*" _
            & Tire_Tax & "*" _
            & Gas_Tax & "*" _
            & Roadside_Count & "*" _
            & Roadside_Collected & "*" _
            & Roadside_Tax & "*" _
            & LS_Count & "*" _
            & LS_Collected & "*" _
            & LS_Tax & "*" _
            & CDU_Trunk_Tax & "*" _
            & RS_GOA_Count & "*" _
            & RS_GOA_Collected & "*" _
            & RS_Dead_Count & "*" _
            & Trunk_Count & "*" _
            & Trunk_Collected & "*" _
            & End_Key
    End Function

    Public Sub Decompile(ByRef sBatch As String)
        Dim s As String
        ' Takes the record up to End_Key first, so the "*" splits below only see this record's
        ' values.
        s = Cut(sBatch, End_Key)

        ' Each read takes the next position in Compile's exact order. Reading a field out of turn
        ' would shift every later value into the wrong field.
        Total_Count = sInt(Cut(s, "*"))
        Total_Collected = sDecimal(Cut(s, "*"))
        Total_Tax = sDecimal(Cut(s, "*"))

        EDU_Count = sInt(Cut(s, "*"))
        CDU_Count = sInt(Cut(s, "*"))
        Tire_Count = sInt(Cut(s, "*"))
        Jump_Count = sInt(Cut(s, "*"))
        Gas_Count = sInt(Cut(s, "*"))

        Jump_Tax = sDecimal(Cut(s, "*"))

        Pick_Count = sInt(Cut(s, "*"))

        CDU_Collected = sDecimal(Cut(s, "*"))
        Tire_Collected = sDecimal(Cut(s, "*"))
        Jump_Collected = sDecimal(Cut(s, "*"))
        Gas_Collected = sDecimal(Cut(s, "*"))

        Tire_Tax = sDecimal(Cut(s, "*"))
        Gas_Tax = sDecimal(Cut(s, "*"))

        Roadside_Count = sInt(Cut(s, "*"))
        Roadside_Collected = sDecimal(Cut(s, "*"))
        Roadside_Tax = sDecimal(Cut(s, "*"))

        LS_Count = sInt(Cut(s, "*"))
        LS_Collected = sDecimal(Cut(s, "*"))
        LS_Tax = sDecimal(Cut(s, "*"))

        CDU_Trunk_Tax = sDecimal(Cut(s, "*"))

        RS_GOA_Count = sInt(Cut(s, "*"))
        RS_GOA_Collected = sDecimal(Cut(s, "*"))

        RS_Dead_Count = sInt(Cut(s, "*"))

        ' Trunk_Count and Trunk_Collected are the last two positions, matching the end of Compile.
        Trunk_Count = sInt(Cut(s, "*"))
        Trunk_Collected = sDecimal(Cut(s, "*"))
    End Sub

End Class
End Namespace
