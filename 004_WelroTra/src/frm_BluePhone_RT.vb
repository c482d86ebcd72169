''' <summary>
''' Each refresh click reloads lvBP with Phone_Realtime rows stamped within the last 60 minutes,
''' newest first. Pull_Data empties the list, opens a SQL Server connection and reads rows one at a
''' time. Each row's UTC stamp becomes the item text in local time, and six subitems follow in a
''' fixed order from target line to line type. Concatenating an empty string turns database nulls
''' into blank text. If reading fails, the rows added before the error stay listed, and Finally
''' closes the connection.
''' </summary>
Public Class frm_BluePhone_RT
    Private Sub buttRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRefresh.Click
        Pull_Data()
    End Sub

    Private Sub Pull_Data()
        lvBP.Items.Clear()
        Dim sSQL As String = "SELECT * FROM Phone_Realtime WITH (NOLOCK)  WHERE (UT_Stamp > DATEADD(Minute,-60,GETUTCDATE())) ORDER BY UT_Stamp DESC"
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = New SqlClient.SqlConnection("Data Source=203.0.113.10,1433;Network Library=DBMSSOCN;Initial Catalog=phonesystem;User ID=officeclient;Password=YOUR_PASSWORD;")
            con.Open()
            Dim lvi As ListViewItem

            Dim cmd As New SqlClient.SqlCommand(sSQL, con)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            Try
                While dr.Read

                    lvi = New ListViewItem
                    lvi.Text = CDate(dr.Item("UT_Stamp")).ToLocalTime
                    lvi.SubItems.Add(dr.Item("Target_Line") & "")
                    lvi.SubItems.Add(dr.Item("Target_Station") & "")
                    lvi.SubItems.Add(dr.Item("Caller_Name") & "")
                    lvi.SubItems.Add(dr.Item("Caller_ID") & "")
                    lvi.SubItems.Add(dr.Item("Caller_City") & "")
                    lvi.SubItems.Add(dr.Item("Line_Type") & "")
                    lvBP.Items.Add(lvi)
                End While
            Catch ex As Exception

            End Try

            dr.Close()
            con.Close()
            con = Nothing
        Catch ex As Exception

        Finally
            If con IsNot Nothing Then con.Close()
        End Try

        sSQL = ""
        sSQL = Nothing
    End Sub
End Class
