' Sends job actions to a remote web service through one shared WCF client and maps cancellation
' texts to codes. Each send method first calls Check_Connection, which builds and opens the client
' when none is set up or the current one has faulted. It then calls send_Data with xCode, an
' operation number from 1 to 8 and a positional argument array, and passes the returned text to
' sBool for its Boolean result. Exceptions are logged and reported as False rather than thrown.
' new_Test_Job instead posts a fixed sample job offer as JSON.
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.com.towmagic.outbound


Namespace PRIRELOR.Digital.TowMagic
''' <summary>
''' Fixed reason-code strings; send_Reject passes whatever code it receives straight into its
''' argument array.
''' </summary>
Public Class Reject_Reason
    Public Const OutOfArea As String = "OutOfArea"
    Public Const NoUnitsAvailable As String = "NoUnitsAvailable"
    Public Const BackLoggedETAsTooLong As String = "BackLoggedETAsTooLong"
    Public Const RefusedPaymentIssue As String = "RefusedPaymentIssue"
End Class

Public Class Actions
    ''' <summary>
    ''' FILE_TAG identifies this class in every Logger.Record call.
    ''' </summary>
    Const FILE_TAG As String = "Digital.TowMagic.Actions"
    Private Const xCode As String = "XCODE_PLACEHOLDER"

    ''' <summary>
    ''' Shared by all send methods, so a fault left by one call triggers a rebuild on the next call
    ''' of any method.
    ''' </summary>
    Private Shared TM_Connection As Service1Client = Nothing
    Private Shared is_Setup As Boolean = False

    Private Shared Sub Check_Connection()
        ' OrElse keeps State from being read while TM_Connection is still Nothing, because
        ' is_Setup stays False until a client has opened.
        If Not is_Setup OrElse TM_Connection.State = System.ServiceModel.CommunicationState.Faulted Then
            Try
                ' Cleared first, so a throw in the constructor or Open leaves the next call
                ' retrying the setup.
                is_Setup = False
                ' Abort discards the old client at once, whereas Close on a faulted channel would
                ' throw.
                If TM_Connection IsNot Nothing Then TM_Connection.Abort()
                ' The constructor takes an endpoint configuration name, so
                ' BasicHttpsBinding_IService12 must exist in the application's configuration.
                TM_Connection = New Service1Client("BasicHttpsBinding_IService12")
                TM_Connection.Open()

                is_Setup = True
            Catch ex As Exception
                ' The exception is logged and not rethrown, so the calling send method still goes
                ' on to call send_Data.
                Logger.Record(ex, NameOf(Check_Connection), FILE_TAG, True)

            End Try
        End If

    End Sub

    Friend Shared Function send_Accept(jobid As String, iETA As Integer, iMilesToVehicle As Integer, iMilesLoaded As Integer, estimatedPrice As Decimal, remarks As String, ETAConditions As String) As Boolean
        Check_Connection()

        Dim stemp As String
        ' Operation 1 receives jobid, ETA, miles to vehicle, miles loaded, price, remarks and
        ' conditions by position, so reordering this array changes what the service gets at each
        ' index.
        Try
            stemp = TM_Connection.send_Data(xCode,
                                            1,
                                            {jobid, iETA, iMilesToVehicle, iMilesLoaded, estimatedPrice, remarks, ETAConditions})

        Catch ex As Exception
            ' Any exception, including one from a Nothing client, becomes the text False, so sBool
            ' produces the result the same way as for a service reply.
            stemp = "False"
            Logger.Record(ex, NameOf(send_Accept), FILE_TAG, True)
        End Try

        Return sBool(stemp)
    End Function

    Friend Shared Function send_Reject(jobid As String, rejectReasonCode As String, remarks As String) As Boolean
        Check_Connection()

        Dim stemp As String
        Try
            stemp = TM_Connection.send_Data(xCode,
                                            2,
                                            {jobid, rejectReasonCode, remarks})

        Catch ex As Exception
            stemp = "False"
            Logger.Record(ex, NameOf(send_Reject), FILE_TAG, True)
        End Try

        Return sBool(stemp)
    End Function

    Friend Shared Function send_GOA(AdditionalInfo As String, CustomerContacted As Boolean, jobid As Integer, sReason As String, lat As Decimal, lon As Decimal) As Boolean
        Check_Connection()

        Dim stemp As String
        Try
            ' The GOA array starts with AdditionalInfo rather than the job id, and jobid is an
            ' Integer here while the other send methods take a String.
            stemp = TM_Connection.send_Data(xCode,
                                            3,
                                            {AdditionalInfo, CustomerContacted, jobid, sReason, lat, lon})

        Catch ex As Exception
            stemp = "False"
            Logger.Record(ex, NameOf(send_GOA), FILE_TAG, True)
        End Try

        Return sBool(stemp)
    End Function
    ''' <summary>
    ''' Matches the exact reason text; for example, "Cannot contact customer" gives "G5". Three
    ''' cancellation texts all map to "G8", and any unlisted text returns an empty string.
    ''' </summary>
    Friend Shared Function get_Torsarix_GOA_Reason(text As String) As String
        Select Case text
            Case "Customer Not at disablement location" : Return "G1"
            Case "Customer cancelled" : Return "G2"
            Case "Customer refuses To pay over-cost" : Return "G3"
            Case "Customer refuses To sign damage waiver" : Return "G4"
            Case "Cannot contact customer" : Return "G5"
            Case "Another provider already On scene" : Return "G6"
            Case "Service performed by owner/good Samaritan" : Return "G7"
            Case "Cancelled by ARS", "Cancelled by Obnolio", "Cancelled by Road America" : Return "G8"
        End Select

        Return ""
    End Function

    Friend Shared Function send_Status_Update4(jobid As String, lat As Decimal, lon As Decimal, Status As Integer, Update_Type As Integer, techid As String, techname As String, driverequipment As String) As Boolean
        Check_Connection()

        Dim stemp As String
        Try
            ' Operation 4 is the only status update carrying both coordinates and a Status with an
            ' Update_Type.
            stemp = TM_Connection.send_Data(xCode,
                                                4,
                                                {jobid, lat, lon, Status, Update_Type, techid, techname, driverequipment})
        Catch ex As Exception
            stemp = "False"
            Logger.Record(ex, NameOf(send_Status_Update4), FILE_TAG, True)
        End Try

        Return sBool(stemp)
    End Function
    Friend Shared Function send_Status_Update(jobid As String, lat As Decimal, lon As Decimal, techid As String, techname As String, driverequipment As String) As Boolean
        Check_Connection()

        Dim stemp As String
        Try
            ' Operation 5 sends position without a status value.
            stemp = TM_Connection.send_Data(xCode,
                                            5,
                                            {jobid, lat, lon, techid, techname, driverequipment})

        Catch ex As Exception
            stemp = "False"
            Logger.Record(ex, "send_Status_Update (5)", FILE_TAG, True)
        End Try

        Return sBool(stemp)
    End Function


    Friend Shared Function send_Status_Update6(jobid As String, Status As Integer, techid As String, techname As String, driverequipment As String) As Boolean
        Check_Connection()

        Dim stemp As String
        Try
            ' Operation 6 sends a status without coordinates.
            stemp = TM_Connection.send_Data(xCode,
                                            6,
                                            {jobid, Status, techid, techname, driverequipment})

        Catch ex As Exception
            stemp = "False"
            Logger.Record(ex, "send_Status_Update (6)", FILE_TAG, True)
        End Try

        Return sBool(stemp)
    End Function
    Friend Shared Function send_Status_Update_Driver_Assigned(Account__Tracking_ID As String, techid As String, techname As String, driverequipment As String) As Boolean
        Check_Connection()

        Dim stemp As String
        Try
            ' Operations 7 and 8 are keyed by Account__Tracking_ID instead of jobid.
            stemp = TM_Connection.send_Data(xCode,
                                            7,
                                            {Account__Tracking_ID, techid, techname, driverequipment})
        Catch ex As Exception
            stemp = "False"
            Logger.Record(ex, NameOf(send_Status_Update_Driver_Assigned), FILE_TAG, True)
        End Try

        Return sBool(stemp)
    End Function


    Friend Shared Function send_GPS_Ping(Account__Tracking_ID As String, lat As Decimal, lon As Decimal, techid As String, techname As String, driverequipment As String) As Boolean
        Check_Connection()

        Dim stemp As String
        Try
            stemp = TM_Connection.send_Data(xCode,
                                            8,
                                            {Account__Tracking_ID, lat, lon, techid, techname, driverequipment})

        Catch ex As Exception
            stemp = "False"
            Logger.Record(ex, NameOf(send_GPS_Ping), FILE_TAG, True)
        End Try

        Return sBool(stemp)
    End Function


    Friend Shared Sub new_Test_Job(Job_ID As String, Dispatch_ID As String, Response_ID As String, vendor_id As String)
        ' Builds the offer by concatenation. Dispatch_ID and Job_ID are placed unquoted as JSON
        ' numbers, so they must be numeric text. vendor_id goes inside quotes as ContractorNumber,
        ' so it must not contain quotes or backslashes. Every other field, including times and
        ' locations, is fixed.
        Dim x As String = "{""RequestSource"":""Torsarix"",""ImportId"":" & Dispatch_ID & ",""TowMagicJobId"":" & Job_ID & ",""ImportKey"":""TM4"",""Reason"":""Start"",""DivisionId"":1,""ScheduledTime"":""2023-03-09T21:24:40.6735468Z"",""DetailRemarks"":""[Offer Remarks:]  [Program Name:] Consumer Cellular, I "",""PurchaseOrder"":"""",""MilesToVehicle"":null,""MemberLimitAmount"":null,""MemberMileLimit"":null,""DollarLimit"":null,""IncludedCoverage"":"""",""CoPayAmount"":null,""EstimatedPrice"":null,""IncidentLocation"":{""Name"":null,""AddressLine"":""100 Test RD"",""City"":""CHATTANOOGA"",""State"":""TN"",""Zip"":""37416"",""GeoPoint"":{""Latitude"":30.14287,""Longitude"":-92.07098}},""DestinationLocation"":{""Name"":"""",""AddressLine"":null,""City"":"""",""State"":"""",""Zip"":"""",""GeoPoint"":{""Latitude"":0.0,""Longitude"":0.0}},""Vehicle"":{""TowSpecId"":null,""TowInstructionsUrl"":"""",""Vin"":"""",""Odometer"":""0"",""Year"":2005,""Make"":""JEEP TRUCK"",""Model"":""LIBERTY"",""Color"":""WHITE"",""Style"":""Light"",""PlateNumber"":"""",""PlateState"":"""",""FleetNumber"":null,""IsUpfit"":false,""UpfitType"":null,""Height"":0.0,""IsCarryingLoad"":false,""PayloadDescription"":null,""IsNoseIn"":true,""RecreationalVehicleType"":null,""DriveTrain"":null},""ReceivedTime"":""2023-03-09T21:24:40.6735468Z"",""MemberNumber"":null,""Notes"":""[Is Secondary Tow:] N [Inc2:] VEHICLE PARKED IN CXS DRIVEWAY [SafeLoc:] N [Is Pulling Trailer:] No [Additional Vehicle Information:]  [Is Upfit:] No [Is Carrying Load:] No [Is Node In:] Yes "",""OfferRemarks"":"" [Program Name:] Consumer Cellular, I"",""ApprovalRemarks"":null,""AttachmentUrl"":null,""MotorClubKey"":""GE"",""MotorClubDisplayName"":""Torsarix"",""ContractorNumber"":""" & vendor_id & """,""Owner"":{""Name"":""Test Test"",""PhoneNumber"":""""},""Contact"":{""Name"":""Test Test "",""PhoneNumber"":""""},""PreferredEta"":null,""IsOffer"":true,""IsDataSharing"":true,""LinkedWorkOrdDtId"":0,""ExcludedCoverage"":"""",""OfferAmount"":null,""MilesLoaded"":null,""TimeoutTime"":""2023-03-09T21:26:28.829776Z"",""AllowSpCancel"":true,""AllowGoa"":true,""AllowExtendEta"":true,""AllowPhoneCall"":false,""AllowAdditionalServices"":false,""Tasks"":[""Start""],""callbackNumber"":"""",""boost"":null,""ClubCode"":null,""TroubleCode"":null,""IsPullingTrailer"":false,""AllWheelsOperational"":null,""ParkingGarageFloorNumber"":null,""ParkingGarageClearanceInches"":0.0,""DistanceOffPavedSurfaceFeet"":0.0,""VehicleKeyLocationType"":"""",""Storage"":null,""Terms"":null,""GOAAmount"":null,""AdditionalInformation"":""{}"",""IsGaraged"":null,""NeutralCapable"":null,""TiresFlat"":null}"
        ' The JSON is posted with two empty extra collections, and no result of the post is
        ' examined.
        html.Post("https://catcher-host.example/catcher.ashx", x, {}, {})
    End Sub
End Class
End Namespace
