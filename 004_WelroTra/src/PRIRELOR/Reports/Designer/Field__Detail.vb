' Describes one data field that a report design can use: where it comes from, its name, its title
' and its SQL type name, plus the last result value shown for it. Setting Data_Type parses the
' type text into Data_Typev. The isNumber, isDate and isString checks then sort Data_Typev into
' three groups, and setExample and getOutput_Type both depend on those groups, so Data_Type has to
' be assigned before either is called. This class's own methods never read or write the Friend
' total, count and used members.
Imports System.Data.SqlClient

Namespace PRIRELOR.Reports.Designer
Public Class Field__Detail
    Public DB_Source As String
    Public Field_Name As String
    Public Field_Type As Integer
    Public Field_Title As String
    Private _DB_Result As String
    ''' <summary>
    ''' The setter turns Nothing into an empty string, so once the constructor has run, readers
    ''' always get a string back.
    ''' </summary>
    Public Property DB_Result() As String
        Get
            Return _DB_Result

        End Get
        Set(ByVal value As String)
            If IsNothing(value) Then
                _DB_Result = ""
            Else
                _DB_Result = value
            End If
        End Set
    End Property
    Friend _DB_Total As Decimal
    Friend _DB_Count As Decimal
    Friend _Field_Used As Boolean
    Public Linked_Set As Boolean = False
    Public Sub New()
        ' This goes through the property rather than the backing field, so DB_Result starts as ""
        ' and not as Nothing.
        Me.DB_Result = ""
    End Sub


    Private Data_Type_ As String
    ''' <summary>
    ''' The setter keeps the raw text and recomputes Data_Typev. Assigning Data_Typev directly
    ''' leaves the two values out of step.
    ''' </summary>
    Public Property Data_Type() As String
        Get
            Return Data_Type_
        End Get
        Set(ByVal value As String)
            Data_Type_ = value
            Data_Typev = setData_Type(value)
        End Set
    End Property
    Public Enum Data_Types
        Uniqueidentifier
        BigInt
        VarChar
        TinyInt
        DateTime
        DateTime2
        Real
        Bit
        SmallMoney
        Int
        Float
        SmallInt
        Money
        Unknown
        [Decimal]
    End Enum
    Public Data_Typev As Data_Types
    ''' <summary>
    ''' This reads Me.Data_Type, which the setter has already stored, so it equals v. ToUpper makes
    ''' the match case-insensitive. For example, "date" maps to DateTime, and an unlisted name such
    ''' as "nvarchar" maps to Unknown.
    ''' </summary>
    Private Function setData_Type(v As String) As Data_Types
        If String.IsNullOrEmpty(v) Then
            Return Data_Types.Unknown
        End If
        Select Case Me.Data_Type.ToUpper
            Case "DECIMAL"
                Return Data_Types.Decimal
            Case "DATE"
                Return Data_Types.DateTime
            Case "UNIQUEIDENTIFIER"
                Return Data_Types.Uniqueidentifier
            Case "BIGINT"
                Return Data_Types.BigInt
            Case "VARCHAR"
                Return Data_Types.VarChar
            Case "TINYINT"
                Return Data_Types.TinyInt
            Case "DATETIME"
                Return Data_Types.DateTime
            Case "DATETIME2"
                Return Data_Types.DateTime2
            Case "REAL"
                Return Data_Types.Real
            Case "BIT"
                Return Data_Types.Bit
            Case "SMALLMONEY"
                Return Data_Types.SmallMoney
            Case "INT"
                Return Data_Types.Int
            Case "FLOAT"
                Return Data_Types.Float
            Case "SMALLINT"
                Return Data_Types.SmallInt
            Case "MONEY"
                Return Data_Types.Money
            Case Else
                Return Data_Types.Unknown
        End Select
    End Function
    ''' <summary>
    ''' Money and real types count as numbers here, alongside the integer and decimal types.
    ''' </summary>
    Friend Function isNumber() As Boolean
        Select Case Me.Data_Typev
            Case Data_Types.BigInt,
                Data_Types.Float,
                Data_Types.Int,
                Data_Types.SmallInt,
                Data_Types.TinyInt,
                Data_Types.Real,
                Data_Types.SmallMoney,
                Data_Types.Money,
                Data_Types.Decimal
                Return True
            Case Else
                Return False
        End Select
    End Function
    Friend Function isDate() As Boolean
        Select Case Me.Data_Typev
            Case Data_Types.DateTime,
                Data_Types.DateTime2
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Text is the fallback group: anything that is neither a number nor a date counts, including
    ''' Unknown, Uniqueidentifier and Bit.
    ''' </summary>
    Friend Function isString() As Boolean
        If isNumber() Then
            Return False
        End If
        If isDate() Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fills DB_Result with a preview sample. Rnd returns a value in [0,1), so a number becomes a
    ''' value from 0 to under 100 with two decimals, such as "57.31". Every type falls into one of
    ''' the three checks.
    ''' </summary>
    Public Sub setExample()
        If Me.isNumber Then
            Me.DB_Result = (Rnd() * 100).ToString("N2")
            Exit Sub
        End If
        If Me.isString() Then
            Me.DB_Result = "Suzy"
            Exit Sub
        End If

        If Me.isDate Then
            ' Uses the current local date and time in the default culture format.
            Me.DB_Result = Now.ToString
            Exit Sub
        End If

        Me.DB_Result = ""
    End Sub

    ''' <summary>
    ''' Every Data_Typev value lands in one of the three groups, so the result is always Number,
    ''' Date or String.
    ''' </summary>
    Friend Function getOutput_Type() As Field_Output_Types
        If isNumber() Then
            Return Field_Output_Types.Number
        End If
        If isDate() Then
            Return Field_Output_Types.Date
        End If
        If isString() Then
            Return Field_Output_Types.String
        End If
    End Function

    ''' <summary>
    ''' Only the title is searched. The title is upper-cased but the filter is not, so callers must
    ''' pass an upper-case filter. For example, "amount" never matches a title of "Amount".
    ''' </summary>
    Friend Function Contains(filter As String) As Boolean
        If Me.Field_Title.ToUpper.Contains(filter) Then
            Return True
        End If
        Return False
    End Function

    Friend Function getDescription() As String
        Return ""
    End Function
End Class


End Namespace
