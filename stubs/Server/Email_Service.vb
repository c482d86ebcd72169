' Stand-in server (TPopServer): the maker's e-mail service (com.pulsar.emailport.IService1, at
' TPop's pulsar/emailport endpoint), which can't be had: Email Call, the mass e-mail of Settings and
' the techs' e-mailed dispatches (PRIRELOR.Email) send through it; the Admin Options' Mass Email
' sends through the section request Active_Jobs 3610. No mail leaves this machine:
' each message is kept as a file of its own in the data folder's "mail" folder (its addressee,
' sender, subject and body, a message file as a mail program reads it), and the send is answered.
Imports System.ServiceModel

Public Module Email_Store
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 3610 (frm_Mass_Email, one a person): s = {to, subject, Base64 of the UTF-8 HTML body}; kept from the sender.
        add("Active_Jobs", 3610, Function(r)
                                     Keep(r.S_(0), r.S_(1), Text.Encoding.UTF8.GetString(Convert.FromBase64String(r.S_(2))), r.Session?.Per_ID, True)
                                     Return "True"
                                 End Function)
    End Sub

    ''' <summary>Keeps one message as mail/&lt;stamp&gt;.eml; answers the file's name.</summary>
    Public Function Keep(sTarget As String, sSubject As String, sBody As String, sFrom As String, is_HTML As Boolean) As String
        Dim folder = Path.Combine(Store.Data_Folder, "mail")
        Directory.CreateDirectory(folder)
        Dim name As String
        SyncLock Lock
            name = Stamps.Next_Stamp() & ".eml"
            File.WriteAllText(Path.Combine(folder, name),
                              "To: " & sTarget & vbCrLf & "From: " & sFrom & vbCrLf & "Subject: " & sSubject & vbCrLf & "Date: " & Now.ToString("r") & vbCrLf &
                              "Content-Type: " & If(is_HTML, "text/html", "text/plain") & "; charset=utf-8" & vbCrLf & vbCrLf & sBody)
        End SyncLock
        Log.Write("mail to " & sTarget & " (" & sSubject & ") kept as mail/" & name)
        Return name
    End Function
End Module

''' <summary>The e-mail service's send under the names and actions of TPop's proxy (com.pulsar.emailport.IService1).</summary>
<ServiceContract(Name:="IService1", Namespace:="http://tempuri.org/")>
Public Interface IEmailport
    <OperationContract(Action:="http://tempuri.org/IService1/Email_Submit__Fire", ReplyAction:="http://tempuri.org/IService1/Email_Submit__FireResponse")>
    Sub Email_Submit__Fire(code As String, sTarget As String, sSubject As String, sBody As String, sFrom As String, Is_HTML As Boolean)
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Email_Service
    Implements IEmailport

    Public Sub Email_Submit__Fire(code As String, sTarget As String, sSubject As String, sBody As String, sFrom As String, Is_HTML As Boolean) Implements IEmailport.Email_Submit__Fire
        Email_Store.Keep(sTarget, sSubject, sBody, sFrom, Is_HTML)
    End Sub
End Class
