Namespace PRIRELOR.Acc_Rec
Public Class Spark_Importer
    ''' <summary>
    ''' Parses pasted statement text into Torsarix_Detail rows appended to xLst. Returns xLst.Count,
    ''' which includes rows already in the list before the call.
    ''' </summary>
    Public Shared Function Decode_This(ByRef xLst As List(Of AR_Importer.Torsarix_Detail), Data As String, sKey As String, Check_Num As String) As Integer
        Dim cnt As Integer = 0

        Do While Not String.IsNullOrEmpty(Data)
            Dim temp_Detail As New AR_Importer.Torsarix_Detail
            Dim s As String = Cut(Data, sKey)
            ' Only a field containing "•" starts a payment row. Any other field is passed over and
            ' the loop reads the next one.
            If s.Contains("•") Then
                '• 09/29/2024 03:00 PM CDT"

                temp_Detail.Paid_date = getDate(s)
                temp_Detail.Check_Num = Check_Num

                ' After the bullet date the fields are: one field that is skipped, a "---" marker,
                ' the PO, a skipped field, the service date, a skipped field, and then the amount
                ' up to the line end.
                Cut(Data, sKey)
                s = Cut(Data, sKey)
                If s = "---" Then
                    s = Cut(Data, sKey)
                    temp_Detail.PO = s
                    s = Cut(Data, sKey)
                    s = Cut(Data, sKey)
                    temp_Detail.Service_Date = getDate(s)
                    s = Cut(Data, sKey)
                    s = Cut(Data, vbCrLf)
                    ' With tab-separated text, the second line-ended chunk is taken as the amount.
                    If sKey = vbTab Then
                        s = Cut(Data, vbCrLf)
                    End If
                    temp_Detail.PaidAmount = Currency.Cleand(s)

                    ' Only POs containing "-" are kept. A PO already in xLst is not added again,
                    ' so importing the same statement twice adds no rows.
                    If Not String.IsNullOrEmpty(temp_Detail.PO) AndAlso temp_Detail.PO.Contains("-") Then
                        For Each d In xLst
                            If d.PO = temp_Detail.PO Then GoTo SkipIt
                        Next
                        xLst.Add(temp_Detail)
                        cnt += 1
                    End If
                End If
            End If
SkipIt:
        Loop

        Return xLst.Count()
    End Function
    Private Shared Function getDate(s As String) As DateTime
        Try
            ' The CDT/CST suffix is dropped, so the value is parsed as local time with no zone
            ' offset.
            s = s.Replace("• ", "").Replace(" CDT", "").Replace(" CST", "").Trim
            Cut(s, " ")

            Return DateTime.Parse(s)
        Catch ex As Exception
            ' Text that cannot be parsed yields the current time instead of throwing.
            Return Now()
        End Try

    End Function
End Class
End Namespace
