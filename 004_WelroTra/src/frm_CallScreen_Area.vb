''' <summary>
''' Shows up to three blocks of text on separate tabs and asks the named user to confirm reading
''' them before the form closes. Each non-empty text fills both a plain text box and a browser
''' control, while an empty text removes its tab. The plain text boxes are hidden on load, so only
''' the browser views are seen.
''' </summary>
Public Class frm_CallScreen_Area

    Public Sub New(ByVal sText As String, ByVal sLSText As String, ByVal sName As String, ByVal cBack As Color, ByVal cFront As Color, ByVal sLoc As String, ByVal sIM_Info As String)
        InitializeComponent()

        If sText <> "" Then
            txtText.Text = sText
            ' Line breaks become <br/> because the browser renders the text as HTML, where a bare
            ' CRLF collapses to a space.
            wbRoadside.DocumentText = sText.Replace(vbCrLf, "<br/>")
        Else
            ' If all three texts are empty, the form shows no tabs at all.
            TabControl1.TabPages.Remove(tpBB)
        End If

        If sLSText <> "" Then
            txtLSText.Text = sLSText
            wbLS.DocumentText = sLSText.Replace(vbCrLf, "<br/>")
        Else
            TabControl1.TabPages.Remove(tplsBB)
        End If

        If sIM_Info <> "" Then
            txtImportInfo.Text = sIM_Info
            wbII.DocumentText = sIM_Info.Replace(vbCrLf, "<br/>")
        Else
            TabControl1.TabPages.Remove(TabPage1)
        End If

        buttClose.Text = "I " + sName + " have read the information above."

        lblTitle.Text = sLoc
        lblTitle.ForeColor = cFront
        lblTitle.BackColor = cBack
    End Sub

    Private Sub frm_CallScreen_Area_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtImportInfo.Visible = False
        txtLSText.Visible = False
        txtText.Visible = False
    End Sub

    Private Sub buttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClose.Click
        Me.Close()
    End Sub

    Private Sub frm_CallScreen_Area_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Need to prevent junk errors
        TabControl1.Controls.Remove(wbII)
        ' The three browser controls are disposed here while the form closes.
        wbII.Dispose()

        TabControl1.Controls.Remove(wbLS)
        wbLS.Dispose()

        TabControl1.Controls.Remove(wbRoadside)
        wbRoadside.Dispose()
    End Sub
End Class
