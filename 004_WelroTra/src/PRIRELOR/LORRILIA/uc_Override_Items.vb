Namespace PRIRELOR.LORRILIA
    ''' <summary>
    ''' Panel of a v3 pricing profile for its override items. frm_Pricing_Profile_v3 only creates
    ''' it; no code of the program places or fills it.
    ''' </summary>
    Public Class uc_Override_Items
        Inherits System.Windows.Forms.UserControl
    End Class
End Namespace
