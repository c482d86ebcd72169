' Edits one assessment's settings and question list, sending changes to the server through
' WCF_Engine and applying its replies. Settings edits go through the Control_Lock: its Save event
' builds a modified copy and sends it under header 8740. Only the server's reply then replaces
' Selected_Assessment and raises Assessment_Updated. Question edits come back from
' frm_Assessment_Question windows and are merged into Questions; the whole list is then
' re-encoded, sent under header 8730, and the grid is redrawn. Replies are matched to this form by
' my_page_id and handled on the form's thread.
Imports WelroTra.PRIRELOR

Public Class frm_Assessment
#Region "   Dec"
    ''' <summary>
    ''' Tags every request this form sends, and Connection_Response ignores any reply whose Page_ID
    ''' differs, so other open forms don't act on this form's replies.
    ''' </summary>
    Private my_page_id As Long = Misc.Get_Special_ID

    Public Selected_Assessment As Assessments.Assessment__Detail

    Private Question_Data As String ' this is the raw data to break apart from tblassessment.question

    Private Questions As New List(Of Assessments.Question__Detail)
    Private Const FILE_TAG As String = "frm_Assessment"
    ''' <summary>
    ''' Save_Question_Data appends this marker after the encoded questions, and the constructor
    ''' passes the same marker to Cut on the incoming text.
    ''' </summary>
    Private Const Question_MKey As String = "92>./"

    Private pLock1 As Control_Lock
