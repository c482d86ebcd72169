' Builds the accounting form from its designer controls, keeps the ID passed at creation, and
' holds per-form state such as the view, flags and lists; disposal releases designer components.
Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    Dim Current_View As Byte = 0 'Keep track of where we are looking...

#Region "Initialize"
    ''' <summary>
    ''' Designer controls must exist before the ID is stored.
    ''' </summary>
    Public Sub New(ByVal bID As Byte)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        my_ID = bID
    End Sub

    ''' <summary>
    ''' Field initializers run once per form, before the constructor body.
    ''' </summary>
    Dim My_Page_ID As Long = IDSS.Misc.Get_Special_ID()
    Dim Digital_Invoice_List As New List(Of IDSS.EI.Invoice_Builder)
    ''' <summary>
    ''' Dim x(0) gives one element, index zero.
    ''' </summary>
    Dim PersonnelID(0) As String
    Dim PersonnelPointer(0) As Integer
    Dim PersonnelPID(0) As String
    Dim Auth_Adjustments As New List(Of IDSS.Auth_Adjustment)
    Dim Pull_Active As Boolean = False
    Dim Pull_DI_Active As Boolean = False
    Dim Screen_Closing As Boolean = False
    Dim Working_Detail_Spot As Integer = 0
    Dim Working_To_Change As Integer = 0
    Dim Loaded_Already As Boolean = False
    Dim Location__Mode As Boolean = False
    Dim Auth_Q As New Queue
    Dim Order_Set As Boolean = False
    Dim Save_Changes__Active As Boolean = False

    ''' <summary>
    ''' Components are released only on explicit disposal, not finalization.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Call Information"
#End Region

End Class
