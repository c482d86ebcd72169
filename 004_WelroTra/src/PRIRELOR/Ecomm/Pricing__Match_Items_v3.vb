' Builds the preview text for a matched pricing item's dialog, and prices a pricing item record by
' applying string modifiers to its stored amounts. OpMessageBuild holds the custom message texts
' under fixed dictionary keys and can be rebuilt from, or turned back into, such a dictionary.
' ReturnDialogPreview chooses and joins those texts by SelectedAction, falling back to built-in
' defaults. Pricing__Match_Items_v3 wraps one ItemType, whose get_Full_Price adds adjusted labor,
' parts and service programming. Each modifier string counts as a percentage when it contains "%"
' and as a flat amount otherwise, with the number read by Currency.Cleand.
Imports WelroTra.PRIRELOR.Ecomm

Namespace PRIRELOR.Ecomm

	Public Class OpMessageBuild

		Public Property Match_Item_Notes As String
		Public Property Match_Item_Dealer_Message As String
		Public Property Match_Item_Custom_Dialog As String
		Public Property Match_Item_Special_Order As String
		Public Property Match_Item_Needs_Locksmith As String
		Public Property Match_Item_Group_Notes As String

		''' <summary>
		''' Compared in ReturnDialogPreview against FnKeys.Key values; any value that matches no
		''' case gives an empty preview.
		''' </summary>
		Public Property SelectedAction As Integer


		''' <summary>
		''' These defaults stand in when the matching custom text is Nothing, empty or only
		''' whitespace.
		''' </summary>
		Public Property Default_Item_Special_Order As String = "This model is special order and will take 1-2 days. We also require a security deposit to order it. If customer is ok waiting, place call on board as call required for Local Locksmith to contact."
		Public Property Default_Item_Dealer As String = "This model can only be provided by the dealership"
		Public Property Default_Item_Needs_Locksmith As String = "This model requires a locksmith to Review. Please place call on board as call required for Local Locksmith to contact."

		''' <summary>
		''' Sets every custom text to "" rather than Nothing; the Default_ properties keep their
		''' initial values.
		''' </summary>
		Public Sub New()
			Me.Match_Item_Notes = ""
			Me.Match_Item_Dealer_Message = ""
			Me.Match_Item_Custom_Dialog = ""
			Me.Match_Item_Special_Order = ""
			Me.Match_Item_Needs_Locksmith = ""
			Me.Match_Item_Group_Notes = ""
			Me.SelectedAction = 0
		End Sub
		''' <summary>
		''' Indexing the dictionary throws if any of the six message keys is missing. The
		''' "SelectedAction" entry written by ToDictionary is not read here; the action comes only
		''' from the second argument.
		''' </summary>
		Public Sub New(ByVal dict As Dictionary(Of String, String), ByVal _selectedAction As Integer)

			Me.Match_Item_Notes = dict("Match_Item_Notes")
			Me.Match_Item_Dealer_Message = dict("Match_Item_Dealer_Message")
			Me.Match_Item_Custom_Dialog = dict("Match_Item_Custom_Dialog")
			Me.Match_Item_Special_Order = dict("Match_Item_Special_Order")
			Me.Match_Item_Needs_Locksmith = dict("Match_Item_Needs_Locksmith")
			Me.Match_Item_Group_Notes = dict("Match_Item_Group_Notes")

			Me.SelectedAction = _selectedAction

		End Sub

		''' <summary>
		''' Uses the same six keys the dictionary constructor reads, plus SelectedAction as text, so
		''' its output can rebuild an equal message set.
		''' </summary>
		Public Function ToDictionary() As Dictionary(Of String, String)
			Dim dict As New Dictionary(Of String, String) From {
				{"Match_Item_Notes", Me.Match_Item_Notes},
				{"Match_Item_Dealer_Message", Me.Match_Item_Dealer_Message},
				{"Match_Item_Custom_Dialog", Me.Match_Item_Custom_Dialog},
				{"Match_Item_Special_Order", Me.Match_Item_Special_Order},
				{"Match_Item_Needs_Locksmith", Me.Match_Item_Needs_Locksmith},
				{"Match_Item_Group_Notes", Me.Match_Item_Group_Notes},
				{"SelectedAction", Me.SelectedAction.ToString}
			}

			Return dict
		End Function

		Public Sub SetMatch_Item_Notes(ByVal value As String)
			Me.Match_Item_Notes = value
		End Sub

		Public Sub SetMatch_Item_Dealer_Message(ByVal value As String)
			Me.Match_Item_Dealer_Message = value
		End Sub

		Public Sub SetMatch_Item_Custom_Dialog(ByVal value As String)
			Me.Match_Item_Custom_Dialog = value
		End Sub

		Public Sub SetMatch_Item_Special_Order(ByVal value As String)
			Me.Match_Item_Special_Order = value
		End Sub

		Public Sub SetMatch_Item_Needs_Locksmith(ByVal value As String)
			Me.Match_Item_Needs_Locksmith = value
		End Sub

		Public Sub SetMatch_Item_Group_Note(ByVal value As String)
			Me.Match_Item_Group_Notes = value
		End Sub


		Public Sub SetSelectedAction(ByVal value As Integer)
			Me.SelectedAction = value
		End Sub


		''' <summary>
		''' Standard joins group notes, then model notes, and returns "" when both are blank. Dealer
		''' and locksmith each return their custom text, or else their default. Special order always
		''' begins with a special-order line and then adds group and model notes.
		''' </summary>
		Public Function ReturnDialogPreview() As String

			Dim rtn As String
			Dim details As String = ""

			Select Case Me.SelectedAction

				Case FnKeys.Key.Match__Pricing_Item____OpStandard
					If Not String.IsNullOrWhiteSpace(Me.Match_Item_Group_Notes) Then
						' A newline is added only when something comes before, so no preview
						' starts with a blank line; with only model notes set the result is just
						' "Model Notes: X".
						If Len(details) > 0 Then details += Environment.NewLine
						details += $"Group Notes: {Me.Match_Item_Group_Notes}"
					End If
					If Not String.IsNullOrWhiteSpace(Me.Match_Item_Notes) Then
						If Len(details) > 0 Then details += Environment.NewLine
						details += $"Model Notes: {Me.Match_Item_Notes}"
					End If
					Return details
				Case FnKeys.Key.Match__Pricing_Item____OpDealerUnique
					If Not String.IsNullOrWhiteSpace(Me.Match_Item_Dealer_Message) Then
						rtn = Me.Match_Item_Dealer_Message
					Else
						rtn = Me.Default_Item_Dealer
					End If
				Case FnKeys.Key.Match__Pricing_Item____OpNeedsLocksmith
					If Not String.IsNullOrWhiteSpace(Me.Match_Item_Needs_Locksmith) Then
						Return Me.Match_Item_Needs_Locksmith
					Else
						Return Me.Default_Item_Needs_Locksmith
					End If


				Case FnKeys.Key.Match__Pricing_Item____OpSpecialOrder
					If Not String.IsNullOrWhiteSpace(Me.Match_Item_Special_Order) Then
						If Len(details) > 0 Then details += Environment.NewLine
						details += $"Special Order Notes: {Me.Match_Item_Special_Order}"
					Else
						' details is still empty here, so no separator is needed, and the
						' special-order line is present even when no custom text is set.
						details += $"Special Order Notes: {Me.Default_Item_Special_Order}"
					End If
					If Not String.IsNullOrWhiteSpace(Me.Match_Item_Group_Notes) Then
						If Len(details) > 0 Then details += Environment.NewLine
						details += $"Group Notes: {Me.Match_Item_Group_Notes}"
					End If
					If Not String.IsNullOrWhiteSpace(Me.Match_Item_Notes) Then
						If Len(details) > 0 Then details += Environment.NewLine
						details += $"Model Notes: {Me.Match_Item_Notes}"
					End If
					Return details

				Case Else
					rtn = details
			End Select
			Return rtn
		End Function
	End Class

	''' <summary>
	''' The constructor always creates Item, so Item is not Nothing until a caller replaces it.
	''' </summary>
	Public Class Pricing__Match_Items_v3

		Public Const MidKey As String = "3A4#z"
		Public Const EndKey As String = "Z9Gr3!"

		Public Sub New()
			Me.Item = New ItemType()
		End Sub

		Public Property Item As ItemType

		''' <summary>
		''' Field order numbers rise in fives after ID_Key's 1, leaving gaps between neighbours; a
		''' new field needs a number that does not clash with these.
		''' </summary>
		Public Class ItemType

			<ClassAttributes.OrderAttribute(1)> Public ID_Key As String

			<ClassAttributes.OrderAttribute(5)> Public Labor As Decimal
			''' <summary>
			''' Kept as text so it can hold either a percentage such as "20%" or a flat amount; the
			''' pricing methods branch on whether it contains "%".
			''' </summary>
			<ClassAttributes.OrderAttribute(10)> Public Markup As String
			<ClassAttributes.OrderAttribute(15)> Public Retail As Decimal
			<ClassAttributes.OrderAttribute(20)> Public ServiceProgramming As Decimal
			<ClassAttributes.OrderAttribute(25)> Public Upcharge As Decimal
			<ClassAttributes.OrderAttribute(30)> Public CoG As Decimal
			<ClassAttributes.OrderAttribute(35)> Public Notes As String
			<ClassAttributes.OrderAttribute(40)> Public Lock_Price As Boolean
			<ClassAttributes.OrderAttribute(45)> Public Special_Vechicle_Upcharge As Decimal

			<ClassAttributes.OrderAttribute(50)> Public Usage_Type As String

			''' <summary> Parts List contains a list of part names 
			''' <para> To Exclude Parts on this list, change Part_List_Exclusion to True </para>
			''' </summary>
			<ClassAttributes.OrderAttribute(55)> Public Parts_list As List(Of String)
			<ClassAttributes.OrderAttribute(60)> Public Part_List_Exclusion As Boolean

			''' <summary>  Brand List contains a list of Manufactures Names 
			''' <para> To Exclude Manufactures on this list, change Brand_List_Exclusion to True </para>
			''' </summary>
			<ClassAttributes.OrderAttribute(65)> Public Brand_List As List(Of String)
			<ClassAttributes.OrderAttribute(70)> Public Brand_List_Exclusion As Boolean


			<ClassAttributes.OrderAttribute(75)> Public Vendor_List As List(Of String)
			<ClassAttributes.OrderAttribute(80)> Public Vendor_List_Exclusion As Boolean

			<ClassAttributes.OrderAttribute(85)> Public Special_Order As Boolean
			<ClassAttributes.OrderAttribute(90)> Public Shipping_and_Handling As String

			<ClassAttributes.OrderAttribute(95)> Public KeywayMatch As String
			<ClassAttributes.OrderAttribute(100)> Public FCCMatch As String
			<ClassAttributes.OrderAttribute(105)> Public ICMatch As String
			<ClassAttributes.OrderAttribute(110)> Public FrequencyMatch As String
			<ClassAttributes.OrderAttribute(115)> Public ChipMatch As String

			<ClassAttributes.OrderAttribute(120)> Public Match As Integer
			<ClassAttributes.OrderAttribute(125)> Public Action As Integer
			<ClassAttributes.OrderAttribute(130)> Public Image As Integer
			<ClassAttributes.OrderAttribute(135)> Public ImageLink As Integer

			<ClassAttributes.OrderAttribute(140)> Public CustomDialog__Active As Boolean
			<ClassAttributes.OrderAttribute(145)> Public CustomDialog__Name As String
			<ClassAttributes.OrderAttribute(150)> Public CustomDialog__Cst As String
			<ClassAttributes.OrderAttribute(155)> Public CustomDialog__Op As String


			<ClassAttributes.OrderAttribute(160)> Public CogsMethod As Integer
			<ClassAttributes.OrderAttribute(165)> Public CogsAdj As String


			<ClassAttributes.OrderAttribute(170)> Public SoOperatorDiag As String
			<ClassAttributes.OrderAttribute(175)> Public SoCustomerDiag As String

			<ClassAttributes.OrderAttribute(180)> Public Keytype As String
			<ClassAttributes.OrderAttribute(185)> Public DealerOpDialog As String
			<ClassAttributes.OrderAttribute(190)> Public DealerCustDialog As String
			<ClassAttributes.OrderAttribute(195)> Public locksmithOpDialog As String
			<ClassAttributes.OrderAttribute(200)> Public locksmithCustDialog As String


			''' <summary>
			''' Only the three lists and the flags are set. Markup is left Nothing, so it must be
			''' assigned before Markup_With_Mod or Parts runs, because both call Markup.Contains.
			''' </summary>
			Public Sub New()
				Me.Parts_list = New List(Of String)
				Me.Part_List_Exclusion = False

				Me.Brand_List = New List(Of String)
				Me.Brand_List_Exclusion = False

				Me.Vendor_List = New List(Of String)
				Me.Vendor_List_Exclusion = False

				CustomDialog__Active = False
			End Sub

			''' <summary>
			''' MemberwiseClone is shallow, so the clone shares Parts_list, Brand_List and
			''' Vendor_List with the original; changing one list changes both.
			''' </summary>
			Public Function Clone() As ItemType
				Return DirectCast(Me.MemberwiseClone(), ItemType)
			End Function

			''' <summary>
			''' Returns markup text for display. For example "10%" with "5%" gives "15%", "10%" with
			''' "3" gives "10% +" and the amount 3 in currency format, and "20" with "3" gives 23 in
			''' currency format. A flat markup of 20 with "5%" gives 21, turned into text. An empty,
			''' zero or negative flat modifier leaves Markup unchanged.
			''' </summary>
			Public Function Markup_With_Mod(mod_Markup As String) As String

				If String.IsNullOrEmpty(mod_Markup) Then Return Me.Markup

				If mod_Markup.Contains("%") Then
					If Me.Markup.Contains("%") Then
						Return (Currency.Cleand(mod_Markup) + Currency.Cleand(Me.Markup)) & "%"

					Else
						If Currency.Cleand(Me.Markup) = 0 Then Return mod_Markup
						Return Lookup_With_Mod(Currency.Cleand(Me.Markup), mod_Markup)
					End If

				ElseIf Currency.Cleand(mod_Markup) > 0 Then

					If Me.Markup.Contains("%") Then
						Return Me.Markup & " +" & (Currency.Cleand(mod_Markup)).ToString("c")
					Else
						Return (Currency.Cleand(mod_Markup) + Currency.Cleand(Me.Markup)).ToString("c")
					End If
				Else
					Return Me.Markup
				End If

			End Function


			''' <summary>
			''' Combines markup and modifier the way Markup_With_Mod does, but a flat modifier on a
			''' percent markup is held in dCoG and added after the markup is applied. For example,
			''' CoG 50 with Markup "20%" and mod_Markup "5" gives 50 × 1.2 + 5 = 65. mod_Markup must
			''' not be Nothing, since Contains is called on it without the empty check
			''' Markup_With_Mod makes.
			''' </summary>
			Public Function Parts(mod_Markup As String, mod_CoG As String) As Decimal

				Dim sDisplay As String = ""
				Dim dCoG As Decimal = 0.0

				If mod_Markup.Contains("%") Then
					If Me.Markup.Contains("%") Then
						sDisplay = (Currency.Cleand(mod_Markup) + Currency.Cleand(Me.Markup)) & "%"

					Else
						If Currency.Cleand(Me.Markup) = 0 Then
							sDisplay = mod_Markup.ToString
						Else
							sDisplay = Lookup_With_Mod(Currency.Cleand(Me.Markup), mod_Markup)
						End If
					End If

				ElseIf Currency.Cleand(mod_Markup) > 0 Then

					If Me.Markup.Contains("%") Then
						sDisplay = Me.Markup
						dCoG = Currency.Cleand(mod_Markup)
					Else
						' The currency text is read back by Lookup_With_Mod through
						' Currency.Cleand as a flat amount. For example, CoG 50 with markups "20"
						' and "5" gives 75.
						sDisplay = (Currency.Cleand(mod_Markup) + Currency.Cleand(Me.Markup)).ToString("c")
					End If
				Else
					sDisplay = Me.Markup
				End If

				' CoG is adjusted by mod_CoG first, and the combined markup is applied to that
				' adjusted cost.
				Return Lookup_With_Mod(Lookup_With_Mod(Me.CoG, mod_CoG), sDisplay) + dCoG

			End Function

			''' <summary>
			''' A percent modifier scales Amt by its value, so 40 with "25%" gives 50. A flat
			''' modifier is added, so 40 with "5" gives 45. An empty or Nothing modifier returns Amt
			''' unchanged.
			''' </summary>
			Public Function Lookup_With_Mod(Amt As Decimal, sMod As String) As Decimal
				If String.IsNullOrEmpty(sMod) Then
					' Assigning to the function name sets the return value; the function then
					' ends, returning Amt.
					Lookup_With_Mod = Amt

				ElseIf sMod.Contains("%") Then

					Dim PerAmt As Decimal = Currency.Cleand(sMod) * 0.01
					Return Amt + (PerAmt * Amt)

				Else : Return Amt + Currency.Cleand(sMod)
				End If

			End Function

			''' <summary>
			''' Adds three parts: labor, parts and service programming, each with its own modifier.
			''' Retail, Upcharge and Special_Vechicle_Upcharge are not included. For example, Labor
			''' 30, CoG 50 with markup "20%", and ServiceProgramming 10 with "10%" give 30 + 60 + 11
			''' = 101.
			''' </summary>
			Public Function get_Full_Price(mod_Labor As String, mod_Markup As String, mod_CoG As String, mod_ServiceProgramming As String) As Decimal

				Dim Full_Price As Decimal = 0

				Full_Price += Lookup_With_Mod(Me.Labor, mod_Labor)

				Full_Price += Parts(mod_Markup, mod_CoG)

				Full_Price += Lookup_With_Mod(Me.ServiceProgramming, mod_ServiceProgramming)

				Return Full_Price

			End Function

		End Class
	End Class
End Namespace
