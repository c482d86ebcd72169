Namespace PRIRELOR.Memos
Public Class Memo__Detail
	Public AutoNum As Long
	Public Title As String
	Public MA_ID As Long
	Public Ack_Type As Ack_Types
	Public Target_Type As Target_Types
	Public Memo_Type As Memo_Types
	Public Length_Type As Length_Types
	Public Expire_Date_UT As Date
	Public Created_By As String
	Public Created_On As Date
	Public Memo As String
	Public Created_By_Name As String
	Public Target_IDs As String
	Public Required As Boolean
	Public Is_Sticky As Boolean
	Public Status As Status_Types

	''' <summary>
	''' key_mid follows every field, including the last, so key_end always comes right after a
	''' key_mid.
	''' </summary>
	Private Const key_mid As String = "iUa?"
	Private Const key_end As String = "#,G5Q"

	Public Function Compile() As String
		Compile = ""
		Compile &= AutoNum & key_mid
		Compile &= Title & key_mid
		Compile &= MA_ID & key_mid
		Compile &= Ack_Type & key_mid
		Compile &= Target_Type & key_mid
		Compile &= Memo_Type & key_mid
		Compile &= Length_Type & key_mid
		Compile &= get_SDT(Expire_Date_UT) & key_mid
		Compile &= Created_By & key_mid
		Compile &= Memo & key_mid
		Compile &= Created_By_Name & key_mid
		Compile &= Target_IDs & key_mid
		Compile &= Required & key_mid
		Compile &= Status & key_mid
		Compile &= Is_Sticky & key_mid
		Compile &= get_SDT(Created_On) & key_mid
		Compile &= key_end
	End Function

	''' <summary>
	''' sBlock is ByRef and loses one record per call, so callers can loop until it is empty.
	''' </summary>
	Public Sub DeCompile(ByRef sBlock As String)
		' Fields are read back in exactly the order Compile writes them, so adding or moving a
		' field means changing both methods together.
		Dim sData As String = Cut(sBlock, key_end)

		AutoNum = sLong(Cut(sData, key_mid))
		Title = Cut(sData, key_mid)
		MA_ID = Cut(sData, key_mid)
		Ack_Type = sInt(Cut(sData, key_mid))
		Target_Type = sInt(Cut(sData, key_mid))
		Memo_Type = sInt(Cut(sData, key_mid))
		Length_Type = sInt(Cut(sData, key_mid))
		Expire_Date_UT = set_SDT(Cut(sData, key_mid))
		Created_By = Cut(sData, key_mid)
		Memo = Cut(sData, key_mid)
		Created_By_Name = Cut(sData, key_mid)
		Target_IDs = Cut(sData, key_mid)
		Required = sBool(Cut(sData, key_mid))
		Status = sInt(Cut(sData, key_mid))
		Is_Sticky = sBool(Cut(sData, key_mid))
		Created_On = set_SDT(Cut(sData, key_mid))
	End Sub

	''' <summary>
	''' A 100-character memo gives its first 80 characters plus "..", which is 82 in all.
	''' </summary>
	Friend Function getBrief() As String
		' A memo of exactly 80 characters comes back whole; Memo must not be Nothing, since its
		' Length is read first.
		If Memo.Length > 80 Then
			Return Memo.Substring(0, 80) & ".."
		Else
			Return Memo
		End If
	End Function
End Class
End Namespace
