' Describes the report designer's columns, data sources and report subscriptions. Column__Detail
' holds a column's field, condition and ordered Mod_Rules. getDB_Result starts from an empty
' value, or from the example default in preview, applies each rule to it in list order, then
' formats the result. Rules that target another report column read that column's runtime DB_Result
' through Action_Target_Column, which checkMyColumns fills from the stored ID. Sub__Detail turns a
' subscription's target and status codes into display text and caches the target name.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports WelroTra.prirelor.Location
Imports WelroTra.PRIRELOR.Master_Account

Namespace PRIRELOR.Reports.Designer

    ''' <summary>
    ''' Binary-serializable column definition; the NonSerialized fields DB_Result and DB_Totals hold
    ''' per-run values and are not written out with it.
    ''' </summary>
    <Serializable>
    Public Class Column__Detail

        Public Title As String
        Public ID As Guid
        Public Mod_Rules As New List(Of Mod__Detail)
        Public Example_Default As String = "" 'ie What does it normally equal
        Public column_type As Column_Types
        Public Field As Field__Detail

        'Used by the Source, Group_By, Sum, Count Ext
        Public Columns As New ReportColumn
        Public Hidden_Column As Boolean
        Public Condition As New Condition__Detail

        ''' <summary>
        ''' Compared against the exact strings "Currency", "Percentage" and "Percentage (Math)"; any
        ''' other value gets number formatting only when the output type is Number.
        ''' </summary>
        Public Output_Format As String
        ''' <summary>
        ''' Appended to the .NET format letter, so 2 gives "C2", "N2" or "P2".
        ''' </summary>
        Public Output_DigitsAfterDec As Integer = 2


        Public Order_ID As Integer
        Public Run_After_Finished As Boolean ' only possible for the source


        ''' <summary>
        ''' Builds the name from the ID with hyphens removed and lowercased, e.g. an ID starting
        ''' 1A2B3C4D-EF01 gives "col_1a2b3c4def01..." or, for a Calculation column,
        ''' "cal_1a2b3c4def01...".
        ''' </summary>
        Public Function getSQLName() As String
            If column_type = Column_Types.Calculation Then
                Return "cal_" & ID.ToString.Replace("-", "").ToLower
            End If
            Return "col_" & ID.ToString.Replace("-", "").ToLower

        End Function

        <NonSerialized> Friend DB_Result As String
        <NonSerialized> Friend DB_Totals As Decimal


        ''' <summary>
        ''' Leaves ID at the default Guid; only the typed constructor assigns a fresh one.
        ''' </summary>
        Public Sub New()
            Field = New Field__Detail
        End Sub

        ''' <summary>
        ''' Only Calculation and Show_Results get a preset custom field, title and sample; for other
        ''' types Field stays Nothing until a caller sets it, and getDB_Result, setExample and
        ''' applyOutput all read Field.
        ''' </summary>
        Public Sub New(setuptype As Column_Types)
            column_type = setuptype
            ID = Guid.NewGuid
            If column_type = Column_Types.Calculation Then
                Me.Field = New Field__Detail
                Me.Field.Data_Type = "DECIMAL"
                Me.Field.DB_Source = "Custom"
                Title = "New Calculation Column"
                Example_Default = "0"
                Exit Sub
            End If

            If column_type = Column_Types.Show_Results Then
                Me.Field = New Field__Detail
                Me.Field.Data_Type = "STRING"
                Me.Field.DB_Source = "Custom"
                Title = "New Field Results Column"
                Example_Default = "Suzy"
            End If
        End Sub


        ''' <summary>
        ''' Maps column types to designer labels; types not listed show their enum member name.
        ''' </summary>
        Friend Function getColumnType() As String
            Select Case column_type
                Case Column_Types.Regular_Column
                    Return "Standard"
                Case Column_Types.sumcolumn
                    Return "Sum"
                Case Column_Types.functioncolumn
                    Return "Function"
                Case Column_Types.countcolumn
                    Return "Count"
                Case Column_Types.Group_By
                    Return "Group By"
                Case Column_Types.Calculation
                    Return "Calculation"
                Case Column_Types.Show_Results
                    Return "Display Results"
                Case Else
                    Return column_type.ToString
            End Select

        End Function

        ''' <summary>
        ''' Calculation is checked before the field type, so its sample is fixed text. For numbers,
        ''' Rnd() of 0.4567 gives 456.7, shown as "456.7"; since Rnd is below 1 the sample stays
        ''' under 1000.
        ''' </summary>
        Friend Sub setExample()
            If column_type = Column_Types.Calculation Then
                Example_Default = "Bob"
                Exit Sub
            End If
            If Field.isDate Then
                Example_Default = Now.ToString
                Exit Sub
            End If
            If Field.isNumber Then
                Example_Default = (Rnd() * 1000).ToString("##0.#")
                Exit Sub
            End If
            Example_Default = "Frank"
        End Sub

        ''' <summary>
        ''' With testExample the value starts from Example_Default and conditions are ignored;
        ''' otherwise it starts empty, and a failed condition check returns an empty string before
        ''' any rule runs. mUpTo stops after that rule and skips formatting, giving the raw
        ''' intermediate value; noOutput_Formatting skips formatting alone.
        ''' </summary>
        Friend Function getDB_Result(Optional mUpTo As Mod__Detail = Nothing,
                                     Optional testExample As Boolean = False,
                                     Optional noOutput_Formatting As Boolean = False) As String
            ' Starts from the field's output type rather than getOutput_Type; only Counter and
            ' Show_Results__Field change it here, and it decides whether the number fallback
            ' format applies.
            Dim output_type As Field_Output_Types = Me.Field.getOutput_Type
            ' For Group_By the preview starts from the grouped field's current DB_Result.
            If column_type = Column_Types.Group_By Then Example_Default = Me.Field.DB_Result


            Dim workValue As Decimal
            Dim workvalue2 As Decimal


            Dim MupToID As Guid
            If IsNothing(mUpTo) Then MupToID = Guid.Empty Else MupToID = mUpTo.ID


            Dim example_Results As String = Example_Default
            If testExample = False Then
                example_Results = ""
                If Condition.check_Conditions() = False Then Return ""
            End If


            ' Each rule reads the running value left by the one before, so order matters: from a
            ' running value of 10, Add__Value 5 then Multiply__Value 2 gives 30, while the reverse
            ' order gives 25.
            For Each Mod_Rule In Me.Mod_Rules
                ' Any exception in a rule is passed on to the caller, so no partial result is
                ' returned. In example mode the rule is skipped instead.
                Try
                    Select Case Mod_Rule.Action
                        Case Mod__Detail.Mod_Actions.Counter
                            If testExample Then
                                ' In preview the counter adds the rule's example value, the
                                ' running value and one; in a real run each row counts as "1".
                                example_Results = Currency.Cleand(Mod_Rule.Example_Value) + Currency.Cleand(example_Results) + 1
                            Else
                                example_Results = "1"
                            End If


                            output_type = Field_Output_Types.Number

                        Case Mod__Detail.Mod_Actions.Show_Results__Field

                            ' Replaces the running value with the target field's result as text
                            ' instead of combining the two.
                            example_Results = Mod_Rule.Action_Target_Field.DB_Result

                            output_type = Field_Output_Types.String

                            ' Every rule that reads a source field sets _Field_Used on that field;
                            ' rules targeting another report column do not.
                            Mod_Rule.Action_Target_Field._Field_Used = True


                        Case Mod__Detail.Mod_Actions.Add__Column
                            workValue = Currency.Cleand(example_Results)
                            workValue = CDec(workValue) + Currency.Cleand(Mod_Rule.Action_Target_Field.DB_Result)
                            example_Results = workValue

                            Mod_Rule.Action_Target_Field._Field_Used = True

                        Case Mod__Detail.Mod_Actions.Subtract__Column
                            workValue = Currency.Cleand(example_Results)
                            workValue = CDec(workValue) - Currency.Cleand(Mod_Rule.Action_Target_Field.DB_Result)
                            example_Results = workValue

                            Mod_Rule.Action_Target_Field._Field_Used = True


                        Case Mod__Detail.Mod_Actions.Multiply__Column
                            workValue = Currency.Cleand(example_Results)
                            workValue = workValue * Currency.Cleand(Mod_Rule.Action_Target_Field.DB_Result)
                            example_Results = workValue

                            Mod_Rule.Action_Target_Field._Field_Used = True


                        ' The field is the divisor, e.g. a running value of 10 and a field of 4
                        ' give 2.5; a zero field gives 0 instead of dividing.
                        Case Mod__Detail.Mod_Actions.Divide_By__Column

                            workValue = Currency.Cleand(example_Results)
                            workvalue2 = Currency.Cleand(Mod_Rule.Action_Target_Field.DB_Result)

                            If workvalue2 = 0 Then
                                example_Results = 0
                            Else
                                example_Results = workValue / workvalue2

                            End If

                            Mod_Rule.Action_Target_Field._Field_Used = True


                        ' Operands are reversed: a running value of 4 and a field of 10 give 2.5;
                        ' a zero running value gives 0.
                        Case Mod__Detail.Mod_Actions.Divide_From__Column

                            workValue = Currency.Cleand(example_Results)
                            workvalue2 = Currency.Cleand(Mod_Rule.Action_Target_Field.DB_Result)

                            If workValue = 0 Then
                                example_Results = 0
                            Else
                                example_Results = workvalue2 / workValue

                            End If

                            Mod_Rule.Action_Target_Field._Field_Used = True

                        ' The "My" rules read DB_Result of another report column through
                        ' Action_Target_Column, so that column must be linked and its result set
                        ' for this row first.
                        Case Mod__Detail.Mod_Actions.Add__My__Column
                            workValue = Currency.Cleand(example_Results)
                            workValue = CDec(workValue) + Currency.Cleand(Mod_Rule.Action_Target_Column.DB_Result)
                            example_Results = workValue

                        Case Mod__Detail.Mod_Actions.Subtract__My__Column
                            workValue = Currency.Cleand(example_Results)
                            workValue = CDec(workValue) - Currency.Cleand(Mod_Rule.Action_Target_Column.DB_Result)
                            example_Results = workValue

                        Case Mod__Detail.Mod_Actions.Multiply__My__Column
                            workValue = Currency.Cleand(example_Results)
                            workValue = workValue * Currency.Cleand(Mod_Rule.Action_Target_Column.DB_Result)
                            example_Results = workValue


                        Case Mod__Detail.Mod_Actions.Divide_From__My__Column

                            workValue = Currency.Cleand(example_Results)
                            ' If the target column is Nothing, the rule cannot be applied.
                            If Not IsNothing(Mod_Rule.Action_Target_Column) Then
                                workvalue2 = Currency.Cleand(Mod_Rule.Action_Target_Column.DB_Result)
                            Else
                                Throw New InvalidOperationException("Target column is not linked.")
                            End If

                            If workValue = 0 Then
                                example_Results = 0
                            Else
                                example_Results = workvalue2 / workValue
                            End If


                        ' Same as Divide_By__Column but against the linked column; an unlinked
                        ' target raises as in the rule above.
                        Case Mod__Detail.Mod_Actions.Divide_By__My__Column
                            workValue = Currency.Cleand(example_Results)
                            If Not IsNothing(Mod_Rule.Action_Target_Column) Then
                                workvalue2 = Currency.Cleand(Mod_Rule.Action_Target_Column.DB_Result)
                            Else
                                Throw New InvalidOperationException("Target column is not linked.")
                            End If

                            If workvalue2 = 0 Then
                                example_Results = 0
                            Else
                                example_Results = workValue / workvalue2
                            End If


                        Case Mod__Detail.Mod_Actions.Add__Value
                            workValue = Currency.Cleand(example_Results)
                            workValue = workValue + Currency.Cleand(Mod_Rule.Example_Value)
                            example_Results = workValue
                        Case Mod__Detail.Mod_Actions.Subtract__Value
                            workValue = Currency.Cleand(example_Results)
                            workValue = workValue - Currency.Cleand(Mod_Rule.Example_Value)
                            example_Results = workValue

                        Case Mod__Detail.Mod_Actions.Divide_By__Value
                            workValue = Currency.Cleand(example_Results)

                            workValue = workValue / Currency.Cleand(Mod_Rule.Example_Value)
                            example_Results = workValue

                        Case Mod__Detail.Mod_Actions.Divide_From__Value
                            workValue = Currency.Cleand(example_Results)
                            workValue = Currency.Cleand(Mod_Rule.Example_Value) / workValue
                            example_Results = workValue


                        Case Mod__Detail.Mod_Actions.Multiply__Value
                            example_Results = Currency.Cleand(example_Results) * Currency.Cleand(Mod_Rule.Example_Value)

                    End Select

                Catch ex As Exception
                    ' The designer's example preview keeps the value as it was.
                    If Not testExample Then Throw
                End Try

                ' Checked after the rule has run, so the mUpTo rule is itself included in the
                ' result.
                If Mod_Rule.ID = MupToID Then Exit For
            Next

            ' Only full runs are formatted, so intermediate values from mUpTo stay plain for
            ' further arithmetic.
            If noOutput_Formatting = False AndAlso IsNothing(mUpTo) Then
                If Me.Output_Format = "Currency" Then
                    ' With 2 digits, "Currency" gives a culture currency string such as
                    ' "$1,234.50". "Percentage" appends "%" without scaling, so 12.5 gives
                    ' "12.50%". "Percentage (Math)" multiplies by 100, so 0.125 gives about "12.50
                    ' %".
                    example_Results = Currency.Cleand(example_Results).ToString("C" & Me.Output_DigitsAfterDec.ToString)

                ElseIf Me.Output_Format = "Percentage" Then
                    example_Results = Currency.Cleand(example_Results).ToString("N" & Me.Output_DigitsAfterDec.ToString) & "%"

                ElseIf Me.Output_Format = "Percentage (Math)" Then
                    example_Results = Currency.Cleand(example_Results).ToString("P" & Me.Output_DigitsAfterDec.ToString)

                ElseIf output_type = Field_Output_Types.Number Then
                    example_Results = Currency.Cleand(example_Results).ToString("N" & Me.Output_DigitsAfterDec.ToString)

                    ''force convert to number

                End If
            End If

            Return example_Results
        End Function

        ''' <summary>
        ''' The last rule's Result_Type decides the column's type; with no rules the field's type is
        ''' used.
        ''' </summary>
        Friend Function getOutput_Type() As Field_Output_Types
            If Me.Mod_Rules.Count > 0 Then
                Dim mod_rule = Me.Mod_Rules(Me.Mod_Rules.Count - 1)
                Return mod_rule.Result_Type
            End If
            Return Me.Field.getOutput_Type

        End Function

        ''' <summary>
        ''' Copies another column's definition but keeps this column's ID, Order_ID and Columns, so
        ''' getSQLName and links by ID are unchanged; Mod_Rules is refilled from a snapshot array of
        ''' the source's list.
        ''' </summary>
        Friend Sub Import(selected_Column As Column__Detail)
            Me.Title = selected_Column.Title
            Me.Example_Default = selected_Column.Example_Default
            Me.column_type = selected_Column.column_type
            Me.Hidden_Column = selected_Column.Hidden_Column
            Me.Run_After_Finished = selected_Column.Run_After_Finished

            ''Import MODS
            Me.Mod_Rules.Clear()
            Me.Mod_Rules.AddRange(selected_Column.Mod_Rules.ToArray)

            ''import Conditions
            Me.Condition = selected_Column.Condition

            Me.Output_DigitsAfterDec = selected_Column.Output_DigitsAfterDec
            Me.Output_Format = selected_Column.Output_Format
            Me.Field = selected_Column.Field

        End Sub


        ''' <summary>
        ''' Links only rules that target another column and are still unlinked, using the first
        ''' report column with a matching ID; with no match the link stays Nothing, and the Divide
        ''' "My" rules then raise InvalidOperationException.
        ''' </summary>
        Friend Sub checkMyColumns(report As Report__Detail)
            For Each mod__Detail In Me.Mod_Rules
                If mod__Detail.isMyTargetingField AndAlso IsNothing(mod__Detail.Action_Target_Column) Then
                    For Each column In report.Columns
                        If column.ID = mod__Detail.Action_Target_Column_ID Then
                            mod__Detail.Action_Target_Column = column
                            Exit For
                        End If
                    Next
                End If
            Next
        End Sub

        ''' <summary>
        ''' DB_Result is text, so the decimal is stored as a string and read back through
        ''' Currency.Cleand by other columns' rules.
        ''' </summary>
        Friend Sub setDB_Result(n As Decimal)
            Me.DB_Result = n
        End Sub

        ''' <summary>
        ''' Returns the first rule with this ID, or Nothing if none matches.
        ''' </summary>
        Friend Function getMod(id As Guid) As Mod__Detail
            For Each mod__Detail In Me.Mod_Rules
                If mod__Detail.ID = id Then Return mod__Detail
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' True as soon as any rule reports an error; with no rules it is False.
        ''' </summary>
        Friend Function isErrored() As Boolean
            For Each mod_rule In Me.Mod_Rules
                If mod_rule.isErrored Then Return True
            Next
            Return False
        End Function

        ''' <summary>
        ''' Applies the same formats as the end of getDB_Result to a given value, but the number
        ''' fallback looks only at the field's output type, so a Counter rule does not switch it to
        ''' Number here.
        ''' </summary>
        Friend Function applyOutput(value As String) As String
            If Me.Output_Format = "Currency" Then
                value = Currency.Cleand(value).ToString("C" & Me.Output_DigitsAfterDec.ToString)

            ElseIf Me.Output_Format = "Percentage" Then
                value = Currency.Cleand(value).ToString("N" & Me.Output_DigitsAfterDec.ToString) & "%"

            ElseIf Me.Output_Format = "Percentage (Math)" Then
                value = Currency.Cleand(value).ToString("P" & Me.Output_DigitsAfterDec.ToString)

            ElseIf Me.Field.getOutput_Type = Field_Output_Types.Number Then
                value = Currency.Cleand(value).ToString("N" & Me.Output_DigitsAfterDec.ToString)

                ''force convert to number

            End If
            Return value
        End Function
    End Class

    Public Class Source__Detail
        Public Title As String
        Public Fields As New List(Of Field__Detail)

        ''' <summary>
        ''' Returns the first field whose Field_Title equals value, or Nothing if none does.
        ''' </summary>
        Friend Function getField_By_Title(value As String) As Field__Detail
            For Each _field In Me.Fields
                If _field.Field_Title = value Then
                    Return _field
                End If
            Next
            Return Nothing
        End Function
    End Class


    Public Class Sub__Detail
        ''' <summary>Sub_Status codes, as getStatus names them.</summary>
        Public Enum Sub_Statuses As Integer
            Ready_To_Setup = 0
            Populating_Current = 10
            Building_Historical = 100
            Complete = 200
        End Enum

        ''' <summary>
        ''' Decides which of Target_ID or Target_UID getTarget uses for the lookup.
        ''' </summary>
        Public Enum Target_Types As Integer
            Loc_ID = 1
            Loc_Group_ID = 2
            MA_ID = 3
            All_Locations = 4
        End Enum

        Private _AutoNum As Integer
        Public Property AutoNum As Integer
            Get
                Return _AutoNum

            End Get
            Set(value As Integer)
                _AutoNum = value
            End Set
        End Property
        Public Report_ID As Long
        Public Target_ID As Long
        Public DT_Subbed_On As DateTime
        Public Target_Type As Target_Types
        ''' <summary>
        ''' Stored as Integer, so codes outside Sub_Statuses are kept and getStatus shows them as
        ''' numbers.
        ''' </summary>
        Public Sub_Status As Integer
        Public Target_UID As Guid


        Public Progress_Data As String

        ''' <summary>
        ''' Loc_Group_ID looks up by Target_UID, the ID types look up by Target_ID, and
        ''' All_Locations needs no lookup; any other type gives Nothing.
        ''' </summary>
        Friend Function getTarget() As String

            Select Case Target_Type
                Case Target_Types.Loc_ID
                    Return Locations.Get__Name_Full(Target_ID)
                Case Target_Types.Loc_Group_ID
                    Return MA_Mgr.get_Loc_Group_Title(Target_UID)
                Case Target_Types.MA_ID
                    Return MA_Mgr.Get_MA__Title__By_MA_ID(Target_ID)
                Case Target_Types.All_Locations
                    Return "Global"
            End Select
            Return Nothing
        End Function


        Friend Function getStatus() As String
            Select Case Me.Sub_Status
                Case Sub_Statuses.Ready_To_Setup
                    Return "Creating Report Structures"
                Case Sub_Statuses.Populating_Current
                    Return "Populating current date period"
                Case Sub_Statuses.Building_Historical
                    ' Otherwise Progress_Data must be JSON with a "last_date" string;
                    ' JObject.Parse or DateTime.Parse throw if it is not.
                    If String.IsNullOrEmpty(Me.Progress_Data) Then
                        Return "Building Historical"
                    End If
                    Dim JData As JObject = JObject.Parse(Me.Progress_Data)
                    Return "Build Historical, Finished up to: " & DateTime.Parse(CType(JData("last_date"), String)).ToShortDateString
                Case Sub_Statuses.Complete
                    Return "Complete"
            End Select
            ' Unknown codes are returned as their number converted to text, e.g. 50 gives "50".
            Return Me.Sub_Status

        End Function

        Public MA_ID As Long
        Private _Target_Title As String = ""
        Private isSetup As Boolean = False
        ''' <summary>
        ''' The name is looked up once on first read; isSetup also caches a Nothing result, and
        ''' later changes to Target_Type or Target_ID are not reflected.
        ''' </summary>
        Public ReadOnly Property Target_Title() As String
            Get
                If Not Me.isSetup Then
                    Me.isSetup = True
                    Me._Target_Title = Me.getTarget
                End If
                Return Me._Target_Title
            End Get
        End Property

    End Class
End Namespace
