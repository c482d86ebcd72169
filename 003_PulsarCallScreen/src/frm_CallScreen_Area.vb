''' <summary>
''' Displays up to three text blocks on separate tabs, removing each tab whose text is empty, then
''' sets a title label from sLoc with the given colours. Its one button reads "I &lt;sName&gt; have
''' read the information above." and closes the form.
''' </summary>
Public Class frm_CallScreen_Area
    'Allows us to create the form as a type
    Public Sub New(ByVal sText As String, ByVal sLSText As String, ByVal sName As String, ByVal cBack As Color, ByVal cFront As Color, ByVal sLoc As String, _
                   ByVal sIM_Info As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' In Visual Basic, Nothing compares equal to "", so a null argument also removes its tab.
        If sText <> "" Then
            txtText.Text = sText
        Else
            TabControl1.TabPages.Remove(tpBB)
        End If
        If sLSText <> "" Then
            txtLSText.Text = sLSText
        Else
            TabControl1.TabPages.Remove(tplsBB)
        End If
        If sIM_Info <> "" Then
            txtImportInfo.Text = sIM_Info
        Else
            TabControl1.TabPages.Remove(TabPage1)
        End If
        buttClose.Text = "I " & sName & " have read the information above."
        lblTitle.Text = sLoc
        lblTitle.ForeColor = cFront
        lblTitle.BackColor = cBack


    End Sub


    Private Sub frm_CallScreen_Area_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub buttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClose.Click
        ' Closing the form only happens when the acknowledgement button is pressed.
        Me.Close()
    End Sub
End Class
