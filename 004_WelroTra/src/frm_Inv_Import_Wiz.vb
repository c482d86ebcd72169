''' <summary>
''' Runs a two-step import wizard: on load it asks for a file and reads its text, then the Next and
''' Back buttons move iStep between 0 and 1 and set the label, picture and button states for that
''' step.
''' </summary>
Public Class frm_Inv_Import_Wiz
    ''' <summary>
    ''' Step 0 shows the column-order instructions and step 1 follows it; only the Next and Back
    ''' handlers change this value.
    ''' </summary>
    Dim iStep As Integer = 0
    Private Sub frm_Inv_Import_Wiz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim ofd As New OpenFileDialog
            ' Cancelling the dialog leaves the form open with no file read.
            If ofd.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            If IO.File.Exists(ofd.FileName) = False Then
                Exit Sub
            End If

            Dim data = IO.File.ReadAllText(ofd.FileName)

        Catch ex As Exception
            ' Any read error is shown as a message, and the form still opens.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub buttNext_Click(sender As Object, e As EventArgs) Handles buttNext.Click

        ' Only step 0 moves forward; at step 1 this just redraws the same step.
        Select Case iStep
            Case 0
                iStep = 1
        End Select
        Show_Step()
    End Sub
    Private Sub Show_Step()
        Select Case iStep
            Case 1
                lblStep.Text = ""
                buttBack.Enabled = True
                buttNext.Enabled = False
        End Select
    End Sub

    Private Sub buttBack_Click(sender As Object, e As EventArgs) Handles buttBack.Click
        ' Back from step 1 restores step 0's text, picture and button states directly, without
        ' calling Show_Step.
        Select Case iStep
            Case 1
                iStep = 0
                lblStep.Text = "Step 1)  Make sure your Columns are in the following order;" & vbCrLf & vbCrLf &
                           "Title, SKU, Cost of Part, Retail Price, Mfg, and Notes"
                pbStep1.Visible = True
                buttBack.Enabled = False
                buttNext.Enabled = True
        End Select
    End Sub


End Class
