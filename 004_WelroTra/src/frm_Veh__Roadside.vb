''' <summary>
''' Administrator window (frm_Admin_Settings, buttRoadside_Veh / buttLocksmith_Veh) that shows the
''' vehicle makes and models the program holds (PRIRELOR.MM.Mgr): pick a make to see its models with
''' their entry type, body type, doors, references, nicknames and years.
''' </summary>
Public Class frm_Veh__Roadside
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks between the roadside lists (Make_List, Model_List) and the locksmith lists (LSMakes,
    ''' LSModels) for both makes and models.
    ''' </summary>
    Private ReadOnly Is_Roadside As Boolean
    Private WithEvents lstMakes As New ListBox With {.Dock = DockStyle.Left, .Width = 220, .IntegralHeight = False}
    Private lvModels As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .GridLines = True}

    Public Sub New(ByVal is_Roadside As Boolean)
        Me.Is_Roadside = is_Roadside
        Text = IIf(is_Roadside, "Roadside Vehicles", "Locksmith Vehicles")
        Size = New Size(900, 600)
        StartPosition = FormStartPosition.CenterScreen
        For Each c In {"Model", "ID", "Entry", "Type", "Doors", "References", "Nicknames", "Years"}
            lvModels.Columns.Add(c, 100)
        Next
        ' Docked controls are laid out from the last added, so the left-docked make list takes its
        ' edge first and the filled model view takes what remains.
        Controls.Add(lvModels)
        Controls.Add(lstMakes)
    End Sub

    Private Sub frm_Veh__Roadside_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim makes = If(Is_Roadside, PRIRELOR.MM.Mgr.Make_List, PRIRELOR.MM.Mgr.LSMakes)
        ' If the chosen list is Nothing, the make list stays empty.
        If IsNothing(makes) Then Exit Sub
        lstMakes.FormattingEnabled = True
        ' The list holds the make objects themselves and shows each one by Name, so the selection
        ' can be cast back to Make__Detail.
        AddHandler lstMakes.Format, Sub(s, ev) ev.Value = ev.ListItem.Name
        For Each m In makes.OrderBy(Function(x) x.Name)
            lstMakes.Items.Add(m)
        Next
    End Sub

    Private Sub lstMakes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMakes.SelectedIndexChanged
        ' Clearing first means that no selection, or no model list, leaves the view empty.
        lvModels.Items.Clear()
        Dim make As PRIRELOR.MM.Make__Detail = TryCast(lstMakes.SelectedItem, PRIRELOR.MM.Make__Detail)
        If IsNothing(make) Then Exit Sub
        Dim models = If(Is_Roadside, PRIRELOR.MM.Mgr.Model_List, PRIRELOR.MM.Mgr.LSModels)
        If IsNothing(models) Then Exit Sub
        For Each m In models.Where(Function(x) x.Make_ID = make.MyID).OrderBy(Function(x) x.Name)
            Dim it = lvModels.Items.Add(m.Name)
            it.SubItems.Add(m.MyID.ToString)
            it.SubItems.Add(m.Entry__Type)
            it.SubItems.Add(m.Model__Type)
            it.SubItems.Add(m.Door__Types)
            it.SubItems.Add(m.Ref__Models)
            it.SubItems.Add(m.NickNames)
            ' Years appear comma-joined, for example "2019,2020".
            it.SubItems.Add(String.Join(",", m.Years))
        Next
        ' After each fill, columns are sized to their headers, not to their contents.
        lvModels.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub
End Class
