Namespace PRIRELOR.Personnel
''' <summary>
''' The field job titles as the live map filters them (Personnel__Detail.JobTitle): the same
''' numbers as Mgr.Job_Titles.Tech and .Locksmith.
''' </summary>
Public Enum eHub_JobTitles As Byte
    Roadside = 20
    Locksmith = 21
End Enum
End Namespace
