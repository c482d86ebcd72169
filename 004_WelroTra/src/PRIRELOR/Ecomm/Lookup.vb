' Finds the vehicle pricing header in a pricing profile whose groups cover a given make, model and
' year. The name-based Find resolves the make and model names through MM.Mgr, returns Nothing if
' either is unknown, and then defers to the ID-based overload.
Namespace PRIRELOR.Ecomm

Public Class Lookup

    Friend Shared Function Find(year As Integer, make As String, model As String, PP As LORRILIA.Pricing_Profile__Detail) As LORRILIA.Vehicle_Pricing_Header__Detail
        Dim Make_ As MM.Make__Detail = MM.Mgr.get_Make(make, False)
        If IsNothing(Make_) Then Return Nothing

        Dim Model_ As MM.Model__Detail = MM.Mgr.get_Model(Make_.MyID, model, False)
        If IsNothing(Model_) Then Return Nothing

        Return Lookup.Find(year, Make_, Model_, PP)
    End Function

    Friend Shared Function Find(year As Integer, make As MM.Make__Detail, model As MM.Model__Detail, PP As LORRILIA.Pricing_Profile__Detail) As LORRILIA.Vehicle_Pricing_Header__Detail
        Dim H As LORRILIA.Vehicle_Pricing_Header__Detail
        ' Headers and their groups are scanned in list order, so the first header with a matching
        ' group wins.
        For Each H In PP.SVP__List
            For Each G As LORRILIA.Vehicle_Pricing___Detail In H.Groups
                If G.Make_ID = make.MyID AndAlso G.Model_ID = model.MyID Then
                    If G.is_Within_Year(year) Then
                        Return H
                    End If
                End If
            Next
        Next

        Return Nothing
    End Function

End Class

End Namespace
