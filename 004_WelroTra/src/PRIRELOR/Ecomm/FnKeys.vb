Namespace PRIRELOR.Ecomm
    ''' <summary>
    ''' Named values of the e-commerce pricing screens.
    ''' </summary>
    Public Class FnKeys
        ''' <summary>
        ''' What a match item does when it is picked (ItemType.Action, OpMessageBuild.SelectedAction),
        ''' in the order the v3 profile lists them: Price, Dealer, LS, Special.
        ''' </summary>
        Public Enum Key As Integer
            Match__Pricing_Item____OpStandard = 0
            Match__Pricing_Item____OpDealerUnique = 1
            Match__Pricing_Item____OpNeedsLocksmith = 2
            Match__Pricing_Item____OpSpecialOrder = 3
        End Enum
    End Class
End Namespace
