''' <summary>
''' Sig_Check takes no input and unconditionally returns False.
''' </summary>
Module SigCheck

    Public Function Sig_Check() As Boolean

        Return False

    End Function

End Module
