Namespace PRIRELOR.EI
Public Class Digital_Invoice_Header__Detail
    Public Title As String
    Public Box1 As String
    Public Box2 As String
    Public Box3 As String
    Public Box4 As String
    Public Box5 As String
    Public Box6 As String
    '' Max of 50 characters
    ' Max of 100 characters each
    Const key_mid As String = "vxo^"
    Const key_end As String = "^jixc"
    Public Function Compile() As String
        Dim out As String = ""

        ' The shortened values are written back to the fields, so they persist after Compile. A
        ' field left as Nothing throws here because Length is read without a check.
        If Title.Length > 50 Then Title = Title.Substring(0, 50).Trim
        If Box1.Length > 100 Then Box1 = Box1.Substring(0, 100).Trim
        If Box2.Length > 100 Then Box2 = Box2.Substring(0, 100).Trim
        If Box3.Length > 100 Then Box3 = Box3.Substring(0, 100).Trim
        If Box4.Length > 100 Then Box4 = Box4.Substring(0, 100).Trim
        If Box5.Length > 100 Then Box5 = Box5.Substring(0, 100).Trim
        If Box6.Length > 100 Then Box6 = Box6.Substring(0, 100).Trim

        ' Every field, Box6 included, is followed by key_mid. A title of "A" with empty boxes
        ' gives "A", seven key_mid markers, then key_end.
        Return out & Title & key_mid & Box1 & key_mid & Box2 & key_mid & Box3 & key_mid & Box4 & key_mid & Box5 & key_mid & Box6 & key_mid & key_end

    End Function
    Public Sub DeCompile(ByRef sBlock As String)
        Dim data As String = Cut(sBlock, key_end)

        ' Fields are read in the same order Compile writes them, so changing either order shifts
        ' every box.
        Title = Cut(data, key_mid)
        Box1 = Cut(data, key_mid)
        Box2 = Cut(data, key_mid)
        Box3 = Cut(data, key_mid)
        Box4 = Cut(data, key_mid)
        Box5 = Cut(data, key_mid)
        Box6 = Cut(data, key_mid)
    End Sub
End Class

Public Class LS_LineItem
    Public Qty As Decimal
    Public Total As Decimal
    Public Description As String
    Public Cost_Per As Decimal
    Public Cost_of_Goods As Decimal

    Public Action_Needed As Integer
    Public Mfg As String
    Public SKU As String

    Public Indexed As String

    Private mkey As String = "dy`p"
    Private ekey As String = "y_lgo"
    Public Sub Decompile(ByRef data As String)
        Dim item As String = Cut(data, ekey)
        ' Fields are read as Description, Qty, Cost_Per, Cost_of_Goods, Total, SKU, Mfg.
        ' Action_Needed and Indexed are not set here.
        Description = Cut(item, mkey)
        Qty = sDecimal(Cut(item, mkey))
        Cost_Per = sDecimal(Cut(item, mkey))
        Cost_of_Goods = sDecimal(Cut(item, mkey))
        Total = sDecimal(Cut(item, mkey))
        SKU = Cut(item, mkey)
        Mfg = Cut(item, mkey)
    End Sub

    Friend Sub setIndexed()
        Indexed = Misc.Index_This(Description & " " & Mfg & " " & Cost_of_Goods & " " & Cost_Per & " " & Qty & " " & SKU)
    End Sub
    Friend Sub setIndexed(ByVal includeThis As String)
        Indexed = Misc.Index_This(Description & " " & Mfg & " " & Cost_of_Goods & " " & Cost_Per & " " & Qty & " " & SKU & " " & includeThis)
    End Sub

    Friend Function Clone() As LS_LineItem
        Dim cln As New LS_LineItem
        cln.Qty = Qty
        cln.Total = Total
        cln.Description = Description
        cln.Cost_Per = Cost_Per
        cln.Cost_of_Goods = Cost_of_Goods
        cln.Action_Needed = Action_Needed
        cln.Mfg = Mfg
        cln.SKU = SKU
        cln.Indexed = Indexed


        Return cln
    End Function
End Class

End Namespace
