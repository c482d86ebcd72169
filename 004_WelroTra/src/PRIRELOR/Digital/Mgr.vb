' Sends job status updates for a call (cancellations, gone-on-arrival notices, ETA extensions,
' additional-service requests and general messages) to one of two outbound channels chosen from
' the call's RCName. The first channel is a Torsarix request posted through a shared
' IoboundClient; the second is a SELVATIA packet sent with send_Channel. Each entry point packs
' its arguments into an ETA_Change__Settings and either starts a new thread on a private worker or
' calls a worker on the caller's thread. Every worker first looks the call up by Call_UID and
' stops when it is not found. Torsarix requests carry the assigned technician's GPS position and
' its age in minutes, while the GOA, additional-service and general message paths also post a
' WCF_Engine record against the job.
Imports System.Threading
Imports WelroTra.com.digital.torsarix.outbound
Imports WelroTra.PRIRELOR.Calls

Namespace PRIRELOR.Digital
Public Class mgr
    ''' <summary>
    ''' Passed to every Logger.Record call in this class so logged errors can be traced to it.
    ''' </summary>
    Const FILE_TAG As String = "Digital mgr"
#Region "Threaded"

    ''' <summary>
    ''' Created on first use by whichever Torsarix path runs first, from the
    ''' BasicHttpsBinding_Iobound endpoint configuration, and reused by every later Torsarix send on
    ''' any thread.
    ''' </summary>
    Friend Shared Torsarix_Outbound As IoboundClient = Nothing

    ''' <summary>
    ''' Returns as soon as the worker thread starts, so the caller learns nothing of the outcome.
    ''' ETA_Extended_By is 0 because a cancel does not move the ETA; Tow_Required and
    ''' Customer_Contacted travel in v1 and v2.
    ''' </summary>
    Friend Shared Sub Submit_Cancel(ByVal Call_UID As Guid, ByVal _reasonCode As String, ByVal Additional_Details As String, ByVal po As String, ByVal Tow_Required As Boolean, ByVal Customer_Contacted As Boolean, ByVal Tracking_ID As String, ByVal reasonTitle As String)
        Dim Collect As New ETA_Change__Settings With {.Call_UID = Call_UID, .ETA_Extended_By = 0, .po = po, .reasonCode = _reasonCode, .reasonExtra_Details = Additional_Details, .v1 = Tow_Required, .v2 = Customer_Contacted, .Tracking_ID = Tracking_ID, .reasonTitle = reasonTitle}
        Dim nThread As New Thread(AddressOf Submit_Cancel__Thread)
        nThread.Start(Collect)
    End Sub
    ''' <summary>
    ''' Synchronous cancel that reports a result. Unlike Submit_Cancel__Thread, it still sends a
    ''' Torsarix cancel when no position can be fetched, using 0,0 coordinates and a zero-minute
    ''' age. Returns True once the Torsarix post is made and the send_Channel result for SELVATIA.
    ''' Returns False when the call is missing, its RCName matches neither channel, or the Torsarix
    ''' path throws.
    ''' </summary>
    Friend Shared Function Submit_Cancelv2(ByVal o As ETA_Change__Settings) As Boolean
        Dim Call__Collect As Call__Detail = Calls.Mgr.Get__Call(o.Call_UID)
        If IsNothing(Call__Collect) Then
            Return False
        End If
        If RSO.Is_Torsarix_bytitle(Call__Collect.RCName) Then
            Try
                ' Becomes True when there is no technician record, no GPS device or an empty
                ' RCName; in each of those cases no GPS lookup is made.
                Dim Is_Estimate As Boolean = False
                Dim Location_Collect As GPS.Device__Detail = New GPS.Device__Detail
                Dim PersonnelInfo As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(Call__Collect.Tech_Direct)
                If IsNothing(PersonnelInfo) Then
                    Is_Estimate = True
                Else
                    If PersonnelInfo.GPS__Device_ID = 0 Then
                        Is_Estimate = True
                    Else
                        If String.IsNullOrEmpty(Call__Collect.RCName) Then
                            Is_Estimate = True
                        Else
                            Dim oGPS = New com.cynelix.gps.GPS_FetchIClient()
                            Dim vGPS As String = oGPS.Collect_Points("YOUR_GPS_API_KEY_V1", PersonnelInfo.GPS__Device_ID)
                            ' Fills Lat, Lon and GMT_Stamp from the returned text, which the
                            ' non-estimate branch below reads.
                            Location_Collect.DeCompile__v2(vGPS)
                        End If
                    End If
                End If
                Dim strDataX As String
                If Is_Estimate = True Then
                    ' DateDiff between two readings of the current UTC time gives 0 minutes, so an
                    ' estimate reports a fresh position at 0,0.
                    strDataX = Torsarix.get_Cancel_Request(o.po, 0, 0, o.reasonCode, o.reasonExtra_Details, DateDiff(DateInterval.Minute, Now.ToUniversalTime, Now.ToUniversalTime), o.v1, o.v2, My_Settings.MeMe.Display_Name, o.Tracking_ID)
                Else
                    ' Age of the fix in whole minutes: a GMT_Stamp of 10:00 UTC sent at 10:07 UTC
                    ' gives 7.
                    strDataX = Torsarix.get_Cancel_Request(o.po, Location_Collect.Lat, Location_Collect.Lon, o.reasonCode, o.reasonExtra_Details, DateDiff(DateInterval.Minute, Location_Collect.GMT_Stamp, Now.ToUniversalTime), o.v1, o.v2, My_Settings.MeMe.Display_Name, o.Tracking_ID)
                End If
                If IsNothing(Torsarix_Outbound) Then Torsarix_Outbound = New IoboundClient("BasicHttpsBinding_Iobound")
                Torsarix_Outbound.Submit_Action__GPS(strDataX, True, False)
                Return True
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Submit_Cancel__Thread", FILE_TAG, True)
            End Try
        ElseIf RSO.Is_SELVATIA_bytitle(Call__Collect.RCName) Then
            Dim SO = Call__Collect.Account__Vendor_ID
            ' vendor_ID is derived from the account vendor ID with Cut on ':', and both the
            ' derived value and the full SO go into the packet.
            Dim vendor_ID As String = Cut(SO, ":")
            ' The True second argument to send_Channel is also used for ETA changes, while the
            ' additional-service, general message and GOA packets pass False.
            Return SELVATIA.send_Channel(SELVATIA.get_Packet__ProviderCancel(New SELVATIA_Account_Tracking_ID(o.Tracking_ID), o.reasonTitle, o.reasonExtra_Details, SELVATIA.get_Client_ID(Call__Collect.RCName), vendor_ID, SO, Call__Collect.Call_UID.ToString), True)
        End If
        Return False
    End Function
    Friend Shared Function Submit_Additional_Service_Request__NoThread(ByVal Call_ID_Old As Long, ByVal Call_UID As Guid, ByVal Category As String, ByVal Service As String, ByVal Tracking_ID As String, ByVal reason_text As String) As Boolean
        ' Runs the additional-service send on the caller's thread and returns whether the SELVATIA
        ' packet was accepted. Category and Service map to reasonCode and reasonTitle, and po is
        ' empty.
        Return Submit_Additional_Service__NoThread(New ETA_Change__Settings With {.Call_UID = Call_UID, .Call_ID_Old = Call_ID_Old, .ETA_Extended_By = 0, .po = "", .reasonCode = Category, .reasonTitle = Service, .reasonExtra_Details = reason_text, .v2 = False, .Tracking_ID = Tracking_ID})
    End Function
    ''' <summary>
    ''' Threaded form of the request above with the same field mapping, but its worker posts the job
    ''' record without checking whether the packet was accepted.
    ''' </summary>
    Friend Shared Sub Submit_Additional_Service_Request(ByVal Call_ID_Old As Long, ByVal Call_UID As Guid, ByVal Category As String, ByVal Service As String, ByVal Tracking_ID As String, ByVal reason_text As String)
        Dim Collect As New ETA_Change__Settings With {.Call_UID = Call_UID, .Call_ID_Old = Call_ID_Old, .ETA_Extended_By = 0, .po = "", .reasonCode = Category, .reasonTitle = Service, .reasonExtra_Details = reason_text, .v2 = False, .Tracking_ID = Tracking_ID}
        Dim nThread As New Thread(AddressOf Submit_Additional_Service__Thread)
        nThread.Start(Collect)
    End Sub
    ''' <summary>
    ''' Synchronous; the message text travels in reasonExtra_Details, with an empty code and title.
    ''' </summary>
    Friend Shared Function Submit_Message_General_Request(ByVal Call_ID_Old As Long, ByVal Call_UID As Guid, ByVal Tracking_ID As String, ByVal reason_text As String) As Boolean
        Return Submit_Message_General(New ETA_Change__Settings With {.Call_UID = Call_UID, .Call_ID_Old = Call_ID_Old, .ETA_Extended_By = 0, .po = "", .reasonCode = "", .reasonTitle = "", .reasonExtra_Details = reason_text, .v2 = False, .Tracking_ID = Tracking_ID})
    End Function
    ''' <summary>
    ''' Starts the gone-on-arrival worker. reason_text lands in reasonTitle, which only the SELVATIA
    ''' branch sends; the Torsarix request uses reasonCode instead.
    ''' </summary>
    Friend Shared Sub Submit_GOA(ByVal Call_ID_Old As Long, ByVal Call_UID As Guid, ByVal _reasonCode As String, ByVal po As String, ByVal Tow_Required As Boolean, ByVal Customer_Contacted As Boolean, ByVal Tracking_ID As String, ByVal reason_text As String)
        Dim Collect As New ETA_Change__Settings With {.Call_UID = Call_UID, .Call_ID_Old = Call_ID_Old, .ETA_Extended_By = 0, .po = po, .reasonCode = _reasonCode, .reasonTitle = reason_text, .v1 = Tow_Required, .v2 = Customer_Contacted, .Tracking_ID = Tracking_ID}
        Dim nThread As New Thread(AddressOf Submit_GOA__Thread)
        nThread.Start(Collect)
    End Sub
#Region "Sub Functions"
    ''' <summary>
    ''' Builds only a SELVATIA packet, with no check of RCName. It posts the code 320 job record to
    ''' WCF_Engine once send_Channel returns, whatever that call's result.
    ''' </summary>
    Private Shared Sub Submit_Additional_Service__Thread(ByVal o As ETA_Change__Settings)
        Dim Call__Collect As Call__Detail = Calls.Mgr.Get__Call(o.Call_UID)
        If IsNothing(Call__Collect) Then Exit Sub
        Dim SO As String = Call__Collect.Account__Vendor_ID
        Dim vendor_ID As String = Cut(SO, ":")
        SELVATIA.send_Channel(SELVATIA.get_Packet__Additional_Service_Request(New SELVATIA_Account_Tracking_ID(o.Tracking_ID), o.reasonCode, o.reasonTitle, o.reasonExtra_Details, SELVATIA.get_Client_ID(Call__Collect.RCName), vendor_ID, SO, Call__Collect.Call_UID.ToString), False)
        WCF_Engine.Send_Data__Phaseout(4020, 0, WCF_Engine.Sections.Active_Jobs, 0, New String() {"", My_Settings.MeMe.ID, ""}, New Long() {Call__Collect.Call_ID, 320}, New Guid() {o.Call_UID})
    End Sub
    ''' <summary>
    ''' Sends the same packet as the threaded version, but posts the code 320 record only when
    ''' send_Channel returns True. Any exception is logged and yields False.
    ''' </summary>
    Private Shared Function Submit_Additional_Service__NoThread(ByVal o As ETA_Change__Settings) As Boolean
        Try
            Dim Call__Collect As Call__Detail = Calls.Mgr.Get__Call(o.Call_UID)
            If IsNothing(Call__Collect) = True Then Return False
            Dim SO As String = Call__Collect.Account__Vendor_ID
            Dim vendor_ID As String = Cut(SO, ":")
            If SELVATIA.send_Channel(SELVATIA.get_Packet__Additional_Service_Request(New SELVATIA_Account_Tracking_ID(o.Tracking_ID), o.reasonCode, o.reasonTitle, o.reasonExtra_Details, SELVATIA.get_Client_ID(Call__Collect.RCName), vendor_ID, SO, Call__Collect.Call_UID.ToString), False) = True Then
                WCF_Engine.Send_Data__Phaseout(4020, 0, WCF_Engine.Sections.Active_Jobs, 0, New String() {"", My_Settings.MeMe.ID, ""}, New Long() {Call__Collect.Call_ID, 320}, New Guid() {o.Call_UID})
                Return True
            End If
            Return False
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Submit_Additional_Service__NoThread", FILE_TAG, True)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Sends a SELVATIA general message and, on success, posts a code 322 job record whose third
    ''' string carries the message text.
    ''' </summary>
    Private Shared Function Submit_Message_General(ByVal o As ETA_Change__Settings) As Boolean
        Try
            Dim Call__Collect As Call__Detail = Calls.Mgr.Get__Call(o.Call_UID)
            If IsNothing(Call__Collect) = True Then Return False
            Dim SO As String = Call__Collect.Account__Vendor_ID
            Dim vendor_ID As String = Cut(SO, ":")
            If SELVATIA.send_Channel(SELVATIA.get_Packet__Message_General_Request(New SELVATIA_Account_Tracking_ID(o.Tracking_ID), o.reasonCode, o.reasonTitle, o.reasonExtra_Details, SELVATIA.get_Client_ID(Call__Collect.RCName), vendor_ID, SO, Call__Collect.Call_UID.ToString), False) = True Then
                WCF_Engine.Send_Data__Phaseout(4020, 0, WCF_Engine.Sections.Active_Jobs, 0, New String() {"", My_Settings.MeMe.ID, o.reasonExtra_Details}, New Long() {Call__Collect.Call_ID, 322}, New Guid() {o.Call_UID})
                Return True
            End If
            Return False
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Submit_Message_General", FILE_TAG, True)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Gone-on-arrival worker. For Torsarix, the position starts at 0,0 stamped with the current
    ''' time, so missing technician or GPS data still produces a request with a 0-minute age. The
    ''' code 310 job record follows the post inside the Try. The other branch is chosen by
    ''' SELVATIA.is_SELVATIA rather than RSO and posts the same 310 record.
    ''' </summary>
    Private Shared Sub Submit_GOA__Thread(ByVal o As ETA_Change__Settings)
        Dim Call__Collect As Call__Detail = Calls.Mgr.Get__Call(o.Call_UID)
        If IsNothing(Call__Collect) Then
            Exit Sub
        End If
        If RSO.Is_Torsarix_bytitle(Call__Collect.RCName) Then
            Try
                Dim pLocation As GPS.Device__Detail = New GPS.Device__Detail
                pLocation.GMT_Stamp = Now.ToUniversalTime
                pLocation.Lat = 0
                pLocation.Lon = 0
                Dim PersonnelInfo = Personnel.Mgr.Get_Per(Call__Collect.Tech_Direct)
                If IsNothing(PersonnelInfo) = False Then
                    If PersonnelInfo.GPS__Device_ID > 0 Then
                        Dim oGPS = New com.gps.GPS_FetchIClient()
                        ' The v2 client returns bytes. Nothing leaves the 0,0 default in place;
                        ' otherwise the bytes are decoded as UTF-8 text.
                        Dim vGPS As Byte() = oGPS.Collect_Points__v2("YOUR_GPS_API_KEY_V2", PersonnelInfo.GPS__Device_ID)
                        If Not IsNothing(vGPS) Then
                            pLocation.DeCompile__v2(System.Text.Encoding.UTF8.GetString(vGPS))
                        End If
                    End If
                End If
                ' get_GOA_Request takes v2 then v1 as its last two arguments, whereas
                ' get_Cancel_Request takes v1 then v2. The extra-details argument is always empty
                ' here.
                Dim strDataC As String = Torsarix.get_GOA_Request(o.po, pLocation.Lat, pLocation.Lon, o.reasonCode, "", DateDiff(DateInterval.Minute, pLocation.GMT_Stamp, Now.ToUniversalTime), My_Settings.MeMe.Display_Name, o.Tracking_ID, o.v2, o.v1)
                If IsNothing(Torsarix_Outbound) Then Torsarix_Outbound = New IoboundClient("BasicHttpsBinding_Iobound")
                Torsarix_Outbound.Submit_Action__GPS(strDataC, True, False)
                WCF_Engine.Send_Data__Phaseout(4020, 0, WCF_Engine.Sections.Active_Jobs, 0, New String() {"", My_Settings.MeMe.ID, ""}, New Long() {Call__Collect.Call_ID, 310}, New Guid() {o.Call_UID})
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Submit_Cancel__Thread", FILE_TAG, True)
            End Try
        ElseIf SELVATIA.is_SELVATIA(Call__Collect.RCName) Then
            Dim SO As String = Call__Collect.Account__Vendor_ID
            Dim vendor_ID As String = Cut(SO, ":")
            SELVATIA.send_Channel(SELVATIA.get_Packet__GOA(New SELVATIA_Account_Tracking_ID(o.Tracking_ID), o.reasonTitle, o.reasonExtra_Details, SELVATIA.get_Client_ID(Call__Collect.RCName), vendor_ID, SO, Call__Collect.Call_UID.ToString), False)
            WCF_Engine.Send_Data__Phaseout(4020, 0, WCF_Engine.Sections.Active_Jobs, 0, New String() {"", My_Settings.MeMe.ID, ""}, New Long() {Call__Collect.Call_ID, 310}, New Guid() {o.Call_UID})
        End If
    End Sub

    ''' <summary>
    ''' Threaded cancel. Unlike Submit_Cancelv2, the Torsarix branch sends nothing when there is no
    ''' technician, no GPS device, an empty RCName or no GPS bytes; each of those cases returns
    ''' quietly. Neither branch posts a job record.
    ''' </summary>
    Private Shared Sub Submit_Cancel__Thread(ByVal o As ETA_Change__Settings)
        Dim Call__Collect As Call__Detail = Calls.Mgr.Get__Call(o.Call_UID)
        If IsNothing(Call__Collect) Then Exit Sub
        If RSO.Is_Torsarix_bytitle(Call__Collect.RCName) Then
            Try
                Dim PersonnelInfo = Personnel.Mgr.Get_Per(Call__Collect.Tech_Direct)
                If IsNothing(PersonnelInfo) = True Then Exit Sub
                If PersonnelInfo.GPS__Device_ID = 0 Then Exit Sub
                If String.IsNullOrEmpty(Call__Collect.RCName) = True Then Exit Sub
                Dim oGPS = New com.gps.GPS_FetchIClient()
                Dim vGPS As Byte() = oGPS.Collect_Points__v2("YOUR_GPS_API_KEY_V2", PersonnelInfo.GPS__Device_ID)
                If IsNothing(vGPS) Then Exit Sub
                Dim strDataC As String = System.Text.Encoding.UTF8.GetString(vGPS)
                Dim pLocation As GPS.Device__Detail = New GPS.Device__Detail
                pLocation.DeCompile__v2(strDataC)
                Dim strDataX As String = Torsarix.get_Cancel_Request(o.po, pLocation.Lat, pLocation.Lon, o.reasonCode, o.reasonExtra_Details, DateDiff(DateInterval.Minute, pLocation.GMT_Stamp, Now.ToUniversalTime), o.v1, o.v2, My_Settings.MeMe.Display_Name, o.Tracking_ID)
                If IsNothing(Torsarix_Outbound) Then Torsarix_Outbound = New IoboundClient("BasicHttpsBinding_Iobound")
                Torsarix_Outbound.Submit_Action__GPS(strDataX, True, False)
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Submit_Cancel__Thread", FILE_TAG, True)
            End Try
        ElseIf RSO.Is_SELVATIA_bytitle(Call__Collect.RCName) Then
            Dim SO = Call__Collect.Account__Vendor_ID
            Dim vendor_ID As String = Cut(SO, ":")
            SELVATIA.send_Channel(SELVATIA.get_Packet__ProviderCancel(New SELVATIA_Account_Tracking_ID(o.Tracking_ID), o.reasonTitle, o.reasonExtra_Details, SELVATIA.get_Client_ID(Call__Collect.RCName), vendor_ID, SO, Call__Collect.Call_UID.ToString), True)
        End If
    End Sub
    ''' <summary>
    ''' Single argument object handed to every worker, since Thread.Start passes one object. Fields
    ''' are filled per request type: v1 and v2 hold Tow_Required and Customer_Contacted for cancel
    ''' and GOA, ETA_Extended_By is nonzero only for ETA changes, and only the ETA worker reads
    ''' Per_Name.
    ''' </summary>
    Friend Class ETA_Change__Settings
        Public Call_UID As Guid
        Public Call_ID_Old As Long
        Public ETA_Extended_By As Integer
        Public reasonCode As String
        Public reasonTitle As String
        Public reasonExtra_Details As String
        Public po As String
        Public v1 As Boolean
        Public v2 As Boolean
        Public Tracking_ID As String
        Public Per_Name As String
    End Class