#End Region
#Region "   Init"
    Sub New(ByVal Selected_Assessmentx As Assessments.Assessment__Detail, ByVal Question_Datax As String)

        InitializeComponent()
        Me.Selected_Assessment = Selected_Assessmentx
        Me.Question_Data = Cut(Question_Datax, Question_MKey)


        ' The lock covers the title, template, enable, customer page and send time controls, and
        ' its Save event is the only path that sends header 8740.
        pLock1 = New Control_Lock(pbItemLock, txtTitle, cmbCustomerTemplate, cbEnable, cbGenerate_Customer_page, dtpSendoutTime)
        AddHandler pLock1.Save, AddressOf pLock1__Save
    End Sub
    Private Sub pLock1__Save()

        Dim pSAssessment As New Assessments.Assessment__Detail
        pSAssessment.DeCompile(Selected_Assessment.Compile)


        pSAssessment.Title = txtTitle.Text.Trim
        pSAssessment.Assess_Enabled = cbEnable.Checked
        pSAssessment.Cus_Page__Send_Time = dtpSendoutTime.Value
        pSAssessment.Cus_Page__Enable = cbGenerate_Customer_page.Checked
        WCF_Engine.SendData(8740, WCF_Engine.Sections.Location_Settings, 0, my_page_id, New String() {pSAssessment.Compile}, Nothing, Nothing)

    End Sub

    Private Sub frm_Assessment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setDefault_Font(Me)
        ' Message
        AddHandler WCF_Engine.Req.Response, AddressOf Connection_Response

        txtTitle.Text = Selected_Assessment.Title

        dtpSendoutTime.Value = Selected_Assessment.Cus_Page__Send_Time

        cmbCustomerTemplate.Text = Selected_Assessment.getCustomer_Template
        cbEnable.Checked = Selected_Assessment.Assess_Enabled
        cbGenerate_Customer_page.Checked = Selected_Assessment.Cus_Page__Enable


        ' init questions
        Dim alsaVan As String = Me.Question_Data

        ' Each pass decodes one question and appends it in order, and the loop stops only when
        ' alsaVan is Nothing or empty, so empty Question_Data gives an empty list.
        While Not String.IsNullOrEmpty(alsaVan)
            Dim p1 As New Assessments.Question__Detail
            p1.DeCompile(alsaVan)
            Questions.Add(p1)
        End While

        With gx
            .RootTable = New Janus.Windows.GridEX.GridEXTable
            ' gx_MouseUp reads this hidden ID column to find the clicked question in Questions.
            .RootTable.Columns.Add("ID").Visible = False
            .RootTable.Columns.Add("QCode")
            With .RootTable.Columns.Add("Question")
                .WordWrap = True
                .Width = 200
            End With
            With .RootTable.Columns.Add("Answers")
                .WordWrap = True
                .MaxLines = 100
                .Width = 600
            End With

            ' Refresh_Questions fills a preview area of up to 20 lines with each row's answers.
            .RootTable.PreviewRow = True
            .RootTable.PreviewRowLines = 20
        End With


        Refresh_Questions()

    End Sub
    Private Sub frm_Assessment_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Detaching on close stops replies from reaching a closed form's Invoke.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub
    Private Sub Refresh_Questions()
        ' Rebuilds the grid from scratch so row order matches Questions; it runs after load and
        ' after every insert or update.
        gx.ClearItems()

        For Each p0 In Questions
            With gx.AddItem
                .BeginEdit()
                .Cells("ID").Value = p0.ID
                .Cells("QCode").Value = p0.QCode
                .Cells("Question").Value = p0.getQuestion
                .Cells("Answers").Value = p0.getAnswers

                .PreviewRowText = p0.getAnswers
                .PreviewRowVisible = True

                .EndEdit()
            End With
        Next
    End Sub

    Private Sub gx_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count = 0 Then Return

        ' Only the first selected row is used, and if no question has that ID, nothing opens.
        Dim ID As Long = gx.SelectedItems(0).GetRow.Cells("ID").Value
        For Each p0 In Questions
            If p0.ID = ID Then
                Dim p1 As New frm_Assessment_Question(p0)
                p1.Show()
                AddHandler p1.Question_Updated, AddressOf frm_Assessment_Question__Question_Updated

                Exit For
            End If
        Next
    End Sub
    Private Sub buttAddQuestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAddQuestion.Click
        Dim pnew As New frm_Assessment_Question
        pnew.Show()
        AddHandler pnew.Question_Inserted, AddressOf frm_Assessment_Question__Question_Inserted
    End Sub
    Private Sub frm_Assessment_Question__Question_Inserted(ByVal selectedQuestion As Assessments.Question__Detail)
        ' add to the question list

        Questions.Add(selectedQuestion)
        Save_Question_Data()

        Refresh_Questions()
    End Sub
    Private Sub frm_Assessment_Question__Question_Updated(ByVal selectedQuestion As Assessments.Question__Detail)
        For Each p0 In Questions
            If p0.ID = selectedQuestion.ID Then
                ' Updating the existing entry in place keeps its position, and if no ID matches,
                ' the unchanged list is still saved and redrawn.
                p0.DeCompile(selectedQuestion.Compile)
                Exit For
            End If
        Next

        Save_Question_Data()

        Refresh_Questions()
    End Sub
    Private Sub Save_Question_Data()
        ' Every save resends the full list, so three questions become three compiled records
        ' joined, followed by Question_MKey.
        Question_Data = ""

        For Each p0 In Questions
            Question_Data &= p0.Compile
        Next

        ' AutoNum ties the question text to this assessment, and the reply arrives as header 8730.
        WCF_Engine.SendData(8730, WCF_Engine.Sections.Location_Settings, 0, my_page_id, New String() {Question_Data & Question_MKey}, _
                          New Long() {Selected_Assessment.AutoNum}, Nothing)

    End Sub

    Private Sub Connection_Response(ByVal r As WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> my_page_id Then Return


            If r.Section = WCF_Engine.Sections.Location_Settings Then
                ' Invoke runs the action on the form's thread because it changes controls.
                Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection_Response__Action), r)
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try
    End Sub
    Private Sub Connection_Response__Action(ByVal r As WCF_Engine.Request_Details)
        Try
            If r.Section = WCF_Engine.Sections.Location_Settings Then
                Select Case r.header
                    Case 8730
                        ' A failed question save reveals buttQuestionFailed for a resend, and the
                        ' local Questions list keeps the unsaved changes.
                        If r.Result_to_Boolean = False Then
                            buttQuestionFailed.Enabled = True
                            buttQuestionFailed.Visible = True
                        End If

                    Case 8740
                        If r.Results Then
                            pLock1.Save_Success()

                            ' On success the assessment decoded from the server's reply, not the
                            ' local copy, becomes current before listeners are told.
                            Selected_Assessment.DeCompile(r.s(0).ToString)

                            RaiseEvent Assessment_Updated(Selected_Assessment)
                        Else
                            pLock1.Save_Failed()

                        End If

                End Select

            End If

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try
    End Sub

    Private Sub buttQuestionFailed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttQuestionFailed.Click
        ' The button stays disabled during the retry and is enabled again only if that save fails
        ' too.
        buttQuestionFailed.Enabled = False
        Save_Question_Data()
    End Sub

#End Region
    ''' <summary>
    ''' Raised only after a successful 8740 reply, carrying the assessment decoded from that reply.
    ''' </summary>
    Public Event Assessment_Updated(ByVal Selected_Assessment As Assessments.Assessment__Detail)

End Class
