' Stand-in server (TPopServer): the report designer's server side (ucReport_Designer, frmReport_Edit
' on the Master Account window's Report Designer tab). The field list is the fields of what this
' server keeps: "Call Storage" a kept call as the designer's own row of one (DB_Columns), each typed
' as the same member of the stored Call__Detail (text where it has none), and "Location" the stored
' Location__Detail's fields. A design is kept in report_designs (the list's
' Report_Designer_Detail, JSON, under its master account) and its Report__Detail JSON in report_data.
Imports System.Reflection
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Reports.Designer

Public Module Report_Designs
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 20100: the fields, a JSON list of Field__Detail.
        add("Location_Settings", 20100, Function(r) JsonConvert.SerializeObject(Fields()))
        ' 20000: s = {title, Report__Detail JSON, Report_Designer_Types}, l1 = the master account; answers its number.
        add("Location_Settings", 20000, AddressOf New_Design)
        ' 20310: l1 = the design: its Report__Detail JSON.
        add("Location_Settings", 20310, Function(r) If(Store.T("report_data").Get(r.L_(0).ToString)?.Data, ""))
        ' 20320: l = {design, master account}: a copy under the next number.
        add("Location_Settings", 20320, AddressOf Duplicate)
        ' 20410 the Report__Detail JSON (s1), 20420 the title, 20430 the description, 20330 published
        ' (s = {frequency, user}); 21000 deleted (s1 = user). l1 = the design; each answers True/False.
        add("Location_Settings", 20410, Function(r) Change(r, Sub(d) Store.T("report_data").Put(d.AutoNum.ToString, d.AutoNum, d.MA_ID, r.S_(0))))
        add("Location_Settings", 20420, Function(r) Change(r, Sub(d) d.Title = r.S_(0)))
        add("Location_Settings", 20430, Function(r) Change(r, Sub(d) d.Description = r.S_(0)))
        add("Location_Settings", 20330, Function(r) Change(r, Sub(d)
                                                                  d.Status = Report_Designer_Detail.Report_Statuses.Published
                                                                  d.Frequency = r.S_(0)
                                                                  d.Published_By = r.S_(1)
                                                              End Sub))
        add("Location_Settings", 21000, Function(r) If(Store.T("report_designs").Remove(r.L_(0).ToString) And Store.T("report_data").Remove(r.L_(0).ToString), "True", "False"))
    End Sub

    Public Function Fields() As List(Of Field__Detail)
        Dim kept = GetType(Calls.Call__Detail)
        Dim l As New List(Of Field__Detail)
        For Each p In GetType(DB_Columns).GetProperties()
            Dim m = kept.GetMember(p.Name).FirstOrDefault()
            Dim t = If(TryCast(m, FieldInfo)?.FieldType, If(TryCast(m, PropertyInfo)?.PropertyType, GetType(String)))
            l.Add(Field_Of("Call Storage", p.Name, If(SQL_Type(t), "varchar")))
        Next
        For Each f In GetType(Location.Location__Detail).GetFields()
            If SQL_Type(f.FieldType) IsNot Nothing Then l.Add(Field_Of("Location", f.Name, SQL_Type(f.FieldType)))
        Next
        Return l
    End Function

    Private Function Field_Of(source As String, name As String, type As String) As Field__Detail
        Return New Field__Detail With {.DB_Source = source, .Field_Name = name, .Field_Title = name.Replace("_", " "), .Data_Type = type}
    End Function

    ''' <summary>The SQL Server type names Field__Detail reads, for the member types the records hold.</summary>
    Private Function SQL_Type(t As Type) As String
        If t.IsEnum Then Return "int"
        Select Case t
            Case GetType(String) : Return "varchar"
            Case GetType(Long) : Return "bigint"
            Case GetType(Integer) : Return "int"
            Case GetType(Short) : Return "smallint"
            Case GetType(Byte) : Return "tinyint"
            Case GetType(Single) : Return "real"
            Case GetType(Double) : Return "float"
            Case GetType(Decimal) : Return "money"
            Case GetType(Boolean) : Return "bit"
            Case GetType(Date) : Return "datetime"
            Case GetType(Guid) : Return "uniqueidentifier"
        End Select
        Return Nothing
    End Function

    Private Function Keep(d As Report_Designer_Detail) As Record
        Return Store.T("report_designs").Put(d.AutoNum.ToString, d.AutoNum, d.MA_ID, JsonConvert.SerializeObject(d))
    End Function

    Private Function New_Design(r As Req) As String
        SyncLock Lock
            Dim d As New Report_Designer_Detail With {.AutoNum = Store.T("report_designs").Next_Num(1), .Title = r.S_(0), .MA_ID = r.L_(0),
                                                      .GMT_Stamp = Date.UtcNow, .Report_Type = CType(CInt(Val(r.S_(2))), Report_Types)}
            Store.T("report_data").Put(d.AutoNum.ToString, d.AutoNum, d.MA_ID, r.S_(1))
            Keep(d)
            Return d.AutoNum.ToString
        End SyncLock
    End Function

    Private Function Duplicate(r As Req) As String
        SyncLock Lock
            Dim rec = Store.T("report_designs").Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim d = JsonConvert.DeserializeObject(Of Report_Designer_Detail)(rec.Data)
            Dim data = If(Store.T("report_data").Get(d.AutoNum.ToString)?.Data, "")
            d.AutoNum = Store.T("report_designs").Next_Num(1)
            d.MA_ID = r.L_(1)
            d.Status = Report_Designer_Detail.Report_Statuses.Under_Construction
            d.GMT_Stamp = Date.UtcNow
            Store.T("report_data").Put(d.AutoNum.ToString, d.AutoNum, d.MA_ID, data)
            Keep(d)
            Return "True"
        End SyncLock
    End Function

    ''' <summary>The design l1 changed by edit and kept with the time of the change.</summary>
    Private Function Change(r As Req, edit As Action(Of Report_Designer_Detail)) As String
        SyncLock Lock
            Dim rec = Store.T("report_designs").Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim d = JsonConvert.DeserializeObject(Of Report_Designer_Detail)(rec.Data)
            edit(d)
            d.GMT_Stamp = Date.UtcNow
            Keep(d)
            Return "True"
        End SyncLock
    End Function
End Module
