''' <summary>
''' One digital invoice fetched from the server (replies 3000/3002), shown in the invoice viewer.
''' The reply is one record of the digital-invoice lists: the invoice body, then Invoice_Auto, the
''' tech and location invoice numbers, call_id_tracker, GMT_Created and Call_UID, each ended by
''' "9*22a".
''' </summary>
Public Class frm_Invoice_Single_v2
    Inherits PRIRELOR.EI.frm_Invoice

    Public Sub New(ByVal sResults As String)
        MyBase.New(Read_Invoice(sResults))
    End Sub

    Private Shared Function Read_Invoice(ByVal sResults As String) As PRIRELOR.EI.Invoice_Builder
        Dim ib As New PRIRELOR.EI.Invoice_Builder
        Dim rec As String = Cut(sResults, "L$25u")
        ib.Decompile_Closed(Cut(rec, "9*22a"))
        ib.Invoice_Auto = sLong(Cut(rec, "9*22a"))
        ib.Invoice_Number__Tech = sLong(Cut(rec, "9*22a"))
        ib.Invoice_Number__Loc = sLong(Cut(rec, "9*22a"))
        ib.call_id_tracker = sLong(Cut(rec, "9*22a"))
        ib.GMT_Created = PRIRELOR.Date_TS.set_SDT(Cut(rec, "9*22a"))
        ib.Call_UID = sGuid(Cut(rec, "9*22a"))
        Return ib
    End Function
End Class
