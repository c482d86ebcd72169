' Renders one of three printable views in the form's browser control, wb, and prints or previews
' whatever it shows. Each constructor stores its source data and a print type, and the Load
' handler then runs the matching builder. Build_Window fills the call template from resources,
' Build_EventLog assembles an HTML table of log entries, and a receipt navigates the browser to a
' generated URL. The print type must match the constructor used, because each builder reads only
' the fields its own constructor sets. Text from the call and log fields is mostly HTML-encoded by
' HtmlText before it replaces a placeholder.
Namespace PRIRELOR.Calls
Public Class frm_Print_Window

    ''' <summary>
    ''' Receipt constructor: the type is fixed to EI_Receipt, so Load navigates to the URL built
    ''' from EI_UID and the account's MA_ID. SelectedMA must not be Nothing, or Load throws when it
    ''' reads MA_ID.
    ''' </summary>
    Sub New(EI_UID As Guid, SelectedMA As Master_Account.Master_Account__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Target_Type = Print_Types.EI_Receipt
        Target_UID = EI_UID
        Selected_MA = SelectedMA
    End Sub
    ''' <summary>
    ''' The Load handler branches on this value to choose how the page is built.
    ''' </summary>
    Enum Print_Types
        Call_Detail
        Event_Log
        EI_Receipt
    End Enum
    ''' <summary>
    ''' Source data for each print type. Only the fields set by the constructor in use are filled,
    ''' and the rest keep their defaults.
    ''' </summary>
    Private Target_List As List(Of IDSS.EventLog.Event_Log__Detail)
    Private Target_Call As Call__Detail
    Private Target_Type As Print_Types
    Private Vis_ID As String
    Private Call_UID As String
    Private Target_UID As Guid
    Private Selected_MA As Master_Account.Master_Account__Detail
    ''' <summary>
    ''' Target_Call is read only when printType is Call_Detail. Passing Event_Log here leaves
    ''' Target_List and Call_UID as Nothing, and Build_EventLog then fails.
    ''' </summary>
    Public Sub New(Call_Detail As Call__Detail, printType As Print_Types)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Target_Call = Call_Detail
        Target_Type = printType

    End Sub
    ''' <summary>
    ''' VisID fills the Customer line, and CallUID fills both the page title and the Call ID line.
    ''' </summary>
    Public Sub New(Event_Logs As List(Of IDSS.EventLog.Event_Log__Detail), printType As Print_Types,
                   VisID As String, CallUID As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Target_List = Event_Logs
        Target_Type = printType
        Vis_ID = VisID
        Call_UID = CallUID

    End Sub
    ''' <summary>
    ''' Load runs after a constructor has set the fields. Each branch fills wb, either by setting
    ''' DocumentText or by Navigate, and both load the page asynchronously.
    ''' </summary>
    Private Sub frm_Print_Window_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Target_Type = Print_Types.Call_Detail Then

            Build_Window(Target_Call)

        ElseIf Target_Type = Print_Types.Event_Log Then
            Build_EventLog()

        ElseIf Target_Type = Print_Types.EI_Receipt Then

            wb.Navigate(EI.mgr.Generate_URL(Target_UID, Selected_MA.MA_ID))


        End If
    End Sub

    ''' <summary>
    ''' Builds the header with XC1 and XC2 markers, renders one table row per entry, and splices all
    ''' rows in place of XXXXX5. Target_List and Call_UID must not be Nothing, or the For Each or
    ''' the ToString call throws.
    ''' </summary>
    Friend Sub Build_EventLog()
        Dim strHTML As String
        strHTML = ""
        strHTML = "<head><title>" & HtmlText(Call_UID.ToString) & "</title>
    <style type=""text/css"">
         .border2 {
            

        margin-bottom: 0;
            
          /*width: 625px;*/
            text-align: Center
           
        }
        .auto-style1 {
            font-size: large;
        }
        .auto-style2 {
            height: 23px;
        }
        .auto-style3 {
            width: 143px;
        }
        .auto-style4 {
            height: 23px;
            width: 143px;
        }
        .auto-style5 {
            width: 156px;
        }
        .auto-style6 {
            height: 23px;
            width: 156px;
        }

         .border3 {
            

        margin-bottom: 0;
            padding-left: 0;
          width: 625px;
            text-align: left
           
        }

        .container {
           
            padding-right: 4px;
            vertical-align: middle;
            position: inherit
        }

          .border1{
            margin-top: 0;
            
            border-left: 3px solid;
            border-left-color: #b3b3b3;
            border-left-color: #b3b3b3;
            
            border-right-color: #b3b3b3;
         width: 625px;
         height: auto;
          
          border-bottom-color: #b3b3b3;
         
          padding-top: 4px;
          padding-bottom: 4px;
          margin-right:0px;
          margin-left:0px;
         overflow-wrap: normal;
             min-height: 100px;
overflow: hidden;
          
    </style>
</head>
<p>
    <div class="" border2"">

        <h1>Event Log</h1>

    </div>
      <div class=""border3"">

        <div class=""container"">

            <strong>Customer:</strong> XC1 <br />

            <strong>Call ID: </strong>XC2

    </div>

        </div>
    <!--<span class=""auto-style1"">Event Log</span><br />-->
    <br />
    </p>
<table style=""width:100%;"" class=""border1"">
XXXXX5
</table>"


        ' The header markers are replaced before the rows are inserted, so an "XC1" in log text is
        ' never touched.
        strHTML = strHTML.Replace("XC1", HtmlText(Vis_ID))
        strHTML = strHTML.Replace("XC2", HtmlText(Call_UID))

        Dim LinesString As String
        LinesString = ""

        ' FirstLine leaves its row open. Altline starts with the closing tag for that row and then
        ' adds a complete shaded row, so each pair of entries makes one plain row and one shaded
        ' row.
        Dim FirstLine As String
        FirstLine = "<tr>
        <td Class=""auto-style3"">x1</td>
        <td class=""auto-style5"">x2</td>
        <td>x3</td>"
        Dim Altline As String
        Altline = "</tr>
    <tr>
        <td class=""auto-style4"" style=""background-color: #E4E4E4"">x1</td>
        <td class=""auto-style6"" style=""background-color: #E4E4E4"">x2</td>
        <td class=""auto-style2"" style=""background-color: #E4E4E4"">x3</td>
    </tr>"

        ' Alt flips on every entry: the first, third and later odd entries use FirstLine, and the
        ' even entries use Altline.
        Dim Alt As Boolean
        Alt = False
        Dim TempString As String = ""
        For Each E In Target_List
            If Alt = True Then
                Alt = False
                TempString = Altline

            Else
                Alt = True
                TempString = FirstLine

            End If
            ' Month, day and hour print without leading zeros and minutes always print as two
            ' digits. The slash and the AM/PM designator follow the current culture.
            TempString = TempString.Replace("x1", E.DT_Stamp.ToString("M/d/yyyy h:mm tt"))
            TempString = TempString.Replace("x2", HtmlText(E.sAction))
            ' When present, the longer message appears below the short one after a line-break tag.
            ' Otherwise only the short message is shown.
            If String.IsNullOrEmpty(E.sLMsg) = False Then
                TempString = TempString.Replace("x3", HtmlText(E.sMsg) & "</br>" & HtmlText(E.sLMsg))
            Else
                TempString = TempString.Replace("x3", HtmlText(E.sMsg))

            End If
            LinesString = LinesString & TempString

        Next
        strHTML = strHTML.Replace("XXXXX5", LinesString)

        ' The print buttons act on the document loaded here.
        Me.wb.DocumentText = strHTML

    End Sub
    ''' <summary>
    ''' Parses a fixed field string into a new call and renders it through Build_Window, without the
    ''' data a constructor would supply.
    ''' </summary>
    Private Sub Setup_Fake_Data()

        Dim String1 As String

        String1 = "20180530141751100hg95kshg95ks10hg95ks1105201210516042hg95kshg95ksjuAfj420180530141837037hg95ksORL-08-026hg95ks31hg95ks1021201515212373hg95kshg95ksjuAfj420180530141842973hg95ksORL-08-026hg95ks1hg95ksORL-08-026hg95kshg95ksjuAfj420180530144806807hg95ksORL-08-026hg95ks3hg95ksORL-08-026hg95kshg95ksjuAfj420180530144926703hg95kshg95ks21hg95ks1021201515212373hg95kseta 4mins tech statedhg95ksjuAfj4"

        Dim ThisCall As New Call__Detail

        ThisCall.DeCompile_5(String1)
        ' Debug fake data for the view here.
        Build_Window(ThisCall)
    End Sub
    ''' <summary>
    ''' Each Replace swaps one XXX marker in the Print_Call_Template resource for a call field. A
    ''' marker the template lacks is simply left alone.
    ''' </summary>
    Friend Sub Build_Window(Selected_Job As Call__Detail)

        Dim strHTML As String = My.Resources.Print_Call_Template

        strHTML = strHTML.Replace("XXX01", HtmlText(Selected_Job.Cus_Name))
        strHTML = strHTML.Replace("XXX02", HtmlText(Selected_Job.Address))
        strHTML = strHTML.Replace("XXX03", HtmlText(Selected_Job.Phone_CallBack))
        strHTML = strHTML.Replace("XXX04", HtmlText(Selected_Job.Business))

        strHTML = strHTML.Replace("XXX05", HtmlText(Selected_Job.Add_Cross))
        strHTML = strHTML.Replace("XXX06", HtmlText(Selected_Job.Call_UID.ToString))
        strHTML = strHTML.Replace("XXX07", HtmlText(Selected_Job.Cancel_Reason))

        strHTML = strHTML.Replace("XXX22", HtmlText(Selected_Job.Referral))
        strHTML = strHTML.Replace("XXX23", HtmlText(Selected_Job.LocCity))

        strHTML = strHTML.Replace("XXX24", HtmlText(Selected_Job.Extra_Notes))

        strHTML = strHTML.Replace("XXX25", HtmlText(Selected_Job.MeetAt))

        strHTML = strHTML.Replace("XXX08", HtmlText(Selected_Job.Car_Model))
        strHTML = strHTML.Replace("XXX09", HtmlText(Selected_Job.Car_Make))
        strHTML = strHTML.Replace("XXX10", HtmlText(Selected_Job.Car_Year))
        strHTML = strHTML.Replace("XXX11", HtmlText(Selected_Job.Car_Color))

        ' The price is formatted as currency in the current culture before encoding, for example
        ' 45 becomes "$45.00" under en-US.
        strHTML = strHTML.Replace("XXX12", HtmlText(Selected_Job.Price_Quoted.ToString("c")))
        strHTML = strHTML.Replace("XXX26", HtmlText(Selected_Job.Task))

        strHTML = strHTML.Replace("XXX13", HtmlText(Selected_Job.RCName))
        strHTML = strHTML.Replace("XXX14", HtmlText(Selected_Job.RCMem))
        strHTML = strHTML.Replace("XXX15", HtmlText(Selected_Job.RCPO))
        Dim tPerson As Personnel.Personnel__Detail
        ' Tech_Direct is looked up as a person. When the lookup returns Nothing, the stored value
        ' prints in place of a name, and the dispatcher and closer below fall back the same way.
        tPerson = Personnel.mgr.Get_Per(Selected_Job.Tech_Direct)

        If IsNothing(tPerson) Then
            strHTML = strHTML.Replace("XXX16", HtmlText(Selected_Job.Tech_Direct))

        Else
            strHTML = strHTML.Replace("XXX16", HtmlText(tPerson.Get_Name))

        End If

        strHTML = strHTML.Replace("XXX17", Selected_Job.Status.ToString)

        strHTML = strHTML.Replace("XXX18", HtmlText(Selected_Job.InvoiceNum))
        tPerson = Personnel.mgr.Get_Per(Selected_Job.Dispatched_By)
        If IsNothing(tPerson) Then
            strHTML = strHTML.Replace("XXX19", HtmlText(Selected_Job.Dispatched_By))

        Else
            strHTML = strHTML.Replace("XXX19", HtmlText(tPerson.Display_Name))

        End If

        ' The closer is looked up here, but the name is used only in the closed-status branch
        ' below.
        tPerson = Personnel.mgr.Get_Per(Selected_Job.Disp_Closed)

        strHTML = strHTML.Replace("XXX27", Selected_Job.StatusDate.Dispatched)
        ' The status is compared by its underlying number against the private enum's bounds. A
        ' status outside that range blanks both the completion date and the closer.
        If Selected_Job.Status >= ENUM_Call__Status_Types.Cancelled AndAlso
            Selected_Job.Status <= ENUM_Call__Status_Types.Billing Then
            strHTML = strHTML.Replace("XXX28", Selected_Job.StatusDate.CompleteJob)

            If IsNothing(tPerson) Then
                strHTML = strHTML.Replace("XXX20", HtmlText(Selected_Job.Disp_Closed))

            Else
                strHTML = strHTML.Replace("XXX20", HtmlText(tPerson.Display_Name))

            End If
        Else
            strHTML = strHTML.Replace("XXX28", "")
            strHTML = strHTML.Replace("XXX20", "")
        End If

        ' XXX21 is always cleared, whatever the call holds.
        strHTML = strHTML.Replace("XXX21", "")

        ' Now() converts to text in the current culture's date and time format. The marker is
        ' matched with its tags, which the encoded field text can't hold, so a "T1" in the call's
        ' own text (a T100, say) stays.
        strHTML = strHTML.Replace("<p>Printed T1</p>", "<p>Printed " & Now() & "</p>")

        ' Matched with its heading tags in the same way, so a "Loc" in the call's own text
        ' (Locust Street, say) stays.
        strHTML = strHTML.Replace("<h2>Loc</h2>", "<h2>" & HtmlText(Selected_Job.Loc) & "</h2>")

        ' YYY001 receives the call UID without encoding.
        strHTML = strHTML.Replace("YYY001", Selected_Job.Call_UID.ToString)


        Me.wb.DocumentText = strHTML

    End Sub


    ''' <summary>
    ''' WebUtility.HtmlEncode escapes characters such as &lt;, &gt; and &amp;. A Nothing input
    ''' returns Nothing, and String.Replace with a Nothing replacement removes the marker, so empty
    ''' fields print blank.
    ''' </summary>
    Private Shared Function HtmlText(value As String) As String
        Return Global.System.Net.WebUtility.HtmlEncode(value)
    End Function

    Private Sub buttPrint_Click(sender As Object, e As EventArgs) Handles buttPrint.Click
        ' WebBrowser.Print sends the loaded document to the default printer without a dialog.
        wb.Print()
    End Sub

    Private Sub buttPrint_Details_Click(sender As Object, e As EventArgs) Handles buttPrint_Details.Click
        wb.ShowPrintDialog() 'Show the print dialog that contains the printer options
    End Sub

    Private Sub buttPrintPreview_Click(sender As Object, e As EventArgs) Handles buttPrintPreview.Click
        wb.ShowPrintPreviewDialog() 'Shows the print preview dialog
    End Sub

    Private Sub buttTips_Click(sender As Object, e As EventArgs) Handles buttTips.Click
        ' Each click creates and shows a new tip form without blocking this one.
        Dim TipForm As New frm_Print_Window__Tip
        TipForm.Visible = True
        TipForm.BringToFront()

    End Sub

    ''' <summary>
    ''' The closed statuses of a call, Completed (4) to Repair_Fee (11) in Call_Status: only these
    ''' print a completion date and who closed the call.
    ''' </summary>
    Private Enum ENUM_Call__Status_Types As Byte
        ''' <summary>
        ''' Both bounds take their numbers from Pulsar_Call_Screen.Call_Status, so the closed-status
        ''' range check in Build_Window follows that enum's numbering.
        ''' </summary>
        Cancelled = Pulsar_Call_Screen.Call_Status.Completed
        Billing = Pulsar_Call_Screen.Call_Status.Repair_Fee
    End Enum
End Class
End Namespace
