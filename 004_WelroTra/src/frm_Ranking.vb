''' <summary>
''' Fetches a dispatcher ranking report from one of two web services and shows it as a list and
''' three top-three boards. Refresh starts Pull_Report on a worker thread. Pull_Report splits the
''' returned text into records in the shared oPer array, from slot 1 upward, and works out call
''' totals, a weighted average speed and percentages for each record. It then runs Report_Finished
''' on the form's thread through Invoke. Report_Finished fills the list in report order, then sorts
''' three copies of oPer by speed, call volume and informative rate to fill the boards. Refresh
''' stays disabled from the click until Report_Finished ends.
''' </summary>
Public Class frm_Ranking
    ''' <summary>
    ''' Slot 0 is never filled or shown; records sit at 1 through the upper bound, so the upper
    ''' bound equals the record count.
    ''' </summary>
    Private oPer(0) As strucPerRanking
    ''' <summary>
    ''' One sorter instance serves every column click for as long as the form exists.
    ''' </summary>
    Private oRank_Sort As cls_ListView_Sorter = New cls_ListView_Sorter
    Private Structure strucPerRanking
        Dim Name, Center As String
        Dim Inform, EDUs, Under_60, Under_90, Under_120, Over_120, Score, Total_Calls As Long
        Dim Avg_Speed As Single
        Dim Under_60_Percent, Under_90_Percent, Under_120_Percent, Over_120_Percent, Inform_Percent As Single
    End Structure
    Private Class SORTER_Ranking__Speed : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' Orders by average speed, lowest first, so the quickest dispatcher comes first.
            ' Rows without a speed (NaN) go last.
            Dim bNaN_X As Boolean = Single.IsNaN(CType(x, strucPerRanking).Avg_Speed)
            Dim bNaN_Y As Boolean = Single.IsNaN(CType(y, strucPerRanking).Avg_Speed)
            If bNaN_X OrElse bNaN_Y Then Return bNaN_X.CompareTo(bNaN_Y)
            If CType(x, strucPerRanking).Avg_Speed > CType(y, strucPerRanking).Avg_Speed Then
                Return 1
            ElseIf CType(x, strucPerRanking).Avg_Speed = CType(y, strucPerRanking).Avg_Speed Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    Private Class SORTER_Ranking__Bulk : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' Orders by Total_Calls, largest first; equal totals compare as equal, with no
            ' tie-breaker.
            If CType(x, strucPerRanking).Total_Calls < CType(y, strucPerRanking).Total_Calls Then
                Return 1
            ElseIf CType(x, strucPerRanking).Total_Calls = CType(y, strucPerRanking).Total_Calls Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    Private Class SORTER_Ranking__Inform : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' Orders by informative rate, highest first. Ties go to the higher Score, and equal
            ' scores compare as equal. Rows without a rate (NaN) go last.
            Dim bNaN_X As Boolean = Single.IsNaN(CType(x, strucPerRanking).Inform_Percent)
            Dim bNaN_Y As Boolean = Single.IsNaN(CType(y, strucPerRanking).Inform_Percent)
            If bNaN_X OrElse bNaN_Y Then Return bNaN_X.CompareTo(bNaN_Y)
            If CType(x, strucPerRanking).Inform_Percent > CType(y, strucPerRanking).Inform_Percent Then
                Return -1
            ElseIf CType(x, strucPerRanking).Inform_Percent = CType(y, strucPerRanking).Inform_Percent Then
                If CType(x, strucPerRanking).Score > CType(y, strucPerRanking).Score Then
                    Return -1
                ElseIf CType(x, strucPerRanking).Score = CType(y, strucPerRanking).Score Then
                    Return 0
                Else
                    Return 1
                End If
            Else
                Return 1
            End If
        End Function
    End Class
    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        ' Disabling stops a second worker from rebuilding oPer while one is still running;
        ' Report_Finished enables it again in its Finally block.
        buttRefresh.Enabled = False
        Dim oThread As Threading.Thread = New Threading.Thread(AddressOf Pull_Report)
        oThread.Start()
    End Sub
    Private Sub Pull_Report()
        Try
            Dim Data__Input_File As String = ""
            ' If IP_Active_Now matches neither case, the input stays empty, no record is parsed
            ' and the list is just cleared.
            Select Case IP_Active_Now
                Case mod_Local.enumIP_Active.PRIMARY
                    Data__Input_File = My.WebServices.WelroTra_Reports_p_reports.report__Dispatch_Ranking("YOUR_REPORT_KEY")
                Case mod_Local.enumIP_Active.BACKUP
                    Data__Input_File = My.WebServices.WelroTra_Reports_b_reports.report__Dispatch_Ranking("YOUR_REPORT_KEY")
            End Select
            Dim Data As String
            Dim Count As Integer = 0
            ' Shrinks back to the single unused slot, so each refresh starts with no records.
            ReDim oPer(0)
            ' Each pass takes one record through Cut with the record separator; the loop ends only
            ' once the input has become empty.
            While Data__Input_File <> ""
                Count += 1
                ' The slot is added before its fields are parsed, so Count always equals the upper
                ' bound.
                ReDim Preserve oPer(Count)
                Data = Cut(Data__Input_File, "juAfj4")
                With oPer(Count)
                    .Name = Cut(Data, "hg95ks")
                    ' Keeps only the text before the first space, so a two-word name shows just
                    ' its first word.
                    If .Name.Contains(" ") = True Then
                        .Name = .Name.Substring(0, .Name.IndexOf(" ")).Trim
                    End If
                    .Center = Cut(Data, "hg95ks")
                    .Inform = Val(Cut(Data, "<"))
                    .EDUs = Val(Cut(Data, "<"))
                    .Under_60 = Val(Cut(Data, "<"))
                    .Under_90 = Val(Cut(Data, "<"))
                    .Under_120 = Val(Cut(Data, "<"))
                    .Over_120 = Val(Cut(Data, "<"))
                    .Score = Val(Cut(Data, "<"))
                    ' Total_Calls counts only the four speed buckets; Inform and EDUs are not part
                    ' of it.
                    .Total_Calls = .Under_120 + .Under_60 + .Under_90 + .Over_120
                    ' Each bucket is weighted by a fixed value, with 160 for Over_120. Example:
                    ' Under_60=2, Under_90=1, Under_120=0 and Over_120=1 give Total_Calls 4 and
                    ' (120+90+0+160)/4 = 92.5. With zero calls this is 0/0, which gives NaN, and
                    ' the speed sorter places NaN last.
                    .Avg_Speed = ((.Under_60 * 60) + (.Under_90 * 90) + (.Under_120 * 120) + (.Over_120 * 160)) / .Total_Calls
                    ' In the same example this is 2/4*100 = 50. The four bucket percentages add up
                    ' to 100 whenever Total_Calls is nonzero.
                    .Under_60_Percent = (.Under_60 / .Total_Calls) * 100
                    .Under_90_Percent = (.Under_90 / .Total_Calls) * 100
                    .Under_120_Percent = (.Under_120 / .Total_Calls) * 100
                    .Over_120_Percent = (.Over_120 / .Total_Calls) * 100
                    ' Inform is divided by the same call total, so Inform 3 on 4 calls gives 75.
                    ' With zero calls the result is NaN when Inform is 0 and infinity otherwise,
                    ' and the informative sorter ranks infinity above every finite rate.
                    .Inform_Percent = (.Inform / .Total_Calls) * 100
                End With
            End While
        Catch ex As Exception
            ' Records parsed before the failure stay in oPer and still reach the list.
            MessageBox.Show(ex.Message, "Ranking")
        End Try
        ' This runs even after a failure, so the list is rebuilt from whatever was parsed and
        ' Refresh gets enabled again. A window closed meanwhile ends it quietly.
        Try
            Invoke(New MethodInvoker(AddressOf Report_Finished))
        Catch ex As InvalidOperationException
        End Try
    End Sub
    Private Sub Report_Finished()
        Try
            ' Runs on the form's thread through Invoke, so it can work with the controls directly.
            lvRanking.Items.Clear()
            Dim oLVI As ListViewItem
            ' Rows follow the order the report returned them in, and slot 0 is skipped.
            For X = 1 To oPer.GetUpperBound(0)
                oLVI = New ListViewItem(oPer(X).Name)
                oLVI.SubItems.Add(oPer(X).Center)
                ' A Score of zero gives an empty cell, because each # shows a digit only when one
                ' is needed.
                oLVI.SubItems.Add(Format(oPer(X).Score, "###,###,###,###,###"))
                oLVI.SubItems.Add(Format(oPer(X).Under_60_Percent, "##0.0") & "%")
                oLVI.SubItems.Add(Format(oPer(X).Under_90_Percent, "##0.0") & "%")
                oLVI.SubItems.Add(Format(oPer(X).Under_120_Percent, "##0.0") & "%")
                oLVI.SubItems.Add(Format(oPer(X).Over_120_Percent, "##0.0") & "%")
                oLVI.SubItems.Add(Format(oPer(X).Inform_Percent, "##0.0") & "%")
                oLVI.SubItems.Add(oPer(X).EDUs)
                ' The colours mark the first three rows in report order, not the winners on the
                ' sorted boards.
                If X = 1 Then oLVI.BackColor = Color.Gold
                If X = 2 Then oLVI.BackColor = Color.SandyBrown
                If X = 3 Then oLVI.BackColor = Color.Silver
                lvRanking.Items.Add(oLVI)
            Next
            ' Clone copies the structure values, so sorting these arrays leaves oPer and the
            ' list's order unchanged.
            Dim Speed() As strucPerRanking = oPer.Clone
            Dim Bulk() As strucPerRanking = oPer.Clone
            Dim Inform() As strucPerRanking = oPer.Clone
            Dim oSorter As Object = New SORTER_Ranking__Speed
            ' Starting at index 1 with a length equal to the upper bound sorts exactly the record
            ' slots. For example, with 5 records the upper bound is 5, so slots 1 to 5 are sorted
            ' and slot 0 stays where it is.
            Array.Sort(Speed, 1, Speed.GetUpperBound(0), oSorter)
            oSorter = Nothing
            oSorter = New SORTER_Ranking__Bulk
            Array.Sort(Bulk, 1, Bulk.GetUpperBound(0), oSorter)
            oSorter = Nothing
            oSorter = New SORTER_Ranking__Inform
            Array.Sort(Inform, 1, Inform.GetUpperBound(0), oSorter)
            oSorter = Nothing
            ' With fewer than three records, an index past the upper bound throws and the error is
            ' swallowed. A board keeps any lines already written, and later boards keep their old
            ' text. For example, with two records the speed board shows two entries and the other
            ' two boards are left unchanged.
            Try
                txtRank_Speed.Text = "1st -     " & Speed(1).Name & vbNewLine & Speed(1).Center & vbNewLine & vbNewLine
                txtRank_Speed.Text &= "2nd -     " & Speed(2).Name & vbNewLine & Speed(2).Center & vbNewLine & vbNewLine
                txtRank_Speed.Text &= "3rd -     " & Speed(3).Name & vbNewLine & Speed(3).Center
                txtRank_Bulk.Text = "1st -     " & Bulk(1).Name & vbNewLine & Bulk(1).Center & vbNewLine & vbNewLine
                txtRank_Bulk.Text &= "2nd -     " & Bulk(2).Name & vbNewLine & Bulk(2).Center & vbNewLine & vbNewLine
                txtRank_Bulk.Text &= "3rd -     " & Bulk(3).Name & vbNewLine & Bulk(3).Center
                txtRank_Info.Text = "1st -     " & Inform(1).Name & vbNewLine & Inform(1).Center & vbNewLine & vbNewLine
                txtRank_Info.Text &= "2nd -     " & Inform(2).Name & vbNewLine & Inform(2).Center & vbNewLine & vbNewLine
                txtRank_Info.Text &= "3rd -     " & Inform(3).Name & vbNewLine & Inform(3).Center
            Catch ex As Exception
            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs on success or failure, ending the disable that began in buttRefresh_Click.
            buttRefresh.Enabled = True
        End Try
    End Sub
    Private Sub buttExcel_Click(sender As Object, e As EventArgs) Handles buttExcel.Click
        IDSS.Export_PHASEOUT.v2(lvRanking, "Ranking", "", "")
    End Sub


    Private Sub lvRanking_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvRanking.ColumnClick
        oRank_Sort.Sort(sender, e)
    End Sub


    Private Sub lvRanking_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvRanking.SelectedIndexChanged

    End Sub
End Class
