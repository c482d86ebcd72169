Imports System.Data.OleDb

Public Class frm_Shutdown_Log
    Private frmNewReport As frm_Shutdown_Log
    Private sData As String
    Private Sub frm_Shutdown_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------------------------------
        ' Event - Load
        '------------------------------------------------------------------------------------

        ' This calls the Start of the Report
        Dim OSThread As New System.Threading.Thread(AddressOf Report_Start)
        ' Runs the fetch off the UI thread so the window can paint while the service call is
        ' pending. A new Thread is a foreground thread, so it keeps the process alive until the
        ' call returns.
        OSThread.Start()

    End Sub
    Private Sub Report_Start()
        '------------------------------------------------------------------------------------
        ' Procedure : Report_Start
        ' Created   : 6/13/2012
        ' Purpose   : This will start to get the data for the grid automatically
        '------------------------------------------------------------------------------------

        Dim sTemp As String                 ' Will hold the query results
        Dim sError As String = ""           ' Holds any errors from the Query

        ' Makes a TCP/IP call
        Select Case IP_Active_Now
            ' Only the Main connection fetches. Any other value leaves sData as Nothing, and the
            ' grid then shows headers with no rows.
            Case eTCP_Send_IP.Main
                ' Call and get the data back
                Try
                    sData = My.WebServices.WelroTra_alsaVan_p_Service1.Logs__Location_Shutdown__Load("And don't call me Surley")
                Catch ex As Exception
                    sError = ex.Message
                End Try

        End Select

        ' Show any errors if we have any
        If sError <> "" Then
            MessageBox.Show(sError, "Call Type Report - 1", MessageBoxButtons.OK)
        End If

        ' Setup the delegate
        Try
            Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), New Object() {sData})
        Catch ex As ObjectDisposedException
            ' The form was closed before the data came back
        Catch ex As InvalidOperationException
            ' The form's window handle is gone, so there is nothing to show
        End Try
    End Sub
    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)
    ''' <summary>
    ''' Invoke runs this on the UI thread and waits, so sData is written by the worker before it is
    ''' read here. VB drops the delegate's argument, and the field is read instead.
    ''' </summary>
    Sub Report_Finished()
        '------------------------------------------------------------------------------------
        ' Procedure : Report_Finished
        ' Created   : 6/13/2012
        ' Purpose   : Show the data for the report now
        '------------------------------------------------------------------------------------

        Try
            ' Show the report now
            Show_Report(sData)

            ' Play an alert sound
            mod_Local.Play_Sound(eSounds.Alert_1)

        Catch ex As Exception
            ' Pop up a message
            MessageBox.Show(ex.Message, "Report Finished", MessageBoxButtons.OK)

        End Try

    End Sub
    Sub Report_Error()
        MessageBox.Show("Error")
    End Sub
    ''' <summary>
    ''' Rebuilds the root table on every call, replacing earlier columns. Records are split on the
    ''' first marker and fields on the second. Both loops end only once Cut leaves the string empty.
    ''' </summary>
    Sub Show_Report(ByVal sData As String)
        '------------------------------------------------------------------------------------
        ' Procedure : Show_Report
        ' Created   : 6/13/2012
        ' Purpose   : With the new Data show it in the form
        '------------------------------------------------------------------------------------

        Dim sLine As String = ""

        gxOutput.AllowChildTableGroups = True
        gxOutput.Hierarchical = True

        Dim Column As Janus.Windows.GridEX.GridEXColumn
        Dim RootTable As New Janus.Windows.GridEX.GridEXTable

        ' Set table properties here
        Column = New Janus.Windows.GridEX.GridEXColumn("Location")
        ' Seven columns at 200 pixels come to 1400, wider than the 518 pixel form, so the grid
        ' scrolls sideways.
        Column.Width = 200
        RootTable.Columns.Add(Column)

        Column = New Janus.Windows.GridEX.GridEXColumn("Date of Change")
        Column.Width = 200
        RootTable.Columns.Add(Column)

        Column = New Janus.Windows.GridEX.GridEXColumn("Who Authorized")
        Column.Width = 200
        RootTable.Columns.Add(Column)

        Column = New Janus.Windows.GridEX.GridEXColumn("Reason for Change")
        Column.Width = 200
        RootTable.Columns.Add(Column)

        Column = New Janus.Windows.GridEX.GridEXColumn("Action Taken")
        Column.Width = 200
        RootTable.Columns.Add(Column)

        Column = New Janus.Windows.GridEX.GridEXColumn("Who made the Change")
        Column.Width = 200
        RootTable.Columns.Add(Column)

        Column = New Janus.Windows.GridEX.GridEXColumn("Account used")
        Column.Width = 200
        RootTable.Columns.Add(Column)

        ' Set root table
        gxOutput.RootTable = RootTable

        ' Now fill the grid
        Do While sData <> ""
            ' Start the lines
            sLine = Cut(sData, "juAfj4")

            ' Populate the data now
            Do While sLine <> ""
                ' Cut the pieces out of the report
                Dim rRow As Janus.Windows.GridEX.GridEXRow = gxOutput.AddItem
                rRow.BeginEdit()

                ' Fields arrive in this order, with Location sixth. Each pass takes seven, and any
                ' fields left over start another row.
                rRow.Cells("Date of Change").Value = Cut(sLine, "hg95ks")
                rRow.Cells("Who Authorized").Value = Cut(sLine, "hg95ks")
                rRow.Cells("Reason for Change").Value = Cut(sLine, "hg95ks")
                rRow.Cells("Action Taken").Value = Cut(sLine, "hg95ks")
                rRow.Cells("Who made the Change").Value = Cut(sLine, "hg95ks")
                rRow.Cells("Location").Value = Cut(sLine, "hg95ks")
                rRow.Cells("Account used").Value = Cut(sLine, "hg95ks")

                rRow.EndEdit()

            Loop

        Loop

    End Sub

End Class
