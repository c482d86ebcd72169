' Timer-driven WinForms animations: Button_RollOut widens a button in fixed pixel steps while the
' mouse is over it, narrows it back after the mouse leaves and swaps its text, while Color_Shift
' moves a control's back or fore colour, or a held Color value, a few units per tick toward a
' target or default colour. In both classes the constructor wires a Windows Forms Timer to a Tick
' handler. Mouse events or public methods set a direction field and start the timer. Each tick
' moves one step, then snaps to the end value and stops the timer once close enough.
Imports WelroTra.PRIRELOR
Imports System.Windows.Forms
Imports System.Drawing

Namespace PRIRELOR.Animations
	Public Class Button_RollOut

		Private _button As Button

		Private Default_Text As String
		Private Active_Text As String
		Private Target_Width As Integer
		''' <summary>
		''' Captured from the button's width at construction, so the button must already have its
		''' resting width when this class is created.
		''' </summary>
		Private Default_Width As Integer

		Private tmr As Timer
		''' <summary>
		''' Pixels added or removed per tick.
		''' </summary>
		Private iStep As Integer = 6

		Private Current_Direction As Integer = 0
		'0 = off
		'1 = Forward
		'2 = Reverse
		Public Sub New(ByRef targetButton As Button, defaultText As String, activeText As String, targetWidth As Integer)
			_button = targetButton
			Default_Text = defaultText
			Active_Text = activeText
			Target_Width = targetWidth
			Default_Width = targetButton.Width

			tmr = New Timer()
			tmr.Interval = 10
			AddHandler tmr.Tick, AddressOf tmr__Tick

			AddHandler _button.MouseEnter, AddressOf Button__Enter
			AddHandler _button.MouseLeave, AddressOf Button__Leave
		End Sub

		''' <summary>
		''' Leaving always switches to reverse, even mid-expansion; the timer is started only when
		''' idle because otherwise it is already ticking.
		''' </summary>
		Private Sub Button__Leave(sender As Object, e As EventArgs)
			If Current_Direction = 0 Then
				Current_Direction = 2
				tmr.Start()
			Else
				Current_Direction = 2
			End If
			_button.Text = Default_Text
		End Sub

		Private Sub Button__Enter(sender As Object, e As EventArgs)
			' Entering while the button is shrinking leaves direction at 2, so it keeps rolling
			' back and the text is not switched.
			If _button.Width <> Target_Width Then
				If Current_Direction = 0 Then
					Current_Direction = 1
					tmr.Start()
					_button.Text = Active_Text
				End If
			End If
		End Sub

		Private Sub tmr__Tick(sender As Object, e As EventArgs)

			Select Case Current_Direction
				Case 1 'Forward
					' With a default width of 80, a target of 100 and a step of 6, the widths go
					' 86, 92, 98, then 98+6 reaches 100, so it snaps to 100 and stops.
					If _button.Width + iStep >= Target_Width Then
						'Done Going Forward
						_button.Width = Target_Width
						Current_Direction = 0
						tmr.Stop()
					Else
						'Go a bit more
						_button.Width += iStep
					End If
				Case 2 'Reverse
					' Reversing from 100 to 80 gives 94, 88 and 82, then 82-6=76 is at most 80, so
					' the width snaps to 80.
					If _button.Width - iStep <= Default_Width Then
						'Done Going Back
						_button.Width = Default_Width
						Current_Direction = 0
						tmr.Stop()
					Else
						'Go a bit more
						_button.Width -= iStep
					End If
			End Select
		End Sub
	End Class

	Public Class Color_Shift


		Private Color_Default As Color
		Private Color_Target As Color
		Private tmr As Timer

		Private Target_Obj As Object
		Private Objects_Color As Color
		''' <summary>
		''' Stays 0 after the two non-ping-pong constructors, so ticks do nothing until
		''' Shift_To_Target or Shift_To_Default sets a direction.
		''' </summary>
		Private shift_Direction As Integer '0 = Not Started; 1=To Default; 2=ToTarget;

		Public Event Shift_To_Target__Complete(ByVal sender As Color_Shift)
		Public Event Shift_To_Default__Complete(ByVal sender As Color_Shift)

		Private Is_Running As Boolean = False
		Private PingPong_Mode As Boolean = False
		Private PingPong_Expire As Date
		Private is_Back_Color As Boolean

		''' <summary>
		''' Colour units each channel moves per tick; Friend, so code elsewhere in the assembly can
		''' change the speed.
		''' </summary>
		Friend shiftAmt As Integer = 5
		Private Colors_Direct As Boolean = False

		Public Sub New(default_color As Color, Obj_With_Color As Object, Optional isBackColor As Boolean = True, Optional tmrInterval As Integer = 10, Optional PingPongMode As Boolean = True, Optional PingPongDuration_seconds As Integer = 0)
			Color_Default = default_color
			' The target is the default lightened by 40 per channel and clamped, e.g. (230,100,10)
			' becomes (255,140,50).
			Color_Target = Color.FromArgb(Roof(default_color.R + 40), Roof(default_color.G + 40), Roof(default_color.B + 40))
			Target_Obj = Obj_With_Color
			is_Back_Color = isBackColor
			tmr = New Timer()
			AddHandler tmr.Tick, AddressOf tmr__Tick
			tmr.Interval = tmrInterval
			' Ping-pong starts by heading to the default, but the timer only runs once Start or
			' another method starts it; a duration of 0 means it runs for one day.
			If PingPongMode = True Then
				PingPong_Mode = True
				If PingPongDuration_seconds = 0 Then
					PingPong_Expire = Now.AddDays(1)
				Else
					PingPong_Expire = Now.AddSeconds(PingPongDuration_seconds)
				End If
				shift_Direction = 1
			End If
		End Sub

		''' <summary>
		''' Clamps a channel sum into 0..255 so Color.FromArgb gets a valid byte.
		''' </summary>
		Private Function Roof(v As Integer) As Byte
			If v < 0 Then
				Return 0
			ElseIf v > 255 Then
				Return 255
			Else
				Return CByte(v)
			End If
		End Function

		Public Sub New(default_color As Color, target_color As Color, Obj_With_Color As Object, Optional isBackColor As Boolean = True, Optional tmrInterval As Integer = 100)
			Color_Default = default_color
			Color_Target = target_color
			Target_Obj = Obj_With_Color
			is_Back_Color = isBackColor
			tmr = New Timer()
			AddHandler tmr.Tick, AddressOf tmr__Tick
			tmr.Interval = tmrInterval
		End Sub

		''' <summary>
		''' The colour is held in Objects_Color, and ticks update that field rather than a control.
		''' </summary>
		Public Sub New(default_color As Color, target_color As Color, ByRef Obj_With_Color As Color)
			Color_Default = default_color
			Color_Target = target_color
			Target_Obj = Nothing
			Objects_Color = Obj_With_Color
			Colors_Direct = True
			is_Back_Color = False
			tmr = New Timer()
			AddHandler tmr.Tick, AddressOf tmr__Tick
			tmr.Interval = 10
		End Sub

		''' <summary>
		''' Ignored while already running; otherwise it heads to the target first and then
		''' alternates until the deadline passes.
		''' </summary>
		Public Sub PingPong(durationSeconds As Integer)
			If Not Is_Running Then
				PingPong_Mode = True
				PingPong_Expire = Now.AddSeconds(durationSeconds)
				shift_Direction = 2
				Start()
			End If
		End Sub

		''' <summary>
		''' Cancels ping-pong; if the timer is already running, only the direction changes and the
		''' current run continues toward the new end.
		''' </summary>
		Public Sub Shift_To_Target()
			PingPong_Mode = False
			shift_Direction = 2
			If Not Is_Running Then Start()
		End Sub

		Public Sub Shift_To_Default()
			PingPong_Mode = False
			shift_Direction = 1
			If Not Is_Running Then Start()
		End Sub

		Private Sub tmr__Tick(sender As Object, e As EventArgs)

			Dim sColor As Color

			If Colors_Direct Then
				'Change the passed color by reference
				sColor = Objects_Color
				' The tick that detects arrival changes no colour; a ping-pong direction flip
				' takes effect on the next tick.
				If shift_Direction = 1 Then
					'Moving to Default
					If sColor.R = Color_Default.R And sColor.B = Color_Default.B And sColor.G = Color_Default.G Then
						'Has shifted to default
						If PingPong_Mode Then
							' Ping-pong is only checked for expiry on arriving at the default, so
							' it always ends on the default colour and raises
							' Shift_To_Default__Complete.
							If Now < PingPong_Expire Then
								shift_Direction = 2 'Move to Target
							Else
								tmr.Stop()
								Is_Running = False
								RaiseEvent Shift_To_Default__Complete(Me)
							End If
						Else
							tmr.Stop()
							Is_Running = False
							RaiseEvent Shift_To_Default__Complete(Me)
						End If
					Else
						'Make shift
						Objects_Color = Color.FromArgb(255, Shift_Color(sColor.R, Color_Default.R),
														 Shift_Color(sColor.G, Color_Default.G),
														 Shift_Color(sColor.B, Color_Default.B))
					End If
				ElseIf shift_Direction = 2 Then
					If sColor.R = Color_Target.R And sColor.B = Color_Target.B And sColor.G = Color_Target.G Then
						'Has shifted to Target
						If PingPong_Mode Then
							shift_Direction = 1 'Move to Default
						Else
							tmr.Stop()
							Is_Running = False
							RaiseEvent Shift_To_Target__Complete(Me)
						End If
					Else
						'Make shift
						Objects_Color = Color.FromArgb(255, Shift_Color(sColor.R, Color_Target.R),
																		 Shift_Color(sColor.G, Color_Target.G),
															  Shift_Color(sColor.B, Color_Target.B))
					End If
				End If
			Else
				'Change the color of an object
				If is_Back_Color Then
					' Target_Obj is typed Object, so BackColor and ForeColor are resolved by late
					' binding at run time.
					sColor = Target_Obj.BackColor
				Else
					sColor = Target_Obj.ForeColor
				End If

				If shift_Direction = 1 Then
					'Moving to Default
					If sColor.R = Color_Default.R And sColor.B = Color_Default.B And sColor.G = Color_Default.G Then
						'Has shifted to default
						If PingPong_Mode Then
							If Now < PingPong_Expire Then
								shift_Direction = 2 'Move to Target
							Else
								tmr.Stop()
								Is_Running = False
								RaiseEvent Shift_To_Default__Complete(Me)
							End If
						Else
							tmr.Stop()
							Is_Running = False
							RaiseEvent Shift_To_Default__Complete(Me)
						End If
					Else
						'Make shift
						If is_Back_Color Then
							Target_Obj.BackColor = Color.FromArgb(255, Shift_Color(sColor.R, Color_Default.R),
																 Shift_Color(sColor.G, Color_Default.G),
																 Shift_Color(sColor.B, Color_Default.B))
						Else
							Target_Obj.ForeColor = Color.FromArgb(255, Shift_Color(sColor.R, Color_Default.R),
																	Shift_Color(sColor.G, Color_Default.G),
																	Shift_Color(sColor.B, Color_Default.B))
						End If
					End If
				ElseIf shift_Direction = 2 Then
					' Arriving at the target never ends ping-pong; it just turns back toward the
					' default.
					If sColor.R = Color_Target.R And sColor.B = Color_Target.B And sColor.G = Color_Target.G Then
						'Has shifted to Target
						If PingPong_Mode Then
							shift_Direction = 1 'Move to Default
						Else
							tmr.Stop()
							Is_Running = False
							RaiseEvent Shift_To_Target__Complete(Me)
						End If
					Else
						'Make shift
						If is_Back_Color Then
							Target_Obj.BackColor = Color.FromArgb(255, Shift_Color(sColor.R, Color_Target.R),
																	 Shift_Color(sColor.G, Color_Target.G),
																		  Shift_Color(sColor.B, Color_Target.B))
						Else
							Target_Obj.ForeColor = Color.FromArgb(255, Shift_Color(sColor.R, Color_Target.R),
																	 Shift_Color(sColor.G, Color_Target.G),
																		  Shift_Color(sColor.B, Color_Target.B))
						End If
					End If

				End If
			End If

		End Sub

		''' <summary>
		''' Moves one channel shiftAmt toward the target and snaps once within shiftAmt: with
		''' shiftAmt 5, 100 toward 112 gives 105, then 110, then 112.
		''' </summary>
		Private Function Shift_Color(rObj As Integer, rTarget As Integer) As Integer
			If rObj > rTarget + shiftAmt Then
				Return rObj - shiftAmt
			ElseIf rObj < rTarget - shiftAmt Then
				Return rObj + shiftAmt
			Else
				Return rTarget
			End If
		End Function

		''' <summary>
		''' Starting with shift_Direction still 0 makes the timer tick without effect.
		''' </summary>
		Friend Sub Start()
			Is_Running = True
			tmr.Start()
		End Sub
		''' <summary>
		''' Stops and frees the timer.
		''' </summary>
		Friend Sub Dispose()
			Is_Running = False
			tmr.Stop()
			tmr.Dispose()
		End Sub

		''' <summary>
		''' Pauses without raising either event; the direction is kept, so Start resumes the same
		''' shift.
		''' </summary>
		Friend Sub [Stop]()
			Is_Running = False
			tmr.Stop()
		End Sub

	End Class
End Namespace
