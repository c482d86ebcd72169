Imports WelroTra.PRIRELOR
Imports Xunit

' An authorised adjustment's task coverage.
Public Class Accounts_And_Royalty_Tests
    Public Sub New()
        Signed_In()
    End Sub

    ''' <summary>An adjustment for every task (Tasks "2", or empty) covers car door unlocking too.</summary>
    <Fact>
    Public Sub An_Adjustment_For_Every_Task_Covers_CDU()
        Assert.True(New Accounting.Auth_Adjustment__Detail With {.Tasks = "2"}.Task__CDU)
        Assert.True(New Accounting.Auth_Adjustment__Detail With {.Tasks = ""}.Task__CDU)
    End Sub
End Class
