Imports WelroTra.PRIRELOR.LORRILIA

Namespace PRIRELOR.Ecomm
Partial Public Class frm_Pricing_Profile_EComm
    Inherits Form

    Private Class Ana_Entry
        Public id As Guid
        Public Year_Start As Integer
        Public Year_End As Integer
        Public Group As String
        Public Group_UID As Guid
        Public Year_Conflicts As String
        Public Dup_Year_Start As Integer
        Public Dup_Year_End As Integer

        Private Const MidKey As String = "A#v"
        Private Const ZndKey As String = "Zx44"

        Public Function Compile() As String
            Return "" &
                Year_Conflicts & MidKey &
                Group & MidKey &
                Year_Start & MidKey &
                IIf(Year_End = 99999, 0, Year_End) & MidKey &
                Group_UID.ToString & MidKey &
              ZndKey
        End Function

        ''' <summary>
        ''' id, Dup_Year_Start and Dup_Year_End are not in the string and keep whatever values they
        ''' held.
        ''' </summary>
        Public Sub Decompile(ByRef data As String)
            Dim jdata As String = Cut(data, ZndKey)

            Year_Conflicts = Cut(jdata, MidKey)
            Group = Cut(jdata, MidKey)
            Year_Start = sInt(Cut(jdata, MidKey))
            Year_End = sInt(Cut(jdata, MidKey))
            Group_UID = sGuid(Cut(jdata, MidKey))
        End Sub

        ''' <summary>
        ''' Both bounds are inclusive: 2005 to 2010 accepts 2010 but not 2011. A range of 0 to 0
        ''' accepts every year.
        ''' </summary>
        Friend Function is_Within_Year(ByVal year As Integer) As Boolean

            If Year_Start = 0 AndAlso Year_End = 0 Then
                Return True
            ElseIf Year_Start <= year AndAlso Year_End >= year Then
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
