Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile_v2
    Inherits System.Windows.Forms.Form

#Region "Analysis: assign an unassigned / duplicate model to a group"
    ''' <summary>
    ''' The menu of gxAna (gxAna_MouseUp) adds the picked model (Dup__Selected_Make/Model) to a
    ''' group: for all years, for a year range the user types, or for the years below the ones the
    ''' model already has in other groups ("fill"). The group is the one whose UID the menu item
    ''' carries, or a new one.
    ''' </summary>
    Private Sub menu__Dup_Assign(sender As Object, e As EventArgs)
        Dup_Assign(get_Group_By_UID(sender.Tag), "All Years")
    End Sub
    Private Sub menu__Dup_Assign_Custom(sender As Object, e As EventArgs)
        Dim years = Ask_Year_Range()
        If Not String.IsNullOrEmpty(years) Then Dup_Assign(get_Group_By_UID(sender.Tag), years)
    End Sub
    Private Sub menu__Dup_Assign_Fill(sender As Object, e As EventArgs)
        Dup_Assign(get_Group_By_UID(sender.Tag), Fill_Year_Range())
    End Sub
    Private Sub menu__New_Assign(sender As Object, e As EventArgs)
        Dup_Assign(Create_Group(get_Title()), "All Years")
    End Sub
    Private Sub menu__New_Assign_Custom(sender As Object, e As EventArgs)
        Dim years = Ask_Year_Range()
        If Not String.IsNullOrEmpty(years) Then Dup_Assign(Create_Group(get_Title()), years)
    End Sub
    Private Sub menu__New_Assign_Fill(sender As Object, e As EventArgs)
        Dup_Assign(Create_Group(get_Title()), Fill_Year_Range())
    End Sub

    Private Function get_Group_By_UID(uid As Object) As Vehicle_Pricing_Header__Detail
        If IsNothing(uid) Then Return Nothing
        Return Selected_PP.get_Group(CType(uid, Guid))
    End Function

    ''' <summary>Start and end year from the user; "" when cancelled.</summary>
    Private Function Ask_Year_Range() As String
        Dim s As String = InputBox("First year (empty for no lower limit)", "Year Range").Trim
        Dim e As String = InputBox("Last year (empty for no upper limit)", "Year Range").Trim
        Misc.Car_Year(s)
        Misc.Car_Year(e)
        If s = "" AndAlso e = "" Then Return "All Years"
        Return Collect_Year_Range(sInt(s), sInt(e))
    End Function

    ''' <summary>
    ''' The years below the lowest year the model already has in any group: "Up to" that year less
    ''' one, or all years when it has none.
    ''' </summary>
    Private Function Fill_Year_Range() As String
        Dim lowest As Integer = 0
        For Each svp In Selected_PP.SVP__List
            For Each g In svp.Groups
                If g.Model_ID = Dup__Selected_Model.MyID Then
                    Dim l As Integer = g.get_Lowest_Year
                    If l > 0 AndAlso (lowest = 0 OrElse l < lowest) Then lowest = l
                End If
            Next
        Next
        If lowest = 0 Then Return "All Years"
        Return Collect_Year_Range(0, lowest - 1)
    End Function

    Private Sub Dup_Assign(svp As Vehicle_Pricing_Header__Detail, year_Range As String)
        If IsNothing(svp) OrElse IsNothing(Dup__Selected_Make) OrElse IsNothing(Dup__Selected_Model) Then Return
        If Not IsNothing(svp.get_YMM(Dup__Selected_Make.MyID, Dup__Selected_Model.MyID, year_Range)) Then
            MessageBox.Show(svp.Group & " already holds " & Dup__Selected_Model.Name & " " & year_Range)
            Return
        End If
        svp.Groups.Add(New Vehicle_Pricing___Detail With {.Make_ID = Dup__Selected_Make.MyID, .Model_ID = Dup__Selected_Model.MyID,
                                                          .Make_Name = Dup__Selected_Make.Name, .Model_Name = Dup__Selected_Model.Name, .Year_Range = year_Range})
        Dup_Last_Used.Remove(svp)
        Dup_Last_Used.Insert(0, svp)
        If gxAna.SelectedItems.Count > 0 Then gxAna.SelectedItems(0).GetRow.Delete()
        If svp Is Selected_SVP Then Refresh_SVP()
        Changes_Made()
    End Sub
#End Region

End Class
End Namespace
