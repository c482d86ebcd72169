Imports WelroTra.PRIRELOR.LORRILIA

Namespace PRIRELOR.Ecomm

	''' <summary>
	''' One v3 pricing group of a profile: the group header, its year/make/model ranges and its
	''' match items. It is written in the profile's SVP record layout (Vehicle_Pricing_Header__Detail),
	''' so the same SVP text also reads as header records; the v3 fields follow the header fields.
	''' </summary>
	Public Class Pricing__Match_Groups_v3

		Private Const MidKey As String = "Qiiq"
		Private Const HeadKey As String = "l7;r"
		Private Const EndKey As String = "}C/Rx"

		Public Sub New()
			Me.Group = New GroupType()
		End Sub

		Public Property Group As GroupType
		Public Match_YMM_List As New List(Of Pricing__Match_YMM_v3.YMMType)
		Public Match_Items_List As New List(Of Pricing__Match_Items_v3.ItemType)

		Public Class GroupType
			Public ID As String
			Public Group As String
			Public UID As Guid = Guid.NewGuid
			Public Quotable As Boolean
			Public Override As Boolean
			Public Message_To_Operator As String
			Public Message_To_Customer As String

			Public Perferred_Brand_List As New List(Of String)
			Public Exclusion_Brand_List As New List(Of String)
			Public Only_Quote_Perferred_Brands As Boolean
			Public Perferred_Vendor_List As New List(Of String)
			Public Exclusion_Vendor_List As New List(Of String)
			Public Only_Quote_Perferred_Vendors As Boolean
		End Class

		''' <summary>
		''' Writes every group of the list. The entry with this group's ID is replaced by this group
		''' first, so the edits of the selected group are the ones saved.
		''' </summary>
		Public Function Compile(groups As List(Of Pricing__Match_Groups_v3)) As String
			' Only the first group with a matching ID is replaced, and the replacement is made in
			' the caller's list itself. If none matches, this group is not added and its edits are
			' not written.
			Dim i As Integer = groups.FindIndex(Function(g) g.Group.ID = Me.Group.ID)
			If i >= 0 Then groups(i) = Me
			Dim s As String = ""
			For Each g In groups
				s &= g.Compile_Group()
			Next
			Return s
		End Function

		Friend Function Compile_Group() As String
			Dim prices As String = ""
			Dim items As String = ""
			' Each item is written twice: as a Part_Price__Detail in the prices field, which the
			' header layout reads, and as its full v3 value list, joined with the item keys, in
			' the items field. Nothing values become empty text.
			For Each it In Match_Items_List
				prices &= To_Part_Price(it).Compile()
				items &= String.Join(Pricing__Match_Items_v3.MidKey, it.Compile__Object_To_List().Select(Function(o) If(o Is Nothing, "", o.ToString))) & Pricing__Match_Items_v3.EndKey
			Next
			Dim s As String = ""
			With Group
				s &= .ID & MidKey
				s &= .Group & MidKey
				s &= "" & MidKey
				s &= .Quotable & MidKey
				s &= .Message_To_Operator & MidKey
				s &= "" & MidKey
				s &= .Override & MidKey
				s &= prices & MidKey
				s &= .UID.ToString & MidKey
				s &= .Message_To_Customer & MidKey
				s &= items & MidKey
				' An empty list writes an empty field, which Split_List reads back as an empty
				' list.
				s &= String.Join("|", .Perferred_Brand_List) & MidKey
				s &= String.Join("|", .Exclusion_Brand_List) & MidKey
				s &= .Only_Quote_Perferred_Brands & MidKey
				s &= String.Join("|", .Perferred_Vendor_List) & MidKey
				s &= String.Join("|", .Exclusion_Vendor_List) & MidKey
				s &= .Only_Quote_Perferred_Vendors & MidKey
			End With
			s &= HeadKey
			For Each y In Match_YMM_List
				s &= y.Compile()
			Next
			Return s & EndKey
		End Function

		''' <summary>
		''' Reads every group record of the SVP text. A record written before the v3 fields existed
		''' gets its match items from its part prices.
		''' </summary>
		Public Function Decompile(ByVal sData As String) As List(Of Pricing__Match_Groups_v3)
			Dim result As New List(Of Pricing__Match_Groups_v3)
			Dim s As String = sData
			' Each pass cuts one EndKey-terminated record from the front of s until nothing is
			' left. Empty input gives an empty list.
			While Not String.IsNullOrEmpty(s)
				Dim rec As String = Cut(s, EndKey)
				Dim p As String = Cut(rec, HeadKey)
				Dim g As New Pricing__Match_Groups_v3
				With g.Group
					.ID = Cut(p, MidKey)
					.Group = Cut(p, MidKey)
					Cut(p, MidKey)
					.Quotable = sBool(Cut(p, MidKey))
					.Message_To_Operator = Cut(p, MidKey)
					Cut(p, MidKey)
					.Override = sBool(Cut(p, MidKey))
					Dim prices As String = Cut(p, MidKey)
					.UID = sGuid(Cut(p, MidKey))
					' An empty UID is replaced with a new one, so each group read has a non-empty
					' UID.
					If .UID = Guid.Empty Then .UID = Guid.NewGuid
					.Message_To_Customer = Cut(p, MidKey)
					Dim items As String = Cut(p, MidKey)
					.Perferred_Brand_List = Split_List(Cut(p, MidKey))
					.Exclusion_Brand_List = Split_List(Cut(p, MidKey))
					.Only_Quote_Perferred_Brands = sBool(Cut(p, MidKey))
					.Perferred_Vendor_List = Split_List(Cut(p, MidKey))
					.Exclusion_Vendor_List = Split_List(Cut(p, MidKey))
					.Only_Quote_Perferred_Vendors = sBool(Cut(p, MidKey))

					If String.IsNullOrEmpty(items) Then
						While Not String.IsNullOrEmpty(prices)
							Dim pp As New Part_Price__Detail
							pp.Decompile(prices)
							g.Match_Items_List.Add(From_Part_Price(pp))
						End While
					Else
						While Not String.IsNullOrEmpty(items)
							' StringSplitOptions.None keeps empty fields, so each value stays at
							' its position when the list is mapped onto ItemType. A Nothing result
							' is skipped.
							Dim vals As New List(Of Object)(Cut(items, Pricing__Match_Items_v3.EndKey).Split({Pricing__Match_Items_v3.MidKey}, StringSplitOptions.None))
							Dim it = vals.Decompiler__List_of_Objects(GetType(Pricing__Match_Items_v3.ItemType))
							If it IsNot Nothing Then g.Match_Items_List.Add(it)
						End While
					End If
				End With
				' What remains of rec after HeadKey holds the year/make/model records, read one
				' per pass.
				While Not String.IsNullOrEmpty(rec)
					Dim y As New Pricing__Match_YMM_v3.YMMType
					y.Decompile(rec)
					g.Match_YMM_List.Add(y)
				End While
				result.Add(g)
			End While
			Return result
		End Function

		Private Shared Function Split_List(s As String) As List(Of String)
			' Whitespace-only text also gives an empty list rather than one blank entry.
			If String.IsNullOrWhiteSpace(s) Then Return New List(Of String)
			Return s.Split("|"c).ToList
		End Function

		''' <summary>
		''' Only these ten fields are copied, in both directions, so items rebuilt from part prices
		''' have just these fields set.
		''' </summary>
		Private Shared Function To_Part_Price(it As Pricing__Match_Items_v3.ItemType) As Part_Price__Detail
			Return New Part_Price__Detail With {.ID_Key = it.ID_Key, .Labor = it.Labor, .Markup = it.Markup, .Retail = it.Retail,
				.ServiceProgramming = it.ServiceProgramming, .Upcharge = it.Upcharge, .CoG = it.CoG, .Notes = it.Notes,
				.Lock_Price = it.Lock_Price, .Special_Vechicle_Upcharge = it.Special_Vechicle_Upcharge}
		End Function

		Private Shared Function From_Part_Price(pp As Part_Price__Detail) As Pricing__Match_Items_v3.ItemType
			Return New Pricing__Match_Items_v3.ItemType With {.ID_Key = pp.ID_Key, .Labor = pp.Labor, .Markup = pp.Markup, .Retail = pp.Retail,
				.ServiceProgramming = pp.ServiceProgramming, .Upcharge = pp.Upcharge, .CoG = pp.CoG, .Notes = pp.Notes,
				.Lock_Price = pp.Lock_Price, .Special_Vechicle_Upcharge = pp.Special_Vechicle_Upcharge}
		End Function

	End Class
End Namespace
