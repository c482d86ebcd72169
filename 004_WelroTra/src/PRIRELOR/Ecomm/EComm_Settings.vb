Namespace PRIRELOR.Ecomm
Public Class EComm_Settings

    Const key_mid As String = "/oui"
    Const key_end As String = "Zbks3"

    Public Loc_ID As Long
    Public Exception_Profile__Title As String
    Public Exception_Profile__ID As String
    Public ASAP_Price_Bump As String
    Public ASAP_Service_Bumps As String '(CDU*LS*Pick*BusLS*Tire*Jump*Gas)

    Private Check_List_data As String
    Public Check_List As New List(Of String)

    Friend Part_Values As New List(Of EComm_Part_Value)

    ''' <summary>
    ''' An index past the end yields an empty string, not an error. For example, with one item,
    ''' asking for Enable_EComm (1) tests 1 &gt;= 2 and returns empty.
    ''' </summary>
    Public Function get_Check_List_Item(ByVal i As Check_List_Items) As String

        If Check_List.Count >= i + 1 Then
            get_Check_List_Item = Check_List(i)
        Else
            get_Check_List_Item = ""
        End If

    End Function

    ''' <summary>
    ''' Pads the list with empty strings up to index i so the assignment is in range. Starting from
    ''' an empty list, setting Enable_EComm adds two blanks and then fills slot 1.
    ''' </summary>
    Public Sub set_Check_List_Item(ByVal i As Check_List_Items, data As String)

        While Check_List.Count < i + 1
            Check_List.Add("")
        End While

        Check_List(i) = data

    End Sub

    ''' <summary>
    ''' The values are used as list indexes, so their order fixes each item's slot in Check_List and
    ''' in the compiled text.
    ''' </summary>
    Public Enum Check_List_Items
        Pricing
        Enable_EComm
    End Enum

    Public Function Compile() As String

        Dim ret As String
        Dim data As String

        ret = ""
        ret &= Loc_ID & key_mid
        ret &= Exception_Profile__Title & key_mid
        ret &= Exception_Profile__ID & key_mid

        data = ""
        ' Part blocks are appended back to back with nothing between them, each ending in its own
        ' closing marker. The whole run then forms a single key_mid field.
        For Each p In Part_Values
            data &= p.Compile
        Next
        ret &= data & key_mid

        ret &= ASAP_Price_Bump & key_mid

        Check_List_data = ""
        For Each n In Check_List
            ' Stars are removed from each item because the star separates items. Every item, even
            ' an empty one, is followed by one star, so {"", "yes"} becomes *yes*.
            Check_List_data &= n.Replace("*", "") & "*"
        Next
        ret &= Check_List_data & key_mid

        ret &= ASAP_Service_Bumps & key_mid

        ret &= key_end

        Return ret

    End Function

    Public Sub DeCompile(ByRef sBlock As String)

        Dim s_block As String
        Dim temp_block As String

        s_block = Cut(sBlock, key_end)

        Loc_ID = Cut(s_block, key_mid)
        Exception_Profile__Title = Cut(s_block, key_mid)
        Exception_Profile__ID = Cut(s_block, key_mid)

        temp_block = Cut(s_block, key_mid)
        ' Existing entries are cleared first, so decoding replaces Part_Values rather than adding
        ' to it.
        Part_Values.Clear()

        While Not String.IsNullOrEmpty(temp_block)
            Dim pv As New EComm_Part_Value
            pv.DeCompile(temp_block)
            Part_Values.Add(pv)
        End While

        ASAP_Price_Bump = Cut(s_block, key_mid)

        Check_List_data = Cut(s_block, key_mid)
        temp_block = Check_List_data
        Check_List.Clear()

        While Not String.IsNullOrEmpty(temp_block)
            Check_List.Add(Cut(temp_block, "*"))
        End While

        ASAP_Service_Bumps = Cut(s_block, key_mid)

    End Sub

    ''' <summary>
    ''' Appends, without clearing, 9 types times 4 sections, which is 36 blank entries. They are
    ''' grouped by section: all Part Markup rows first, then Lost, Duplicate and While On Site.
    ''' </summary>
    Friend Sub Generate_Blanks_v2()

        Dim types As New List(Of String) From {"ILCO Transponder", "Proxy Part"}
        types.Add("Flip Key")
        types.Add("Plastic Key")
        types.Add("Vats Key")

        types.Add("Fobik")
        types.Add("Xhorse Remote Key")
        types.Add("Xhorse Flip Key")
        types.Add("Xhorse Super Smart Remote Key")


        For Each type In types
            Generate_Blanks__Add_Part(type, "Part Markup")
        Next

        For Each type In types
            Generate_Blanks__Add_Part(type, "Lost")
        Next


        For Each type In types
            Generate_Blanks__Add_Part(type, "Duplicate")
        Next

        For Each type In types
            Generate_Blanks__Add_Part(type, "While On Site")
        Next
    End Sub
    ''' <summary>
    ''' Works like Generate_Blanks_v2 but with 16 types, so it appends 64 blank entries.
    ''' </summary>
    Friend Sub Generate_Blanks()

        Dim types As New List(Of String) From {"Remote", "Smart Key", "Remote Head Key", "Prox Key", "Transponder Key", "Mechanical Key", "Ilco Plastic Head Key", "ILCO Transponder", "Proxy Part"}
        types.Add("Flip Key")
        types.Add("Plastic Key")
        types.Add("Vats Key")

        types.Add("Fobik")
        types.Add("Xhorse Remote Key")
        types.Add("Xhorse Flip Key")
        types.Add("Xhorse Super Smart Remote Key")


        For Each type In types
            Generate_Blanks__Add_Part(type, "Part Markup")
        Next

        For Each type In types
            Generate_Blanks__Add_Part(type, "Lost")
        Next


        For Each type In types
            Generate_Blanks__Add_Part(type, "Duplicate")
        Next

        For Each type In types
            Generate_Blanks__Add_Part(type, "While On Site")
        Next

    End Sub
    Private Sub Generate_Blanks__Add_Part(fType As String, fSection As String)

        Dim new_part As New EComm_Part_Value
        new_part.F_Type = fType
        new_part.F_Section = fSection
        new_part.F_Value = ""
        new_part.AutoNum = 0
        Part_Values.Add(new_part)

    End Sub

    ''' <summary>
    ''' The getters share one pattern: each discards the leading star-separated fields of a local
    ''' copy of ASAP_Service_Bumps and returns the next one, following the order noted on that
    ''' field. For example, get_ASAP_Gas drops six and returns the seventh. Cut only changes the
    ''' local data variable, so ASAP_Service_Bumps itself is left unchanged.
    ''' </summary>
    Friend Function get_ASAP_CDU() As String

        Dim data As String = ASAP_Service_Bumps
        Return Cut(data, "*")

    End Function
    Friend Function get_ASAP_AutoLS() As String
        Dim data As String

        data = ASAP_Service_Bumps


        Cut(data, "*")

        Return Cut(data, "*")
    End Function
    Friend Function get_ASAP_Pick() As String
        Dim data As String

        data = ASAP_Service_Bumps

        Cut(data, "*")
        Cut(data, "*")

        Return Cut(data, "*")
    End Function
    Friend Function get_ASAP_BusLS() As String
        Dim data As String

        data = ASAP_Service_Bumps

        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")

        Return Cut(data, "*")
    End Function
    Friend Function get_ASAP_Tire() As String
        Dim data As String

        data = ASAP_Service_Bumps

        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")

        Return Cut(data, "*")
    End Function
    Friend Function get_ASAP_Jump() As String
        Dim data As String

        data = ASAP_Service_Bumps

        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")

        Return Cut(data, "*")
    End Function
    Friend Function get_ASAP_Gas() As String
        Dim data As String

        data = ASAP_Service_Bumps

        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")
        Cut(data, "*")

        Return Cut(data, "*")
    End Function

End Class
End Namespace
