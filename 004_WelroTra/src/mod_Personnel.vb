''' <summary>
''' The legacy roster: Personnel.Mgr rebuilds it from the personnel list on every sync (index 0 is
''' a blank entry, people start at 1) and the older screens read it.
''' </summary>
Module mod_Personnel
    Public Personnel_OLD_LIST() As Per.mod_Per.strucPersonnel = New Per.mod_Per.strucPersonnel(0) {}
End Module
