''' <summary>
''' Hosts an overrides control in a standalone form, either to start a new override for a location
''' or to open an existing one. Load wires the control's events: a change is re-raised as this
''' form's Change_Made and then the form closes, while cancel just closes it.
''' </summary>
Public Class frm_Overrides
    Public Event Change_Made()
    Public Sub New(ByVal Target_Location As IDSS.Location.Location__Detail, ByVal is_MA As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IDSS.Core.setDefault_Font(Me)
        Me.Uc_Overrides1.Setup(True)
        Me.Uc_Overrides1.set_Location_Detail(Target_Location)
        Me.Uc_Overrides1.New_Override(is_MA, False)

    End Sub
    ''' <summary>
    ''' Unlike the first constructor, this selects an existing override instead of starting a new
    ''' one, and applies the default font last.
    ''' </summary>
    Public Sub New(ByVal Target_Location As IDSS.Location.Location__Detail, ByVal Target_O As IDSS.Location.Override__Detail, ByVal isMA As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Uc_Overrides1.Setup(True)
        Me.Uc_Overrides1.set_Location_Detail(Target_Location)
        Me.Uc_Overrides1.Select_Override(Target_O, isMA)
        IDSS.Core.setDefault_Font(Me)
    End Sub
    Private Sub frm_Overrides_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Handlers are attached in Load, so events the control raises during constructor setup are
        ' not forwarded.
        AddHandler Me.Uc_Overrides1.Change_Made, AddressOf Me.uc_Overrides1__Change_Made
        AddHandler Me.Uc_Overrides1.Cancel_Pressed, AddressOf Me.Uc_Overrides1__Cancel_Pressed
        Me.Uc_Overrides1.Hide_Top()
    End Sub
    Private Sub Uc_Overrides1__Cancel_Pressed()
        Me.Close()
    End Sub
    Private Sub uc_Overrides1__Change_Made()
        ' Raised before Close so subscribers are told while the form is still open.
        RaiseEvent Change_Made()
        Me.Close()
    End Sub

    Private Sub Uc_Overrides1_Load(sender As Object, e As EventArgs)

    End Sub
End Class
