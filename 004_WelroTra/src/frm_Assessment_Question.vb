Imports System.Windows.Forms
Public Class frm_Assessment_Question
    Private Selected_Question As IDSS.Assessments.Question__Detail
    ''' <summary>
    ''' Flipped once per answer block, so blocks alternate White and WhiteSmoke; the first block is
    ''' White. Deleting a block does not flip it back.
    ''' </summary>
    Private Other_Color As Boolean = False

    ''' <summary>
    ''' Working answers, kept apart from Selected_Question.Answers until buttSave_Click rebuilds
    ''' that list.
    ''' </summary>
    Private Answers As New List(Of IDSS.Assessments.Answer__Detail)

    Public Event Question_Updated(ByVal selectedQuestion As IDSS.Assessments.Question__Detail)
    Public Event Question_Inserted(ByVal selectedQuestion As IDSS.Assessments.Question__Detail)
    ''' <summary>
    ''' Set only by the constructors; it decides whether Load fills the fields and which event Save
    ''' raises.
    ''' </summary>
    Private Is_New As Boolean

    Public Sub New()
        Me.InitializeComponent()
        Me.Selected_Question = New IDSS.Assessments.Question__Detail
        Me.Is_New = True
    End Sub

    Public Sub New(selectedQuestion As IDSS.Assessments.Question__Detail)
        Me.InitializeComponent()
        Me.Selected_Question = selectedQuestion
        Me.Is_New = False
    End Sub
#Region "Form Functions"
    Private Sub frm_Assessment_Question_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IDSS.Core.setDefault_Font(Me)

        If Not Me.Is_New Then
            For Each x As IDSS.Assessments.Answer__Detail In Me.Selected_Question.Answers
                Dim per = New IDSS.Assessments.Answer__Detail
                per.DeCompile(x.Compile)
                Me.Answers.Add(per)
                Setup_Answer(per)
            Next

            Me.txtQuestion.Text = Me.Selected_Question.Question
            Me.txtQCode.Text = Me.Selected_Question.QCode
        End If
    End Sub
#End Region

    Private Sub NewAnswerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewAnswerToolStripMenuItem.Click
        Dim ans = New IDSS.Assessments.Answer__Detail
        Me.Answers.Add(ans)
        Setup_Answer(ans)
    End Sub
    ''' <summary>
    ''' Each control is added to a.Controls as well as to its parent, so buttDeleteAnswer_Click can
    ''' find and dispose every control of this answer.
    ''' </summary>
    Private Sub Setup_Answer(a As IDSS.Assessments.Answer__Detail)
        Me.Other_Color = Not Me.Other_Color
        Dim x As Color
        If Me.Other_Color Then
            x = Color.White
        Else
            x = Color.WhiteSmoke
        End If

        Dim l1 = New Label
        a.Controls.Add(l1)
        Me.pA.Controls.Add(l1)
        l1.Text = "Answer"
        l1.Padding = New Padding(0, 6, 0, 0)
        l1.Dock = DockStyle.Top
        ' BringToFront on a Top-docked control makes it dock after the ones already there, so the
        ' label, panel, label and box stack downward in creation order.
        l1.BringToFront()

        Dim p = New Panel
        Me.pA.Controls.Add(p)
        a.Controls.Add(p)
        p.Height = 20
        p.Dock = DockStyle.Top
        p.BringToFront()

        Dim b1 = New Button
        p.Controls.Add(b1)
        a.Controls.Add(b1)
        b1.Width = 126
        b1.Text = "Delete Answer"
        b1.Dock = DockStyle.Left
        ' The answer rides in Tag so the one shared click handler knows which block to remove.
        b1.Tag = a
        AddHandler b1.Click, AddressOf buttDeleteAnswer_Click

        Dim l11 = New Label
        p.Controls.Add(l11)
        a.Controls.Add(l11)
        l11.AutoSize = False
        l11.Dock = DockStyle.Left
        l11.Text = ""
        l11.Width = 40

        Dim tx1 = New TextBox
        p.Controls.Add(tx1)
        a.Controls.Add(tx1)
        tx1.Width = 200
        tx1.Dock = DockStyle.Left
        ' Keeping the boxes on the answer lets Save read them back without searching pA.
        a.txtAnswer = tx1
        tx1.BackColor = x

        Dim l2 = New Label
        a.Controls.Add(l2)
        Me.pA.Controls.Add(l2)
        l2.Text = "Result"
        l2.Padding = New Padding(0, 6, 0, 0)
        l2.Dock = DockStyle.Top
        l2.BringToFront()

        Dim tx = New TextBox
        Me.pA.Controls.Add(tx)
        a.Controls.Add(tx)
        tx.Height = 122
        tx.Dock = DockStyle.Top
        tx.ScrollBars = ScrollBars.Vertical
        tx.Multiline = True
        tx.BringToFront()
        a.txtResult = tx
        tx.BackColor = x

        ' A new answer shows whatever its Answer and Result hold by default.
        tx.Text = a.Result
        tx1.Text = a.Answer
    End Sub
    Private Sub buttDeleteAnswer_Click(sender As Object, e As EventArgs)
        Dim a = DirectCast(sender.Tag, IDSS.Assessments.Answer__Detail)
        ' Goes backward over a.Controls. Only controls placed directly in pA are removed from it;
        ' the panel's children are just disposed.
        For y As Integer = a.Controls.Count - 1 To 0 Step -1
            If Me.pA.Controls.Contains(a.Controls.Item(y)) Then
                Me.pA.Controls.Remove(a.Controls.Item(y))
            End If
            a.Controls.Item(y).Dispose()
        Next
        a.Controls.Clear()
        ' Leaving Answers means Save no longer copies this answer into the question.
        Me.Answers.Remove(a)
    End Sub
    Private Sub SaveQuestionToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Selected_Question.Question = Me.txtQuestion.Text.Trim
    End Sub
    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.Close()
    End Sub

    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        Me.Selected_Question.Question = Me.txtQuestion.Text.Trim
        Me.Selected_Question.QCode = Me.txtQCode.Text.Trim

        ' Cleared and rebuilt in Answers order, so deleted blocks drop out and new ones are
        ' appended.
        Me.Selected_Question.Answers.Clear()
        For Each x As IDSS.Assessments.Answer__Detail In Me.Answers
            ' Text is written back to the working answer first, so the Compile round trip carries
            ' the edits.
            x.Result = x.txtResult.Text.Trim
            x.Answer = x.txtAnswer.Text.Trim
            Dim per = New IDSS.Assessments.Answer__Detail
            per.DeCompile(x.Compile)
            Me.Selected_Question.Answers.Add(per)
        Next

        If Me.Is_New Then
            RaiseEvent Question_Inserted(Me.Selected_Question)
        Else
            RaiseEvent Question_Updated(Me.Selected_Question)
        End If
        Me.Close()
    End Sub
End Class
