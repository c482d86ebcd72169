' Keeps one outgoing TCP connection to a host given as an address or a DNS name, resolved once in
' the constructor to its first address. Connect starts a named background thread on Connection,
' and the ShutDown methods only signal it through the shared Abort_Abort flag. Send_Data frames
' each string with EndKey and sends it as UTF-8. When a send throws, the message may be held in
' Out_Q, keyed by the number in its first five characters, until Flush_Queue resends it.
Imports System.Net
Imports System.Net.Sockets

Partial Public Class cls_WelroTra
	Inherits EventArgs

    ''' <summary>
    ''' Removed from every outgoing message by Send_Data, along with EndKey.
    ''' </summary>
    Private Const Key_End As String = "09fIz7rr"
    Private Delegate Sub DataINCDelegate(ByVal data As String)

	Private Client_Connection As Socket

    Private Client_IP As IPAddress
	Private Client_Port As Integer
	Private Storage As String
	Private EndKey As String
	Private Abort_Abort As Boolean = False
	Private Me_Thread As Threading.Thread
	Private Me_Running As Boolean = False
	Private Login_Success As Boolean

    Public Event Data_Arrival(ByVal Header As String, ByVal Data As String)
    Public Event TCP_Error(ByVal TCP_Error As ErrObject)
    Public Event Connection_Made()
    Public Event TCP_Disconnected()
    Public Event TCP_Reconnected()
    Public Event Fail_On_Connection()

    Private Structure strucOut_Q
        Dim Header As Long
        Dim Data As String
    End Structure
    ''' <summary>
    ''' Slot 0 is a placeholder, so queued messages live at index 1 and up, and an upper bound of 0
    ''' means the queue is empty.
    ''' </summary>
    Private Out_Q() As strucOut_Q

	Public Sub New(ByVal Client_IP As String, ByVal Client_Port As Integer, Optional ByVal End_Key As String = ">")
		Try
			' A value that parses as an address is used as is, and anything else is resolved by
			' DNS, taking the first address. Any failure is passed on to the caller.
			If Not IPAddress.TryParse(Client_IP.Trim, Me.Client_IP) Then
				Me.Client_IP = Dns.GetHostEntry(Client_IP.Trim).AddressList(0)
			End If
		Catch
			Throw
		End Try
		Me.Client_Port = Client_Port
		Storage = ""
		EndKey = End_Key

		ReDim Out_Q(0)
	End Sub

	Public Sub Connect()
		' Cleared on every call so a connection stopped by ShutDown can be started again; a new
		' thread is made only while Me_Running is False.
		Abort_Abort = False
		If Me_Running = False Then
			Me_Thread = New Threading.Thread(AddressOf Connection)
			Me_Thread.Name = "Server Connection"
			Me_Thread.Start()
		End If
	End Sub

	Public Sub DataINC(ByVal data As String)
	End Sub
	Public Sub Disconnect_Now()
        Client_Connection.Disconnect(False)
	End Sub
	Public Sub ShutDown()
		' Only sets the flag; the socket is left open here.
		Abort_Abort = True
	End Sub
	Public Sub ShutDown_RUDE()
		Abort_Abort = True
		If (Me_Thread.ThreadState And Threading.ThreadState.Running) = 0 Then
			Me_Thread.Abort()
		End If
	End Sub
	Public Sub Clear_Queue()
        ReDim Out_Q(0)
		Out_Q(0).Data = ""
		Out_Q(0).Header = 0
	End Sub

	Public Sub Flush_Queue()
		Dim II As Integer

		If Out_Q.GetUpperBound(0) > 0 Then
			' The queue is swapped for an empty one before resending, so a message that fails
			' again is queued afresh by Send_Data rather than added to the array being walked.
			Dim Pending As strucOut_Q() = Out_Q
			ReDim Out_Q(0)
			For II = 1 To Pending.GetUpperBound(0)
				' Entries whose first five characters gave no number have header 0 and are
				' skipped.
				If Pending(II).Header > 0 Then
					Send_Data(Pending(II).Data)
				End If
			Next
		End If
	End Sub

Public Sub Send_Data(ByVal Data As String)

		Dim II As Integer
		Dim Header As Long

		' Both markers are stripped so a payload can't end its frame early; with EndKey ">" the
		' data "00042a>b" goes out as "00042ab>".
		Data = Data.Replace(EndKey, "").Replace(Key_End, "")


		If ELog_Active Then
			ELog_Note("TCP Out", "Send Data, Event " & Left(Data, 5))
		End If

        Try
            Dim Send_Bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(Data & EndKey)
            Client_Connection.Send(Send_Bytes)
		Catch
			' At most five messages are held, at indices 1 to 5; once the queue is full, a failed
			' message is dropped.
			If Out_Q.GetUpperBound(0) < 5 Then
				If ELog_Active Then
					ELog_Note("TCP Out", "Send Failed, Data Queued")
				End If

				Header = sLong(Left(Data, 5))
				' A message whose header is already queued is not added, so the older copy is
				' kept; for "00042hi" the header is 42.
				For II = 1 To Out_Q.GetUpperBound(0)
					If Out_Q(II).Header = Header Then
						Exit For
					End If
				Next

				If II > Out_Q.GetUpperBound(0) Then
					ReDim Preserve Out_Q(II)
					Out_Q(II).Header = Val(Left(Data, 5))
					Out_Q(II).Data = Data
				End If

			Else
				If ELog_Active Then
					ELog_Note("TCP Out", "Send Failed")
				End If
			End If

			RaiseEvent TCP_Disconnected()
		End Try
	End Sub

	Public Sub Close_Connect()
		'Physical close connection
		Client_Connection.Close()
	End Sub

Public ReadOnly Property Status() As Byte
		Get
			If Me_Running Then
				Return 1
			Else
				Return 0
			End If
		End Get
	End Property

Public ReadOnly Property Is_Connected() As Boolean
		Get
			Try
				Return Client_Connection.Connected
			Catch
				Return False
			End Try
		End Get
	End Property

Public Property Remote_IP() As String
		Get
			Return CType(Client_Connection.RemoteEndPoint, System.Net.IPEndPoint).Address.ToString
		End Get
		Set(ByVal Value As String)
			If Val(Value) > 0 Then
				'It has numbers
				Me.Client_IP = IPAddress.Parse(Value.Trim)
			Else
				Me.Client_IP = Dns.GetHostEntry(Value.Trim).AddressList(0)
			End If

		End Set
	End Property

Public ReadOnly Property Remote_Port() As Integer
		Get
			Return Client_Port
		End Get
	End Property

End Class
