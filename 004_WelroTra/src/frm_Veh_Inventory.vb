' Shows one vehicle's inventory in a window titled after that vehicle, with the parts list filling
' the active-parts tab.
Imports WelroTra.PRIRELOR.Inventory
Imports WelroTra.PRIRELOR.Vehicles
Public Class frm_Veh_Inventory
    Dim inv As Inventory_Details
    Dim Selected_Vehicle As Vehicle_Details
    Public Sub New(ByRef Selected_Vehiclex As Vehicle_Details, ByRef invx As Inventory_Details)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        inv = invx
        ' Load reads both fields, so neither may be Nothing when the form is shown.
        Selected_Vehicle = Selected_Vehiclex
    End Sub
    Private Sub frm_Veh_Inventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Selected_Vehicle.Title
        Dim x As New ucInvList
        x.Setup(Nothing, inv)
        tpActiveParts.Controls.Add(x)
        ' Fill docking makes the list resize with the tab page.
        x.Dock = DockStyle.Fill
    End Sub
End Class
