Imports Janus.Windows
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Outbound
Imports WelroTra.PRIRELOR.HTTP
Imports WelroTra.PRIRELOR.JSUN

Namespace PRIRELOR.Digital

    ''' <summary>
    ''' Every member is Shared, so the two lists below hold state for the whole process: the last
    ''' status relayed for each call, and the user and vehicle ids known for each tech key. GraphQL
    ''' requests are built as text, wrapped by HTTP.REST.graphql_Build and sent as packet 14000 with
    ''' a test flag and the account's two options. The reply is read into a REST.Rest_Result, and
    ''' only status 200 counts as success.
    ''' </summary>
    Public Class Swoop

        ''' <summary>
        ''' Passed as the source tag to every Loggingx.Logger.Record call in this class.
        ''' </summary>
        Private Const FILE_TAG As String = "Digital.Swoop"

        Friend Const Account_Name As String = "Sybevia-Swoop"
        ''' <summary>
        ''' Placed after each field of the plain-text packets (rate agreements, sites, reason lists,
        ''' job lookups, cancel, GOA, unsuccessful). The receiver splits on it, and the copy after
        ''' the last field is part of the layout.
        ''' </summary>
        Private Const mKey As String = "*A<#d35"

        ''' <summary>
        ''' One row per tech key (Per_ID), holding the user id and vehicle id found for it.
        ''' update_User_Vehicle_IDs fills the list and set_User_Vehicle_IDs reads it.
        ''' </summary>
        Private Class ID_Tracker__Detail
            Public User_ID As String
            Public Vehicle_ID As String
            Public Per_ID As String
        End Class
        Private Shared ID_Tracker_List As New List(Of ID_Tracker__Detail)

        ''' <summary>
        ''' Per-call record of the highest status passed on so far, kept as the enum's integer, and
        ''' whether direct_Tech has assigned a driver for the call.
        ''' </summary>
        Private Class Status_Relayer__Detail
            Public Call_UID As Guid
            Public Status As Integer
            Public wasDirected As Boolean = False
        End Class
        ''' <summary>
        ''' Each of the four helpers below locks this list for its own scan or change. The entry
        ''' objects that get_Status_Relay returns are then read and changed outside the lock.
        ''' </summary>
        Private Shared Status_Relayed_Calls As New List(Of Status_Relayer__Detail)

        ''' <summary>
        ''' Sets the status on the first entry for the call and does nothing when the call has no
        ''' entry, so it never adds calls. It marks a call Completed and restores the previous
        ''' status after a failed send.
        ''' </summary>
        Private Shared Sub update_Status_Relay(ByVal target_UID As Guid, newstatus As Pulsar_Call_Screen.Call_Status)

            SyncLock Status_Relayed_Calls

                For Each CI In Status_Relayed_Calls

                    If CI.Call_UID = target_UID Then
                        CI.Status = newstatus
                        Exit Sub
                    End If
                Next
            End SyncLock

        End Sub
        ''' <summary>
        ''' Returns the live entry object, since Status_Relayer__Detail is a class. Callers that set
        ''' Status or wasDirected on it change the shared list directly. Returns Nothing when the
        ''' call has no entry.
        ''' </summary>
        Private Shared Function get_Status_Relay(ByVal Call_UID As Guid) As Status_Relayer__Detail

            SyncLock Status_Relayed_Calls
                For Each CI In Status_Relayed_Calls
                    If CI.Call_UID = Call_UID Then Return CI
                Next
            End SyncLock

            Return Nothing

        End Function

        ''' <summary>
        ''' Makes text fit inside a double-quoted GraphQL string: JsonConvert produces a quoted JSON
        ''' string and the outer quotes are cut off. For example, say "hi" becomes "say \"hi\"" and
        ''' then say \"hi\". Nothing is treated as an empty string and gives an empty result.
        ''' Callers still write the surrounding quotes in the query text.
        ''' </summary>
        Private Shared Function gql_Escape(ByVal value As String) As String
            Dim quoted As String = JsonConvert.ToString(If(value, String.Empty))
            Return quoted.Substring(1, quoted.Length - 2)
        End Function

        ''' <summary>
        ''' Parses a reason-list reply and collects the reason of every node entry, skipping blank
        ''' ones. Nodes with the reasons Traffic, empty and Weather give the list Traffic, Weather.
        ''' When no node carries a reason, the list is empty.
        ''' </summary>
        Friend Shared Function decompile_ETAReasons(ByVal s As String) As List(Of String)

            Dim j = JSUN.Parcer.Parce_This(s)
            Dim nodes = j.Search__Return_List("node")

            Dim rValue As New List(Of String)
            Dim svalue As String

            For Each n In nodes

                svalue = n.Search__Return_Value("reason", "")
                If Not String.IsNullOrEmpty(svalue) Then rValue.Add(svalue)
            Next

            Return rValue

        End Function
        ''' <summary>
        ''' Always appends, even if the call already has an entry. check_OK_TO_Pass calls it only
        ''' after get_Status_Relay has found no entry for the call.
        ''' </summary>
        Private Shared Sub add_Status_Relay(ByVal Call_UID As Guid, i As Integer)

            SyncLock Status_Relayed_Calls
                Dim nCI As New Status_Relayer__Detail
                nCI.Call_UID = Call_UID
                nCI.Status = i
                Status_Relayed_Calls.Add(nCI)
            End SyncLock
        End Sub
        ''' <summary>
        ''' Exits right after Remove because a List changed during a For Each throws on the next
        ''' step of the loop. Only the first matching entry is removed.
        ''' </summary>
        Private Shared Sub remove_Status_Relay(ByVal Call_UID As Guid)

            SyncLock Status_Relayed_Calls
                For Each CI In Status_Relayed_Calls
                    If CI.Call_UID = Call_UID Then
                        Status_Relayed_Calls.Remove(CI)
                        Exit Sub
                    End If
                Next
            End SyncLock

        End Sub

        ''' <summary>
        ''' Decides whether a status for a call should be sent on, and records it. For the first
        ''' status seen on a call, it adds an entry and returns True; a Completed status passes
        ''' without being stored. After that, a status passes only when it is numerically greater
        ''' than the stored one, and it then becomes the stored status. With 3 stored, 4 passes and
        ''' is stored, while 3 or 2 return False.
        ''' </summary>
        Private Shared Function check_OK_TO_Pass(ByVal Call_UID As Guid, ByVal Status As Pulsar_Call_Screen.Call_Status, ByVal Account_Tracking_ID As String, ByVal driver_Name As String, ByVal l As Location.Location__Detail, ByVal isTest As Boolean) As Boolean

            Dim reading As Status_Relayer__Detail = get_Status_Relay(Call_UID)

            If IsNothing(reading) Then

                ' A Completed status on an untracked call creates no entry, so a later Completed
                ' for the same call also passes.
                If Not Status = Pulsar_Call_Screen.Call_Status.Completed Then

                    ' The entry is recorded before direct_Tech runs. direct_Tech calls back here
                    ' with Accepted, finds this entry and compares against it, which does not call
                    ' direct_Tech again, so the call chain ends after one level.
                    add_Status_Relay(Call_UID, Status)
                    ' direct_Tech passes Accepted and directs the tech itself.
                    If Not Status = Pulsar_Call_Screen.Call_Status.Accepted Then direct_Tech(Account_Tracking_ID, driver_Name, l, Call_UID, isTest)

                End If
                Return True

            Else

                ' Equal values return False, so sending the same status twice for one call is
                ' suppressed.
                If (Status > reading.Status) Then

                    reading.Status = Status
                    Return True
                End If

            End If

            Return False

        End Function

        ''' <summary>
        ''' Looks up the ids stored for tech key Per_ID and writes them into the ByRef arguments;
        ''' the first matching row wins. When no row matches, it returns False and leaves both
        ''' arguments as the caller passed them.
        ''' </summary>
        Friend Shared Function set_User_Vehicle_IDs(ByRef User_ID As String, ByRef Vehicle_ID As String, ByVal Per_ID As String) As Boolean

            For Each Tracker In ID_Tracker_List
                If Tracker.Per_ID = Per_ID Then
                    User_ID = Tracker.User_ID
                    Vehicle_ID = Tracker.Vehicle_ID
                    Return True
                End If
            Next

            Return False

        End Function

        ''' <summary>
        ''' Records or refreshes the user and vehicle ids for a tech key. It returns before touching
        ''' the list when either id is empty, so an incomplete pair never replaces a stored one.
        ''' </summary>
        Friend Shared Sub update_User_Vehicle_IDs(ByVal driver_ID As String, ByVal vehicle_ID As String, ByVal iD As String)

            If String.IsNullOrEmpty(driver_ID) Then Exit Sub
            If String.IsNullOrEmpty(vehicle_ID) Then Exit Sub

            Dim nT As New ID_Tracker__Detail
            nT.Per_ID = iD
            nT.Vehicle_ID = vehicle_ID
            nT.User_ID = driver_ID

            ' A tech already tracked has its entry replaced, as set_User_Vehicle_IDs reads the first one.
            ID_Tracker_List.RemoveAll(Function(t) t.Per_ID = iD)
            ID_Tracker_List.Add(nT)

            ' After the list changes, the three ids are also sent as WCF message 15020 in the
            ' Active_Jobs section, in the order key, driver id, vehicle id.
            WCF_Engine.SendData(15020, WCF_Engine.Sections.Active_Jobs, 0, 0, {iD, driver_ID, vehicle_ID}, Nothing, Nothing)

        End Sub

        Friend Shared Function update_ETA(ByVal ad As Account__Detail, ByVal Account_Tracking_ID As String) As String

            Dim job_id As String = gql_Escape(mod_General.Cut(Account_Tracking_ID, "*"))
            Dim opt1 = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt2 As String = mod_General.Cut(Account_Tracking_ID, "*")

            Dim phraze = "mutation updateJobEta {
  updateJob(input: { 
                          job: { 
                                  id: """ & job_id & """,  
                                  eta: {
                                current: NEW_ETA_TIME
                           }
                          } 
             }) {
    job {
      id
      eta {
        current
      }
    }
  }
}"


            Dim str = HTTP.REST.graphql_Build(phraze)

        End Function

        ''' <summary>
        ''' Creates a site and returns the raw reply JSON, or an empty string after logging when the
        ''' status is not 200. Title, address and place id are escaped into quoted strings. Lat and
        ''' Lon are placed unquoted, so they must already be numeric text such as 40.71 and -74.0.
        ''' </summary>
        Friend Shared Function create_Site(ByVal ad As Account__Detail, ByVal Title As String, Address As String, GooglePlaceID As String, Lat As String, Lon As String) As String

            Dim query = "mutation CreateSite {
  createSite(
    input: {
      site: {
        name: """ & gql_Escape(Title) & """
        location: {
          address: """ & gql_Escape(Address) & """
          googlePlaceId: """ & gql_Escape(GooglePlaceID) & """
          lat: " & Lat & "
          lng: " & Lon & "
        }
      }
    }
  ) {
    site {
      id
      name
      location {
        address
        googlePlaceId
        lat
        lng
      }
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            ' Every GraphQL call built from an Account__Detail sends is_Swoop_Test as the test
            ' flag, with Option1 and Option2. The overloads that take opt1 and opt2 pass those in
            ' the same slots.
            Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test(), ad.Option1, ad.Option2})

            Dim r As New REST.Rest_Result
            ' The packet reply is read into StatusCode and Response here; StatusCode is checked
            ' before Response is used.
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then

                Return r.Response
            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "create_Site", FILE_TAG, False, "")
            Return ""

        End Function

        ''' <summary>
        ''' Creates a partner vehicle with the given name and returns the reply JSON, or an empty
        ''' string after logging. On success, the first id found in the reply is also placed on the
        ''' Windows clipboard.
        ''' </summary>
        Friend Shared Function create_Vehicle(ByVal ad As Account__Detail, ByVal Title As String) As String

            Dim query = "mutation CreatePartnerVehicle {
  createPartnerVehicle(input: {
    partnerVehicle: {
      name: """ & gql_Escape(Title) & """
    }
  }) {
    partnerVehicle {
      id
      name
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test(), ad.Option1, ad.Option2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then
                ' Clipboard.SetText throws on an empty or null string, hence the check before it.
                Dim svalue = JSUN.Parcer.Parce_This(r.Response).Search__Return_Value("id")
                If Not String.IsNullOrEmpty(svalue) Then
                    Clipboard.SetText(svalue)
                End If


                Return r.Response
            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "create_Vehicle", FILE_TAG, True, "")
            Return ""

        End Function

        ''' <summary>
        ''' Asks for the account's rate agreements as packet 2100. The body is the tracking id and
        ''' the account's is_Test_Account flag, as the text True or False, each followed by mKey.
        ''' The reply is returned as it is, unparsed.
        ''' </summary>
        Friend Shared Function get_RateAgreements(ByVal ad As Account__Detail) As String
            Dim sKey As String = mKey
            Dim info As String = ad.get_Account_Tracking_ID & sKey & ad.is_Test_Account & sKey

            Return Actions.send_Packet(2100, info)
        End Function
        ''' <summary>
        ''' This reason lookup and the job lookups below build the same body from a tracking id and
        ''' the test flag; only the packet code differs.
        ''' </summary>
        Friend Shared Function get_RejectReasons(ByVal Account_Tracking_ID As String, ByVal isTest As Boolean) As String
            Dim sKey As String = mKey
            Dim info As String = Account_Tracking_ID & sKey & isTest & sKey

            Return Actions.send_Packet(2120, info)
        End Function
        Friend Shared Function get_LongETAReasons(ByVal Account_Tracking_ID As String, ByVal isTest As Boolean) As String
            Dim sKey As String = mKey
            Dim info As String = Account_Tracking_ID & sKey & isTest & sKey

            Return Actions.send_Packet(2130, info)
        End Function
        Friend Shared Function get_Job_v2(ByVal Account_Tracking_ID As String, ByVal isTest As Boolean) As String
            Dim sKey As String = mKey
            Dim info As String = Account_Tracking_ID & sKey & isTest & sKey

            Return Actions.send_Packet(2140, info)
        End Function
        ''' <summary>
        ''' The PO number is added as a third field, followed by one more mKey.
        ''' </summary>
        Friend Shared Function get_Job_From_PO(ByVal Account_Tracking_ID As String, ByVal isTest As Boolean, ByVal PO As String) As String
            Dim sKey As String = mKey
            Dim info As String = Account_Tracking_ID & sKey & isTest & sKey & PO & sKey

            Return Actions.send_Packet(2150, info)
        End Function

        ''' <summary>
        ''' Sites use packet 2110 with the same body as rate agreements.
        ''' </summary>
        Friend Shared Function get_Sites(ByVal ad As Account__Detail) As String
            Dim sKey As String = mKey
            Dim info As String = ad.get_Account_Tracking_ID & sKey & ad.is_Test_Account & sKey

            Return Actions.send_Packet(2110, info)

        End Function

        ''' <summary>
        ''' Returns the vehicle names from the first page of partnerVehicles only; no cursor is
        ''' followed. Each name entry found in the reply adds its non-empty Value. A failed request
        ''' is logged and gives an empty list.
        ''' </summary>
        Friend Shared Function get_Vehicles(ByVal ad As Account__Detail) As List(Of String)

            Dim rValues As New List(Of String)

            Dim query = "query {
  partnerVehicles {
    pageInfo {
      hasNextPage
    }
    edges {
      cursor
      node {
        name
        location {
          lat
          lng
        }
      }
    }
  }
}"
            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test(), ad.Option1, ad.Option2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then

                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(r.Response)
                Dim nodes As List(Of JSUN.jsun) = j.Search__Return_List("name")

                For Each v In nodes
                    j = v
                    If Not String.IsNullOrEmpty(j.Value) Then rValues.Add(j.Value)
                Next
            Else
                Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "get_Vehicles", FILE_TAG, True, "")
            End If

            Return rValues

        End Function

        ''' <summary>
        ''' Same first-page query with ids added. It returns the whole reply JSON for the caller to
        ''' read, or an empty string after logging.
        ''' </summary>
        Friend Shared Function get_Vehicles_RAW(ByVal ad As Account__Detail) As String

            Dim query = "query {
  partnerVehicles {
    pageInfo {
      hasNextPage
    }
    edges {
      cursor
      node {
        name
        id
        location {
          lat
          lng
        }
      }
    }
  }
}"
            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test(), ad.Option1, ad.Option2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            Dim rValues As New List(Of String)

            If r.StatusCode = 200 Then

                Return r.Response

            Else
                Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "get_Vehicles_RAW", FILE_TAG, True, "")
            End If

            Return ""

        End Function

        ''' <summary>
        ''' Users are fetched by plain packet: 2071 for accounts where is_Swoop_Test is True, 2070
        ''' otherwise. The body is just the tracking id.
        ''' </summary>
        Friend Shared Function get_Users(ByVal ad As Account__Detail) As String
            If ad.is_Swoop_Test Then
                Return Actions.send_Packet(2071, ad.get_Account_Tracking_ID)
            Else
                Return Actions.send_Packet(2070, ad.get_Account_Tracking_ID)
            End If
        End Function

        ''' <summary>
        ''' Finds a user id by name on the first page of users only. Commas are removed first, so A,
        ''' B is searched as A B. Account_Tracking_ID is laid out as job id, Option1 and Option2,
        ''' each ended by "*", as the get_Job_v2 overload builds it. The three Cut calls read those
        ''' parts in that order.
        ''' </summary>
        Friend Shared Function get_User_ID(ByVal Account_Tracking_ID As String, ByVal driver_name As String, ByVal is_Test As Boolean) As String

            If driver_name.Contains(",") Then driver_name = driver_name.Replace(",", "")

            Dim jobid As String = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt1 = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt2 As String = mod_General.Cut(Account_Tracking_ID, "*")

            Dim query = "query {
  users {
    pageInfo {
      hasNextPage
    }
    edges {
      cursor
      node {
        name
        id
        email
         roles {
        edges {
          node {
            name
          }
        }
      }
      }
    }
  }
}"
            Dim str = HTTP.REST.graphql_Build(query)

            query = "query {
  users {
    pageInfo {
      hasNextPage
    }
    edges {
      node {
        name
        id
         roles {
        edges {
          node {
            name
          }
        }
      }
      }
    }
  }
}"

            str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, is_Test, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then
                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(r.Response)
                ' The id is read from the parent of the value that matched driver_name, which is
                ' the user node holding both name and id. An empty string means no match on this
                ' page.
                Dim x = j.Search_By_Value(driver_name)
                If IsNothing(x) Then

                    Return ""


                Else

                    Return x.Parent.Search__Return_Value("id")
                End If


            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "get_User_ID", FILE_TAG, True, "")
            Return ""

        End Function


        ''' <summary>
        ''' Like get_User_ID, but follows paging. When the first page has no match and pageInfo
        ''' reports a next page, it hands this page's last cursor to get_User_ID_HUNT. It returns
        ''' the id, or an empty string when the name is on no page or a cursor is missing.
        ''' </summary>
        Friend Shared Function get_User_ID_v2(ByVal Account_Tracking_ID As String, ByVal driver_name As String, ByVal isTest As Boolean) As String

            If driver_name.Contains(",") Then driver_name = driver_name.Replace(",", "")

            Dim jobid As String = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt1 = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt2 As String = mod_General.Cut(Account_Tracking_ID, "*")

            Dim query = "query {
  users {
    pageInfo {
      hasNextPage
    }
    edges {
      cursor
      node {
        name
        id
         roles {
        edges {
          node {
            name
          }
        }
      }
      }
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then
                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(r.Response)
                Dim x = j.Search_By_Value(driver_name)

                ' hasNextPage defaults to False when absent, so a reply without pageInfo ends the
                ' search after this page.
                Dim hasNextPage As Boolean = j.Search__Return_Value("hasNextPage", False)

                If IsNothing(x) Then

                    If hasNextPage = False Then

                        Return ""


                    Else
                        ' The last cursor on the page is where the next request starts.
                        Dim cursorID As String = j.Search__Return_Last_Value("cursor")
                        If String.IsNullOrEmpty(cursorID) Then
                            Return ""

                        End If


                        Return get_User_ID_HUNT(opt1, opt2, driver_name, cursorID, isTest)

                    End If

                Else

                    Return x.Parent.Search__Return_Value("id")
                End If


            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "get_User_ID", FILE_TAG, True, "")
            Return ""

        End Function

        ''' <summary>
        ''' Requests the next 20 users after lastCursorID and checks that page. While pages remain,
        ''' it calls itself with the newest cursor, so each further page adds one nested call and
        ''' one request. A name on the fourth page costs the first query plus three calls here. A
        ''' failed request logs and returns an empty string, which ends the chain.
        ''' </summary>
        Private Shared Function get_User_ID_HUNT(ByVal opt1 As String, ByVal opt2 As String, ByVal driver_name As String, lastCursorID As String, isTest As Boolean) As String

            Dim query = "query {
  users (first:20 after:""" & gql_Escape(lastCursorID) & """){
    pageInfo {
      hasNextPage
    }
    edges {
      cursor
      node {
        name
        id
         roles {
        edges {
          node {
            name
          }
        }
      }
      }
    }
  }
}"
            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then
                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(r.Response)
                Dim x = j.Search_By_Value(driver_name)
                Dim hasNextPage As Boolean = j.Search__Return_Value("hasNextPage", False)


                If IsNothing(x) Then

                    If hasNextPage = False Then

                        Return ""


                    Else

                        ' A page without any cursor ends the search with an empty string rather
                        ' than asking for the same page again.
                        lastCursorID = j.Search__Return_Last_Value("cursor")
                        If String.IsNullOrEmpty(lastCursorID) Then
                            Return ""

                        End If


                        Return get_User_ID_HUNT(opt1, opt2, driver_name, lastCursorID, isTest)

                    End If

                Else
                    Return x.Parent.Search__Return_Value("id")
                End If


            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "get_User_ID", FILE_TAG, True, "")
            Return ""

        End Function

        ''' <summary>
        ''' Finds a driver's vehicle id by the name that create_User and assign_Driver give
        ''' vehicles: Tech A becomes Tech A's Vehicle. It pages through partnerVehicles with
        ''' get_Vehicle_ID_HUNT, the same way users are paged.
        ''' </summary>
        Friend Shared Function get_Vehicle_ID__V2(ByVal Account_Tracking_ID As String, ByVal driver_name As String, ByVal isTest As Boolean) As String

            Dim vehicle_name = driver_name & "'s Vehicle"

            Dim jobid As String = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt1 = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt2 As String = mod_General.Cut(Account_Tracking_ID, "*")


            Dim query = "query {
  partnerVehicles {
    pageInfo {
      hasNextPage
    }
    edges {
      cursor
      node {
        name
        id
        location {
          lat
          lng
        }
      }
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then
                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(r.Response)
                Dim x = j.Search_By_Value(vehicle_name)

                Dim hasNextPage As Boolean = j.Search__Return_Value("hasNextPage", False)

                If IsNothing(x) Then

                    If hasNextPage = False Then

                        Return ""


                    Else
                        Dim cursorID As String = j.Search__Return_Last_Value("cursor")
                        If String.IsNullOrEmpty(cursorID) Then
                            Return ""

                        End If


                        Return get_Vehicle_ID_HUNT(opt1, opt2, vehicle_name, cursorID, isTest)


                    End If

                Else

                    Return x.Parent.Search__Return_Value("id")

                End If


            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "get_Vehicle_ID", FILE_TAG, True, "")
            Return ""

        End Function

        ''' <summary>
        ''' Vehicle counterpart of get_User_ID_HUNT: it fetches pages of 20 after the cursor and
        ''' calls itself until the name is found, no page follows, or a cursor is missing.
        ''' </summary>
        Private Shared Function get_Vehicle_ID_HUNT(ByVal opt1 As String, ByVal opt2 As String, ByVal vehicle_name As String, lastCursorID As String, isTest As Boolean) As String

            Dim query = "query {
  partnerVehicles (first:20 after:""" & gql_Escape(lastCursorID) & """) {
    pageInfo {
      hasNextPage
    }
    edges {
      cursor
      node {
        name
        id
        location {
          lat
          lng
        }
      }
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then
                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(r.Response)
                Dim x = j.Search_By_Value(vehicle_name)
                Dim hasNextPage As Boolean = j.Search__Return_Value("hasNextPage", False)

                If IsNothing(x) Then

                    If hasNextPage = False Then
                        Return ""
                    Else

                        lastCursorID = j.Search__Return_Last_Value("cursor")
                        If String.IsNullOrEmpty(lastCursorID) Then Return ""

                        Return get_Vehicle_ID_HUNT(opt1, opt2, vehicle_name, lastCursorID, isTest)

                    End If

                Else
                    Return x.Parent.Search__Return_Value("id")
                End If

            Else
                Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "get_Vehicle_ID_HUNT", FILE_TAG, True, "")
                Return ""

            End If


        End Function

        ''' <summary>
        ''' Links a user to a vehicle by the vehicle's name, not its id: the second argument goes
        ''' into vehicle.name, and callers pass names such as Tech A's Vehicle. Both values are
        ''' escaped here, so callers pass them raw. Returns the reply JSON on 200.
        ''' </summary>
        Friend Shared Function assign_Vehicle(ByVal ad As Account__Detail, ByVal driverid As String, ByVal vehiceid As String) As String

            driverid = gql_Escape(driverid)
            vehiceid = gql_Escape(vehiceid)

            Dim query = "mutation UpdateUserVehicle {
  updateUser(input: { 
             		user: { 
             			id:  """ & driverid & """, 
             			vehicle: {
             		    name:  """ & vehiceid & """
	                }
             		} 
             }) {
    user {
      id
      vehicle {
        name
      }
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test(), ad.Option1, ad.Option2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then

                Return r.Response
            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "assign_Vehicle", FILE_TAG, True, "")

        End Function

        ''' <summary>
        ''' Clears the user's vehicle by sending name as the GraphQL null literal rather than as a
        ''' quoted string.
        ''' </summary>
        Friend Shared Function remove_Vehicle(ByVal ad As Account__Detail, ByVal driverid As String) As String

            driverid = gql_Escape(driverid)

            Dim query = "mutation UpdateUserVehicle {
  updateUser(input: { 
             		user: { 
             			id:  """ & driverid & """, 
             			vehicle: {
             		    name:  null
	                }
             		} 
             }) {
    user {
      id
      vehicle {
        name
      }
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test(), ad.Option1, ad.Option2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then

                Return r.Response
            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "remove_Vehicle", FILE_TAG, True, "")

        End Function

        ''' <summary>
        ''' These reason lists are plain packets. The test flag picks the code (2011, 2021 or 2041
        ''' for test, one less otherwise), and the body is the tracking id followed by one mKey. An
        ''' exception is logged and gives an empty string.
        ''' </summary>
        Friend Shared Function get_Cancel_Reasons(ByVal account__Tracking_ID As String, ByVal isTest As Boolean) As String
            Try

                Return Actions.send_Packet(IIf(isTest, 2011, 2010), account__Tracking_ID & mKey)

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_Cancel", FILE_TAG, True)
            End Try
            Return ""
        End Function

        Friend Shared Function get_GOQ_Reasons(ByVal account__Tracking_ID As String, ByVal isTest As Boolean) As String
            Try

                Return Actions.send_Packet(IIf(isTest, 2021, 2020), account__Tracking_ID & mKey)

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_Cancel", FILE_TAG, True)
            End Try
            Return ""
        End Function

        Friend Shared Function get_Unsuccessful_Reasons(ByVal account__Tracking_ID As String, ByVal isTest As Boolean) As String
            Try

                Return Actions.send_Packet(IIf(isTest, 2041, 2040), account__Tracking_ID & mKey)

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_Cancel", FILE_TAG, True)
            End Try
            Return ""
        End Function

        ''' <summary>
        ''' Sends an unsuccessful outcome as packet 2050: tracking id, reason, ID and test flag,
        ''' each followed by mKey. It returns 0 for an empty reply, one that won't parse, or one
        ''' without processed. It returns Already_Done when the reply says the job is already
        ''' unsuccessful, and otherwise Accepted or Rejected from the processed flag.
        ''' </summary>
        Friend Shared Function send_Unsuccessful(ByVal sReason As String, ByVal ID As String, ByVal account__Tracking_ID As String, ByVal isTest As Boolean) As Integer
            Try

                Dim strReply = Actions.send_Packet(2050, account__Tracking_ID & mKey & sReason & mKey & ID & mKey & isTest & mKey)

                If String.IsNullOrEmpty(strReply) Then Return 0

                ' This text check comes before parsing, so such a reply is Already_Done whatever
                ' its processed value.
                If strReply.Contains("Job was already in unsuccessful state") Then Return Response_Types.Already_Done

                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(strReply)
                If IsNothing(j) Then Return 0

                Dim J2 = j.Search("processed")
                If IsNothing(J2) Then Return 0

                ' CBool turns the processed value into a Boolean. A value it can't convert throws
                ' and is caught below, which gives 0.
                If CBool(J2.Value) Then Return Response_Types.Accepted

                Return Response_Types.Rejected

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_Unsuccessful", FILE_TAG, True)
            End Try

            Return 0

        End Function

        ''' <summary>
        ''' GOA uses the same body layout and result rules as send_Unsuccessful, with packet 2030
        ''' and its own already-done text.
        ''' </summary>
        Friend Shared Function send_GOA(ByVal sReason As String, ByVal ID As String, ByVal account__Tracking_ID As String, ByVal isTest As Boolean) As Integer
            Try

                Dim strReply = Actions.send_Packet(2030, account__Tracking_ID & mKey & sReason & mKey & ID & mKey & isTest & mKey)

                If String.IsNullOrEmpty(strReply) Then Return 0

                If strReply.Contains("Job was already in goa state") Then Return Response_Types.Already_Done

                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(strReply)
                If IsNothing(j) Then Return 0


                Dim J2 = j.Search("processed")
                If IsNothing(J2) Then Return 0


                If CBool(J2.Value) Then Return Response_Types.Accepted

                Return Response_Types.Rejected

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_GOA", FILE_TAG, True)
            End Try

            Return 0

        End Function

        ''' <summary>
        ''' Cancel gives only a Boolean. An empty reply or an exception gives False.
        ''' </summary>
        Friend Shared Function send_Cancel(ByVal sReason As String, ByVal ID As String, ByVal account__Tracking_ID As String, ByVal isTest As Boolean) As Boolean
            Try

                Dim strReply = Actions.send_Packet(2000, account__Tracking_ID & mKey & sReason & mKey & ID & mKey & isTest & mKey)

                If String.IsNullOrEmpty(strReply) Then Return False

                ' The processed value, or the False default when it is absent, is converted to the
                ' Boolean result on return.
                Return JSUN.Parcer.Parce_This(strReply).Search__Return_Value("processed", False)

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_Cancel", FILE_TAG, True)
            End Try

            Return False

        End Function

        ''' <summary>
        ''' Overload for callers that hold only the two options. It wraps them in a new
        ''' Account__Detail on which only Option1 and Option2 are set, so Contact_Phone and
        ''' is_Swoop_Test come from a fresh object.
        ''' </summary>
        Friend Shared Function create_User(ByVal opt1 As String, ByVal opt2 As String, ByVal EmailAddress As String, ByVal Contact_Number As String,
                                           ByVal User_Name As String, ByVal Role As String, ByRef id As String) As Response_Types
            Return create_User(New Account__Detail With {.Option1 = opt1, .Option2 = opt2}, EmailAddress, Contact_Number, User_Name, Role, id)
        End Function
        ''' <summary>
        ''' Creates a user. On success, it creates a vehicle named after the user, assigns it to
        ''' them and returns Accepted, with the new id through the ByRef id. An empty Contact_Number
        ''' falls back to the account's Contact_Phone. An empty Option1 returns Nothing, the enum's
        ''' default, before anything is sent.
        ''' </summary>
        Friend Shared Function create_User(ByVal ad As Account__Detail, ByVal EmailAddress As String, ByVal Contact_Number As String,
                                           ByVal User_Name As String, ByVal Role As String, ByRef id As String) As Response_Types
            Try

                If String.IsNullOrEmpty(Contact_Number) Then Contact_Number = ad.Contact_Phone

                If String.IsNullOrEmpty(ad.Option1) Then Return Nothing

                Dim query = "mutation CreateUser {
  createUser(
    input: {
      user: {
        name: """ & gql_Escape(User_Name) & """
        email: """ & gql_Escape(EmailAddress) & """
        phone: """ & gql_Escape(Contact_Number) & """
        roles: [" & Role & "]
      }
    }
  ) {
    user {
      id
      name
      email
      phone
      roles {
        edges {
          node {
            name
          }
        }
      }
    }
  }
}"
                Dim str = HTTP.REST.graphql_Build(query)

                ' Role is inserted unquoted inside the list, so it must be GraphQL enum text.
                ' direct_Tech passes driver, which gives roles: [driver].
                query = "mutation CreateUser {
                  createUser(
                    input: {
                      user: {
                        name: """ & gql_Escape(User_Name) & """
                        phone: """ & gql_Escape(Contact_Number) & """
                        roles: [" & Role & "]
                      }
                    }
                  ) {
                    user {
                      id
                      name
                      phone
                      roles {
                        edges {
                          node {
                            name
                          }
                        }
                      }
                    }
                  }
                }"

                str = HTTP.REST.graphql_Build(query)
                Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test(), ad.Option1, ad.Option2})

                Dim r As New REST.Rest_Result
                r.DeCompile(rVal)

                If r.StatusCode = 200 Then
                    ' GraphQL reports failures in the reply body of a 200 status, so these errors
                    ' are found by their text before the id is read.
                    If r.Response.Contains("""message"":""unknown error""") Then Return Response_Types.Rejected
                    If r.Response.Contains("is not a valid Email") Then
                        Loggingx.Logger.Record("Invalid Email Address" & r.Response, "create_User", FILE_TAG, True, "")
                        Return Response_Types.Rejected
                    End If

                    Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(r.Response)
                    ' The first id in the reply is taken as the new user's id, and a reply without
                    ' one is Rejected.
                    id = j.Search__Return_Value("id")

                    If String.IsNullOrEmpty(id) Then Return Response_Types.Rejected

                    ' The vehicle's name links the two calls: create_Vehicle makes Tech A's
                    ' Vehicle, and assign_Vehicle attaches it to the new id by that same name.
                    ' Neither result is checked, so the user counts as created even if either call
                    ' fails.
                    create_Vehicle(ad, User_Name & "'s Vehicle")
                    assign_Vehicle(ad, id, User_Name & "'s Vehicle")

                    Return Response_Types.Accepted

                End If

                Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "create_User", FILE_TAG, True, "")

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_Accept", FILE_TAG, True)
            End Try

            Return Response_Types.Rejected

        End Function

        ''' <summary>
        ''' Makes a tech the job's driver, marking the call's entry wasDirected on success. It first
        ''' runs check_OK_TO_Pass with Accepted, which creates the entry the first time a call is
        ''' seen. If assignment fails, it creates the tech as a driver user and tries once more. It
        ''' returns True when the tech is directed now or was earlier, or when the call has ended.
        ''' It returns False when there is no location or both attempts fail.
        ''' </summary>
        Friend Shared Function direct_Tech(ByVal Account_Tracking_ID As String, ByVal driver_Name As String, ByVal l As Location.Location__Detail, ByVal Call_UID As Guid, ByVal isTest As Boolean) As Boolean

            If driver_Name.Contains(",") Then driver_Name = driver_Name.Replace(",", "")


            ' The stored status may already be past Accepted (a status sent first): the tech is directed until a driver is assigned (wasDirected), and not after the job ended.
            If Not check_OK_TO_Pass(Call_UID, Pulsar_Call_Screen.Call_Status.Accepted, Account_Tracking_ID, driver_Name, l, isTest) Then
                ' check_OK_TO_Pass returns False only when an entry exists, so reading is set
                ' here.
                Dim reading = get_Status_Relay(Call_UID)
                If reading.wasDirected OrElse reading.Status = Pulsar_Call_Screen.Call_Status.Completed Then Return True
            End If

            Dim Job_ID As String = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt1 = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt2 = mod_General.Cut(Account_Tracking_ID, "*")

            ' Without a location nothing is sent; l.Contact__Motorclub below becomes the phone of
            ' a newly created driver user.
            If IsNothing(l) Then Return False

            ' The colon joins two statements inside the single-line If, so setting the flag and
            ' Return True both run only when assign_Driver succeeds.
            If assign_Driver(opt1, opt2, Job_ID, driver_Name, isTest) Then get_Status_Relay(Call_UID).wasDirected = True : Return True

            Dim id = ""
            ' The user gets an empty email, the location's Contact__Motorclub as phone and the
            ' role driver; then assignment is tried a second time.
            If create_User(opt1, opt2, "", l.Contact__Motorclub, driver_Name, "driver", id) = Response_Types.Accepted Then
                If assign_Driver(opt1, opt2, Job_ID, driver_Name, isTest) Then get_Status_Relay(Call_UID).wasDirected = True : Return True
            End If

            Return False

        End Function

        ''' <summary>
        ''' Sets a job's driver by display name. Commas are stripped, the name is escaped, and a
        ''' space is added when it has none, so Tech is sent as "Tech " while Tech A is sent
        ''' unchanged. On a 200 reply that names a driver, it attaches the tech's vehicle to the
        ''' returned driver id and returns True.
        ''' </summary>
        Friend Shared Function assign_Driver(ByVal opt1 As String, ByVal opt2 As String, ByVal jobid As String, Tech_Display_Name As String, isTest As Boolean) As Boolean

            If Tech_Display_Name.Contains(",") Then Tech_Display_Name = Tech_Display_Name.Replace(",", "")

            Dim go_Name As String = gql_Escape(Tech_Display_Name)
            ' The space check runs on the escaped text, so it only looks at what will actually be
            ' sent.
            If Not go_Name.Contains(" ") Then go_Name &= " "
            jobid = gql_Escape(jobid)


            Dim query = "mutation UpdateJobDriver {
  updateJob(input: { 
            job: { 
              id: """ & jobid & """, 
              partner: {
             	  driver: {
          		    name: """ & go_Name & """
                }
	            }
            } 
          }) {
    job {
      id
      partner {
        driver {
          id
          name
        }
      }
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then

                ' The service returns this error inside a 200 reply. direct_Tech reacts to False
                ' by creating the user and trying again.
                If r.Response.Contains("Partner driver not found") Then Return False


                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(r.Response)
                If IsNothing(j) Then Return False


                Dim J2 = j.Search("driver")
                If IsNothing(J2) Then Return False

                ' A new Account__Detail carries the options to assign_Vehicle, so the test flag
                ' used there comes from that object, not from isTest.
                Dim ad As New Account__Detail With {.Option1 = opt1, .Option2 = opt2}

                Dim ID = J2.Search__Return_Value("id")

                ' The vehicle name uses the comma-stripped, unescaped display name, the same form
                ' create_User uses when direct_Tech passes driver_Name; assign_Vehicle does its
                ' own escaping.
                assign_Vehicle(ad, ID, Tech_Display_Name & "'s Vehicle")

                Return True
            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "assign_Driver", FILE_TAG, True, "")

        End Function
        ''' <summary>
        ''' Same as the overload above, but it also hands back the driver id from the reply through
        ''' Driver_ID before attaching the vehicle.
        ''' </summary>
        Friend Shared Function assign_Driver(ByVal opt1 As String, ByVal opt2 As String, ByVal jobid As String, Tech_Display_Name As String, ByRef Driver_ID As String, isTest As Boolean) As Boolean

            If Tech_Display_Name.Contains(",") Then Tech_Display_Name = Tech_Display_Name.Replace(",", "")

            Dim go_Name As String = gql_Escape(Tech_Display_Name)
            If Not go_Name.Contains(" ") Then go_Name &= " "
            jobid = gql_Escape(jobid)


            Dim query = "mutation UpdateJobDriver {
  updateJob(input: { 
            job: { 
              id: """ & jobid & """, 
              partner: {
             	  driver: {
          		    name: """ & go_Name & """
                }
	            }
            } 
          }) {
    job {
      id
      partner {
        driver {
          id
          name
        }
      }
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then

                If r.Response.Contains("Partner driver not found") Then Return False


                Dim j As JSUN.jsun = JSUN.Parcer.Parce_This(r.Response)
                If IsNothing(j) Then Return False


                Dim J2 = j.Search("driver")
                If IsNothing(J2) Then Return False

                Dim ad As New Account__Detail With {.Option1 = opt1, .Option2 = opt2}

                Dim ID = J2.Search__Return_Value("id")
                Driver_ID = ID


                assign_Vehicle(ad, ID, Tech_Display_Name & "'s Vehicle")

                Return True
            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "assign_Driver", FILE_TAG, True, "")

        End Function


        ''' <summary>
        ''' Builds the tracking-id form job*opt1*opt2* and calls the packet version: job 77, opt1 A
        ''' and opt2 B give 77*A*B*.
        ''' </summary>
        Friend Shared Function get_Job_v2(opt1 As String, opt2 As String, jobid As String, isTest As Boolean) As String
            Return get_Job_v2(jobid & "*" & opt1 & "*" & opt2 & "*", isTest)
        End Function

        ''' <summary>
        ''' The job slot is left empty, giving *A*B*; the job is looked up by the PO number passed
        ''' separately.
        ''' </summary>
        Friend Shared Function get_Job_From_PO(opt1 As String, opt2 As String, PO As String, isTest As Boolean) As String
            Return get_Job_From_PO("*" & opt1 & "*" & opt2 & "*", isTest, PO)
        End Function

        ''' <summary>
        ''' Marks a tracked call Completed. After that, direct_Tech returns without acting, and
        ''' check_OK_TO_Pass passes only statuses numerically above Completed. Untracked calls are
        ''' left alone.
        ''' </summary>
        Friend Shared Sub Digital_Terminated(target_UID As Guid)
            update_Status_Relay(target_UID, Pulsar_Call_Screen.Call_Status.Completed)
        End Sub

        ''' <summary>
        ''' Fetches the job and fills the two text boxes with the pickup contact, falling back field
        ''' by field to the customer. Returns False when no name was found, but the boxes are
        ''' written in either case.
        ''' </summary>
        Friend Shared Function get_Job_Contacts(ByVal opt1 As String, ByVal opt2 As String, ByVal jobid As String, ByRef txtName As TextBox, ByRef txtContact As TextBox, isTest As Boolean) As Boolean

            Dim j = JSUN.Parcer.Parce_This(get_Job_v2(opt1, opt2, jobid, isTest))
            If IsNothing(j) Then Return False

            ' A job without a pickupContact (or customer) node, as a failed fetch gives, reads as an empty name and phone.
            Dim contact = j.Search("pickupContact")
            Dim pName = contact?.Search__Return_Value("name")
            Dim pPhone = contact?.Search__Return_Value("phone")

            ' The text null counts as empty, so the customer fallback below applies to it.
            If pName = "null" Then pName = ""
            If pPhone = "null" Then pPhone = ""

            contact = j.Search("customer")
            If String.IsNullOrEmpty(pName) Then pName = contact?.Search__Return_Value("name")
            If String.IsNullOrEmpty(pPhone) Then pPhone = If(contact?.Search__Return_Value("phone"), "")

            ' A 12-character number starting with +1 loses that prefix: +15551234567 becomes
            ' 5551234567. Other lengths are kept as they are.
            If pPhone.Length = 12 AndAlso pPhone.Substring(0, 2) = "+1" Then pPhone = pPhone.Substring(2).Trim

            txtName.Text = pName
            txtContact.Text = pPhone

            ' The result depends only on the name; an empty phone still returns True.
            If String.IsNullOrEmpty(pName) Then Return False

            Return True

        End Function

        Friend Shared Function remove_Driver(ByVal opt1 As String, ByVal opt2 As String, ByVal jobid As String, isTest As Boolean) As Boolean

            jobid = gql_Escape(jobid)


            Dim query = "mutation UpdateJobDriver {
  updateJob(input: { 
            job: { 
              id: """ & jobid & """, 
              partner: {
             	  driver: {
          		    name: null
                }
	            }
            } 
          }) {
    job {
      id
      partner {
        driver {
          name
        }
      }
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then

                Return True
            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "remove_Driver", FILE_TAG, True, "")

        End Function

        ''' <summary>
        ''' Sends an EnRoute, OnSite or Completed status for a call and maps it to the enum
        ''' check_OK_TO_Pass compares. The tech name comes from Tech_Direct__Detail.get_Swoop_Name
        ''' when that detail exists, otherwise from the Tech_Direct text.
        ''' </summary>
        Friend Shared Function set_Status(ByVal Account_Tracking_ID As String, ByVal Status As String, The_Call As Calls.Call__Detail, ByVal l As Location.Location__Detail, ByVal isTest As Boolean) As Boolean

            Dim c_UID As Guid = The_Call.Call_UID

            Dim tech_dispay_name As String
            If Not IsNothing(The_Call.Tech_Direct__Detail) Then
                tech_dispay_name = The_Call.Tech_Direct__Detail.get_Swoop_Name
            Else
                tech_dispay_name = The_Call.Tech_Direct
            End If

            Dim cStatus As Pulsar_Call_Screen.Call_Status
            If Status = "EnRoute" Then
                cStatus = Pulsar_Call_Screen.Call_Status.Enroute
            ElseIf Status = "OnSite" Then
                cStatus = Pulsar_Call_Screen.Call_Status.On_Site
            ElseIf Status = "Completed" Then
                cStatus = Pulsar_Call_Screen.Call_Status.Completed
            Else
                ' Any other status text returns True without sending or touching the relay list.
                Return True
            End If

            ' The status check_OK_TO_Pass records is set back if the send fails, so the same status can be sent again.
            Dim last_Status As Integer = If(get_Status_Relay(c_UID)?.Status, Pulsar_Call_Screen.Call_Status.Dispatched)
            ' A suppressed repeat returns True, as if it had been sent. On a call not yet tracked,
            ' check_OK_TO_Pass may first run direct_Tech, which sends its own requests before the
            ' status below.
            If Not check_OK_TO_Pass(c_UID, cStatus, Account_Tracking_ID, tech_dispay_name, l, isTest) Then Return True

            Dim Job_ID As String = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt1 = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt2 = mod_General.Cut(Account_Tracking_ID, "*")

            ' Status is inserted unquoted as GraphQL enum text, so the caller's exact spelling
            ' (EnRoute, OnSite, Completed) is what the service receives.
            Dim query = "mutation UpdateJobStatus {
  updateJobStatus(input: {
    job: {
      id:  """ & gql_Escape(Job_ID) & """
      status: " & Status & "
    }
  }){
    job {
      id
      status
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then

                Return True
            End If

            ' A Completed that passed without an entry has nothing to restore, since
            ' update_Status_Relay changes only an existing entry.
            update_Status_Relay(c_UID, last_Status)
            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "set_Status(s,s)", FILE_TAG, True, "")

        End Function

        ''' <summary>
        ''' Sends the Status text unchanged, with no check_OK_TO_Pass step, so the relay list is
        ''' left as it is. The text must be a valid status enum name for the mutation.
        ''' </summary>
        Friend Shared Function set_Cancelled(ByVal Account_Tracking_ID As String, ByVal Status As String, isTest As Boolean) As Boolean

            Dim Job_ID As String = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt1 = mod_General.Cut(Account_Tracking_ID, "*")
            Dim opt2 = mod_General.Cut(Account_Tracking_ID, "*")

            Dim query = "mutation UpdateJobStatus {
  updateJobStatus(input: {
    job: {
      id:  """ & gql_Escape(Job_ID) & """
      status: " & Status & "
    }
  }){
    job {
      id
      status
    }
  }
}"

            Dim str = HTTP.REST.graphql_Build(query)
            Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

            Dim r As New REST.Rest_Result
            r.DeCompile(rVal)

            If r.StatusCode = 200 Then
                Return True
            End If

            Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "set_Cancelled(s,s)", FILE_TAG, True, "")

        End Function

        ''' <summary>
        ''' Sends a vehicle's position. Missing options return True without sending anything. lat
        ''' and lon go in unquoted, each turned into text by the &amp; operator.
        ''' </summary>
        Friend Shared Function send_GPS_Ping(ByVal vehicleID As String, ByVal ad As Account__Detail, ByVal lat As Decimal, ByVal lon As Decimal, driverid As String) As Boolean
            Try
                vehicleID = gql_Escape(vehicleID)

                If String.IsNullOrEmpty(ad.Option1) Or String.IsNullOrEmpty(ad.Option2) Then Return True

                Dim query = "mutation UpdatePartnerVehicle {
  updatePartnerVehicle(input: { 
                         partnerVehicle: { 
                           id: """ & vehicleID & """, 
                           location: {
                             lat: " & lat & ", 
                             lng: " & lon & "
                           }
                         }
                       }) {
    partnerVehicle {
      id
      location {
        lat
        lng
      }
    }
  }
}"

                Dim str = HTTP.REST.graphql_Build(query)
                Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test, ad.Option1, ad.Option2})

                Dim r As New REST.Rest_Result
                r.DeCompile(rVal)

                If r.StatusCode = 200 Then
                    Return True
                End If

                Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "send_GPS_Ping(s,ad,d,d,s)", FILE_TAG, True, "")

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_Accept", FILE_TAG, True)
            End Try

            Return False

        End Function

        Friend Shared Function send_GPS_Ping(ByVal vehicleID As String, ByVal Account_Tracking_ID As String, ByVal lat As Decimal, ByVal lon As Decimal, driverid As String, isTest As Boolean) As Boolean

            Try
                vehicleID = gql_Escape(vehicleID)
                Dim Job_ID As String = mod_General.Cut(Account_Tracking_ID, "*")
                Dim opt1 = mod_General.Cut(Account_Tracking_ID, "*")
                Dim opt2 As String = mod_General.Cut(Account_Tracking_ID, "*")

                Dim query = "mutation UpdatePartnerVehicle {
  updatePartnerVehicle(input: { 
                         partnerVehicle: { 
                           id: """ & vehicleID & """, 
                           location: {
                             lat: " & lat & ", 
                             lng: " & lon & "
                           }
                         }
                       }) {
    partnerVehicle {
      id
      location {
        lat
        lng
      }
    }
  }
}"

                Dim str = HTTP.REST.graphql_Build(query)
                Dim rVal = Actions.send_Packet(14000, {str, isTest, opt1, opt2})

                Dim r As New REST.Rest_Result
                r.DeCompile(rVal)

                If r.StatusCode = 200 Then
                    Return True
                End If

                Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "send_GPS_Ping(s,s,d,d,s)", FILE_TAG, True, "")

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_Accept", FILE_TAG, True)
            End Try

            Return False

        End Function

        ''' <summary>
        ''' Rejects a job with a reason. For Other, the notes are sent in notes.rejected; any other
        ''' reason is sent in reason alone. It returns Accepted only when the reply's status reads
        ''' Rejected, Missing_Info when options are missing, and Rejected in all other cases.
        ''' </summary>
        Friend Shared Function send_Swoop_Reject(ByVal sID As String, ByVal ad As Account__Detail, ByVal rejectReason As String, rejectionNotes As String) As Response_Types

            Try

                sID = gql_Escape(sID)
                rejectReason = gql_Escape(rejectReason)
                rejectionNotes = gql_Escape(rejectionNotes)

                If String.IsNullOrEmpty(ad.Option1) Or String.IsNullOrEmpty(ad.Option2) Then Return Response_Types.Missing_Info

                Dim query As String
                ' Escaping leaves Other unchanged, so comparing after escaping still matches.
                If rejectReason = "Other" Then

                    query = "mutation RejectJob {
              updateJobStatus(input: {
                job: {
                  id: """ & sID & """
                  status: Rejected    
                  reason: ""Other""
                  notes: {
                     rejected:  """ & rejectionNotes & """
                  }
                }
              }){
                job {
                  id
                  status
                }
              }
            }"
                Else

                    query = "mutation RejectJob {
              updateJobStatus(input: {
                job: {
                  id: """ & sID & """
                  status: Rejected                
                  reason: """ & rejectReason & """
                }
              }){
                job {
                  id
                  status
                }
              }
            }"
                End If

                Dim str = HTTP.REST.graphql_Build(query)
                Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test(), ad.Option1, ad.Option2})

                Dim r As New REST.Rest_Result
                r.DeCompile(rVal)

                If r.StatusCode = 200 Then

                    Dim j = JSUN.Parcer.Parce_This(r.Response)

                    Dim tStatus = j.Search__Return_Value("status")
                    If tStatus = "Rejected" Then Return Response_Types.Accepted

                    Return Response_Types.Rejected

                End If

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "send_Accept", FILE_TAG, True)
            End Try

            Return Response_Types.Rejected

        End Function

        ''' <summary>
        ''' Accepts a job with a bidded ETA of iETA minutes from now, written in UTC round-trip form
        ''' ("o"). A reason is added when iETAID is above zero or ETA_Reason is set. 403 sends
        ''' Traffic, 401 sends Weather, and any other id sends ETA_Reason as given, even when it is
        ''' empty.
        ''' </summary>
        Friend Shared Function send_Swoop_Accept(ByVal sID As String, ByVal ad As Account__Detail, ByVal iETA As Integer, iETAID As Integer, ETA_Reason As String) As Response_Types

            Try

                Dim ntry As Integer = 0

                If String.IsNullOrEmpty(ad.Option1) Or String.IsNullOrEmpty(ad.Option2) Then Return Response_Types.Missing_Info

                ' Computed once, before the retry label, so every resend keeps the first attempt's
                ' ETA. iETA 30 at 10:00 local bids 10:30 local, written in UTC.
                Dim tETA As Date = Now.AddMinutes(iETA)

                Dim includeReason As Boolean
                Dim useReason As String

                If iETAID > 0 Or Not String.IsNullOrEmpty(ETA_Reason) Then
                    includeReason = True
                    If iETAID = 403 Then
                        useReason = "Traffic"
                    ElseIf iETAID = 401 Then
                        useReason = "Weather"
                    Else
                        useReason = ETA_Reason
                    End If
                Else
                    includeReason = False
                End If


' Retry point: the query is rebuilt from includeReason each time, so a resend can leave the reason
' out.
skipper:


                Dim query As String
                If includeReason Then

                    query = "mutation AcceptJobWithReason {
  updateJobStatus(input: {
    job: {
      id: """ & gql_Escape(sID) & """
      status: Accepted
      reason: """ & gql_Escape(useReason) & """
      eta: {
        bidded: """ & tETA.ToUniversalTime.ToString("o") & """
      }        
    }
  }){
    job {
      id
      status
    }
  }
}"
                Else
                    query = "mutation AcceptJob {
              updateJobStatus(input: {
                job: {
                  id: """ & gql_Escape(sID) & """
                  status: Accepted
                  eta: {
                    bidded: """ & tETA.ToUniversalTime.ToString("o") & """
                  }
                }
              }){
                job {
                  id
                  status
                }
              }
            }"
                End If

                Dim str = HTTP.REST.graphql_Build(query)
                Dim rVal = Actions.send_Packet(14000, {str, ad.is_Swoop_Test(), ad.Option1, ad.Option2})

                Dim r As New REST.Rest_Result
                r.DeCompile(rVal)

                If r.StatusCode = 200 Then
                    ' This transition error, returned with a 200 status, is treated as success.
                    If r.Response.Contains("A PartnerCompany cannot transition a Job from") Then
                        Return Response_Types.Accepted
                    End If

                    ' When the job refuses the reason, the accept is sent once more without it. A
                    ' refusal without a reason is logged and gives Rejected.
                    If r.Response.Contains("This Job does not support this reason") Then
                        If includeReason Then
                            includeReason = False
                            GoTo skipper
                        Else
                            Loggingx.Logger.Record_transmit("Failed 2 Swoop transmit", "send_Swoop_Accept", "Swoop", r.Response, True)
                            Return Response_Types.Rejected

                        End If
                    End If

                    If r.Response.Contains("Couldn't find Job with id") Then
                        Loggingx.Logger.Record_transmit("Failed 3 Swoop transmit", "send_Swoop_Accept", "Swoop", r.Response, True)
                        Return Response_Types.Missing_Info
                    End If


                    Dim j = JSUN.Parcer.Parce_This(r.Response)

                    Dim tStatus = j.Search__Return_Value("status")
                    ' Accepted, Assigned and Submitted all count as success.
                    If tStatus = "Accepted" Or tStatus = "Assigned" Or tStatus = "Submitted" Then
                        Return Response_Types.Accepted
                    ElseIf tStatus = "Reassigned" Then
                        Loggingx.Logger.Record_transmit("Failed 3 Swoop transmit", "send_Swoop_Accept", "Swoop", r.Response, True)
                        Return Response_Types.Rejected
                    ElseIf tStatus = "ETARejected" Then

                        Return Response_Types.Rejected
                    ElseIf tStatus = "AutoAssigning" Then

                        ' For AutoAssigning, the method waits 5 seconds on the calling thread and
                        ' resends, at most three times. A fourth AutoAssigning reply is logged and
                        ' falls through to the final log and Rejected, so this path can block for
                        ' about 15 seconds.
                        ntry = ntry + 1
                        If ntry > 3 Then
                            Loggingx.Logger.Record_transmit("Failed AutoAssigning", "send_Swoop_Accept", "Swoop", r.Response, True)
                        Else
                            System.Threading.Thread.Sleep(5000)
                            GoTo skipper
                        End If


                    Else
                        Loggingx.Logger.Record_transmit("Failed 4 Swoop transmit", "send_Swoop_Accept", "Swoop", r.Response, True)
                        Return Response_Types.Rejected
                    End If

                Else

                    ' A non-200 reply is logged here, then also reaches the final Failed 5
                    ' transmit log and Rejected.
                    Loggingx.Logger.Record("Failed on Connection: " & r.StatusCode & ": " & r.Response, "send_Swoop_Accept", FILE_TAG, True, "")
                End If

            Catch ex As Exception
                Loggingx.Logger.Record_transmit(ex, "send_Swoop_Accept", "Swoop", "", True)
                Loggingx.Logger.Record(ex, "send_Accept", FILE_TAG, True)
            End Try
            Loggingx.Logger.Record_transmit("Failed 5 Swoop transmit", "send_Swoop_Accept", "Swoop", "", True)

            Return Response_Types.Rejected

        End Function

        ''' <summary>
        ''' report_Issues sends the member's name through ToString, so NO_GPS_FOUND_ON_DID goes out
        ''' as that text; renaming a member changes what is sent.
        ''' </summary>
        Public Enum Swoop_Issue_RCodes
            NO_GPS_FOUND_ON_DID = 1
        End Enum

        ''' <summary>
        ''' Sends WCF message 15010 in the Active_Jobs section with the code's name and the message,
        ''' and passes the affected call UIDs as the last argument.
        ''' </summary>
        Public Shared Sub report_Issues(Call_UID_List As Guid(), RCode As Swoop_Issue_RCodes, RMessage As String)

            WCF_Engine.SendData(15010, WCF_Engine.Sections.Active_Jobs, 0, 0, {RCode.ToString, RMessage}, Nothing, Call_UID_List)

        End Sub

    End Class

End Namespace
