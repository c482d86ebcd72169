Namespace PRIRELOR.EI
Public Class frm_Invoice
    ''' <summary>
    ''' IB is assigned only by the Invoice_Builder constructor, and Load hands that same instance to
    ''' every user control it sets up.
    ''' </summary>
    Dim IB As Invoice_Builder
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(Target_IB As Invoice_Builder)
        InitializeComponent()
        IB = Target_IB
    End Sub

    Private Sub frm_Invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Load reads IB, so the form must be built with the Invoice_Builder constructor.
        UcEI_Customer1.Setup(IB)
        ' The locksmith tab is dropped only when all three locksmith fields are empty; otherwise
        ' it is filled.
        If String.IsNullOrEmpty(IB.Work_Performed) And String.IsNullOrEmpty(IB.LS__Parts) And String.IsNullOrEmpty(IB.LS__Labor) Then
            tcRoot.TabPages.Remove(Me.tpLocksmith)
        Else
            UcEI_LS_Invoice1.Setup(IB)
        End If

        ' The service and payment controls are set up whether or not the locksmith tab was
        ' removed.
        UcEI_Service1.Setup(IB)
        UcEI_Payment1.Setup(IB)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()

    End Sub

End Class

Public Class Service_Agreements__Detail
    'Agreement_Detail

    Public Title As String
    Public Agreement As String
    Private Target_Services As String
    Public Agreement_Type As String
    Public AutoNum As Integer
    Public GMT_Updated As Date
    Public Sub New()
        'Blank Constructor
    End Sub
    Public Target_Services_List As New List(Of Guid)
    Public Function getServices_Titles() As String

        ' An empty list means the agreement covers every service.
        If Target_Services_List.Count = 0 Then Return "All Services"
        Return Services.Mgr.get_Service_Titles_By_IDs(Target_Services_List)
    End Function


#Region "Basics"
    Private Const key_mid As String = "AbjP"
    Private Const key_end As String = "+whpP"

    ''' <summary>
    ''' Fields are written in a fixed order (AutoNum, Title, Agreement, service IDs,
    ''' Agreement_Type), each followed by key_mid, then key_end is appended.
    ''' </summary>
    Public Function Compile() As String
        Dim sREt As String = ""

        sREt &= AutoNum.ToString & key_mid
        sREt &= Title & key_mid
        sREt &= Agreement & key_mid
        Dim slist As String = ""
        For Each anId In Target_Services_List
            ' Every ID gets a trailing comma, e.g. "id1,id2,".
            slist &= anId.ToString & ","
        Next
        ' Compile also refreshes the private Target_Services field as a side effect.
        Target_Services = slist
        sREt &= Target_Services & key_mid
        sREt &= Agreement_Type & key_mid

        sREt &= key_end
        Return sREt
    End Function

    Public Sub DeCompile(ByRef sBlock As String)
        Dim block = Cut(sBlock, key_end)

        ' Fields are read back in exactly the order Compile writes them, so adding a field means
        ' changing both methods together.
        AutoNum = sInt(Cut(block, key_mid))
        Title = Cut(block, key_mid)
        Agreement = Cut(block, key_mid)
        Target_Services = Cut(block, key_mid)
        Agreement_Type = Cut(block, key_mid)
        Dim sTemp = Target_Services
        Target_Services_List.Clear()
        Do While Not String.IsNullOrEmpty(sTemp)
            Dim Agid As Guid = sGuid(Cut(sTemp, ","))
            ' IDs that come back as Guid.Empty are not added to the list.
            If Not Agid = Guid.Empty Then
                Target_Services_List.Add(Agid)
            End If
        Loop

    End Sub
#End Region
End Class
End Namespace
