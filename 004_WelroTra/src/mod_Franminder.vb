Option Strict On
Option Explicit On

Imports WelroTra.mod_General


Public Module mod_Franminder
    Public Structure strucFranminder_Tasks
        Public Name As String
        Public AutoNum As Long
        Public Description As String
        Public Details As String
        Public Attachments As String
        Public Creation As DateTime
        Public Scheduled As DateTime
        Public Recurrence As Integer
        Public Owner_Name As String
        Public Owner_ID As String
        Public TType As String
        Public Active As Boolean
        Public Targets As String
        Public Dept As String
        Public Function Compile() As String
            Compile = ""
            Compile = Compile & Name & "hg95ks"
            Compile = Compile & AutoNum & "hg95ks"
            Compile = Compile & Description & "hg95ks"
            Compile = Compile & Details & "hg95ks"
            Compile = Compile & Attachments & "hg95ks"
            Compile = Compile & Creation & "hg95ks"
            Compile = Compile & Scheduled & "hg95ks"
            Compile = Compile & Recurrence & "hg95ks"
            Compile = Compile & Owner_Name & "hg95ks"
            Compile = Compile & Owner_ID & "hg95ks"
            Compile = Compile & TType & "hg95ks"
            Compile = Compile & Active & "hg95ks"
            Compile = Compile & Targets & "hg95ks"
            Compile = Compile & Dept & "hg95ks"
            Compile = Compile & "juAfj4"
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData As String

            sData = Cut(sBlock, "juAfj4")
            Name = Cut(sData, "hg95ks")
            ' Val gives 0 for text that does not start with a number, so an empty or non-numeric
            ' piece yields 0 here and for Recurrence rather than an error.
            AutoNum = CLng(Val(Cut(sData, "hg95ks")))
            Description = Cut(sData, "hg95ks")
            Details = Cut(sData, "hg95ks")
            Attachments = Cut(sData, "hg95ks")
            Creation = CDate(Cut(sData, "hg95ks"))
            Scheduled = CDate(Cut(sData, "hg95ks"))
            Recurrence = CInt(Val(Cut(sData, "hg95ks")))
            Owner_Name = Cut(sData, "hg95ks")
            Owner_ID = Cut(sData, "hg95ks")
            TType = Cut(sData, "hg95ks")
            Active = CBool(Cut(sData, "hg95ks"))
            Targets = Cut(sData, "hg95ks")
            Dept = Cut(sData, "hg95ks")
        End Sub
    End Structure
    Public Structure strucFranminder_Groups
        Public AutoNum As Long
        Public Name As String
        Public Owner As String
        Public Targets As String
        Public Notes As String
        Public Function Compile() As String
            Compile = ""
            Compile = Compile & AutoNum & "hg95ks"
            Compile = Compile & Name & "hg95ks"
            Compile = Compile & Owner & "hg95ks"
            Compile = Compile & Targets & "hg95ks"
            Compile = Compile & Notes & "hg95ks"


            Compile = Compile & "juAfj4"
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData As String

            sData = Cut(sBlock, "juAfj4")
            ' Unlike the task record, CLng is applied without Val, so an empty or non-numeric
            ' piece raises an InvalidCastException instead of giving 0.
            AutoNum = CLng(Cut(sData, "hg95ks"))
            Name = Cut(sData, "hg95ks")
            Owner = Cut(sData, "hg95ks")
            Targets = Cut(sData, "hg95ks")
            Notes = Cut(sData, "hg95ks")
        End Sub
    End Structure
    ''' <summary>
    ''' Each array is declared with upper bound 0, so it starts with one default element, shared by
    ''' all code that imports the module.
    ''' </summary>
    Public Franminder_Task(0) As strucFranminder_Tasks
    Public Franminder_Groups(0) As strucFranminder_Groups
End Module
