''' <summary>
''' Holds one model record: a name, four Boolean flags and three Integer identifiers, including its
''' make.
''' </summary>
Public Structure strucModel

    Public Name As String
    Public High_Sec As Boolean
    Public Can_Not_Open As Boolean
    Public We_Make_Key As Boolean
    Public Make As Integer
    Public Ref_Model As Integer
    Public Model_ID As Integer

End Structure
