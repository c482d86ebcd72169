''' <summary>
''' Holds two module-wide arrays, of personnel and dispatch center records, which stay Nothing until
''' assigned.
''' </summary>
Module mod_Personnel

    Public Personnel() As Per.mod_Per.strucPersonnel

    Public Dispatch_Center() As strucDispatch_Center

End Module
