Partial Public Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer


#Region "      Module Level Variables  "


#Region "      Filters   "

    Dim Filter__Tax_Area As String = ""
    Dim Filter__Tax_Areas As New List(Of String)

    Dim Task_Filter_Activated As Boolean = False

#End Region


#Region "      Load Section   "

    ''' <summary>
    ''' Evaluated once per form instance, when field initializers run and before
    ''' InitializeComponent, so the ID stays fixed for the life of this screen.
    ''' </summary>
    Dim My_Page_ID As Long = IDSS.Misc.Get_Special_ID()
    Dim MA_Loc_IDs As New List(Of Long)

    Dim Selected_Loc_IDs As New List(Of Long)


    Friend Working_Jobs As New List(Of IDSS.Accounting.ACall__Detail)

    ''' <summary>
    ''' Pull ranges are taken out first-in, first-out.
    ''' </summary>
    Dim Pull_Request As New Queue(Of IDSS.Call_Storage.Pull_Range__Detail)

    Dim Pulled_Jobs As New List(Of Guid)

#End Region


#Region "      Tallies Section   "

    Dim Location_Totals As New List(Of Tot_Detail)
    Dim Tech_Totals As New List(Of Tot_Detail)

    ''' <summary>
    ''' One row of the tech or location tally: how many of its jobs stand under each process flag.
    ''' </summary>
    Public Class Tot_Detail
        Public Title As String
        Public Per_ID As String
        Public Loc_ID As Long
        Public Complete As Integer
        Public Unconfirmed As Integer
        Public Pending As Integer
        Public Confirmed As Integer
        Public Unreported As Integer

        ''' <summary>
        ''' Adds n jobs under process flag pf (0 to 3); Complete counts them all. Any other flag,
        ''' such as the -1 of Location_Tech_Totals__Update, changes nothing.
        ''' </summary>
        Public Sub Add(ByVal pf As Integer, ByVal n As Integer)
            Select Case pf
                Case 0 : Unconfirmed += n
                Case 1 : Pending += n
                Case 2 : Confirmed += n
                Case 3 : Unreported += n
                Case Else : Exit Sub
            End Select
            Complete += n
        End Sub
        ''' <summary>
        ''' One record of the tally replies (2010/2012 per tech, 2020/2022 per location): the tech or
        ''' location ID, then the job counts under process flags 0 to 3, each ended by "|"; "~" ends
        ''' the record.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String = Cut(sBlock, "~")
            Per_ID = Cut(s, "|")
            Loc_ID = sLong(Per_ID)
            For pf As Integer = 0 To 3
                Add(pf, sInt(Cut(s, "|")))
            Next
        End Sub
    End Class

#End Region


#Region "      Multi-Select Section   "

    Dim Multi_Selected As Boolean = False
    Dim Only_Run_Once As Boolean = False

    Dim menu__Selected_Jobs As New List(Of IDSS.Accounting.ACall__Detail)
#End Region


#Region "      Verify Jobs Form   "

#End Region


#Region "      Lookup Section   "

#End Region


#Region "      DI Buttons   "

    Dim Digital_Invoice_List As New List(Of IDSS.EI.Invoice_Builder)

    Dim Pull_DI_Active As Boolean = False

    Dim Location__Mode As Boolean = False

    Dim ReCal_Total As Integer = 0
#End Region


#Region "      Deposit Buttons   "
    Dim Deposit_List As New List(Of IDSS.Accounting.Deposit__Detail)
#End Region


#Region "      Assign Accounts Section   "

    Dim Selected_Accounts As New List(Of IDSS.Accountsx.Account__Detail)

#End Region


#Region "      Authorization Adjustments   "

    Dim Auth_Adjustments As New List(Of IDSS.Accounting.Auth_Adjustment__Detail)


    Dim Auth_Adjustments__Order As New List(Of AA_Order_Detail)

    ''' <summary>
    ''' Upper bound 6 gives seven slots, indices 0 through 6; each holds its type's default value
    ''' until assigned.
    ''' </summary>
    Dim AA_Slot(6) As AA_Order_Detail

    ''' <summary>
    ''' An authorization adjustment and the AA column (1 to 6) of the job grids that shows it.
    ''' </summary>
    Public Class AA_Order_Detail
        Public Title As String
        Public Slot As Integer
    End Class


    Dim Pay_Breakdown__Active As Boolean = False
#End Region


#Region "      Pay_Period   "

    Dim PP_Drop_Headers As New List(Of IDSS.Accounting.PP_Drop_Header__Detail)
    Dim isSetup As Boolean = False
    Dim isPP_Loaded As Boolean = False

#End Region


#Region "      Location Searching   "
    Dim Filtered_Location As Long = 0
    Dim Location_Search_Mode As Boolean = False

#End Region


#Region "      Search Date     "

    Dim Date_Selection__Mode As Integer = 0

    Dim Date_Selection__Days As New List(Of DateTime)

    Dim Date_Selection__Labels As New List(Of Label)

#End Region


#Region "      Show Job     "

    Dim Show_Job__Step As Integer = 0

#End Region

#End Region


    ''' <summary>
    ''' Field initializers run before this body, so the lists and queue already exist if designer
    ''' code raises control events.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if releasing components throws.
        Try
            ' Components are released only on an explicit Dispose, not from the finalizer, where
            ' other managed objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
