' Defines fixed, shared flag instances, each pairing a number with a display title.
Namespace PRIRELOR.Calls
Public Class Flags__Detail

    ''' <summary>
    ''' Each shared flag below has its own number, from 1 to 4.
    ''' </summary>
    Public AutoNum As Integer
    Public Title As String

    ' ----- Independent Flags
    Public Shared Flag__Payment_Applied As New Flags__Detail With {
        .AutoNum = 1,
        .Title = "Payment Applied"
    }

    Public Shared Flag__Deposit_Received As New Flags__Detail With {
        .AutoNum = 2,
        .Title = "Deposit Received"
    }

    Public Shared Flag__Customer_Submitted_Image As New Flags__Detail With {
        .AutoNum = 3,
        .Title = "Customer Submitted Images"
    }

    Public Shared Flag__Payment_Link__Sent As New Flags__Detail With {
        .AutoNum = 4,
        .Title = "Payment Link Sent"
    }

End Class
End Namespace
