''' <summary>
''' The BluePhone real-time window that is open, if any (frm_BluePhone_RealTime clears it when it
''' closes).
''' </summary>
Module mod_BluePhone
    Friend frmBluePhone As frm_BluePhone_RealTime = Nothing
End Module
