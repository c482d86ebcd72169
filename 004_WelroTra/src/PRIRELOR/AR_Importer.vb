' Lets the user pick a comma-separated insurer payment file and turns each data line into a
' Torsarix_Detail. The whole list then goes to a new, visible frm_Accounting_Manager__Importer
' through Import_Torsarix, together with the caller's location list, account name, location names
' and master account. Two layouts are handled: Torsarix_type1 reads a wide column set, and
' Sybevia_Swoop_type1 reads a few columns and stamps every row with a caller-supplied check
' number. Both drop the first line as a header and use Cut to take fields off the front of a
' string.
Namespace PRIRELOR
''' <summary>
''' Reads an insurer payment report file into Torsarix_Detail rows and hands them to the accounting
''' importer form.
''' </summary>
Public Class AR_Importer
    Inherits Object

    ''' <summary>
    ''' One paid item; Sybevia/Swoop rows reuse it and leave City, Service and CustName blank.
    ''' </summary>
    Public Class Torsarix_Detail
        Inherits Object
        Public Paid_date As Date
        Public Check_Num As String
        Public City As String
        Public PO As String
        Public Service As String
        Public PaidAmount As Decimal
        Public CustName As String
        Public Service_Date As Date
        Public Result As String
    End Class
    ''' <summary>
    ''' Returns False when the dialog is cancelled or the chosen file no longer exists, and True
    ''' once the importer form has the rows. Exceptions from reading or parsing are not caught here,
    ''' so they reach the caller.
    ''' </summary>
    Friend Shared Function Torsarix_type1(Loc_List As List(Of Long), account_name As String, Loc_Names As String, SelectedMA As WelroTra.PRIRELOR.Master_Account.Master_Account__Detail) As Boolean
        ' Claims Paid Detail Report.txt
        Dim ofd As New OpenFileDialog
        If ofd.ShowDialog = DialogResult.Cancel Then Return False
        Dim file As String = ofd.FileName
        If Not IO.File.Exists(file) Then Return False
        file = IO.File.ReadAllText(file)
        Dim line As String
        Dim al As Torsarix_Detail
        Dim all As New List(Of Torsarix_Detail)
        ' The first line is taken off and dropped as the header row.
        Cut(file, vbLf)
        While Not String.IsNullOrEmpty(file)
            line = Cut(file, vbLf)
            If Not String.IsNullOrEmpty(line) Then
                al = New Torsarix_Detail
                ' Column map by 0-based position: 1 City, 2 paid date, 3 check number, 5 PO, 7
                ' service, 8 service date, 11 amount, 12 customer name. Columns 0, 4, 6, 9, 10 and
                ' 13 to 15 are read and discarded.
                Cut(line, ",")
                al.City = Cut(line, ",").Trim
                al.Paid_date = sDate(Cut(line, ",").Trim)
                al.Check_Num = Cut(line, ",").Trim
                Cut(line, ",")
                al.PO = Cut(line, ",").Trim
                Cut(line, ",")
                al.Service = Cut(line, ",").Trim
                al.Service_Date = sDate(Cut(line, ",").Trim)
                Cut(line, ",")
                Cut(line, ",")
                ' The trimmed amount text goes through Currency.Cleand before it is stored as a
                ' Decimal.
                al.PaidAmount = Currency.Cleand(Cut(line, ",").Trim)
                al.CustName = Cut(line, ",").Trim
                Cut(line, ",")
                Cut(line, ",")
                Cut(line, ",")
                all.Add(al)
            End If
        End While
        ' The form is shown before Import_Torsarix runs, and True is returned without looking at
        ' any import result.
        Dim iaf As New frm_Accounting_Manager__Importer
        iaf.Visible = True
        iaf.Import_Torsarix(all, Loc_List, account_name, Loc_Names, SelectedMA)
        Return True
    End Function
    ''' <summary>
    ''' Follows the same flow as Torsarix_type1 for a shorter layout. Any exception is shown in a
    ''' message box, and the function then falls through to the Boolean default of False.
    ''' </summary>
    Friend Shared Function Sybevia_Swoop_type1(Loc_List As List(Of Long), account_name As String, Loc_Names As String, SelectedMA As WelroTra.PRIRELOR.Master_Account.Master_Account__Detail, CheckNum As String) As Boolean
        Try
            Dim ofd As New OpenFileDialog
            If ofd.ShowDialog = DialogResult.Cancel Then Return False
            Dim file As String = ofd.FileName
            If Not IO.File.Exists(file) Then Return False
            file = IO.File.ReadAllText(file)
            Dim line As String
            Dim al As Torsarix_Detail
            Dim all As New List(Of Torsarix_Detail)
            Cut(file, vbLf)
            While Not String.IsNullOrEmpty(file)
                line = Cut(file, vbLf)
                If Not String.IsNullOrEmpty(line) Then
                    al = New Torsarix_Detail
                    ' Columns: 0 PO, 3 service date, 4 paid date, 6 amount. Columns 1, 2 and 5 are
                    ' skipped, and anything after column 6 stays unread.
                    al.PO = Cut(line, ",").Trim
                    Cut(line, ",")
                    Cut(line, ",")
                    al.Service_Date = sDate(Cut(line, ",").Trim)
                    al.Paid_date = sDate(Cut(line, ",").Trim)
                    Cut(line, ",")
                    al.PaidAmount = Currency.Cleand(Cut(line, ",").Trim)
                    ' This layout has no city, service or customer name, so those are blank
                    ' strings, and every row gets the same caller-supplied Check_Num.
                    al.City = ""
                    al.Check_Num = CheckNum
                    al.Service = ""
                    al.CustName = ""
                    all.Add(al)
                End If
            End While
            Dim iaf As New frm_Accounting_Manager__Importer
            iaf.Visible = True
            iaf.Import_Torsarix(all, Loc_List, account_name, Loc_Names, SelectedMA)
            Return True
        Catch ex As Exception
            MessageBox.Show("Failed to import: " & ex.Message)
        End Try
    End Function
End Class
End Namespace
