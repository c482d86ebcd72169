Imports WelroTra.PRIRELOR.Call_Storage
Imports System.Data.SqlClient
Imports System.Threading
Imports Janus.Windows.UI.Dock
Imports Newtonsoft.Json
Imports Microsoft.Web.WebView2.Core

Partial Public Class frm_Accounting_Manager
    Inherits System.Windows.Forms.Form

#Region " Enumerations "


#End Region
#Region " Standard Variables "
    ''' <summary>
    ''' This is taken once per form instance and passed with each server request from this screen.
    ''' </summary>
    Dim my_Page_ID As Long = IDSS.Misc.Get_Special_ID
    Dim Working_AccountDetail_Spot As Int32 = 0
    ' This variable will represent the spot in either the Account, and if we're dealing with insurance, the claim 
#End Region
#Region " Specialized Variables "
    ''' <summary>
    ''' Jobs waiting for Fast Pay; Speed_Pay_All__Next takes one off per call.
    ''' </summary>
    Dim Speed_Pay_Update_List As Queue(Of Guid) = New Queue(Of Guid)
    Dim Mark_Ref As String = ""
    Dim Pull_Request As Queue(Of IDSS.Call_Storage.Pull_Range__Detail) = New Queue(Of IDSS.Call_Storage.Pull_Range__Detail)
    Dim Pulled_Jobs As List(Of Guid) = New List(Of Guid)
    ' This variable tracks the loc_ID of our selected entry, and is only used when GETTING account for them
    '   We cannot force GxAccount to lock to only one location
    ''' <summary>
    ''' This list must hold at least one location before accounts can be refreshed.
    ''' </summary>
    Dim Selected_Loc_ID As List(Of Long) = New List(Of Long)
    Dim Spark_Data As List(Of IDSS.AR_Importer.Torsarix_Detail) = New List(Of IDSS.AR_Importer.Torsarix_Detail)
    Dim Spark_Clipboard As String = ""
    Dim Spark_Total As Double = 0
    ' Holds the selected MA entry
    Private Add_Payment_Jobs As List(Of Guid) = New List(Of Guid)
    ' Holds items that we've added to the collection at the same time when we are adding payments
    Dim Add_Payment_Mode As Boolean = False
    ' We lock the form in 'add payment' mode if we've added a payment to a record that has results from the server
#End Region


#Region " Form Specific Functions and Classes "

#End Region
#Region " Basic Form Functions "

    Dim Can_Close As Boolean = True
    ''' <summary>
    ''' These are bold and regular fonts kept per form instance.
    ''' </summary>
    Dim oFB As Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point)
    ' Regular font
    Dim oFR As Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point)
    Private Sub buttRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRefresh.Click

        ' The request always sends Selected_Loc_ID as its location list, so an empty list is
        ' refused here before anything else changes.
        If Selected_Loc_ID.Count = 0 Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Refresh Accounts")
            Exit Sub
        End If

        ' The button is disabled before sending. Nothing in this handler turns it back on.
        buttRefresh.Enabled = False
        ' Only the From date is cut back to midnight, so the range begins at the start of that
        ' day. For example, 3/5 14:30 becomes 3/5 00:00.
        Dim D1 As Date = New Date(dtpFrom.Value.Year, dtpFrom.Value.Month, dtpFrom.Value.Day, 0, 0, 0, 0)
        ' The To value is pushed to the last moment of its day, so jobs later that day stay
        ' inside the range.
        Dim D2 As Date = New Date(dtpTo.Value.Year, dtpTo.Value.Month, dtpTo.Value.Day, 23, 59, 59, 999)

        ' The range is stored on the form before the request is sent, so it reflects what was
        ' asked for rather than any later change to the pickers.
        Accounts_By_Date__End = D2
        Accounts_By_Date__Start = D1

        tpAccounts_By_Date.Text = "Accounts by Date: " & D1.ToShortDateString & " - " & D2.ToShortDateString
        ' The request carries the start date, the end date and the AutoNum of the selected MA
        ' entry as strings, with the chosen location IDs as a separate array. The dates are
        ' formatted through IDSS.Date_TS.SDT.
        IDSS.WCF_Engine.SendData(6100, IDSS.WCF_Engine.Sections.Reporting, 0, my_Page_ID, New String() {IDSS.Date_TS.SDT(D1), IDSS.Date_TS.SDT(D2), CStr(Selected_MA.AutoNum)}, Selected_Loc_ID.ToArray, Nothing)
    End Sub

    Public Sub New()
        InitializeComponent()
        IDSS.Core.setDefault_Font(Me)
    End Sub

    Private Sub frm_Accounting_Manager_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' This clears this form's entry in form_shell_ID once the form is disposed.
        form_shell_ID(my_ID) = Nothing
    End Sub
#End Region

End Class
