' Holds the fixed reason texts for a GOA request as string constants. The exact text, including
' its mixed capitals, is the value, so any code that compares against these reasons depends on it
' character for character.
Namespace PRIRELOR.Digital
Public Class GOA_Request_Reasons
    ''' <summary>
    ''' Constants declared without As take the type String from their literals.
    ''' </summary>
    Public Const CustomerNotAtDisablement = "Customer Not at disablement location"
    Public Const CustomerCancelled = "Customer cancelled"
    Public Const CustomerRefusedtoPayOvercost = "Customer refuses To pay over-cost"
    Public Const CustomerRefusesToSignDmgWaiver = "Customer refuses To sign damage waiver"
    Public Const CannotContactCustomer = "Cannot contact customer"
    Public Const AnotehrProviderAlreadyOnScene = "Another provider already On scene"
    Public Const ServicePerformedByGoodSamaritan = "Service performed by owner/good Samaritan"
    Public Const Cancelled_By_ARS = "Cancelled by ARS"
    Public Const Cancelled_By_Obnolio = "Cancelled by Obnolio"
    Public Const Cancelled_By_Road_America = "Cancelled by Road America"
    Public Const Other = "Other"


End Class
End Namespace
