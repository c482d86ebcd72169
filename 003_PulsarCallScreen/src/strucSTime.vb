''' <summary>
''' Groups eight Date stamps; inside a Structure, Dim declares Public fields, so all are readable
''' anywhere.
''' </summary>
Public Structure strucSTime
    Dim Dispatched As Date
    Dim JobAccepted As Date
    Dim Enroute As Date
    Dim Arrived As Date
    Dim CompleteJob As Date

    Dim UT_Time As Date
    Dim UT_Dispatched As Date
    Dim UT_PP As Date
End Structure
