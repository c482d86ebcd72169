Namespace PRIRELOR.Inventory
''' <summary>
''' Holds one item's fields, turns them into a single delimited string and back, and reads the
''' item's colour text as a colour value.
''' </summary>
Public Class Inv_Item

    Const key_mid As String = "g{`~"
    Const key_end As String = "kw{so"

    Public AutoNum As Long
    Public Group_ID As Long
    Public Part_Title As String
    Public Cost_of_Good As Decimal
    Public SKU As String
    Public Mfg As String
    Public Notes As String
    Public Invoice_Alias As String

    Public Part_Color As String
    Public Part_Type As String
    Public Part_Location As String


    Public Deleted_By As Long


    Public Retail_Price As Decimal
    Public Update_ID As Long
    'Functions:

    Public Function Compile() As String
        ' Writes thirteen fields, each followed by key_mid, then key_end, and leaves Part_Location
        ' out. Text fields go in unescaped, so the layout relies on none of them containing
        ' key_mid.
        Return "" & AutoNum & key_mid & Group_ID & key_mid & _
            Part_Title & key_mid & _
            Cost_of_Good & key_mid & _
            Deleted_By & key_mid & Retail_Price & key_mid & _
            Update_ID & key_mid & _
            SKU & key_mid & Mfg & key_mid & Notes & key_mid & Invoice_Alias & key_mid & _
            Part_Color & key_mid & Part_Type & key_mid & _
            key_end
    End Function
    ''' <summary>
    ''' Part_Location is not read here, so it keeps whatever value it already had.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        ' The fields are then read from sFullBLock one after another.
        Dim sFullBLock As String = Cut(sBlock, key_end)

        ' Reads must follow Compile's write order exactly; swapping two lines would put each value
        ' into the other's field.
        AutoNum = Cut(sFullBLock, key_mid)
        Group_ID = Cut(sFullBLock, key_mid)
        Part_Title = Cut(sFullBLock, key_mid)
        Cost_of_Good = Cut(sFullBLock, key_mid)
        Deleted_By = Cut(sFullBLock, key_mid)
        Retail_Price = Cut(sFullBLock, key_mid)
        Update_ID = Cut(sFullBLock, key_mid)

        SKU = Cut(sFullBLock, key_mid)
        Mfg = Cut(sFullBLock, key_mid)
        Notes = Cut(sFullBLock, key_mid)
        Invoice_Alias = Cut(sFullBLock, key_mid)
        Part_Color = Cut(sFullBLock, key_mid)
        Part_Type = Cut(sFullBLock, key_mid)
    End Sub

    Public Function get_Color() As Color
        Dim r As Byte
        Dim g As Byte
        Dim b As Byte

        ' Part_Color holds "r*g*b", with each part read as a byte. For example, "255*0*128" gives
        ' opaque RGB(255, 0, 128).
        If String.IsNullOrEmpty(Part_Color) Then
            'Return a Neutral Gray:
            Return Color.FromArgb(255, 120, 120, 120)
        Else

            Dim sWorking As String = Part_Color

            ' The three Cut calls take the parts in r, g, b order.
            r = _sByte(Cut(sWorking, "*"))
            g = _sByte(Cut(sWorking, "*"))
            b = _sByte(Cut(sWorking, "*"))

            Return Color.FromArgb(255, r, g, b)

        End If

    End Function
    ''' <summary>
    ''' Reads the same "r*g*b" text as get_Color but returns the three channels packed into one
    ''' Integer instead of a Color.
    ''' </summary>
    Public Function get_Color_WIN() As Integer
        Dim R As Integer
        Dim G As Integer
        Dim B As Integer

        'Default Neutral Gray:
        If Not String.IsNullOrEmpty(Part_Color) Then
            Dim sWorking As String = Part_Color

            R = _sByte(Cut(sWorking, "*"))
            G = _sByte(Cut(sWorking, "*"))
            B = _sByte(Cut(sWorking, "*"))
        Else
            ' Same gray as get_Color's empty case, so both methods agree when no colour is set.
            R = 120 : G = 120 : B = 120
        End If


        ' Packs the value as 0x00BBGGRR. R=255, G=0, B=128 gives 8388863, and the default gray
        ' gives 7895160.
        Return (B << 16) Or (G << 8) Or (R)

    End Function

End Class
End Namespace
