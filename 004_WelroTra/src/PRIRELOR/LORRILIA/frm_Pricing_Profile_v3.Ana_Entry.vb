Imports WelroTra.PRIRELOR.Ecomm

Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile_v3
    Inherits System.Windows.Forms.Form

#Region "Shortcut Click"

    Private Sub cbNotQuotable_CheckedChanged(sender As Object, e As EventArgs) Handles cbNotQuotable.CheckedChanged
        If IsNothing(Selected_SVP) Then Exit Sub
        If IsNothing(Selected_Price_Group) Then Exit Sub

        ' A change made while the box lacks focus, as when code sets Checked, is ignored, so it
        ' neither writes back nor calls Changes_Made.
        If cbNotQuotable.Focused = False Then Exit Sub


        ' The entry and its group always get the same inverted value.
        Selected_SVP.Quotable = Not cbNotQuotable.Checked
        Selected_Price_Group.Group.Quotable = Not cbNotQuotable.Checked

        Changes_Made()


    End Sub

#End Region



    Private Class Ana_Entry
        Public id As Guid
        Public Year_Start As Integer
        Public Year_End As Integer
        Public Group As String
        Public Group_UID As Guid
        Public Year_Conflicts As String

        Public Dup_Year_Start As Integer
        Public Dup_Year_End As Integer

        Private Const MidKey = "A#v"
        Private Const ZndKey = "Zx44"

        Public Function Compile() As String

            Dim Data As String = ""
            Data &= Year_Conflicts & MidKey
            Data &= Group & MidKey
            Data &= Year_Start & MidKey
            Data &= IIf(Year_End = 99999, 0, Year_End) & MidKey
            Data &= Group_UID.ToString & MidKey

            Return Data & ZndKey

        End Function

        Public Sub Decompile(ByRef data As String)

            Dim Data_Full As String = mod_General.Cut(data, ZndKey)

            ' Fields come off in Compile's order: conflicts, group, start, end, group UID. id and
            ' the Dup_ years are not in the string.
            Year_Conflicts = mod_General.Cut(Data_Full, MidKey)
            Group = mod_General.Cut(Data_Full, MidKey)
            Year_Start = mod_General.sInt(mod_General.Cut(Data_Full, MidKey))
            Year_End = mod_General.sInt(mod_General.Cut(Data_Full, MidKey))
            Group_UID = mod_General.sGuid(mod_General.Cut(Data_Full, MidKey))

        End Sub

        Friend Function is_Within_Year(year As Integer) As Boolean

            ' Both years 0 means no range, so every year matches. Otherwise the range is
            ' inclusive: 2010 to 2015 matches 2015 but not 2016.
            If Year_Start = 0 AndAlso Year_End = 0 Then Return True
            If Year_Start <= year AndAlso Year_End >= year Then
                Return True
            Else
                Return False
            End If

        End Function

    End Class

    Private Delegate Sub Refresh_Analysis_Dups__InsertD(m As String, v As String, n As String, group As String)
    Private Delegate Sub Refresh_Analysis__InsertD(m As String, v As String, n As String)
    Private Delegate Sub Refresh_Filter__InsertDel(x As Vehicle_Pricing_Header__Detail, m As Vehicle_Pricing___Detail)

End Class
End Namespace
