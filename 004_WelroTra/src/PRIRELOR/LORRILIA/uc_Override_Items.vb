Imports System.Reflection
Imports WelroTra.PRIRELOR.Ecomm

Namespace PRIRELOR.LORRILIA
    ''' <summary>
    ''' Editor of one match item of a v3 pricing group (frm_Pricing_Profile_v3.Loaditem): one row per
    ''' field of Pricing__Match_Items_v3.ItemType, in the fields' Order. A change is written into the
    ''' item at once and reported by Item_Changed.
    ''' </summary>
    Public Class uc_Override_Items
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' Raised after each successful field write, including every keystroke in a text box.
        ''' </summary>
        Public Event Item_Changed()

        Private Selected_Item As Pricing__Match_Items_v3.ItemType
        ''' <summary>
        ''' Two columns, filled label then editor, so each field takes one row.
        ''' </summary>
        Private ReadOnly Table As New TableLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .ColumnCount = 2}
        ''' <summary>
        ''' While True, Field_Changed ignores events, so building the editors writes nothing back.
        ''' </summary>
        Private Loading As Boolean = False

        Public Sub New()
            Controls.Add(Table)
        End Sub

        Public Sub Load_Item(item As Pricing__Match_Items_v3.ItemType)
            Loading = True
            Selected_Item = item
            Table.SuspendLayout()
            ' Old editors are dropped first. A Nothing item leaves the table empty.
            Table.Controls.Clear()
            If Not IsNothing(item) Then
                For Each f In GetType(Pricing__Match_Items_v3.ItemType).GetFields().Reorder_Fields()
                    ' The label is the field name with underscores shown as spaces, so
                    ' "Lock_Price" reads "Lock Price".
                    Table.Controls.Add(New Label With {.Text = f.Name.Replace("_", " "), .AutoSize = True, .Anchor = AnchorStyles.Left})
                    Dim c As Control
                    Dim v = f.GetValue(item)
                    If f.FieldType Is GetType(Boolean) Then
                        c = New CheckBox With {.Checked = CBool(v)}
                        AddHandler CType(c, CheckBox).CheckedChanged, AddressOf Field_Changed
                    Else
                        Dim s As String
                        ' A string list is shown joined with "|", so {"A","B"} reads "A|B". A
                        ' Nothing value shows as empty text.
                        If TypeOf v Is List(Of String) Then s = String.Join("|", CType(v, List(Of String))) Else s = If(v, "").ToString
                        c = New TextBox With {.Text = s, .Width = 220}
                        AddHandler c.TextChanged, AddressOf Field_Changed
                    End If
                    ' The FieldInfo rides in Tag so Field_Changed knows which field the editor
                    ' writes.
                    c.Tag = f
                    Table.Controls.Add(c)
                Next
            End If
            Table.ResumeLayout()
            Loading = False
        End Sub

        Private Sub Field_Changed(sender As Object, e As EventArgs)
            If Loading OrElse IsNothing(Selected_Item) Then Return
            Dim f As FieldInfo = CType(sender, Control).Tag
            Try
                If TypeOf sender Is CheckBox Then
                    f.SetValue(Selected_Item, CType(sender, CheckBox).Checked)
                Else
                    Dim s As String = CType(sender, TextBox).Text
                    ' Text is converted to the field's type before writing. List text is split on
                    ' "|" again, so an entry that contained "|" comes back as two.
                    If f.FieldType Is GetType(Integer) Then
                        f.SetValue(Selected_Item, sInt(s))
                    ElseIf f.FieldType Is GetType(Decimal) Then
                        f.SetValue(Selected_Item, Currency.Cleand(s))
                    ElseIf f.FieldType Is GetType(List(Of String)) Then
                        ' Blank text gives an empty list. Splitting "" would give one empty entry.
                        f.SetValue(Selected_Item, If(String.IsNullOrWhiteSpace(s), New List(Of String), s.Split("|"c).ToList))
                    Else
                        f.SetValue(Selected_Item, s)
                    End If
                End If
                RaiseEvent Item_Changed()
            Catch ex As Exception
                ' If conversion or SetValue throws, the error is logged and Item_Changed is not
                ' raised.
                Loggingx.Logger.Record(ex, "Field_Changed", "uc_Override_Items", True)
            End Try
        End Sub
    End Class
End Namespace
