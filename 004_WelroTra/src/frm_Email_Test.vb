''' <summary>
''' Sends one of two test commands over TCP_Con when its button is clicked, and disables that
''' button. It fills two list views when the reply is passed to Responce_Arrived or
''' Responce2_Arrived. The handler then starts a countdown, and Timer1 re-enables the button when
''' the countdown ends. Each button's counter is the only state shared between its reply handler and
''' the timer.
''' </summary>
Public Class frm_Email_Test

    ''' <summary>
    ''' Ticks left before buttEmailTest is re-enabled; zero means no countdown is running.
    ''' </summary>
    Dim iGmail_Tick As Integer = 0
    Dim iLSF_Tick As Integer = 0


    Private Sub buttEmailTest_Click(sender As Object, e As EventArgs) Handles buttEmailTest.Click
        buttEmailTest.Enabled = False
        TCP_Con.Send_Data("30010test this")
    End Sub

    Public Sub Responce_Arrived(Data As String)
        Dim Messages As String = CutIt(Data, "<")

        ' The whole of Data is split here, not only the CutIt result, so the two list views are
        ' filled from different text.
        Dim New_Msgs() As String = Messages.Split(vbCrLf)
        Dim Prior_Msgs() As String = Data.Split(vbCrLf)
        lvCurrent.Items.Clear()
        lvPrior.Items.Clear()

        Dim s As String
        For Each s In New_Msgs
            If s <> "" Then
                lvPrior.Items.Add(s.Trim)
            End If
        Next

        For Each s In Prior_Msgs
            If s <> "" Then
                lvCurrent.Items.Add(s.Trim)
            End If
        Next

        ' At the 950 ms interval set on load, six ticks re-enable the button about 5.7 seconds
        ' after the reply.
        iGmail_Tick = 6
    End Sub

    Private Sub buttRefreshLSF_Click(sender As Object, e As EventArgs) Handles buttRefreshLSF.Click
        buttRefreshLSF.Enabled = False
        TCP_Con.Send_Data("30020test this")
    End Sub
    Public Sub Responce2_Arrived(Data As String)
        Dim Messages As String = CutIt(Data, "<")

        Dim New_Msgs() As String = Messages.Split(vbCrLf)
        Dim Prior_Msgs() As String = Data.Split(vbCrLf)
        lvCurrent_LSF.Items.Clear()
        lvLog_LSF.Items.Clear()

        Dim s As String
        For Each s In New_Msgs
            If s <> "" Then
                lvLog_LSF.Items.Add(s.Trim)
            End If
        Next

        For Each s In Prior_Msgs
            If s <> "" Then
                lvCurrent_LSF.Items.Add(s.Trim)
            End If
        Next

        iLSF_Tick = 6
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Counters count down only while positive, so a button disabled by a click stays disabled
        ' until its reply handler sets its counter.
        If iGmail_Tick > 0 Then
            iGmail_Tick -= 1
            If iGmail_Tick = 0 Then
                buttEmailTest.Enabled = True
            End If
        End If
        If iLSF_Tick > 0 Then
            iLSF_Tick -= 1
            If iLSF_Tick = 0 Then
                buttRefreshLSF.Enabled = True
            End If
        End If

    End Sub

    Private Sub frm_Email_Test_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Interval = 950
        Timer1.Start()
    End Sub

    Private Sub lblStatus1_Click(sender As Object, e As EventArgs) Handles lblStatus1.Click, Label3.Click

    End Sub
End Class
