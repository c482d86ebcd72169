Public Class frm_Report__Evaluation_Child

    Private Sub frm_Report__PaySummary_Child_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Appends twenty rows: thirteen category counts, one blank separator, then six totals. The
    ''' list is never cleared, so a second call adds the rows again.
    ''' </summary>
    Public Sub Work_This( _
        ByVal sData As String, _
        ByVal sBox As String, _
        ByVal iCount As Integer)

        ' A fresh ListViewItem is created before each Add because a ListView rejects the same item
        ' instance added twice.
        Dim lv As New ListViewItem

        'EX: <APPROPRIATE CONVERSATION / DIALOGUE><
        lv.Text = "Appropriate Conversation / Dialogue"
        ' Every row reads its count with the same CutIt(sBox, "<") call, so only the order of
        ' these blocks pairs each label with its value. Keep it in step with the EX samples.
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <SPEAKS CLEARLY AND AUDIBLY><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Speaks Clearly and Audibly"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <OPENS CALL APPROPRIATELY><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Opens Call Appropriately"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <CLOSES CALL APPROPRIATELY><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Closes Call Appropriately"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <ACTIVE LISTENING><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Active Listening"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <USE OF EFFECTIVE PROBING QUESTIONS><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Use of Effective Probing Questions"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <ACCURACY OF INFORMATION PROVIDED><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Accuracy of Information Provided"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <PROPER VERIFICATION OF INFORMATION / CONCERN><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Proper Verification of Information / Concern"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <APPROPRIATE ESCALLATION><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Appropriate Escalation"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <RESPECT TO CUSTOMERS><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Respect to Customers"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <FOLLOWS PROCEDURE / USES TOOLS EFFECTIVELY><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Follows Procedure / Uses tools effectively"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <DISPOSITION OF CALL><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Disposition of Call"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <OBTAINING CRITICAL INFORMATION><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Obtaining Critical Information"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        ' This spacer row has no count subitem and makes no CutIt call. It divides the category
        ' counts from the totals.
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = ""
        lvOutput.Items.Add(lv)

        'EX: <TOTAL PROBLEM CALLS><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Total Problem Calls"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <TOTAL ZERO OUTS><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Total Zero Outs"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <TOTAL GOOD EVALUATIONS><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Total Good Evaluations"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <AVERAGE % OF CALLS><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Average % of Calls"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <% OF GOOD CALLS><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "% of Good Calls"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

        'EX: <TOTAL CALLS><
        lv = New System.Windows.Forms.ListViewItem
        lv.Text = "Total Calls"
        lv.SubItems.Add(CutIt(sBox, "<"))
        lvOutput.Items.Add(lv)

    End Sub


End Class
