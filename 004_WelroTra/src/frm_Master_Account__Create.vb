Imports Janus.Windows.GridEX
Public Class frm_Master_Account__Create
    Private Const FILE_TAG As String = "frm Master Account Create"
    ''' <summary>
    ''' Set only by which constructor runs: True means MA_Editting holds the account being edited,
    ''' and the button saves it instead of creating a new one.
    ''' </summary>
    Dim Edit_Mode As Boolean

    ''' <summary>
    ''' Account passed to the edit constructor. Load reads its Title and Loc_List, and the save path
    ''' copies it before applying changes.
    ''' </summary>
    Dim MA_Editting As IDSS.Master_Account.Master_Account__Detail

#Region "Initialization"


    ''' <summary>
    ''' Create-mode constructor. MA_Editting stays Nothing, so every use of it is guarded by
    ''' Edit_Mode.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Edit_Mode = False
    End Sub

    Sub New(ByRef Selected_MA As IDSS.Master_Account.Master_Account__Detail)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Edit_Mode = True


        Me.MA_Editting = Selected_MA
    End Sub


    ''' <summary>
    ''' Builds a three-column grid with one row per location, skipping location ID 0. In edit mode,
    ''' locations already in the edited account appear checked. Any other location appears unchecked
    ''' only when no master account's Loc_IDs contains it, so a location already taken by another
    ''' account is not offered. The response handler is subscribed at the end and removed in
    ''' FormClosing.
    ''' </summary>
    Private Sub frm_Master_Account__Create_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2

        Try

            If Edit_Mode Then
                Me.buttCreate.Text = "Save"
                Me.Text = Me.MA_Editting.Title
                Me.txtTitle.Text = Me.MA_Editting.Title

            Else
                Me.buttCreate.Text = "Create"
            End If

            Me.gx.RootTable = New GridEXTable
            ' The hidden ID column carries each location's ID for buttCreate_Click to collect.
            Me.gx.RootTable.Columns.Add("Loc ID").Visible = False
            Me.gx.RootTable.Columns.Add("Location")
            Me.gx.RootTable.Columns.Add("Assigned", ColumnType.CheckBox, EditType.CheckBox)

            For Each loc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List()
                If loc.Loc_ID <> 0 Then
                    ' AndAlso stops the check from reaching MA_Editting in create mode, where it
                    ' is Nothing.
                    If Edit_Mode AndAlso Me.MA_Editting.Loc_List.Contains(loc.Loc_ID) = True Then '' Is it already in this Master Account?
                        Dim row As Janus.Windows.GridEX.GridEXRow = Me.gx.AddItem
                        row.BeginEdit()
                        row.Cells("Loc ID").Value = loc.Loc_ID
                        row.Cells("Assigned").Value = True
                        row.Cells("Location").Value = loc.Loc_Name__Full
                        row.EndEdit()
                    Else
                        For Each mas As IDSS.Master_Account.Master_Account__Detail In IDSS.Master_Account.MA_Mgr.Master_Accounts
                            ' IDs are wrapped in asterisks so that one ID cannot match inside
                            ' another. For example, "*3*12*" (or "3*12*") contains "*12*" but not "*1*".
                            If ("*" & mas.Loc_IDs).Contains("*" & loc.Loc_ID.ToString & "*") Then '' This loc is already in use by another Master Account.
                                ' Jumps to the Skip label just before Next, so this location gets
                                ' no row and the loop moves on to the next location.
                                GoTo Skip
                            End If
                        Next

                        Dim row As Janus.Windows.GridEX.GridEXRow = Me.gx.AddItem
                        row.BeginEdit()
                        row.Cells("Loc ID").Value = loc.Loc_ID
                        row.Cells("Assigned").Value = False
                        row.Cells("Location").Value = loc.Loc_Name__Full
                        row.EndEdit()
                    End If
                End If
Skip:
            Next


            Me.gx.AutoSizeColumns()

            AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Conn__Data_Arrived                      '' Resume listening for data.
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Load", FILE_TAG, False)
        End Try
    End Sub

