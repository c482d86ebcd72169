Imports System.Drawing.Imaging
Imports System.Xml.Serialization

Namespace PRIRELOR.Products

    Public Class ProductMain__Details
        Private Const FILE_TAG As String = "ProductMain__Details"
        ''' <summary>
        ''' Separator written between fields. It is also written after Description, so a compiled
        ''' record always ends with this separator followed by key_end. Field values must not
        ''' contain either separator text, or the pieces would shift.
        ''' </summary>
        Private Const key_mid As String = "kh)p"
        Public Const key_end As String = "[/ha"

        Public Property ProductKey As String
        Public Property Year As Integer
        Public Property Make As String
        Public Property Model As String
        Public Property Vendor As String
        Public Property PartNum As String
        Public Property price As String
        Public Property Manufacturer As String
        Public Property Condition As String
        Public Property Type As String
        Public Property CreatedDate As DateTime
        Public Property AutoNum As Integer
        Public Property QtyInPackage As Integer
        Public Property Description As String

        Public Function Compile() As String
            ' Fields are joined in a fixed order: key, year, make, model, vendor, part number,
            ' price, manufacturer, condition, type, created date, auto number, quantity and
            ' description. For example, ProductKey "P1" and Year 2010 begin the string as "P1",
            ' the separator, then "2010". The date is written through Date_TS.sDT.
            Return "" & ProductKey & key_mid & Year & key_mid & Make & key_mid & Model & key_mid & Vendor & key_mid &
                PartNum & key_mid & price & key_mid & Manufacturer & key_mid & Condition & key_mid &
                Type & key_mid & Date_TS.sDT(CreatedDate) & key_mid & AutoNum & key_mid & QtyInPackage & key_mid &
                Description & key_mid & key_end
        End Function

        Public Sub DeCompile(ByRef sBlock As String)
            Dim v As String = Cut(sBlock, key_end)
            Me.ProductKey = Cut(v, key_mid)
            Me.Year = Cut(v, key_mid)
            Me.Make = Cut(v, key_mid)
            Me.Model = Cut(v, key_mid)
            Me.Vendor = Cut(v, key_mid)
            Me.PartNum = Cut(v, key_mid)
            Me.price = Cut(v, key_mid)
            Me.Manufacturer = Cut(v, key_mid)
            Me.Condition = Cut(v, key_mid)
            Me.Type = Cut(v, key_mid)
            Me.CreatedDate = Date_TS.sDT(Cut(v, key_mid))
            Me.AutoNum = Cut(v, key_mid)
            Me.QtyInPackage = Cut(v, key_mid)
            Me.Description = Cut(v, key_mid)
        End Sub

    End Class

    Public Class ProductSecondary__Details
        Public Property ProductKey As String
        Public Property ProductDetails As String
        Public Property CreatedDate As DateTime
        Public Property Image_Blob As Byte()
    End Class

End Namespace
