Namespace PRIRELOR.Reports.Designer

    ''' <summary>
    ''' Kind of a report column (Column__Detail.column_type), in the order getColumnType lists them.
    ''' </summary>
    Public Enum Column_Types As Integer
        Regular_Column = 0
        sumcolumn = 1
        functioncolumn = 2
        countcolumn = 3
        Group_By = 4
        Calculation = 5
        Show_Results = 6
    End Enum

    ''' <summary>
    ''' What a field's value is read as (Field__Detail.getOutput_Type).
    ''' </summary>
    Public Enum Field_Output_Types As Integer
        [String] = 0
        Number = 1
        [Date] = 2
    End Enum

    ''' <summary>
    ''' Layout of a designed report (getReport_Type).
    ''' </summary>
    Public Enum Report_Types As Integer
        Single_Group_By = 0
        Global_Report_By_Location = 1
    End Enum

End Namespace