#End Region
#Region "Connection - Data Processing"


    ''' <summary>
    ''' UI work is passed through Invoke because this runs on whichever thread raises Response. Only
    ''' Location_Settings responses are handled: header 200 answers a create and 210 answers a save.
    ''' </summary>
    Private Sub Conn__Data_Arrived(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try

            If r.Section <> IDSS.WCF_Engine.Sections.Location_Settings Then Return
            If r.header = 200 Then                                                  '' Create New MA
                ' For a create, "" or "0" means failure, "-1" means the account was made but its
                ' backup was not, and any other value means success.
                If r.Results = "" Or r.Results = "0" Then
                    Me.Invoke(CType(AddressOf Update_Failed, Windows.Forms.MethodInvoker))
                ElseIf r.Results = "-1" Then
                    Me.Invoke(CType(AddressOf Update_Failed_Remotely, Windows.Forms.MethodInvoker))
                Else
                    Me.Invoke(CType(AddressOf Update_Success, Windows.Forms.MethodInvoker))
                End If
            ElseIf r.header = 210 Then                                              '' Save MA
                If r.Result_to_Boolean Then
                    Me.Invoke(CType(AddressOf Update_Success, Windows.Forms.MethodInvoker))
                Else
                    Me.Invoke(CType(AddressOf Update_Failed, Windows.Forms.MethodInvoker))
                End If
            End If

        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Connection Data Arrival", FILE_TAG, False)
        End Try
    End Sub

    Private Sub Update_Failed_Remotely()
        Try
            ' The button stays disabled because the server reports the account as created, so
            ' pressing it again would send a second create.
            Me.buttCreate.Enabled = False
            MessageBox.Show("MA Created but Error Creating Backup MA")
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Update_Failed", FILE_TAG, False)
        End Try
    End Sub


    Private Sub Update_Failed()
        Try
            ' Re-enables the button that buttCreate_Click disabled, letting the user retry.
            Me.buttCreate.Enabled = True
            MessageBox.Show("Error Saving MA")
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Update_Failed", FILE_TAG, False)
        End Try
    End Sub


    Private Sub Update_Success()
        Try
            ' Closing raises FormClosing, which removes the response handler.
            Me.Close()
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Update_Success", FILE_TAG, False)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Joins the IDs of checked rows into an asterisk-delimited list, so checked IDs 3 and 12 give
    ''' "*3*12*". It then checks the title and disables the button until Conn__Data_Arrived reports
    ''' the outcome.
    ''' </summary>
    Private Sub buttCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCreate.Click
        Try

            Dim locs_list As String = "*"
            For Each row As GridEXRow In Me.gx.GetRows
                If row.Cells("Assigned").Value = True Then
                    locs_list &= row.Cells("Loc ID").Value & "*"
                End If
            Next

            If String.IsNullOrEmpty(locs_list) Then
                MessageBox.Show("You must select at least 1 location.")
                Return

            ElseIf String.IsNullOrEmpty(txtTitle.Text) Then
                txtTitle.Focus()
                Return

            ElseIf txtTitle.Text.Trim.Length > 50 Then
                MessageBox.Show("Title can not be longer than 50 letters/numbers")
                Return
            End If

            Me.buttCreate.Enabled = False

            If Edit_Mode Then
                Dim MA_Edits As New IDSS.Master_Account.Master_Account__Detail
                ' Edits go to a new object filled from MA_Editting's compiled form, so MA_Editting
                ' itself is not changed by this save.
                MA_Edits.DeCompile(MA_Editting.Compile)

                MA_Edits.Loc_IDs = locs_list
                MA_Edits.Title = txtTitle.Text.Trim

                ' Header 210 tags this as a save, which Conn__Data_Arrived matches when the reply
                ' comes back.
                IDSS.WCF_Engine.Send_Data__Phaseout(210, MA_Edits.Compile, "", 0, 0, 0, 0, IDSS.WCF_Engine.Sections.Location_Settings, 0)

            Else
                ' With nothing checked the list is just "*". A create sends that as an empty
                ' string, while a save sends "*" unchanged.
                If locs_list = "*" Then locs_list = ""

                ' A create sends the ID list and trimmed title as separate arguments under header
                ' 200, the value Conn__Data_Arrived checks for its reply.
                IDSS.WCF_Engine.Send_Data__Phaseout(200, locs_list, txtTitle.Text.Trim, 0, 0, 0, 0, IDSS.WCF_Engine.Sections.Location_Settings, 0)

            End If
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Button Create", FILE_TAG, False)
        End Try


    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Removes the handler added in Load so a closed form no longer receives responses.
    ''' </summary>
    Private Sub frm_Master_Account__Create_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Conn__Data_Arrived
    End Sub
End Class
