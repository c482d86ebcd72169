' Holds a fixed account group identifier, parsed once from a constant.
Namespace PRIRELOR.Accountsx
Public Class Account__Groups

    Public Shared Account_Group__LanneRo As Guid = Guid.Parse("3fdacbda-d3f1-4e36-a635-75b9d6bdef51")

End Class
End Namespace
