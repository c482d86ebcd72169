' Lists the vehicle pricing headers of one pricing profile in a hierarchical Janus GridEX grid,
' with one checkable parent row per header and child rows for its entries, and keeps the OK button
' enabled only while some row is checked. The constructor must set Selected_PP before Load runs,
' because Load reads it to fill both Master_Profile__SVP_List and the grid. Two nested structures
' parse delimited text into vehicle group records and their make/model items, looking up display
' names through MM.Mgr.
Namespace PRIRELOR.LORRILIA
Public Class frm_Pricing_Profile__Select_Group


    Public Selected_PP As Pricing_Profile__Detail
    ''' <summary>
    ''' Starts empty and gets the profile's headers appended on Load, so it holds nothing before the
    ''' form has loaded.
    ''' </summary>
    Public Master_Profile__SVP_List As New List(Of LORRILIA.Vehicle_Pricing_Header__Detail)

    Private Sub frm_Pricing_Profile__Select_Group_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Master_Profile__SVP_List.AddRange(Selected_PP.SVP__List.ToArray)

        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        gx.AllowChildTableGroups = True

        With gx.RootTable
            Dim Col As Janus.Windows.GridEX.GridEXColumn
            Col = New Janus.Windows.GridEX.GridEXColumn("Use", Janus.Windows.GridEX.ColumnType.CheckBox)
            Col.Selectable = True
            ' ActAsSelector lets this checkbox column set each row's IsChecked state, which
            ' gx_RowCheckStateChanged reads.
            Col.ActAsSelector = True
            gx.RootTable.Columns.Add(Col)

            Col = New Janus.Windows.GridEX.GridEXColumn("Group")
            gx.RootTable.Columns.Add(Col)

            ' The hidden ID column keeps each header's ID on its row without showing it.
            Col = New Janus.Windows.GridEX.GridEXColumn("ID")
            Col.Visible = False
            gx.RootTable.Columns.Add(Col)
        End With
        gx.Hierarchical = True
        Dim Child As Janus.Windows.GridEX.GridEXTable = New Janus.Windows.GridEX.GridEXTable()
        gx.RootTable.ChildTables.Add(Child)
        gx.RootTable.AllowChildTableGroups = Janus.Windows.GridEX.InheritableBoolean.True
        With Child
            Dim Col As Janus.Windows.GridEX.GridEXColumn
            Col = New Janus.Windows.GridEX.GridEXColumn("Entry")
            Child.Columns.Add(Col)
        End With

        ' Each header becomes one unchecked root row, followed by one child row for each entry in
        ' its Groups, labelled with G.Display.
        For Each SVP As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            Dim Row As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            Row.BeginEdit()
            Row.IsChecked = False
            Row.Cells.Item("Group").Value = SVP.Group
            Row.Cells.Item("ID").Value = SVP.ID
            Row.EndEdit()
            For Each G As Vehicle_Pricing___Detail In SVP.Groups
                ' Passing the parent row and the first child table places the entry under its
                ' header instead of at root level.
                Dim RowG As Janus.Windows.GridEX.GridEXRow = gx.AddItem(Row, gx.RootTable.ChildTables(0))
                RowG.BeginEdit()
                RowG.Cells.Item("Entry").Value = G.Display
                RowG.EndEdit()
            Next
        Next
        gx.AutoSizeColumns()

    End Sub

    Public Sub New(ByVal pp As Pricing_Profile__Detail)
        InitializeComponent()
        Selected_PP = pp
    End Sub
    Private Sub buttOK_Click(sender As Object, e As EventArgs) Handles buttOK.Click

    End Sub

    Structure strucPricingProfile__Vehcile_Groups
        Dim ID As String
        Dim Group As String
        Dim Price As Decimal
        Dim Quotable As Boolean
        Dim Message As String
        Dim Price2 As Decimal
        Dim Override As Boolean

        Dim MM As List(Of strucPricingProfile__Vehcile_Groups__MM)

        ''' <summary>
        ''' Reads one record from the front of sBatch, which is passed ByRef so the caller sees what
        ''' remains. Seven fields come out in fixed order: ID, Group, Price, Quotable, Message,
        ''' Price2, Override.
        ''' </summary>
        Sub Decompile(ByRef sBatch As String)
            Dim s As String = Cut(sBatch, "}C/Rx")

            Dim sItem As String = Cut(s, "l7;r")
            ID = Cut(sItem, "Qiiq")
            Group = Cut(sItem, "Qiiq")
            Price = Currency.Cleand(Cut(sItem, "Qiiq"))
            Quotable = sBool(Cut(sItem, "Qiiq"))
            Message = Cut(sItem, "Qiiq")
            Price2 = Currency.Cleand(Cut(sItem, "Qiiq"))
            Override = sBool(Cut(sItem, "Qiiq"))

            ' MM is rebuilt on each call so items never pile up. The loop ends only when the MM
            ' item parses have used up all of s.
            MM = New List(Of strucPricingProfile__Vehcile_Groups__MM)
            While s <> ""
                Dim MM__Item As New strucPricingProfile__Vehcile_Groups__MM
                MM__Item.Decompile(s)
                MM.Add(MM__Item)
            End While

        End Sub
    End Structure

    Structure strucPricingProfile__Vehcile_Groups__MM
        Dim Make_ID As Integer
        Dim Make_Title As String
        Dim Model_ID As Integer
        Dim Model_Title As String
        Dim Year_Range As String

        ReadOnly Property Title As String
            Get
                ' If a make or model lookup found nothing, that title stays Nothing and joins as
                ' an empty part, so the result starts with a space.
                Return Make_Title & " " & Model_Title & " " & Year_Range
            End Get
        End Property

        Sub Decompile(ByRef sGroup As String)
            Make_ID = sInt(Cut(sGroup, "Qiiq"))
            Model_ID = sInt(Cut(sGroup, "Qiiq"))
            Year_Range = Cut(sGroup, "Qiiq")


            ' The name lookups fill only the titles, and only when a detail comes back. The IDs
            ' are kept either way.
            Dim Make As MM.Make__Detail = MM.Mgr.get_Make(Make_ID, False)
            If Not IsNothing(Make) Then
                Make_Title = Make.Name
            End If

            Dim Model As MM.Model__Detail = MM.Mgr.get_Model(Model_ID, False)
            If Not IsNothing(Model) Then
                Model_Title = Model.Name
            End If

        End Sub
    End Structure

    Private Sub gx_Click(sender As Object, e As EventArgs) Handles gx.Click

    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub gx_RowCheckStateChanged(sender As Object, e As Janus.Windows.GridEX.RowCheckStateChangeEventArgs) Handles gx.RowCheckStateChanged
        ' Enables OK at the first checked row and jumps past the disable. If no row is checked, OK
        ' ends up disabled.
        Dim Rows() As Janus.Windows.GridEX.GridEXRow = gx.GetRows
        For n = 0 To Rows.Length - 1
            If Rows(n).IsChecked Then
                buttOK.Enabled = True
                GoTo Out
            End If
        Next
        buttOK.Enabled = False
Out:
        Return

    End Sub
End Class
End Namespace
