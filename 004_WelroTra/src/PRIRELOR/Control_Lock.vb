' Puts a set of form controls into a locked or editable state, with one PictureBox acting as the
' toggle and its image showing the current stage. A click while locked unlocks everything. A click
' while editable locks the controls, marks a save as pending and raises Save. The Save handler is
' expected to answer with Save_Success or Save_Failed, because clicks are ignored until one of
' those, or Reset, clears the pending flag.
Namespace PRIRELOR
Public Class Control_Lock
	Private Controls As List(Of Object)
	Private pbState As PictureBox
	Private default_BG As Color = SystemColors.Window
	Private Disable_Color As Color = Color.WhiteSmoke
	Private isLocked As Boolean = True
	Private isSaving As Boolean = False
	''' <summary>
	''' When True, grids stay enabled but read-only and greyed while locked; when False they are
	''' simply disabled. The constructor has already locked once, so changing this afterwards only
	''' takes effect on the next lock or unlock.
	''' </summary>
	Friend GridEx_Can_Edit As Boolean = False
	Public Event Save()

	Public Sub New(ByVal pb As PictureBox, ByVal ParamArray targetObjects As Object())
		Controls = New List(Of Object)
		Controls.AddRange(targetObjects)

		pbState = pb
		AddHandler pbState.Click, AddressOf pbState__Click

		pbState.Image = My.Resources.pEdit

		Disable_All()
	End Sub

	Private Sub pbState__Click(ByVal sender As Object, ByVal e As EventArgs)
		' Blocks a second Save while the first one has not yet been answered.
		If isSaving Then Exit Sub

		If isLocked Then
			Enable_All()
		Else
			isSaving = True
			Disable_All()
			pbState.Image = My.Resources.pSaving

			RaiseEvent Save()
		End If
	End Sub

	Public Sub set_Edit()
		Enable_All()
	End Sub

	Public Sub Save_Success()
		isSaving = False
		Disable_All()
		pbState.Image = My.Resources.pEdit
	End Sub

	Public Sub Save_Failed()
		isSaving = False
		Enable_All()
		pbState.Image = My.Resources.pError
	End Sub

	Private Sub Disable_All()
		isLocked = True
		For Each obj In Controls
			' Matching is on the exact runtime type name, so a class derived from TextBox or
			' GridEX falls to Case Else and is toggled through Enabled instead.
			Select Case obj.GetType.Name
				Case "TextBox"
					With DirectCast(obj, TextBox)
						.BackColor = Disable_Color
						.ReadOnly = True
					End With

				Case "GridEX"
					If GridEx_Can_Edit Then
						With DirectCast(obj, Janus.Windows.GridEX.GridEX)
							.BackColor = Disable_Color
							.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
							DirectCast(obj, Janus.Windows.GridEX.GridEX).RowFormatStyle.BackColor = Disable_Color
						End With
						obj.Enabled = True
					Else
						obj.Enabled = False
					End If
				Case Else
					obj.Enabled = False
			End Select
		Next
	End Sub

	Private Sub Enable_All()
		isLocked = False
		' Save_Failed relies on this order: it unlocks first and then replaces this image with the
		' error image.
		pbState.Image = My.Resources.pSave

		For Each obj In Controls
			Select Case obj.GetType.Name
				Case "TextBox"
					With DirectCast(obj, TextBox)
						.BackColor = default_BG
						.ReadOnly = False
					End With

				Case "GridEX"
					If GridEx_Can_Edit Then
						With DirectCast(obj, Janus.Windows.GridEX.GridEX)
							.BackColor = default_BG
							.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
							DirectCast(obj, Janus.Windows.GridEX.GridEX).RowFormatStyle.BackColor = default_BG
						End With
						obj.Enabled = True
					Else
						obj.Enabled = True
					End If
				Case Else
					obj.Enabled = True
			End Select
		Next
	End Sub

	Friend Sub set_Loading()
		Disable_All()
		pbState.Image = My.Resources.pLoad
	End Sub

	Friend Function is_Edit() As Boolean
		Return Not isLocked
	End Function

	Friend Sub Reset()
		isSaving = False
		Disable_All()
		pbState.Image = My.Resources.pEdit
	End Sub
End Class
End Namespace
