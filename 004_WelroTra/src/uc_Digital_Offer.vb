''' <summary>
''' A user control that shows one timed offer with its name, contact, phone and quoted amount, and
''' lets the operator accept, counter or reject it before a deadline. Start parses the offer string,
''' sets the deadline and starts a timer that counts down on a label and the tab caption, then locks
''' the controls once the deadline passes. Each button disables the controls and sends the reply on
''' a background thread, and the result is marshalled back through Invoke to a status handler. Load
''' subscribes to two shared engine events and Cleanup removes them. A pushed 5010 message for this
''' job starts a 6600 request whose reply fills in the payment details.
''' </summary>
Public Class uc_Digital_Offer
	Private Const FILE_TAG As String = "uc_Digital_Offer"
	''' <summary>
	''' Outgoing requests carry this ID, so Connection__Response only handles replies to requests
	''' this instance sent.
	''' </summary>
	Private My_ID As Long = PRIRELOR.Misc.Get_Special_ID

	Public Account_Details As PRIRELOR.Digital.Digital__Detail
	Public Parent_Call As frm_CallScreen_New
	Private My_Tabpage As TabPage

	''' <summary>
	''' Created in Start, so it stays Nothing until then; Cleanup checks for that before stopping
	''' it.
	''' </summary>
	Private tmr1 As Timer
	''' <summary>
	''' Absolute deadline, set in Start as Now plus secs. The tick, both ETA prompts and
	''' Reply__Counter_Declined all compare against it.
	''' </summary>
	Private Expires_At As Date
	Private Quoted_Amt As Decimal
	Private Target_ETA As Integer
	Private Counter_Accepted As Boolean


	Private Sub uc_Digital_Offer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' These are shared engine events, so Cleanup must remove the handlers or the engine keeps
		' calling into this control after it is disposed.
		AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response
		AddHandler PRIRELOR.WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
	End Sub
	Private Sub uc_Digital_Offer_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
		Cleanup()
	End Sub
	Public Sub Cleanup()
		RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response
		RemoveHandler PRIRELOR.WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
		If tmr1 IsNot Nothing Then
			tmr1.Stop()
			tmr1.Dispose()
		End If
	End Sub


	Private Sub Connection__New_Data(e As PRIRELOR.WCF_Engine.New_Data__Details)
		' Events arrive off the UI thread, so they are filtered here and then invoked onto it, and
		' any Invoke failure is swallowed. Only 5010 has a case in the action method, so the other
		' three headers reach it and do nothing.
		If e.header = 5010 Or e.header = 5012 Or e.header = 5014 Or e.header = 5016 Then
			Try : Me.Invoke(New PRIRELOR.WCF_Engine.Delegate__New_Data(AddressOf Connection__New_Data__Action), e) : Catch ex As Exception : End Try
		End If
	End Sub
	Private Sub Connection__New_Data__Action(e As PRIRELOR.WCF_Engine.New_Data__Details)
		Select Case e.header
			Case 5010
				If IsNothing(Account_Details) = False Then
					' Only a message whose s1 yields this offer's JobID starts the payment
					' request.
					If Account_Details.JobID = mod_General.Peek(e.s1, "*") Then
						lblStatus.Text = "Accepted, Fetching Payment information.."
						' Tagging the request with My_ID routes its 6600 reply back through
						' Connection__Response.
						PRIRELOR.WCF_Engine.Send_Data__Phaseout(6600, 0, PRIRELOR.WCF_Engine.Sections.Active_Jobs, My_ID, Nothing, Nothing, {mod_General.sGuid(Account_Details.JobID)})
					End If
				End If
		End Select
	End Sub


	Private Sub Connection__Response(r As PRIRELOR.WCF_Engine.Request_Details)
		If r.Page_ID = My_ID Then
			Try : Me.Invoke(New PRIRELOR.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r) : Catch ex As Exception : End Try
		End If
	End Sub
	Private Sub Connection__Response__Action(r As PRIRELOR.WCF_Engine.Request_Details)
		Select Case r.header
			Case 6600
				' An empty or missing result keeps the payment controls hidden.
				If String.IsNullOrEmpty(r.Results) Then
					lblStatus.Text = "Accepted, No Payment Information Provided"
				Else
					lblStatus.Text = "Accepted"
					txtPayment.Text = r.Results
					lblPayment.Visible = True
					txtPayment.Visible = True
					lblPaymentNote.Visible = True
				End If
		End Select
	End Sub


	''' <summary>
	''' The five Cut calls read the fields in a fixed order: name, contact, phone, quoted amount,
	''' then the counter flag. The sender must build data in that order.
	''' </summary>
	Friend Sub Start(ByVal data As String, ByRef frmC As frm_CallScreen_New, ByRef tp As TabPage, ByVal secs As Integer)
		' Load information
		lblName.Text = mod_General.Cut(data, "g_s}~")
		lblContact.Text = mod_General.Cut(data, "g_s}~")
		lblPhone.Text = mod_General.Cut(data, "g_s}~")
		' Kept so Accept__Thread can send the quoted amount unchanged.
		Quoted_Amt = mod_General.sDecimal(mod_General.Cut(data, "g_s}~"))
		lblAmount.Text = Quoted_Amt.ToString("c")
		Counter_Accepted = mod_General.sBool(mod_General.Cut(data, "g_s}~"))

		' Expiry run
		Expires_At = Now.AddSeconds(secs)

		' Turning counters on or off
		lblCounterTitle.Enabled = Counter_Accepted
		txtCounterAmount.Enabled = Counter_Accepted
		buttCounterOffer.Enabled = Counter_Accepted

		' Parent Lets us know where to send our response and what to display
		Parent_Call = frmC
		My_Tabpage = tp

		' Turn on the expiry timer
		tmr1 = New System.Windows.Forms.Timer
		' Ticks slightly more often than once a second. For example, with secs = 30 the label
		' reads 30, 29 and so on.
		tmr1.Interval = 950
		AddHandler tmr1.Tick, New System.EventHandler(AddressOf tmr__Tick)
		tmr1.Start()

	End Sub
	Private Sub tmr__Tick(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim secs As Integer = 0
		' At the exact deadline secs is 0, which still shows "0 secs". Expiry only triggers once
		' the difference turns negative.
		secs = DateDiff(DateInterval.Second, Now, Expires_At)

		If secs < 0 Then
			Stop_All()
			Disable_All()
			lblStatus.Text = "Offer Expired"

		Else
			lblExpire_In.Text = secs & " secs"
			My_Tabpage.Text = "Digital Offer: " & secs
		End If

	End Sub
	Private Sub Disable_All()
		buttAccept.Enabled = False
		buttReject.Enabled = False
		buttCounterOffer.Enabled = False
		txtCounterAmount.Enabled = False
		lblCounterTitle.Enabled = False
	End Sub
	Private Sub Enable_All()
		buttAccept.Enabled = True
		buttReject.Enabled = True

		lblCounterTitle.Enabled = Counter_Accepted
		txtCounterAmount.Enabled = Counter_Accepted
		buttCounterOffer.Enabled = Counter_Accepted

	End Sub
	Private Sub buttCounterOffer_Click(sender As Object, e As EventArgs) Handles buttCounterOffer.Click

		' Prompt for ETA
		' Get amount
		' Disable all
		' Send command
		Dim iETA As Integer = 0
		Dim dAmt As Decimal = 0
		' The prompt defaults to the parent screen's ETA. Returning zero aborts before any control
		' is disabled.
		iETA = mod_General.sInt(InputBox("Enter ETA", "Counter", mod_General.sInt(Parent_Call.Screen_Fix_ETA)))
		' Zero, or an offer that expired while the prompt was open, aborts before anything is
		' disabled or sent.
		If iETA = 0 OrElse DateDiff(DateInterval.Second, Now, Expires_At) < 0 Then
			' Abort
			Exit Sub
		End If
		Target_ETA = iETA

		' Zero or a negative amount stops here, with the controls still enabled.
		dAmt = mod_General.sMoney(txtCounterAmount.Text.Trim)
		If dAmt <= 0 Then
			MessageBox.Show("You must enter a Counter Amount")
			Exit Sub
		End If

		' Disable
		Disable_All()
		lblStatus.Text = "Countering, Please Wait..."

		' Send
		Dim thrd As New System.Threading.Thread(AddressOf Counter__Thread) : thrd.Start(dAmt)

	End Sub
	Private Sub buttReject_Click(sender As Object, e As EventArgs) Handles buttReject.Click

		' Disable all
		' Send command
		Disable_All()
		lblStatus.Text = "Rejecting, Please Wait..."

		' Send
		Dim thrd As New System.Threading.Thread(AddressOf Reject__Thread) : thrd.Start()

	End Sub
	Private Sub buttAccept_Click(sender As Object, e As EventArgs) Handles buttAccept.Click

		' Prompt for ETA
		' Disable all
		' Send command
		Dim iETA As Integer = 0
		iETA = mod_General.sInt(InputBox("Enter ETA", "Accept", mod_General.sInt(Parent_Call.Screen_Fix_ETA)))
		If iETA = 0 OrElse DateDiff(DateInterval.Second, Now, Expires_At) < 0 Then
			' Abort
			Exit Sub
		End If
		Target_ETA = iETA

		' Disable
		Disable_All()
		lblStatus.Text = "Acepting, Please Wait..."

		' Send
		Dim thrd As New System.Threading.Thread(AddressOf Accept__Thread) : thrd.Start()

	End Sub


	''' <summary>
	''' The send result is not inspected. A thrown exception is logged, and Reject__Success is
	''' invoked in both cases.
	''' </summary>
	Private Sub Reject__Thread()

		Try
			PRIRELOR.Digital.SELVATIA.send_DispResp( _
				PRIRELOR.Digital.SELVATIA.get_Packet__Reject(Account_Details, "Other"))
		Catch ex As Exception
			PRIRELOR.Loggingx.Logger.Record(ex, "Reject__Thread", FILE_TAG, True)
		End Try
		Try : Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Reject__Success)) : Catch ex As Exception : End Try

	End Sub
	''' <summary>
	''' A counter uses the same accepted packet but with the entered amount instead of Quoted_Amt. A
	''' false reply goes to Reply__Counter_Declined, while an exception goes to Reply__Declined.
	''' </summary>
	Private Sub Counter__Thread(ByVal amt As Decimal)
		Dim OK As Boolean

		Try
			OK = PRIRELOR.Digital.SELVATIA.send_DispResp( _
				PRIRELOR.Digital.SELVATIA.get_Packet__Accepted(Account_Details, Target_ETA, amt))

			If OK Then
				Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Reply__Success))
			Else
				Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Reply__Counter_Declined))
			End If

		Catch ex As Exception
			PRIRELOR.Loggingx.Logger.Record(ex, "Counter__Thread", FILE_TAG, True)
			Try : Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Reply__Declined)) : Catch exInv As Exception : End Try
		End Try

	End Sub
	''' <summary>
	''' Sends Quoted_Amt with Target_ETA. A false reply or an exception both end in Reply__Declined.
	''' </summary>
	Private Sub Accept__Thread()
		Dim OK As Boolean

		Try
			OK = PRIRELOR.Digital.SELVATIA.send_DispResp( _
				PRIRELOR.Digital.SELVATIA.get_Packet__Accepted(Account_Details, Target_ETA, Quoted_Amt))

			If OK Then
				Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Reply__Success))
			Else
				Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Reply__Declined))
			End If

		Catch ex As Exception
			PRIRELOR.Loggingx.Logger.Record(ex, "Accept__Thread", FILE_TAG, True)
			Try : Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Reply__Declined)) : Catch exInv As Exception : End Try
		End Try

	End Sub


	Private Sub Reply__Counter_Declined()
		lblStatus.Text = "Counter Declined"
		' The timer is still running after a declined counter, so the controls come back only if
		' the deadline has not passed.
		If DateDiff(DateInterval.Second, Now, Expires_At) >= 0 Then Enable_All()
	End Sub
	Private Sub Reply__Declined()
		lblStatus.Text = "Offer Declined"
		Stop_All()
	End Sub
	Private Sub Reply__Success()
		lblStatus.Text = "Offer Accepted, Waiting on Details..."
		Stop_All()
	End Sub
	Private Sub Reject__Success()
		lblStatus.Text = "Offer Declined"
		Stop_All()
	End Sub

	''' <summary>
	''' Only the countdown stops here. The controls keep whatever state the caller left them in.
	''' </summary>
	Private Sub Stop_All()
		tmr1.Stop()
	End Sub
End Class
