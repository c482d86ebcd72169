' Holds payroll settings for one personnel record as plain fields and flattens them into a single
' delimited text line through Compile. Nothing is computed here: values are only carried until
' Compile writes them out in a fixed order. Any reader of that line depends on the order used in
' Compile, not on the order of the declarations.
Imports System.Web

Namespace PRIRELOR.Personnel

    Public Structure strucPer_PayRoll
        Public Core_TC1 As String
        Public Core_TC2 As String
        Public Core_TC3 As String
        Public Core_TC4 As String
        Public Core_TC5 As String
        Public Core_Tire_TC1 As String
        Public Core_Tire_TC2 As String
        Public Core_Tire_TC3 As String
        Public Core_Tire_TC4 As String
        Public Core_Tire_TC5 As String
        Public Account_Tire_TC1 As String
        Public Account_Tire_TC2 As String
        Public Account_Tire_TC3 As String
        Public Account_Tire_TC4 As String
        Public Account_Tire_TC5 As String
        Public Account_TC1 As String
        Public Account_TC2 As String
        Public Account_TC3 As String
        Public Account_TC4 As String
        Public Account_TC5 As String
        Public MedDuty_TC1 As String
        Public MedDuty_TC2 As String
        Public MedDuty_TC3 As String
        Public MedDuty_TC4 As String
        Public MedDuty_TC5 As String
        Public EDU_CDU_TC1 As String
        Public EDU_CDU_TC2 As String
        Public EDU_CDU_TC3 As String
        Public EDU_CDU_TC4 As String
        Public EDU_CDU_TC5 As String
        Public EDU_Pick_TC1 As String
        Public EDU_Pick_TC2 As String
        Public EDU_Pick_TC3 As String
        Public EDU_Pick_TC4 As String
        Public EDU_Pick_TC5 As String
        Public Pick_TC1 As String
        Public Pick_TC2 As String
        Public Pick_TC3 As String
        Public Pick_TC4 As String
        Public Pick_TC5 As String
        Public Labor_TC1 As String
        Public Labor_TC2 As String
        Public Labor_TC3 As String
        Public Labor_TC4 As String
        Public Labor_TC5 As String
        ''' <summary>
        ''' These are Bytes (0 to 255), and Compile writes them as decimal text, so 7 becomes "7"
        ''' and 200 becomes "200".
        ''' </summary>
        Public Taxable_Income As Byte
        Public P_Low As Byte
        Public CDU_EDU As String
        Public Pick_EDU As String
        Public GOA As String
        Public Dead As String
        Public HolHaz As String
        Public OOA As String
        Public Pick As String
        Public LS As String
        Public Parts As String
        Public Labor As String
        ''' <summary>
        ''' Compile puts this separator before every field and once more at the end of the line.
        ''' </summary>
        Private Const Midkey As String = "<"

        ''' <summary>
        ''' Builds the line as "a", then each field with the separator in front of it, then a
        ''' trailing separator. The &amp; operator turns Nothing into an empty string, so an unset
        ''' field leaves an empty slot: setting only Core_TC1 = "X" gives "a&lt;X&lt;&lt;…". The 52
        ''' fields written here always produce 53 separators, so each field keeps a fixed position.
        ''' </summary>
        Public Function Compile() As String
            ' Pick_TC1 to Pick_TC5 are written last, after the single-value settings rather than
            ' beside the other numbered groups, so a reader splitting on "<" finds them at the
            ' end.
            Return "a" & Midkey & Core_TC1 & Midkey & Core_TC2 & Midkey & Core_TC3 & Midkey & Core_TC4 & Midkey & Core_TC5 & Midkey & Core_Tire_TC1 & Midkey & Core_Tire_TC2 & Midkey & Core_Tire_TC3 & Midkey & Core_Tire_TC4 & Midkey & Core_Tire_TC5 & Midkey & Account_Tire_TC1 & Midkey & Account_Tire_TC2 & Midkey & Account_Tire_TC3 & Midkey & Account_Tire_TC4 & Midkey & Account_Tire_TC5 & Midkey & Account_TC1 & Midkey & Account_TC2 & Midkey & Account_TC3 & Midkey & Account_TC4 & Midkey & Account_TC5 & Midkey & MedDuty_TC1 & Midkey & MedDuty_TC2 & Midkey & MedDuty_TC3 & Midkey & MedDuty_TC4 & Midkey & MedDuty_TC5 & Midkey & EDU_CDU_TC1 & Midkey & EDU_CDU_TC2 & Midkey & EDU_CDU_TC3 & Midkey & EDU_CDU_TC4 & Midkey & EDU_CDU_TC5 & Midkey & EDU_Pick_TC1 & Midkey & EDU_Pick_TC2 & Midkey & EDU_Pick_TC3 & Midkey & EDU_Pick_TC4 & Midkey & EDU_Pick_TC5 & Midkey & Taxable_Income & Midkey & P_Low & Midkey & CDU_EDU & Midkey & Pick_EDU & Midkey & GOA & Midkey & Dead & Midkey & HolHaz & Midkey & OOA & Midkey & Pick & Midkey & LS & Midkey & Parts & Midkey & Labor & Midkey & Pick_TC1 & Midkey & Pick_TC2 & Midkey & Pick_TC3 & Midkey & Pick_TC4 & Midkey & Pick_TC5 & Midkey
        End Function

    End Structure

End Namespace
