Imports WelroTra.PRIRELOR.Calls

Namespace PRIRELOR
    Public Class Call_Storage

        ''' <summary>
        ''' One chunk of a date range: an inclusive start and end, the table index
        ''' DB_Shift.Target_Table gives for a date, and a location ID that only the Loc_IDs overload
        ''' sets (0 otherwise).
        ''' </summary>
        Class Pull_Range__Detail
            Public Start_Date As Date
            Public End_Date As Date
            Public Target_Table As Integer
            Public Target_Location As Int64
        End Class

        ''' <summary>
        ''' Splits dStart..dEnd into consecutive chunks of Days_Per_Pull whole days and replaces the
        ''' contents of lst with them in date order. Days_Per_Pull must be at least 1, or Temp_Date
        ''' never moves past the end. Example with Jan 1 to Jan 10 and 3 days: the loop gives Jan
        ''' 1-3, Jan 4-6 and Jan 7-9, and the leftover step gives Jan 10.
        ''' </summary>
        Public Shared Sub Build_Pull_Range_No_Time(dStart As Date, dEnd As Date, ByRef lst As Queue(Of Pull_Range__Detail), Days_Per_Pull As Integer)
            lst.Clear()

            Dim T__Start_Date As Date = New Date(dStart.Year, dStart.Month, dStart.Day, 0, 0, 0, 0)
            ' The end is pushed to 23:59:59.998 of dEnd so the whole last day is inside the range.
            Dim T__End_Date As Date = New Date(dEnd.Year, dEnd.Month, dEnd.Day, 23, 59, 59, 999 - 1)

            Dim Temp_Date As Date = T__Start_Date
            Dim T As Pull_Range__Detail

            ' A chunk is emitted here only when the day after it still lies within the range, so
            ' the last chunk, full or partial, always comes from the leftover step; e.g. Jan 1 to
            ' Jan 9 with 3 days gives Jan 1-3 and Jan 4-6 here and Jan 7-9 after the loop.
            Do Until Temp_Date.AddDays(Days_Per_Pull) > T__End_Date
                T = New Pull_Range__Detail
                T.Start_Date = Temp_Date
                ' The end is the last of Days_Per_Pull days; e.g. a start of Jan 4 with 3 days
                ' ends Jan 6 at 23:59:59.998.
                T.End_Date = Temp_Date.AddDays(Days_Per_Pull - 1)
                T.End_Date = New Date(T.End_Date.Year, T.End_Date.Month, T.End_Date.Day, 23, 59, 59, 999 - 1)        'Just to ensure we cove the entrie day,  this WILL be used in the system...

                ' When the chunk's first and last day map to different tables, the same date span
                ' is queued twice, once tagged with the start's table and once with the end's, so
                ' both tables get an entry covering the full span.
                If DB_Shift.Target_Table(T.Start_Date) <> DB_Shift.Target_Table(T.End_Date) Then
                    'Split into 2
                    T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                    lst.Enqueue(T)

                    T = New Pull_Range__Detail
                    T.Start_Date = Temp_Date
                    T.End_Date = Temp_Date.AddDays(Days_Per_Pull - 1)
                    T.End_Date = New Date(T.End_Date.Year, T.End_Date.Month, T.End_Date.Day, 23, 59, 59, 999 - 1)
                    T.Target_Table = DB_Shift.Target_Table(T.End_Date)
                    lst.Enqueue(T)
                Else
                    'Keep Together
                    T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                    lst.Enqueue(T)
                End If

                ' Advances by whole days from midnight, so every chunk start stays at 00:00.
                Temp_Date = Temp_Date.AddDays(Days_Per_Pull)
            Loop

            'Build whats left over
            T = New Pull_Range__Detail
            ' The leftover step always yields at least one entry ending at the normalised end; if
            ' dEnd is before dStart, the loop does not run and this entry has its start after its
            ' end.
            T.Start_Date = Temp_Date
            T.End_Date = T__End_Date

            If DB_Shift.Target_Table(T.Start_Date) <> DB_Shift.Target_Table(T.End_Date) Then
                'Split into 2
                T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                lst.Enqueue(T)

                T = New Pull_Range__Detail
                T.Start_Date = Temp_Date
                T.End_Date = T__End_Date
                T.Target_Table = DB_Shift.Target_Table(T.End_Date)
                lst.Enqueue(T)
            Else
                'Keep Together

                T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                lst.Enqueue(T)
            End If

        End Sub

        ''' <summary>
        ''' Same chunking as the overload above, repeated for each ID in Loc_IDs: lst holds all
        ''' chunks for the first location, then all for the next, each entry carrying its
        ''' Target_Location. An empty Loc_IDs leaves lst empty.
        ''' </summary>
        Public Shared Sub Build_Pull_Range_No_Time(dStart As Date, dEnd As Date, ByRef lst As Queue(Of Pull_Range__Detail), Days_Per_Pull As Integer, Loc_IDs As List(Of Int64))
            lst.Clear()

            Dim T As Pull_Range__Detail
            For Each Loc_ID In Loc_IDs
                ' The bounds are rebuilt per location, so every location gets the identical date
                ' sequence.
                Dim T__Start_Date As Date = New Date(dStart.Year, dStart.Month, dStart.Day, 0, 0, 0, 0)
                Dim T__End_Date As Date = New Date(dEnd.Year, dEnd.Month, dEnd.Day, 23, 59, 59, 999 - 1)

                Dim Temp_Date As Date = T__Start_Date

                Do Until Temp_Date.AddDays(Days_Per_Pull) > T__End_Date
                    T = New Pull_Range__Detail
                    T.Start_Date = Temp_Date
                    T.End_Date = Temp_Date.AddDays(Days_Per_Pull - 1)
                    T.End_Date = New Date(T.End_Date.Year, T.End_Date.Month, T.End_Date.Day, 23, 59, 59, 999 - 1)        'Just to ensure we cove the entrie day,  this WILL be used in the system...
                    T.Target_Location = Loc_ID

                    If DB_Shift.Target_Table(T.Start_Date) <> DB_Shift.Target_Table(T.End_Date) Then
                        'Split into 2
                        T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                        lst.Enqueue(T)

                        T = New Pull_Range__Detail
                        T.Start_Date = Temp_Date
                        T.End_Date = Temp_Date.AddDays(Days_Per_Pull - 1)
                        T.End_Date = New Date(T.End_Date.Year, T.End_Date.Month, T.End_Date.Day, 23, 59, 59, 999 - 1)
                        T.Target_Table = DB_Shift.Target_Table(T.End_Date)
                        ' The second entry of a split is a new object, so the location must be set
                        ' on it again.
                        T.Target_Location = Loc_ID
                        lst.Enqueue(T)
                    Else
                        'Keep Together
                        T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                        lst.Enqueue(T)
                    End If

                    Temp_Date = Temp_Date.AddDays(Days_Per_Pull)
                Loop

                'Build whats left over
                T = New Pull_Range__Detail
                T.Start_Date = Temp_Date
                T.End_Date = T__End_Date
                ' Set before the split test so that the first entry of a split also carries the
                ' location.
                T.Target_Location = Loc_ID

                If DB_Shift.Target_Table(T.Start_Date) <> DB_Shift.Target_Table(T.End_Date) Then
                    'Split into 2
                    T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                    lst.Enqueue(T)

                    T = New Pull_Range__Detail
                    T.Start_Date = Temp_Date
                    T.End_Date = T__End_Date
                    T.Target_Location = Loc_ID
                    T.Target_Table = DB_Shift.Target_Table(T.End_Date)
                    lst.Enqueue(T)
                Else
                    'Keep Together

                    T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                    lst.Enqueue(T)
                End If

            Next
        End Sub

        ''' <summary>
        ''' Builds the same chunks and table tags as the first Build_Pull_Range_No_Time overload;
        ''' Target_Location stays 0.
        ''' </summary>
        Public Shared Sub Build_Pull_Range(dStart As Date, dEnd As Date, ByRef lst As Queue(Of Pull_Range__Detail), Days_Per_Pull As Integer)
            lst.Clear()

            Dim T__Start_Date As Date = New Date(dStart.Year, dStart.Month, dStart.Day, 0, 0, 0, 0)
            Dim T__End_Date As Date = New Date(dEnd.Year, dEnd.Month, dEnd.Day, 23, 59, 59, 999 - 1)

            Dim Temp_Date As Date = T__Start_Date
            Dim T As Pull_Range__Detail

            Do Until Temp_Date.AddDays(Days_Per_Pull) > T__End_Date
                T = New Pull_Range__Detail
                T.Start_Date = Temp_Date
                T.End_Date = Temp_Date.AddDays(Days_Per_Pull - 1)
                T.End_Date = New Date(T.End_Date.Year, T.End_Date.Month, T.End_Date.Day, 23, 59, 59, 999 - 1)        'Just to ensure we cove the entrie day,  this WILL be used in the system...

                If DB_Shift.Target_Table(T.Start_Date) <> DB_Shift.Target_Table(T.End_Date) Then
                    'Split into 2
                    T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                    lst.Enqueue(T)

                    T = New Pull_Range__Detail
                    T.Start_Date = Temp_Date
                    T.End_Date = Temp_Date.AddDays(Days_Per_Pull - 1)
                    T.End_Date = New Date(T.End_Date.Year, T.End_Date.Month, T.End_Date.Day, 23, 59, 59, 999 - 1)
                    T.Target_Table = DB_Shift.Target_Table(T.End_Date)
                    lst.Enqueue(T)
                Else
                    T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                    lst.Enqueue(T)
                End If

                Temp_Date = Temp_Date.AddDays(Days_Per_Pull)
            Loop

            'Build whats left over
            T = New Pull_Range__Detail
            T.Start_Date = Temp_Date
            T.End_Date = T__End_Date

            If DB_Shift.Target_Table(T.Start_Date) <> DB_Shift.Target_Table(T.End_Date) Then
                'Split into 2
                T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                lst.Enqueue(T)

                T = New Pull_Range__Detail
                T.Start_Date = Temp_Date
                T.End_Date = T__End_Date
                T.Target_Table = DB_Shift.Target_Table(T.End_Date)
                lst.Enqueue(T)
            Else
                T.Target_Table = DB_Shift.Target_Table(T.Start_Date)
                lst.Enqueue(T)
            End If

        End Sub

    End Class


End Namespace
