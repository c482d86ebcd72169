' Sets up the royalty sheet form in one of two modes chosen by the constructor: viewing a stored
' report, or building a new one from supplied breakdown details. The Load handler reads the flags
' the constructors set and resets the page. It then either prepares and calculates a new report,
' or fills the screen from the stored report data and locks verification. Rate text boxes are
' saved as one delimited user setting whenever the user edits one, and Show_Rates restores them in
' the same fixed order outside view mode.
Imports Janus.Windows
Imports Janus.Windows.GridEX

Imports SYSAREN_Classes.SYSAREN_Main
Namespace PRIRELOR.Master_Account.Royalties
Partial Public Class frm_Royalty_Sheet
    Inherits System.Windows.Forms.Form

    Private my_page_id As Long = Get_Special_ID()
    ''' <summary>
    ''' A non-empty value marks a new report; only the breakdown constructor sets it, and Load then
    ''' takes the Setup_View path instead of Fill_Screen.
    ''' </summary>
    Private New_Report_Data As String = ""
    Public Event Refresh_List As Refresh_ListEventHandler
    Public Event Admin_Update_Record As Admin_Update_RecordEventHandler

#Region " Refresh List Event "
#End Region

#Region " LOGIC To Accept either new data or previous reports "
    ''' <summary>
    ''' View-mode constructor; IsAdmin decides in Load whether the admin menu strip is shown.
    ''' </summary>
    Public Sub New(ByVal RD As Royalty_Report__Detail, ByVal IsAdmin As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Selected_RR = RD
        Is_View = True
        Is_Admin = IsAdmin
    End Sub
    Public Sub New(ByVal RD As Royalty_Report__Detail)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Selected_RR = RD
        Is_View = True
        Is_Admin = False
    End Sub
    ''' <summary>
    ''' New-report constructor: keeps the four breakdown details and sets New_Report_Data so Load
    ''' builds the sheet rather than reading stored report data.
    ''' </summary>
    Public Sub New(ByVal RD As Royalty_Report__Detail, ByVal Core_Data As Royalty_Breakdown__Detail, ByVal RCG25 As Royalty_Breakdown__Detail, ByVal RC25L As Royalty_Breakdown__Detail, ByVal NA As Royalty_Breakdown__Detail)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Selected_RR = RD
        New_Report_Data = "x"
        Is_View = False
        Is_Admin = False
        xNA = NA
        xCore = Core_Data
        xRC_25L = RC25L
        xRC_G25 = RCG25
    End Sub
    ''' <summary>
    ''' Starts from an empty report detail with no new-report marker, so Load still takes the
    ''' Fill_Screen path with that empty detail's data.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Selected_RR = New Royalty_Report__Detail
        Is_View = False
        Is_Admin = False
    End Sub

    Private Sub frm_Royalty_Sheet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Is_Admin Then
            MenuStrip1.Visible = True
        Else
            MenuStrip1.Visible = False
        End If

        cbVerify.Enabled = True
        cbVerify.Checked = False
        Me.buttSubmit_Report.Visible = True
        Me.buttSubmit_Report.Enabled = False
        Me.buttPost_Changes.Visible = False
        ' Subscribed here and removed in FormClosing, so a closed form stops receiving responses.
        AddHandler Req.Response, AddressOf Connection__Data_Arrived


        Page__Reset()
        If String.IsNullOrEmpty(New_Report_Data) = False Then
            Setup_View(New_Report_Data)
            Me.buttSubmit_Report.Visible = True
            Calculate()
            Return
        End If

        ' Existing report: show stored data, keep verification checked and locked, and hide both
        ' the submit and post buttons.
        Fill_Screen(Me.Selected_RR.Data)
        Me.cbVerify.Checked = True
        Me.cbVerify.Enabled = False
        Me.buttPost_Changes.Visible = False
        Me.buttSubmit_Report.Visible = False


    End Sub
    Private Sub frm_Royalty_Sheet_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler Req.Response, AddressOf Connection__Data_Arrived
    End Sub

