' Defines a Friend constant that holds the base URL of an e-commerce settings service.
Namespace PRIRELOR

    Public Class PulsarWeb
        Friend Const URL__ECommSettings As String = "https://settings-service.example/ecommsettings/"


    End Class

End Namespace
