' A dialog that creates, edits or clones one payroll item for a person. The caller picks the mode
' through the constructor. The Load handler passes the person, and any existing item, to the
' embedded payroll control. Save checks the control's item and then closes with OK, and the caller
' reads the result through Collect_Item. Used_Title_List holds the titles already taken and is
' used for the duplicate-title check.
Namespace PRIRELOR.Personnel
Public Class frm_Payroll_Pro_Item
    Dim Target_Person As Personnel__Detail
    Dim Used_Title_List As List(Of String)
    Dim Edit_Mode As Boolean
    Dim TargetItem As Accounting.Payroll_Pro_Item__Detail
    Dim Clone_Mode As Boolean = False


    Public Sub New(ByRef p As Personnel__Detail, ByVal Used_Titles As List(Of String))
        InitializeComponent()
        Target_Person = p
        Used_Title_List = Used_Titles
        Edit_Mode = False

        TargetItem = Nothing
    End Sub
    Public Sub New(ByRef p As Personnel__Detail,
                   ByVal Used_Titles As List(Of String),
                   ByVal target_item As Accounting.Payroll_Pro_Item__Detail,
                   ByVal _EditMode As Boolean)
        InitializeComponent()
        Target_Person = p
        Used_Title_List = Used_Titles
        Edit_Mode = _EditMode
        If Edit_Mode = False Then

            TargetItem = New Accounting.Payroll_Pro_Item__Detail
            TargetItem.DeCompile(target_item.Compile)
            TargetItem.Title &= " Clone"

            Clone_Mode = True
        Else
            ' In edit mode the caller's own object is used, not a copy.
            TargetItem = target_item
        End If
    End Sub

    Private Sub frm_Payroll_Pro_Item_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Edited and cloned items preload the control, while a new item starts the control empty.
        If Edit_Mode Or Clone_Mode Then
            Uc_Payroll_v21.Setup(Target_Person, TargetItem)
        Else
            Uc_Payroll_v21.Setup(Target_Person)
        End If
        Me.Text = Target_Person.Display_Name
    End Sub

    Friend Function Collect_Item() As Accounting.Payroll_Pro_Item__Detail
        Return Uc_Payroll_v21.Selected_Item
    End Function

    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        ' Collect_Screen runs first so that Selected_Item matches what is on screen before the
        ' checks. Each failed check shows a message and leaves the dialog open.
        Uc_Payroll_v21.Collect_Screen()

        If Uc_Payroll_v21.Selected_Item.All_Services = False AndAlso String.IsNullOrEmpty(Uc_Payroll_v21.Selected_Item.Services) Then
            MessageBox.Show("Either All Services or specific services must be selected", "Payroll Pro Item")
            Exit Sub
        End If
        If Uc_Payroll_v21.Selected_Item.All_TCs = False AndAlso String.IsNullOrEmpty(Uc_Payroll_v21.Selected_Item.TCs) Then
            MessageBox.Show("Either All Time Codes or specific Time Codes must be selected", "Payroll Pro Item")
            Exit Sub
        End If
        If String.IsNullOrEmpty(Uc_Payroll_v21.Selected_Item.Title) Then
            MessageBox.Show("Title Required", "Payroll Pro Item")
            Exit Sub
        End If

        If True Then
            ' In edit mode only a changed title is checked, so an item keeping its own title is not rejected as
            ' a duplicate. New and cloned items are always checked. Contains compares case-sensitively.
            If Not Edit_Mode OrElse Me.TargetItem.Title <> Uc_Payroll_v21.Selected_Item.Title Then
                If Me.Used_Title_List.Contains(Uc_Payroll_v21.Selected_Item.Title) Then
                    MessageBox.Show("Title " & Uc_Payroll_v21.Selected_Item.Title & " already used.", "Payroll Pro Item")
                    Exit Sub
                End If
            End If
        End If


        If Uc_Payroll_v21.Selected_Item.Amount_Value = 0 Then
            ' Only Yes goes on to save, and both No and Cancel return to the form.
            If MessageBox.Show("No Pay Amount Entered, continue?", "Payroll Pro Item", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then

            Else
                Exit Sub
            End If
        End If


        ' Setting DialogResult closes a form shown modally, and the caller then takes the item
        ' through Collect_Item.
        Me.DialogResult = DialogResult.OK
    End Sub


    Private Sub Uc_Payroll_v21_Load(sender As Object, e As EventArgs) Handles Uc_Payroll_v21.Load

    End Sub
End Class
End Namespace
