' Holds shared account state: two arrays of name, ID and initials records, and a host that wraps
' an array of full account records. Account_Type_S turns an account type into display text.
' Accounts_Compile flattens one account into a single string of fields, each ended by "<", so a
' reader must split on "<" and take the fields in this same order.
Imports Pulsar_Call_Screen.com.alsaVan
Public Module mod_Accounts

    Public National_Account() As strucNat_Accounts
    Public Common_Account() As strucNat_Accounts
    ''' <summary>
    ''' Acc starts as Nothing, so its Accounts array is unset until it is assigned.
    ''' </summary>
    Public Acc As strucAccountsHost = Nothing

    Public Enum Account_Types
        Not_Account = 1
        Local = 2
        Common = 3
        National = 4
    End Enum

    Public Function Account_Type_S(ByVal o As Account_Types) As String
        Select Case o
            Case Account_Types.Local
                Return "Local"
            Case Account_Types.Common
                ' Common shows as "Global", not "Common".
                Return "Global"
            Case Account_Types.National
                Return "National"
            Case Account_Types.Not_Account
                Return ""
            ' Not_Account and any value outside the enum both give an empty string.
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' tAccounts is passed ByRef but only read here.
    ''' </summary>
    Public Function Accounts_Compile(ByRef tAccounts As strucAccounts) As String

        Dim tRet As String = ""
        ' The leading 38 counts every piece that follows: 37 account fields plus the closing
        ' token.
        tRet &= 38 & "<"
        tRet &= tAccounts.Accept_LS & "<"
        tRet &= tAccounts.Accept_Pick & "<"
        tRet &= tAccounts.Account_Name & "<"
        tRet &= tAccounts.Account_Type & "<"
        tRet &= tAccounts.Address & "<"
        tRet &= tAccounts.Area & "<"
        tRet &= tAccounts.Business & "<"
        tRet &= tAccounts.Business_CB & "<"
        tRet &= tAccounts.Charge_Air & "<"
        tRet &= tAccounts.Charge_CDU & "<"
        tRet &= tAccounts.Charge_Discount & "<"
        tRet &= tAccounts.Charge_Gas & "<"
        tRet &= tAccounts.Charge_GOA & "<"
        tRet &= tAccounts.Charge_JS & "<"
        tRet &= tAccounts.Charge_LockPick & "<"
        tRet &= tAccounts.Charge_MDuty & "<"
        tRet &= tAccounts.Charge_Tire & "<"
        tRet &= tAccounts.COD & "<"
        tRet &= tAccounts.Cross_Street & "<"
        tRet &= tAccounts.Date_Signed & "<"
        tRet &= tAccounts.Init & "<"
        tRet &= tAccounts.IsRC & "<"
        tRet &= tAccounts.Loc_ID & "<"
        tRet &= tAccounts.Location & "<"
        tRet &= tAccounts.Resale_Number & "<"
        tRet &= tAccounts.Show_Charge & "<"
        tRet &= tAccounts.Terms & "<"
        tRet &= tAccounts.Requirements & "<"
        tRet &= tAccounts.Gas_Delivery & "<"
        tRet &= tAccounts.Gas_Collect & "<"
        tRet &= tAccounts.ETA_TC1 & "<"
        tRet &= tAccounts.ETA_TC2 & "<"
        tRet &= tAccounts.ETA_TC3 & "<"
        tRet &= tAccounts.ETA_TC4 & "<"
        tRet &= tAccounts.ETA_TC5 & "<"
        tRet &= tAccounts.ID.ToString & "<"
        tRet &= tAccounts.Send_Price & "<"
        ' The fixed closing token also ends with "<", so splitting on "<" leaves an empty last
        ' piece.
        tRet &= "juAfj4<"

        Return tRet

    End Function

    Public Structure strucNat_Accounts
        Dim Name As String
        Dim ID As String
        Dim Init As String
    End Structure

    Public Structure strucAccountsHost
        Dim Accounts() As strucAccounts
        ''' <summary>
        ''' Returns the last index of Accounts, which is -1 for an empty array.
        ''' </summary>
        Public Function GetUpperBound() As Integer
            Return Accounts.GetUpperBound(0)
        End Function
    End Structure


End Module
