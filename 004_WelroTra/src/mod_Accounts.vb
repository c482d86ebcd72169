Module mod_Accounts
  Public Acc As IDSS.Account_Manager
  ''' <summary>
  ''' Where the account store stands in its load and save (Account_Manager): the AutoNum of the
  ''' last save and whether the load has finished.
  ''' </summary>
  Public Class Login_Sync__Detail
    Public Updating__Accounts_Load__ANum As Long
    Public Updating__Accounts_Load__Finished As Boolean
  End Class
  Public login_sync As New Login_Sync__Detail
  Public Enum Account_Types
    Not_Account = 1
    Local = 2
    Common = 3
    National = 4
  End Enum


  ''' <summary>
  ''' National and common account lists use the same name, ID and Init structure.
  ''' </summary>
  Public National_Account() As strucNat_Accounts
  Public Common_Account() As strucNat_Accounts

  ''' <summary>
  ''' Common accounts show as "Global". Not_Account and any value outside the enum give an empty
  ''' string.
  ''' </summary>
  Public Function Account_Type_S(o As Account_Types) As String
    Select Case o
      Case Account_Types.Common : Return "Global"
      Case Account_Types.Local : Return "Local"
      Case Account_Types.National : Return "National"
      Case Account_Types.Not_Account : Return ""
      Case Else : Return ""
    End Select
  End Function

  Public Structure strucAccountsHost
    Public Accounts() As strucAccounts
  End Structure

  Public Function Accounts_Compile(ByRef tAccounts As strucAccounts) As String
    Dim S As String = ""
    With tAccounts
      S += 38 & "<" & .Accept_LS & "<" & .Accept_Pick & "<" & .Account_Name & "<" & .Account_Type & "<" & .Address & "<" & .Area & "<" & .Business & "<" & .Business_CB & "<" & .Charge_Air & "<" & .Charge_CDU & "<" & .Charge_Discount & "<" & .Charge_Gas & "<" & .Charge_GOA & "<" & .Charge_JS & "<" & .Charge_LockPick & "<" & .Charge_Battery & "<" & .Charge_Tire & "<" & .COD & "<" & .Cross_Street & "<" & .Date_Signed & "<" & .Init & "<" & .IsRC & "<" & .Loc_ID__OLD & "<" & .Location & "<" & .Resale_Number & "<" & .Show_Charge & "<" & .Terms & "<" & .Requirements & "<" & .Gas_Delivery & "<" & .Gas_Collect & "<" & .ETA_TC1 & "<" & .ETA_TC2 & "<" & .ETA_TC3 & "<" & .ETA_TC4 & "<" & .ETA_TC5 & "<" & .ID__PHASEOUT.ToString & "<" & .Send_Price & "<" & "juAfj4<"
    End With

    Return S
  End Function

  Public Function Accounts_Decompile(ByRef sAccounts As String) As strucAccounts
    Dim tAccounts As New strucAccounts
    Dim sSplit() As String
    Dim iIndex As Integer
    Dim iField As Integer = 0
    ' If the text before the first "<" is below 37, the count falls back to 37 and that prefix is
    ' not cut. Otherwise CutIt supplies the count.
    If Val(sAccounts.Substring(0, sAccounts.IndexOf("<"))) < 37 Then
      iField = 37
    Else
      iField = Val(mod_General.CutIt(sAccounts, "<"))
    End If
    ' For example, a count of 38 splits into at most 39 parts: parts 0–36 are the fields, part 37
    ' is the closing token and part 38 holds everything after it.
    sSplit = sAccounts.Split("<", iField + 1, StringSplitOptions.None)
    ' Leaves the unread tail in the caller's string, which is empty when the text held a single
    ' record.
    sAccounts = sSplit(iField)
    iIndex = 0
    With tAccounts
      .Accept_LS = sSplit(iIndex) : iIndex += 1 '1
      .Accept_Pick = sSplit(iIndex) : iIndex += 1
      .Account_Name = sSplit(iIndex) : iIndex += 1
      ' Val gives 0 for non-numeric text instead of throwing, and the same holds for every numeric
      ' field below.
      .Account_Type = Val(sSplit(iIndex)) : iIndex += 1
      .Address = sSplit(iIndex) : iIndex += 1
      .Area = sSplit(iIndex) : iIndex += 1
      .Business = sSplit(iIndex) : iIndex += 1
      .Business_CB = sSplit(iIndex) : iIndex += 1
      .Charge_Air = Val(sSplit(iIndex)) : iIndex += 1
      .Charge_CDU = Val(sSplit(iIndex)) : iIndex += 1
      .Charge_Discount = Val(sSplit(iIndex)) : iIndex += 1
      .Charge_Gas = Val(sSplit(iIndex)) : iIndex += 1
      .Charge_GOA = Val(sSplit(iIndex)) : iIndex += 1
      .Charge_JS = Val(sSplit(iIndex)) : iIndex += 1
      .Charge_LockPick = Val(sSplit(iIndex)) : iIndex += 1
      .Charge_Battery = Val(sSplit(iIndex)) : iIndex += 1
      .Charge_Tire = Val(sSplit(iIndex)) : iIndex += 1
      .COD = sSplit(iIndex) : iIndex += 1
      .Cross_Street = sSplit(iIndex) : iIndex += 1
      ' An empty date becomes the current time.
      .Date_Signed = IIf(sSplit(iIndex) = "", Now, sSplit(iIndex)) : iIndex += 1
      .Init = sSplit(iIndex) : iIndex += 1
      .IsRC = sSplit(iIndex) : iIndex += 1
      .Loc_ID__OLD = Val(sSplit(iIndex)) : iIndex += 1
      .Location = sSplit(iIndex) : iIndex += 1
      .Resale_Number = sSplit(iIndex) : iIndex += 1
      .Show_Charge = sSplit(iIndex) : iIndex += 1
      .Terms = sSplit(iIndex) : iIndex += 1
      .Requirements = sSplit(iIndex) : iIndex += 1
      .Gas_Delivery = sSplit(iIndex) : iIndex += 1
      .Gas_Collect = sSplit(iIndex) : iIndex += 1
      .ETA_TC1 = sSplit(iIndex) : iIndex += 1
      .ETA_TC2 = sSplit(iIndex) : iIndex += 1
      .ETA_TC3 = sSplit(iIndex) : iIndex += 1
      .ETA_TC4 = sSplit(iIndex) : iIndex += 1
      .ETA_TC5 = sSplit(iIndex) : iIndex += 1
      ' New Guid throws on text that is not a GUID, so a malformed record fails here.
      .ID__PHASEOUT = New Guid(sSplit(iIndex)) : iIndex += 1
      ' An empty value reads as False.
      .Send_Price = IIf(sSplit(iIndex) = "", False, sSplit(iIndex)) : iIndex += 1 '[ END ]
    End With

    Return tAccounts
  End Function

  Public Structure strucNat_Accounts
    Public Name As String
    Public ID As String
    Public Init As String
  End Structure
End Module
