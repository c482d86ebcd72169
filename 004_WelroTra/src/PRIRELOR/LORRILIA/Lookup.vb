' Resolves a vehicle's year, make and model against a pricing profile to find the pricing group or
' pricing header that applies. Make and model names or IDs are first turned into records through
' MM.Mgr, and then the profile's lists are scanned. In every scan a Make_ID or Model_ID of 0 on an
' entry acts as a wildcard, and the entry must also pass its own year check. Best_Match ranks the
' candidates, while the Find overloads return the first entry that qualifies, so list order
' decides.
Imports WelroTra.PRIRELOR.Ecomm
Imports WelroTra.PRIRELOR.MM

Namespace PRIRELOR.LORRILIA
Public Class Lookup


    ''' <summary>
    ''' Returns -1 when the make or the model cannot be found. If a model has Ref_Model &gt; 0, that
    ''' referenced ID is returned in place of the model's own ID.
    ''' </summary>
    Friend Shared Function Best_Model_ID(make_ID As Integer, model_Name As String) As Integer
        Dim make As Make__Detail = MM.Mgr.get_Make(make_ID, False)
        If IsNothing(make) Then Return -1
        Dim model As Model__Detail = MM.Mgr.get_Model(make.MyID, model_Name, False)
        If IsNothing(model) Then Return -1
        If model.Ref_Model > 0 Then Return model.Ref_Model
        Return model.MyID
    End Function
    ''' <summary>
    ''' Tries four tiers in order and returns the group from the first tier that has a hit: exact
    ''' model (make not checked), make with model 0, model with make 0, then any wildcard mix.
    ''' Within a tier, hits are sorted by rangeCount ascending, so the smallest one wins. OrderBy is
    ''' stable, so ties keep list order. Returns Nothing when no tier matches.
    ''' </summary>
    Friend Shared Function Best_Match(year As Integer, make_ID As Integer, model_ID As Integer, selected_PP As Pricing_Profile__Detail) As Pricing__Match_Groups_v3

        Dim match = (From x In selected_PP.Pricing__List From g In x.Match_YMM_List Where g.Model_ID = model_ID AndAlso g.is_Within_Year(year)).OrderBy(Function(t) t.g.rangeCount).Select(Function(t) (t.x)).ToList

        If match.Count > 0 Then
            Return match.FirstOrDefault
        End If

        match = (From x In selected_PP.Pricing__List From g In x.Match_YMM_List Where g.Make_ID = make_ID AndAlso g.Model_ID = 0 AndAlso g.is_Within_Year(year)).OrderBy(Function(t) t.g.rangeCount).Select(Function(t) (t.x)).ToList

        If match.Count > 0 Then
            Return match.FirstOrDefault
        End If

        match = (From x In selected_PP.Pricing__List From g In x.Match_YMM_List Where g.Model_ID = model_ID AndAlso g.Make_ID = 0 AndAlso g.is_Within_Year(year)).OrderBy(Function(t) t.g.rangeCount).Select(Function(t) (t.x)).ToList

        If match.Count > 0 Then
            Return match.FirstOrDefault
        End If

        ' This tier also accepts entries where both IDs are 0, which act as a catch-all for any
        ' vehicle in the year range.
        match = (From x In selected_PP.Pricing__List From g In x.Match_YMM_List Where (g.Make_ID = 0 OrElse g.Make_ID = make_ID) AndAlso (g.Model_ID = 0 OrElse g.Model_ID = model_ID) AndAlso g.is_Within_Year(year)).OrderBy(Function(t) t.g.rangeCount).Select(Function(t) (t.x)).ToList

        If match.Any Then
            Return match.FirstOrDefault
        End If

        Return Nothing
    End Function
    ''' <summary>
    ''' Returns Nothing if either name fails to resolve, before any profile scan.
    ''' </summary>
    Friend Shared Function Find(year As Integer,
                                 make As String,
                                 model As String, PP As Pricing_Profile__Detail) As Vehicle_Pricing_Header__Detail
        Dim MAKE_OBJ = MM.Mgr.get_Make(make, False)
        If IsNothing(MAKE_OBJ) Then Return Nothing
        Dim MODEL_OBJ = MM.Mgr.get_Model(MAKE_OBJ.MyID, model, False)
        If IsNothing(MODEL_OBJ) Then Return Nothing

        Return Find(year, MAKE_OBJ, MODEL_OBJ, PP)

    End Function

    Friend Shared Function Find(year As Integer,
                                make_ID As Integer,
                                model_ID As Integer, PP As Pricing_Profile__Detail) As Vehicle_Pricing_Header__Detail


        Dim MAKE_OBJ = MM.Mgr.get_Make(make_ID, False)

        ' The model is looked up by the make_ID argument directly, not through MAKE_OBJ.
        Dim MODEL_OBJ = MM.Mgr.get_Model(make_ID, model_ID, False)
        If IsNothing(MODEL_OBJ) Then Return Nothing

        Return Find(year, MAKE_OBJ, MODEL_OBJ, PP)

    End Function

    ''' <summary>
    ''' Returns the first group in Pricing__List order that has any qualifying YMM entry, with no
    ''' ranking. The year test takes the range string as given.
    ''' </summary>
    Friend Shared Function Find(year_Range As String,
                                make_ID As Integer,
        model_ID As Integer, selected_PP As Pricing_Profile__Detail) As Pricing__Match_Groups_v3

        For Each match_Group In selected_PP.Pricing__List
            For Each YMM_item In match_Group.Match_YMM_List

                If YMM_item.Make_ID = 0 OrElse YMM_item.Make_ID = make_ID Then
                    If YMM_item.Model_ID = 0 OrElse YMM_item.Model_ID = model_ID Then
                        If YMM_item.is_Within_Year(year_Range) Then
                            Return match_Group
                        End If
                    End If

                End If
            Next
        Next
        Return Nothing
    End Function


    Friend Shared Function Find(year As Integer,
                                make As Make__Detail,
                                model As Model__Detail, PP As Pricing_Profile__Detail) As Vehicle_Pricing_Header__Detail


        ' Returns the first header in SVP__List that has any qualifying group. Later headers are
        ' never considered, even if they match more closely.
        For Each SVP In PP.SVP__List


            For Each vp_Group In SVP.Groups

                If vp_Group.Make_ID = 0 OrElse vp_Group.Make_ID = make.MyID Then
                    If vp_Group.Model_ID = 0 OrElse vp_Group.Model_ID = model.MyID Then

                        If vp_Group.is_Within_Year(year) Then
                            Return SVP
                        End If


                    End If

                End If

            Next

        Next

        Return Nothing
    End Function


End Class
End Namespace
