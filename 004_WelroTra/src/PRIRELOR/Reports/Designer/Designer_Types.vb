Namespace PRIRELOR.Reports.Designer

    ''' <summary>
    ''' Kind of a report column (Column__Detail.column_type), in the order getColumnType lists them.
    ''' Stored designs carry 5 for the group-by column, 7 for calculations and 8 for field results
    ''' (the global-by-location design in ucReport_Designer).
    ''' </summary>
    Public Enum Column_Types As Integer
        Regular_Column = 1
        sumcolumn = 2
        functioncolumn = 3
        countcolumn = 4
        Group_By = 5
        Calculation = 7
        Show_Results = 8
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
        Single_Group_By = 1
        Global_Report_By_Location = 2
    End Enum

End Namespace
