' Loads a saved report definition stored as JSON in the Report_Designer table and runs single
' group-by reports over today's rows, returning a JSON array with one object per distinct group
' value. Run_Today deserializes the definition, sets up each data source with MA_ID, calls
' Run_Today__Grouped_By and then cleans the sources up. The grouped run builds one SELECT on the
' group-by column's source, bounds it to the current Central Standard Time day, resets the shared
' field objects and hands each row to runGroup_By__Fill. That method fills the field values and
' creates or updates the matching group object. Errors are logged under FILE_TAG and produce an
' empty string.
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq

Namespace PRIRELOR.Reports.Designer
Public Class WCF_Temp

#Region "Class Varables"
    ''' <summary>
    ''' Tag passed to Logging.Report_Error so logged errors can be traced to this class.
    ''' </summary>
    Private Const FILE_TAG As String = "WCF_Temp"
#End Region

#Region "Report Load Functions"
    ''' <summary>
    ''' Returns "" when no row has this AutoNum, when ReportData is null (VB concatenation with ""
    ''' turns DBNull into ""), or when any error is caught and logged.
    ''' </summary>
    Friend Shared Function Report__Load(ByVal AutoNum As Long) As String
        Dim Result As String = ""
        Try


            Using Scon As New SqlClient.SqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("pulsar").ConnectionString)
                Scon.Open()
                Using cmd As New SqlClient.SqlCommand("SELECT ReportData FROM [dbo].[Report_Designer] WHERE AutoNum = @AutoNum", Scon)
                    cmd.Parameters.AddWithValue("@AutoNum", AutoNum)
                    Using sdr As SqlDataReader = cmd.ExecuteReader
                        If sdr.Read Then
                            Result = sdr("ReportData") & ""
                        End If
                        sdr.Close()
                    End Using
                End Using
                Scon.Close()
            End Using
        Catch ex As Exception
            Logging.Report_Error(ex, "Report__Load", FILE_TAG)
        End Try
        Return Result
    End Function
#End Region
#Region "Run Report"
    Friend Shared Function Run_Today(ByVal Report_ID As Long, ByVal MA_ID As Long) As String
        Dim Result As String = ""
        Try
            ' An empty definition deserializes to Nothing, so reading RD.Conditions throws; the
            ' error is logged and "" is returned.
            Dim RD As Report__Detail = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Report__Detail)(Report__Load(Report_ID))
            ' Defaulted because the grouped run later calls r.Conditions.Collect_Fields
            ' unconditionally.
            If IsNothing(RD.Conditions) Then
                RD.Conditions = New Condition__Detail
            End If

            ' Report types other than Single_Group_By fall through and return "".
            If RD.Report_Type = Report_Types.Single_Group_By Then

                RD.getGroup_By_Column()
                Dim Dbs As List(Of Designer.DB_Source__Detail) = RD.buildSources_and_Fieldsdb

                For Each db As Designer.DB_Source__Detail In Dbs
                    db.Setup(MA_ID)
                Next

                ' Run_Today__Grouped_By catches its own errors and returns "", so the cleanup loop
                ' below still runs when the query fails.
                Result = Run_Today__Grouped_By("Central Standard Time", RD, Dbs)


                For Each db As Designer.DB_Source__Detail In Dbs
                    db.Cleanup()
                Next
            End If
        Catch ex As Exception
            Logging.Report_Error(ex, "Run_Today", FILE_TAG)
        End Try
        Return Result
    End Function

    Friend Shared Function Run_Today__Grouped_By(ByVal tz As String, ByVal r As Report__Detail, ByVal dbs As List(Of DB_Source__Detail)) As String
        Try
            Dim localTime As DateTime = DateAndTime.Now
            ' The day is taken in the given time zone rather than the machine's; for example,
            ' 03:00 UTC on the 10th is 21:00 on the 9th in CST (UTC-6), so the 9th is queried.
            Dim TimeInTZ As DateTime = TimeZoneInfo.ConvertTimeFromUtc(localTime.ToUniversalTime(), TimeZoneInfo.FindSystemTimeZoneById(tz))

            Dim GroupBy_Column As Column__Detail = r.getGroup_By_Column

            If IsNothing(GroupBy_Column) Then
                Throw New Exception("Missing Group By Column")
            End If

            ' Fields from this source are read straight from the reader; fields from any other
            ' source go through that source's link.
            Dim db_Source As String = GroupBy_Column.Field.DB_Source

            Dim db As DB_Source__Detail = Nothing
            ' The first source whose DB_Source matches the group-by field's source is used.
            For Each d As DB_Source__Detail In dbs
                If d.DB_Source = GroupBy_Column.Field.DB_Source Then
                    db = d
                    Exit For
                End If
            Next

            If IsNothing(db) Then
                Throw New Exception("Failed to Match db source to group by field")
            End If


            Dim where_Option As String = ""
            ' The condition text is edited in place on the source object: "Dispatched" and any
            ' unlisted type keep DT_Dispatched, while the other two swap in DT_Completed or
            ' Payroll_Date.
            If Not String.IsNullOrEmpty(db.Today_Condition) Then
                Select Case r.Target_Date_Type
                    Case "Dispatched"

                    Case "Completed"
                        db.Today_Condition = db.Today_Condition.Replace("DT_Dispatched", "DT_Completed")
                    Case "Pay Period"
                        db.Today_Condition = db.Today_Condition.Replace("DT_Dispatched", "Payroll_Date")
                End Select

                ' With an empty condition no WHERE clause is built and the whole target table is
                ' read, although the day parameters are still added.
                where_Option = String.Format("WHERE ({0})", db.Today_Condition)
            End If


            Dim jResult As New JArray

            Dim field_names As String = db.getField_Names_for_SELECT



            Dim sql As String = String.Format("SELECT  {0} FROM {1} {2} ", field_names, db.Target_Table, where_Option)
            Dim sCmd As New SqlClient.SqlCommand(sql, db.SQLConnection)
            ' The day runs from midnight to 23:59:59.998, because a DateTime parameter maps to SQL
            ' datetime, which rounds .999 up to the next midnight.
            sCmd.Parameters.AddWithValue("@DTStart", New Date(TimeInTZ.Year, TimeInTZ.Month, TimeInTZ.Day, 0, 0, 0, 0))
            sCmd.Parameters.AddWithValue("@DTEnd", New Date(TimeInTZ.Year, TimeInTZ.Month, TimeInTZ.Day, 23, 59, 59, 998))

            Dim rdr As SqlDataReader = sCmd.ExecuteReader()


            Dim all_table_record As New List(Of Dictionary(Of String, String))
            ' AllFields gathers every field the report needs: the group-by field, each mod rule's
            ' target field and whatever the conditions collect. This is the list that gets filled
            ' per row.
            Dim AllFields As New List(Of Field__Detail)
            ' Each column's per-run results are cleared so values from an earlier run do not carry
            ' over.
            For Each c As Column__Detail In r.Columns
                c.Example_Default = ""
                c.DB_Result = ""
                c.DB_Totals = 0

                If c.column_type = Column_Types.Group_By Then
                    AllFields.Add(c.Field)
                Else
                    For Each ms As Mod__Detail In c.Mod_Rules
                        If Not IsNothing(ms.Action_Target_Field) Then
                            Dim found As Boolean = False
                            For Each f In AllFields
                                ' Targets match on DB_Source plus Field_Title, so rules that name
                                ' the same field share one Field__Detail object.
                                If f.DB_Source = ms.Action_Target_Field.DB_Source AndAlso
                                f.Field_Title = ms.Action_Target_Field.Field_Title Then

                                    ' Repointing the rule at the shared object lets it see the
                                    ' value filled for each row.
                                    ms.Action_Target_Field = f
                                    found = True
                                    Exit For
                                End If
                            Next
                            If Not found Then
                                AllFields.Add(ms.Action_Target_Field)

                            End If
                        End If
                    Next
                End If

                c.Condition.Collect_Fields(AllFields)

                ' Links each targeting rule to the column whose ID matches; if none matches,
                ' Action_Target_Column is left unchanged.
                For Each m In c.Mod_Rules
                    If m.isMyTargetingField Then
                        For Each x In r.Columns
                            If x.ID = m.Action_Target_Column_ID Then
                                m.Action_Target_Column = x
                                Exit For
                            End If
                        Next
                    End If

                Next
            Next

            r.Conditions.Collect_Fields(AllFields)
            ' Resets the fill state on every gathered field before the first row is read.
            For Each f As Field__Detail In AllFields
                f.DB_Result = ""
                f.Linked_Set = False
                f._DB_Count = 0
                f._DB_Total = 0
                f._Field_Used = False
            Next

            Dim db_L As DB_Source__Detail
            Do While rdr.Read
                ' Fills the fields and adds the row to jResult, then moves on to the next row. The
                ' statements below are not reached.
                runGroup_By__Fill(rdr, AllFields, db_Source, dbs, jResult, GroupBy_Column, r)
                Continue Do

                For Each f As Field__Detail In AllFields
                    f.DB_Result = ""

                    If f.DB_Source = db_Source Then
                        f.DB_Result = (rdr(f.Field_Name) & "").ToString.Trim
                    Else
                        For Each db_L In dbs
                            If db_L.DB_Source = f.DB_Source Then
                                f.DB_Result = db_L.getResult(f.Field_Name, (rdr(db_L.Link.Source_Field.Field_Name) & "").ToString.Trim)
                                f.Linked_Set = True
                                Exit For
                            End If
                        Next
                    End If
                Next

                If r.check_Condition Then
                    Dim jObj As JObject

                    If Not jResult.Any(Function(ByVal item As JToken) item.Item(GroupBy_Column.Field.Field_Title).ToString = GroupBy_Column.Field.DB_Result) Then
                        jObj = New JObject
                        jObj.Add(GroupBy_Column.Field.Field_Title, GroupBy_Column.Field.DB_Result)

                        For Each Col In r.Columns
                            If Not Col.column_type = Column_Types.Group_By Then
                                If Col.column_type = Column_Types.Calculation Then
                                    jObj.Add(Col.Title, 0)
                                ElseIf Col.column_type = Column_Types.Show_Results Then
                                    jObj.Add(Col.Title, Col.getDB_Result(Nothing, False, False))
                                End If
                            End If
                        Next

                        jResult.Add(jObj)
                    Else
                        jObj = jResult.FirstOrDefault(Function(ByVal item As JToken) item(GroupBy_Column.Field.Field_Title).ToString = GroupBy_Column.Field.DB_Result)
                    End If

                    For Each Col In r.Columns
                        If Col.column_type = Column_Types.Calculation Then
                            If Not Col.Run_After_Finished Then

                                Dim SingleCost As Decimal = Currency.Cleand(Col.getDB_Result(Nothing, False, False))

                                Col.setDB_Result(SingleCost)

                                SingleCost = SingleCost + Currency.Cleand(CStr(jObj.Item(Col.Title)))

                                jObj.Item(Col.Title) = SingleCost

                            End If
                        End If
                    Next
                End If
            Loop

            ' After the last row, each group's accumulated totals are loaded into its calculation
            ' columns first, so all of them hold this group's values before any Run_After_Finished
            ' column is evaluated.
            For Each jItem As JObject In jResult
                For Each Col In r.Columns
                    If Col.column_type = Column_Types.Calculation Then
                        Col.setDB_Result(CDec(jItem.Item(Col.Title)))
                    End If
                Next

                For Each Col In r.Columns
                    If Col.column_type = Column_Types.Calculation AndAlso Col.Run_After_Finished Then
                        ' Post-finish columns are computed per group with the third argument True,
                        ' and the result replaces the placeholder value in the group object.
                        Dim SingleCost As Decimal = Currency.Cleand(Col.getDB_Result(Nothing, False, True))
                        jItem.Item(Col.Title) = SingleCost
                    End If
                Next
            Next

            rdr.Close()

            Return jResult.ToString
        Catch ex As Exception
            Logging.Report_Error(ex, "Run_Today__Grouped_By", FILE_TAG)
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Copies the current reader row into the shared field objects, then folds the row into jResult
    ''' when the report's condition passes.
    ''' </summary>
    Private Shared Sub runGroup_By__Fill(ByVal rdr As SqlClient.SqlDataReader, ByVal allFields As List(Of Designer.Field__Detail), ByVal Primary_DB_Source As String, ByVal dbs As List(Of Designer.DB_Source__Detail), ByVal jResult As JArray, ByVal GroupBy_Column As Column__Detail, ByVal r As Report__Detail)
        For Each f As Field__Detail In allFields
            f.DB_Result = ""

            If f.DB_Source = Primary_DB_Source Then
                ' Values are trimmed, and a null comes back as "".
                f.DB_Result = (rdr(f.Field_Name) & "").ToString.Trim
            Else


                ' A field whose source matches none of dbs keeps DB_Result as "".
                For Each db In dbs
                    If db.DB_Source = f.DB_Source Then


                        ' The linked lookup is keyed by this row's value of the link's source
                        ' field, so that column must be in the primary SELECT or the reader
                        ' throws.
                        f.DB_Result = db.getResult(f.Field_Name, (rdr(db.Link.Source_Field.Field_Name) & "").ToString.Trim)

                        f.Linked_Set = True
                        Exit For
                    End If
                Next
            End If


        Next


        ' Rows that fail the report condition add nothing, not even a new group.
        If r.check_Condition Then
            Dim jObj As JObject

            ' Groups are matched by exact, case-sensitive string equality between the group-by
            ' field's value and each object's property of the same title.
            If Not jResult.Any(Function(ByVal item As JToken) item.Item(GroupBy_Column.Field.Field_Title).ToString = GroupBy_Column.Field.DB_Result) Then
                ' A new group starts calculation columns at 0 and Show_Results columns at the
                ' first row's value, and includes no other column types.
                jObj = New JObject
                jObj.Add(GroupBy_Column.Field.Field_Title, GroupBy_Column.Field.DB_Result)

                For Each Col In r.Columns
                    If Not Col.column_type = Column_Types.Group_By Then
                        If Col.column_type = Column_Types.Calculation Then
                            jObj.Add(Col.Title, 0)
                        ElseIf Col.column_type = Column_Types.Show_Results Then
                            jObj.Add(Col.Title, Col.getDB_Result(Nothing, False, False))
                        End If
                    End If
                Next

                jResult.Add(jObj)
            Else
                jObj = jResult.FirstOrDefault(Function(ByVal item As JToken) item(GroupBy_Column.Field.Field_Title).ToString = GroupBy_Column.Field.DB_Result)
            End If

            For Each Col In r.Columns
                If Col.column_type = Column_Types.Calculation Then
                    If Not Col.Run_After_Finished Then


                        ' Example: rows in group "A" yielding 5 and then 7 take the group total
                        ' from 0 to 5 and then to 12. Each row's own cleaned value is also stored
                        ' in the column.
                        Dim SingleCost As Decimal = Currency.Cleand(Col.getDB_Result(Nothing, False, False))

                        Col.setDB_Result(SingleCost)

                        SingleCost = SingleCost + Currency.Cleand(CStr(jObj.Item(Col.Title)))


                        jObj.Item(Col.Title) = SingleCost

                    End If
                End If
            Next

        End If

    End Sub

#End Region
End Class
End Namespace
