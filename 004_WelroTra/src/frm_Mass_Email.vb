' Sends one HTML message to every listed person whose address contains "@" and whose update alerts
' are on. The typed body is merged into an HTML template, where line breaks become <br> and the
' recipient's ID fills the unsubscribe link. The result is Base64-encoded from UTF-8 and handed to
' the WCF engine. A copy goes first to the current user, and the bulk send runs only after a Yes
' on the preview.
Imports System.Text
Imports WelroTra.PRIRELOR

Public Class frm_Mass_Email

    Private Sub buttSendOut_Click(sender As Object, e As EventArgs) Handles buttSendOut.Click
        Send_Mass_Email(txtSubject.Text.Trim,
                        txtBody.Text.Trim)
    End Sub

    Private Sub Send_Mass_Email(Subject As String,
                                body As String)
        Dim bC As String = body
        ' Only the confirmation preview is cut to 200 characters; the full body is still sent.
        If bC.Length > 200 Then bC = bC.Substring(0, 200).Trim

        ' The template has two marker strings that Build_Body replaces: one for the message text
        ' and one inside the unsubscribe link for the person's ID.
        Dim bodySource = "<html>
  <head>

    <meta http-equiv=""content-type"" content=""text/html; charset=utf-8"">
    <title></title>
  </head>
  <body text=""#000000"" bgcolor=""#FFFFFF"">
    I(#8akAK2<p><br>
    </p>
    <p><br>
    </p>
    <p><br>
    </p>
    <hr size=""2"" width=""100%"">
    <p align=""center""><img moz-do-not-send=""true""
        src=""https://www.company.example/images/logo72.png"" alt=""""
        height=""72"" width=""72""><br>
    </p>
    <p>Pulsar Links</p>
    <p>Office Line: <b>555.010.0100</b><br>
      Primary Email: <b>support@company.example</b><br>
      Community: <a moz-do-not-send=""true""
        href=""https://www.facebook.com/groups/000000000000000/"">Facebook</a><br>
    </p>
    <p><br>
      Received this email in error?<br>
      Unsubscribe link:&nbsp; <a moz-do-not-send=""true""
href=""https://emailactions.example/unsubscribe.aspx?x=532@#oraS"">Unsubscribe</a><br>
    </p>
  </body>
</html>
"

        ' The sender's own copy goes out before the prompt, so it is sent even if the bulk send is
        ' then declined.
        Dim p As PRIRELOR.Personnel.Personnel__Detail = PRIRELOR.Personnel.Mgr.Get_Per(My_Settings.MeMe.ID)
        Dim body__Stored = Build_Body(body, My_Settings.MeMe, bodySource)
        body__Stored = Convert.ToBase64String(Encoding.UTF8.GetBytes(body__Stored))
        Send_Email(p.Contact_Email,
                   Subject,
                   body__Stored, 0)

        ' No and Cancel both stop here.
        If MessageBox.Show(Subject & vbCrLf & vbCrLf &
                           bC,
                           "Mass Email",
                           MessageBoxButtons.YesNoCancel) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

        Dim counter As Integer = 0
        ' Entries with no address, no "@", or alerts off are skipped and not counted.
        For Each per As IDSS.Personnel.Personnel__Detail In PRIRELOR.Personnel.Mgr.Personnel_List
            If String.IsNullOrEmpty(per.Contact_Email) Then Continue For
            If Not per.Contact_Email.Contains("@") Then Continue For
            If Not per.Alert_Updates Then Continue For

            ' Rebuilt per person because each recipient's ID goes into the unsubscribe link.
            body__Stored = Build_Body(body, per, bodySource)
            body__Stored = Convert.ToBase64String(Encoding.UTF8.GetBytes(body__Stored))
            Send_Email(per.Contact_Email,
                       Subject,
                       body__Stored, 0)
            counter += 1
        Next

        ' Shows how many people passed the filters and were sent mail.
        MsgBox(counter)
    End Sub

    Private Function Build_Body(insert As String,
                                ByRef p As PRIRELOR.Personnel.Personnel__Detail,
                                ByRef bSource As String) As String
        Dim bBody = insert
        ' Line breaks are converted before insertion, so the template's own line breaks stay as
        ' they are.
        bBody = bBody.Replace(vbCrLf, "<br>")

        bBody = bSource.Replace("I(#8akAK2", bBody)
        ' The ID is substituted after the text is inserted, so an ID marker typed in the message
        ' would also be replaced.
        bBody = bBody.Replace("532@#oraS", p.ID)

        Return bBody
    End Function

    Private Sub Send_Email(sTarget As String,
                           sSubject As String,
                           sBody As String,
                           pageid As Long)
        ' Target, subject and encoded body travel as a three-string array; both callers pass page
        ' ID 0.
        PRIRELOR.WCF_Engine.SendData(3610,
                           PRIRELOR.WCF_Engine.Sections.Active_Jobs,
                           0,
                           pageid,
                           New String() {sTarget,
                                         sSubject,
                                         sBody},
                           Nothing,
                           Nothing)
    End Sub

    Private Sub frm_Mass_Email_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtVersion.Text = Versioning.Current_Version
    End Sub

    Private Sub buttPulsarUpdate_Click(sender As Object, e As EventArgs) Handles buttPulsarUpdate.Click
        ' The version line comes first, and it later becomes its own <br>-separated line in the
        ' HTML.
        Dim body = "Pulsar Desktop
Version " & txtVersion.Text.Trim & "

" & txtBody.Text.Trim
        Send_Mass_Email("Pulsar Desktop Update " & txtVersion.Text.Trim,
                        body)
    End Sub
End Class
