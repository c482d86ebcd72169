''' <summary>
''' Keeps an in-memory list of personnel schedule entries, appended by Add_Schedule and looked up by
''' personnel ID without regard to case. Index 0 of the backing array is never filled. The indexer
''' therefore skips entries with no ID, and Collect_Schedules scans from index 1 to gather one
''' person's entries for a given day of the two-week cycle.
''' </summary>
Class cls_Personnel_Schedule

    ''' <summary>
    ''' Starts with one empty slot at index 0, so real entries begin at index 1.
    ''' </summary>
    Private Per_Sch(0) As strucSchedule

    Sub Add_Schedule(Schedule As strucSchedule)
        ReDim Preserve Per_Sch(Per_Sch.GetUpperBound(0) + 1)
        Per_Sch(Per_Sch.GetUpperBound(0)) = Schedule
    End Sub
    Default Property Schedule(Per_ID As String) As strucSchedule
        Get
            Dim TmpB As New strucSchedule
            For Each TmpB In Per_Sch
                ' The first match wins, and with no match the getter returns a default structure
                ' whose fields are all empty.
                If TmpB.Per_ID IsNot Nothing AndAlso TmpB.Per_ID.ToUpper = Per_ID.ToUpper Then Return TmpB
            Next
            Return Nothing
        End Get
        Set(value As strucSchedule)
            For Each TmpB In Per_Sch
                If TmpB.Per_ID IsNot Nothing AndAlso TmpB.Per_ID.ToUpper = Per_ID.ToUpper Then
                    Exit Property
                End If
            Next
        End Set
    End Property
    Enum Schedule_Days
        Monday_Wk1
        Tuesday_Wk1
        Wednesday_Wk1
        Thursday_Wk1
        Friday_Wk1
        Saturday_Wk1
        Sunday_Wk1

        Monday_Wk2
        Tuesday_Wk2
        Wednesday_Wk2
        Thursday_Wk2
        Friday_Wk2
        Saturday_Wk2
        Sunday_Wk2
    End Enum
    Structure strucSchedule
        Dim Per_ID As String
        Dim Time_Start As Date
        Dim Time_End As Date
        Dim Zone As String
        Dim Title As String
        Dim Sch_Day As Schedule_Days
    End Structure

    Function Collect_Schedules(ByRef Schedules() As strucSchedule, ByVal Per_ID As String, ByVal tDay As Schedule_Days) As Boolean
        Dim iSch As Byte
        ' When nothing matches, the caller still gets a one-element array holding an empty entry,
        ' so check the return value.
        ReDim Schedules(0)
        iSch = 0
        For I As Integer = 1 To Per_Sch.GetUpperBound(0)
            If Per_Sch(I).Per_ID.ToUpper = Per_ID.ToUpper And Per_Sch(I).Sch_Day = tDay Then
                ReDim Preserve Schedules(iSch)
                Schedules(iSch) = Per_Sch(I)
                iSch += 1
            End If
        Next
        If iSch = 0 Then
            Collect_Schedules = False
        Else
            Collect_Schedules = True
        End If
    End Function

End Class