#End Region
#End Region
    ''' <summary>
    ''' Starts the ETA worker on a new thread. The integer reason code is converted to text when
    ''' stored in reasonCode, so 5 becomes "5".
    ''' </summary>
    Friend Shared Sub ETA_Change(ByVal Call_UID As Guid, ByVal iETA_Extended_By As Integer, ByVal _reasonCode As Integer, ByVal Additional_Details As String, ByVal po As String, ByVal Tracking_ID As String, ByVal reasonTitle As String, ByVal Per_Name As String)
        Dim Collect As New ETA_Change__Settings With {.Call_UID = Call_UID, .ETA_Extended_By = iETA_Extended_By, .po = po, .reasonCode = _reasonCode, .reasonExtra_Details = Additional_Details, .Tracking_ID = Tracking_ID, .reasonTitle = reasonTitle, .Per_Name = Per_Name}
        Dim nThread As New Thread(AddressOf ETA_Change__Thread)
        nThread.Start(Collect)
    End Sub
    ''' <summary>
    ''' Runs the same worker on the caller's thread, so it returns only after the send finishes or
    ''' its failure is logged.
    ''' </summary>
    Friend Shared Sub ETA_Change__No_Thread(ByVal Call_UID As Guid, ByVal iETA_Extended_By As Integer, ByVal _reasonCode As Integer, ByVal Additional_Details As String, ByVal po As String, ByVal Tracking_ID As String, ByVal reasonTitle As String, ByVal Per_Name As String)
        ETA_Change__Thread(New ETA_Change__Settings With {.Call_UID = Call_UID, .ETA_Extended_By = iETA_Extended_By, .po = po, .reasonCode = _reasonCode, .reasonExtra_Details = Additional_Details, .Tracking_ID = Tracking_ID, .reasonTitle = reasonTitle, .Per_Name = Per_Name})
    End Sub
    ''' <summary>
    ''' The Try covers both branches, so a SELVATIA send that throws is logged too. As in the cancel
    ''' worker, the Torsarix branch gives up without sending when the technician, device, RCName or
    ''' GPS bytes are missing. The ExtendETA packet, unlike the other SELVATIA packets, is built
    ''' without the call's Call_UID.
    ''' </summary>
    Private Shared Sub ETA_Change__Thread(ByVal o As ETA_Change__Settings)
        Dim Call__Collect As Call__Detail = Calls.Mgr.Get__Call(o.Call_UID)

        If IsNothing(Call__Collect) = True Then Exit Sub
        Try
            If RSO.Is_Torsarix_bytitle(Call__Collect.RCName) Then
                Dim PersonnelInfo As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(Call__Collect.Tech_Direct)
                If IsNothing(PersonnelInfo) = True Then
                    Exit Sub
                End If
                If PersonnelInfo.GPS__Device_ID = 0 Then
                    Exit Sub
                End If
                If String.IsNullOrEmpty(Call__Collect.RCName) = True Then Exit Sub
                Dim oGPS = New com.gps.GPS_FetchIClient()
                Dim vGPS As Byte() = oGPS.Collect_Points__v2("YOUR_GPS_API_KEY_V2", PersonnelInfo.GPS__Device_ID)
                If IsNothing(vGPS) = True Then Exit Sub
                Dim strDataC As String = System.Text.Encoding.UTF8.GetString(vGPS)
                Dim pLocation As GPS.Device__Detail = New GPS.Device__Detail
                pLocation.DeCompile__v2(strDataC)
                ' Per_Name is sent as the person here, not the display name used by the cancel and
                ' GOA requests.
                Dim strDataX As String = Torsarix.get_ETA_Request(o.po, pLocation.Lat, pLocation.Lon, o.ETA_Extended_By, o.reasonCode, o.reasonExtra_Details, DateDiff(DateInterval.Minute, pLocation.GMT_Stamp, Now.ToUniversalTime), o.Per_Name, o.Tracking_ID)
                If IsNothing(Torsarix_Outbound) = True Then Torsarix_Outbound = New IoboundClient("BasicHttpsBinding_Iobound")
                Torsarix_Outbound.Submit_Action__GPS(strDataX, True, False)
            ElseIf RSO.Is_SELVATIA_bytitle(Call__Collect.RCName) Then
                Dim SO = Call__Collect.Account__Vendor_ID
                Dim vendor_ID As String = Cut(SO, ":")
                SELVATIA.send_Channel(SELVATIA.get_Packet__ExtendETA(New SELVATIA_Account_Tracking_ID(o.Tracking_ID), o.reasonTitle, o.reasonExtra_Details, o.ETA_Extended_By, SELVATIA.get_Client_ID(Call__Collect.RCName), vendor_ID, SO), True)
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "ETA_Change__Thread", FILE_TAG, True)
        End Try
    End Sub


End Class
End Namespace