#End Region


    Private Sub txtRA_Rate_CM_Sales_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRA_Rate_MC2_Sales.TextChanged, txtLS_Rate_NA_Sales.TextChanged, txtLS_Rate_CM_Sales.TextChanged, txtLS_Rate_MC_Sales.TextChanged, txtLS_Rate_MC2_Sales.TextChanged, txtRA_Rate_NA_Sales.TextChanged, txtRA_Rate_CM_Sales.TextChanged, txtRA_Rate_MC_Sales.TextChanged, txtOU_Rate_NA_Sales.TextChanged, txtOU_Rate_CM_Sales.TextChanged, txtOU_Rate_MC_Sales.TextChanged, txtOU_Rate_MC2_Sales.TextChanged, txtAD_Fee.TextChanged
        ' Reacts only when the edited box has focus, so the assignments in Show_Rates do not save
        ' once for each box as it is filled.
        If sender.Focused = False Then Return
        ' All thirteen boxes are joined, each followed by "AK*3", in the order Show_Rates reads
        ' them back. For example, 12% in every box gives "12%AK*312%AK*3…", ending with the
        ' delimiter. Changing this order means changing Show_Rates too.
        My.Settings.Royalty_Settings = txtRA_Rate_CM_Sales.Text.Trim & "AK*3" & _
        txtRA_Rate_MC_Sales.Text.Trim & "AK*3" & _
                txtRA_Rate_NA_Sales.Text.Trim & "AK*3" & _
        txtLS_Rate_CM_Sales.Text.Trim & "AK*3" & _
        txtLS_Rate_MC_Sales.Text.Trim & "AK*3" & _
        txtLS_Rate_NA_Sales.Text.Trim & "AK*3" & _
        txtOU_Rate_CM_Sales.Text.Trim & "AK*3" & _
         txtOU_Rate_MC_Sales.Text.Trim & "AK*3" & _
        txtOU_Rate_NA_Sales.Text.Trim & "AK*3" & _
         txtAD_Fee.Text.Trim & "AK*3" & _
        txtOU_Rate_MC2_Sales.Text.Trim & "AK*3" & _
        txtLS_Rate_MC2_Sales.Text.Trim & "AK*3" & _
        txtRA_Rate_MC2_Sales.Text.Trim & "AK*3"
        My.Settings.Save()
    End Sub


    Private Sub Show_Rates()
        ' View mode keeps the report's own figures instead of the user's saved rates.
        If Me.Is_View = True Then
            Return
        End If


        ' Values are read in the order the TextChanged handler wrote them. That order is RA, LS
        ' and OU for CM, MC and NA, then the AD fee, then the MC2 boxes in OU, LS, RA order.
        If String.IsNullOrEmpty(My.Settings.Royalty_Settings) = False Then
            Dim X As String = My.Settings.Royalty_Settings
            Me.txtRA_Rate_CM_Sales.Text = Cut(X, "AK*3")
            Me.txtRA_Rate_MC_Sales.Text = Cut(X, "AK*3")
            Me.txtRA_Rate_NA_Sales.Text = Cut(X, "AK*3")

            Me.txtLS_Rate_CM_Sales.Text = Cut(X, "AK*3")
            Me.txtLS_Rate_MC_Sales.Text = Cut(X, "AK*3")
            Me.txtLS_Rate_NA_Sales.Text = Cut(X, "AK*3")

            Me.txtOU_Rate_CM_Sales.Text = Cut(X, "AK*3")
            Me.txtOU_Rate_MC_Sales.Text = Cut(X, "AK*3")
            Me.txtOU_Rate_NA_Sales.Text = Cut(X, "AK*3")

            Me.txtAD_Fee.Text = Cut(X, "AK*3")
            Me.txtOU_Rate_MC2_Sales.Text = Cut(X, "AK*3")
            Me.txtLS_Rate_MC2_Sales.Text = Cut(X, "AK*3")
            Me.txtRA_Rate_MC2_Sales.Text = Cut(X, "AK*3")
        Else
            ' With nothing saved yet, every rate box, including the AD fee, defaults to 12%.
            Me.txtRA_Rate_CM_Sales.Text = "12%"
            Me.txtRA_Rate_MC_Sales.Text = "12%"
            Me.txtRA_Rate_NA_Sales.Text = "12%"

            Me.txtLS_Rate_CM_Sales.Text = "12%"
            Me.txtLS_Rate_MC_Sales.Text = "12%"
            Me.txtLS_Rate_NA_Sales.Text = "12%"

            Me.txtOU_Rate_CM_Sales.Text = "12%"
            Me.txtOU_Rate_MC_Sales.Text = "12%"
            Me.txtOU_Rate_NA_Sales.Text = "12%"
            Me.txtAD_Fee.Text = "12%"

            Me.txtRA_Rate_MC2_Sales.Text = "12%"
            Me.txtLS_Rate_MC2_Sales.Text = "12%"
            Me.txtOU_Rate_MC2_Sales.Text = "12%"

        End If

    End Sub

End Class
End Namespace
