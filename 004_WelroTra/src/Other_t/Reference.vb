Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Other_t
    
    ''' <summary>
    ''' The binding name and namespace here, and the action URI on each method, must match the
    ''' service description exactly; the SOAP action header and the element namespaces are built
    ''' from them. Each operation comes in three forms: a blocking function, two Async overloads
    ''' that report through a Completed event, and a private callback that raises that event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="otherSoap", [Namespace]:="http://wser.servicehost.example/pulsar/actions/")>  _
    Public Class other
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these fields holds the completion delegate for one operation. It stays Nothing
        ''' until that operation's Async overload first runs, and the same delegate is then reused
        ''' for every later call.
        ''' </summary>
        Private SOP__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set by the first call of the seven-argument Log_Actions__InsertAsync and pointed at
        ''' OnLog_Actions__InsertOperationCompleted. The six-argument overload reaches it only by
        ''' forwarding to that overload.
        ''' </summary>
        Private Log_Actions__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used only by the CSS__LoginAsync overload that takes userState. The blocking CSS__Login
        ''' gives Invoke no callback, so a client that calls only the blocking form leaves this
        ''' field Nothing.
        ''' </summary>
        Private CSS__LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Once set, it targets OnCSS__InsertOperationCompleted. A client that only ever calls
        ''' CSS__Insert synchronously never assigns it.
        ''' </summary>
        Private CSS__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the callback for Lanrilix_D_AddNewAsync. The same delegate instance goes to
        ''' InvokeAsync on every call, so anything that differs per call can only travel in
        ''' userState.
        ''' </summary>
        Private Lanrilix_D_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Points at OnSubArea_AddNewOperationCompleted after the first SubArea_AddNewAsync call.
        ''' No member of the class clears it afterwards.
        ''' </summary>
        Private SubArea_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept apart from the v3 field below. Replies to Dispatch_Center__Load and
        ''' Dispatch_Center__Load_v3 therefore raise different events, even though both take the
        ''' same parameters.
        ''' </summary>
        Private Dispatch_Center__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for Dispatch_Center__Load_v3Async. The callback it targets raises
        ''' Dispatch_Center__Load_v3Completed and never Dispatch_Center__LoadCompleted.
        ''' </summary>
        Private Dispatch_Center__Load_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Assigned lazily by Dispatch_Center__Update_DLocsAsync. Its callback hands on a results
        ''' array whose first slot is a string.
        ''' </summary>
        Private Dispatch_Center__Update_DLocsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Assigned lazily by Dispatch_Center__Update_FLocsAsync. Its callback hands on a Boolean
        ''' reply, unlike the DLocs update above.
        ''' </summary>
        Private Dispatch_Center__Update_FLocsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Belongs to the settings update keyed by sLoc. The v2 operation, keyed by sID, keeps its
        ''' own field below.
        ''' </summary>
        Private Dispatch_Center__Update_SettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for the v2 settings update, whose request carries five values.
        ''' </summary>
        Private Dispatch_Center__Update_Settings_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used by Lost_Username_PasswordAsync. Like every field in this group, it is written only
        ''' inside its own Async overload.
        ''' </summary>
        Private Lost_Username_PasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Targets OnFranminder__New_FileOperationCompleted. The Long reply reaches the event boxed
        ''' inside the results array.
        ''' </summary>
        Private Franminder__New_FileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__WS__UpdateAsync, whose reply is a Boolean.
        ''' </summary>
        Private Franminder__WS__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__WS__InsertAsync, whose reply is a Long rather than the
        ''' Boolean of the update above.
        ''' </summary>
        Private Franminder__WS__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__WS__Check_OutAsync, whose reply is an Integer.
        ''' </summary>
        Private Franminder__WS__Check_OutOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the single-record load that is keyed by the Long lAutoNum.
        ''' </summary>
        Private Franminder__WS__Load__SingleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__WS__LoadAsync, which sends three strings.
        ''' </summary>
        Private Franminder__WS__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Separate from the WS load field above, although both operations take sCode, sID and
        ''' sDept. Each raises its own event.
        ''' </summary>
        Private Franminder__Group__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__Group__RemoveAsync, where lID is sent as a string.
        ''' </summary>
        Private Franminder__Group__RemoveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the group insert, whose reply is a Long.
        ''' </summary>
        Private Franminder__Group__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the group update, whose reply is a Boolean.
        ''' </summary>
        Private Franminder__Group__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__Update_WebVisitAsync. It is distinct from the plain
        ''' Franminder__Update field just below.
        ''' </summary>
        Private Franminder__Update_WebVisitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__UpdateAsync. It is not shared with the WebVisit update,
        ''' despite the common prefix.
        ''' </summary>
        Private Franminder__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the reminders load, which is keyed by my_id.
        ''' </summary>
        Private Franminder__Reminders__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the reminders insert, which sends only sCode and my_id.
        ''' </summary>
        Private Franminder__Reminders__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the reminders update, which adds sReminder to the request.
        ''' </summary>
        Private Franminder__Reminders__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__InsertAsync. It is separate from the WS and Group
        ''' inserts, which also return a Long.
        ''' </summary>
        Private Franminder__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the personnel data request that takes sPer_Id.
        ''' </summary>
        Private Franminder__Personnel__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the __New variant of the personnel data request. It raises its own
        ''' event, separate from the one above.
        ''' </summary>
        Private Franminder__Personnel__GetData_Secure__NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the department update, which sends sPer_Id and then sDept.
        ''' </summary>
        Private Franminder__Personnel__Update_DepartmentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the franchisee update, which sends a Boolean as its last value.
        ''' </summary>
        Private Franminder__Personnel__Update_FranchiseeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the franchisee info update, which sends sInfo as a string.
        ''' </summary>
        Private Franminder__Personnel__Update_Franchisee_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__BroadcastAsync, which takes only sCode and a Long lID.
        ''' </summary>
        Private Franminder__BroadcastOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the broadcast that also sends a Companys value.
        ''' </summary>
        Private Franminder__Broadcast_ByCoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the __New broadcast variant, which adds sPer after oFrom.
        ''' </summary>
        Private Franminder__Broadcast_ByCo__NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__Login__SecureAsync. Its event is the only place where
        ''' the async call's two returned in/out strings can be read.
        ''' </summary>
        Private Franminder__Login__SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the _New login variant, which has the same in/out shape as the field
        ''' above.
        ''' </summary>
        Private Franminder__Login__Secure_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the projects load, which sends a Boolean after sDept.
        ''' </summary>
        Private Franminder__Projects__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the single-project load that is keyed by the Long project_ID.
        ''' </summary>
        Private Franminder__Projects__Load__SingleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for the progress check. It uses the same key as the single-project load
        ''' but raises a different event.
        ''' </summary>
        Private Franminder__Projects__Check_ProgressOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Franminder__Load__Personnel__GetHeaders_SecureAsync, which sends
        ''' sLocs.
        ''' </summary>
        Private Franminder__Load__Personnel__GetHeaders_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for Complaints__InsertAsync, whose reply is a Long.
        ''' </summary>
        Private Complaints__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for This_VersionAsync, the only operation that sends no values at all.
        ''' </summary>
        Private This_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for SOP__InsertAsync, whose Long reply differs from the Boolean of
        ''' SOP__Update.
        ''' </summary>
        Private SOP__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback holder for SOP__UpdateAsync, the last of the per-operation delegates.
        ''' </summary>
        Private SOP__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local starting
        ''' URL. An explicit assignment, or a starting URL that is not local, makes it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from application settings. For a local endpoint the current Windows
        ''' credentials are sent automatically. Otherwise the flag is marked explicit so that later
        ''' Url changes leave credentials alone.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the base properties hold their defaults, with
            ' default credentials off, before the Url assignment below. The Url setter can only
            ' switch credentials off, and they are still off at that point, so the first
            ' assignment simply stores the URL.
            MyBase.New
            ' This runs through the shadowed Url setter before the flag below is set.
            Me.Url = My.MySettings.Default.TPop_Other_t_other
            ' If the settings value is not an absolute URI, System.Uri throws here and the client
            ' cannot be constructed.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed UseDefaultCredentials setter, which marks the
                ' flag True. The line after it must therefore stay below this one to put the flag
                ' back to False; in the other order the flag would end up True.
                Me.UseDefaultCredentials = true
                ' Left False so that a later move to a non-local URL can undo the automatic
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Set True even though nothing was assigned by hand, so Url changes never touch
                ' credentials for a client that starts on a remote endpoint.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that leaving a local endpoint can undo the default credentials
        ''' the constructor switched on. Code that holds this object through a base-class reference
        ''' calls the base property instead and skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads straight from the base, so the value also reflects changes made through a
                ' base-class reference.
                Return MyBase.Url
            End Get
            Set
                ' The check reads the URL still held by the base class, before it is replaced.
                ' Default credentials are switched off only when three things are true: the old
                ' URL was local, nobody has assigned UseDefaultCredentials, and the new URL is not
                ' local. For example, going from localhost:8080 to a remote host switches them
                ' off, but going back to localhost:8080 does not switch them on again.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Only the base property is written here. Going through the shadowed setter
                    ' instead would mark the flag explicit and stop later Url changes from
                    ' adjusting credentials again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' This assignment must stay after the check. Moving it first would make the check
                ' compare the new URL with itself, and the automatic credentials would never be
                ' dropped.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment, even one that repeats the current
        ''' value, is recorded as explicit. From then on the Url setter never changes this setting.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns the base value, which the constructor or the Url setter may have changed
                ' without passing through this property.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is stored first, and the flag update after it takes this client
                ' out of the Url setter's automatic handling. For example, assigning False after
                ' constructing on localhost:8080 keeps credentials off, and a later move to a
                ' remote URL no longer touches them.
                MyBase.UseDefaultCredentials = value
                ' Nothing in the class ever resets this flag to False, so one explicit assignment
                ' fixes credential handling for the life of the object.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completed events are raised only for calls made through the Async overloads, never for
        ''' the blocking functions.
        ''' </summary>
        Public Event SOP__LoadCompleted As SOP__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Raised from OnLog_Actions__InsertOperationCompleted. Index 0 of the results array it
        ''' receives holds the Boolean reply.
        ''' </summary>
        Public Event Log_Actions__InsertCompleted As Log_Actions__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Its results array holds three values: the Boolean reply at index 0, sData at 1 and iAcc
        ''' at 2. This is the same layout the blocking CSS__Login unpacks.
        ''' </summary>
        Public Event CSS__LoginCompleted As CSS__LoginCompletedEventHandler
        
        ''' <summary>
        ''' Carries back the userState given to CSS__InsertAsync, which is how a handler matches a
        ''' reply to its call.
        ''' </summary>
        Public Event CSS__InsertCompleted As CSS__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Receives the Boolean reply of Lanrilix_D_AddNew in the first slot of the results array.
        ''' </summary>
        Public Event Lanrilix_D_AddNewCompleted As Lanrilix_D_AddNewCompletedEventHandler
        
        ''' <summary>
        ''' Receives the string reply of SubArea_AddNew, which may be Nothing, at index 0.
        ''' </summary>
        Public Event SubArea_AddNewCompleted As SubArea_AddNewCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for Dispatch_Center__Load calls. Calls to the v3 operation report through
        ''' the event below instead.
        ''' </summary>
        Public Event Dispatch_Center__LoadCompleted As Dispatch_Center__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Raised only by the v3 callback, so a handler attached to the non-v3 event never sees v3
        ''' replies.
        ''' </summary>
        Public Event Dispatch_Center__Load_v3Completed As Dispatch_Center__Load_v3CompletedEventHandler
        
        ''' <summary>
        ''' Delivers the string reply of the DLocs update.
        ''' </summary>
        Public Event Dispatch_Center__Update_DLocsCompleted As Dispatch_Center__Update_DLocsCompletedEventHandler
        
        ''' <summary>
        ''' Delivers the Boolean reply of the FLocs update.
        ''' </summary>
        Public Event Dispatch_Center__Update_FLocsCompleted As Dispatch_Center__Update_FLocsCompletedEventHandler
        
        ''' <summary>
        ''' Delivers the string reply of the settings update keyed by sLoc.
        ''' </summary>
        Public Event Dispatch_Center__Update_SettingsCompleted As Dispatch_Center__Update_SettingsCompletedEventHandler
        
        ''' <summary>
        ''' Delivers the string reply of the v2 settings update keyed by sID. It is raised
        ''' independently of the event above.
        ''' </summary>
        Public Event Dispatch_Center__Update_Settings_v2Completed As Dispatch_Center__Update_Settings_v2CompletedEventHandler
        
        ''' <summary>
        ''' Delivers the string reply of Lost_Username_Password.
        ''' </summary>
        Public Event Lost_Username_PasswordCompleted As Lost_Username_PasswordCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 of its results array holds the Long returned by Franminder__New_File.
        ''' </summary>
        Public Event Franminder__New_FileCompleted As Franminder__New_FileCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the WS update.
        ''' </summary>
        Public Event Franminder__WS__UpdateCompleted As Franminder__WS__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Long reply of the WS insert.
        ''' </summary>
        Public Event Franminder__WS__InsertCompleted As Franminder__WS__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Integer reply of the check-out call.
        ''' </summary>
        Public Event Franminder__WS__Check_OutCompleted As Franminder__WS__Check_OutCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the string reply of the single-record load.
        ''' </summary>
        Public Event Franminder__WS__Load__SingleCompleted As Franminder__WS__Load__SingleCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the string reply of the WS load.
        ''' </summary>
        Public Event Franminder__WS__LoadCompleted As Franminder__WS__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Separate from Franminder__WS__LoadCompleted, although the request shape is identical.
        ''' </summary>
        Public Event Franminder__Group__LoadCompleted As Franminder__Group__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the group removal.
        ''' </summary>
        Public Event Franminder__Group__RemoveCompleted As Franminder__Group__RemoveCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Long reply of the group insert.
        ''' </summary>
        Public Event Franminder__Group__InsertCompleted As Franminder__Group__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the group update.
        ''' </summary>
        Public Event Franminder__Group__UpdateCompleted As Franminder__Group__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Raised for WebVisit updates only, with a Boolean reply.
        ''' </summary>
        Public Event Franminder__Update_WebVisitCompleted As Franminder__Update_WebVisitCompletedEventHandler
        
        ''' <summary>
        ''' Raised for Franminder__Update only. WebVisit replies never reach this event.
        ''' </summary>
        Public Event Franminder__UpdateCompleted As Franminder__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the string reply of the reminders load.
        ''' </summary>
        Public Event Franminder__Reminders__LoadCompleted As Franminder__Reminders__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the reminders insert.
        ''' </summary>
        Public Event Franminder__Reminders__InsertCompleted As Franminder__Reminders__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the reminders update.
        ''' </summary>
        Public Event Franminder__Reminders__UpdateCompleted As Franminder__Reminders__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Long reply of Franminder__Insert.
        ''' </summary>
        Public Event Franminder__InsertCompleted As Franminder__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the string reply of the personnel data request.
        ''' </summary>
        Public Event Franminder__Personnel__GetData_SecureCompleted As Franminder__Personnel__GetData_SecureCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for the __New personnel data request, independently of the event above.
        ''' </summary>
        Public Event Franminder__Personnel__GetData_Secure__NewCompleted As Franminder__Personnel__GetData_Secure__NewCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the department update.
        ''' </summary>
        Public Event Franminder__Personnel__Update_DepartmentCompleted As Franminder__Personnel__Update_DepartmentCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the franchisee update.
        ''' </summary>
        Public Event Franminder__Personnel__Update_FranchiseeCompleted As Franminder__Personnel__Update_FranchiseeCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the franchisee info update.
        ''' </summary>
        Public Event Franminder__Personnel__Update_Franchisee_InfoCompleted As Franminder__Personnel__Update_Franchisee_InfoCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of Franminder__Broadcast.
        ''' </summary>
        Public Event Franminder__BroadcastCompleted As Franminder__BroadcastCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the Companys broadcast.
        ''' </summary>
        Public Event Franminder__Broadcast_ByCoCompleted As Franminder__Broadcast_ByCoCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of the __New broadcast.
        ''' </summary>
        Public Event Franminder__Broadcast_ByCo__NewCompleted As Franminder__Broadcast_ByCo__NewCompletedEventHandler
        
        ''' <summary>
        ''' Three values arrive: the string reply at index 0, sCodes at 1 and sPerInfo at 2. This
        ''' event is the only route by which the async overloads return the two in/out strings.
        ''' </summary>
        Public Event Franminder__Login__SecureCompleted As Franminder__Login__SecureCompletedEventHandler
        
        ''' <summary>
        ''' Same three-slot layout as the login event above, raised only for the _New login.
        ''' </summary>
        Public Event Franminder__Login__Secure_NewCompleted As Franminder__Login__Secure_NewCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the string reply of the projects load.
        ''' </summary>
        Public Event Franminder__Projects__LoadCompleted As Franminder__Projects__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the string reply of the single-project load.
        ''' </summary>
        Public Event Franminder__Projects__Load__SingleCompleted As Franminder__Projects__Load__SingleCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the string reply of the progress check.
        ''' </summary>
        Public Event Franminder__Projects__Check_ProgressCompleted As Franminder__Projects__Check_ProgressCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the string reply of the personnel headers request.
        ''' </summary>
        Public Event Franminder__Load__Personnel__GetHeaders_SecureCompleted As Franminder__Load__Personnel__GetHeaders_SecureCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Long reply of Complaints__Insert.
        ''' </summary>
        Public Event Complaints__InsertCompleted As Complaints__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the string reply of This_Version.
        ''' </summary>
        Public Event This_VersionCompleted As This_VersionCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Long reply of SOP__Insert.
        ''' </summary>
        Public Event SOP__InsertCompleted As SOP__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Index 0 holds the Boolean reply of SOP__Update.
        ''' </summary>
        Public Event SOP__UpdateCompleted As SOP__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped: the request is one element named after the operation, with
        ''' the parameters as child elements by name and in order. Renaming or reordering a
        ''' parameter changes the XML that is sent, and it will no longer match the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/SOP__Load", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SOP__Load(ByVal sCode As String) As String
            ' The object array must list the arguments in the same order as the parameter list.
            ' results(0) is the single return element.
            Dim results() As Object = Me.Invoke("SOP__Load", New Object() {sCode})
            ' A SOAP fault from the service surfaces as a SoapException thrown by Invoke, not as a
            ' return value. A missing or nil string element comes back as Nothing, so callers must
            ' allow for Nothing as well as an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completion event carries no state to tell several
        ''' pending calls apart.
        ''' </summary>
        Public Overloads Sub SOP__LoadAsync(ByVal sCode As String)
            ' Delegates to the two-argument overload, so both entry points share one completion
            ' path and raise SOP__LoadCompleted in the same way.
            Me.SOP__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both SOP__LoadAsync overloads end here. sCode is the only request value; userState stays
        ''' on the client side and is handed back with the event.
        ''' </summary>
        Public Overloads Sub SOP__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            ' The Nothing test makes the first call create the delegate and lets every later call
            ' reuse it.
            If (Me.SOP__LoadOperationCompleted Is Nothing) Then
                ' The delegate is created once and shared by every call of this operation.
                ' Overlapping calls are told apart only by their userState.
                Me.SOP__LoadOperationCompleted = AddressOf Me.OnSOP__LoadOperationCompleted
            End If
            ' Returns at once, and the reply arrives through SOP__LoadCompleted. Two pending calls
            ' must not share the same userState object, because the base class keys pending calls
            ' on it.
            Me.InvokeAsync("SOP__Load", New Object() {sCode}, Me.SOP__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reached only through the delegate handed to InvokeAsync, so it never runs for the
        ''' blocking SOP__Load.
        ''' </summary>
        Private Sub OnSOP__LoadOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached. With none, the reply and any
            ' error it carries are dropped without trace.
            If (Not (Me.SOP__LoadCompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs here. Its Error
                ' property, not an exception, is how a failed call reaches the handler.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion is posted to the synchronization context captured when the call
                ' started. A call begun on the Windows Forms UI thread therefore finishes there,
                ' and its handler may touch controls directly.
                RaiseEvent SOP__LoadCompleted(Me, New SOP__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lHeader is a Long and is written as a 64-bit integer element. Changing its type changes
        ''' the request the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Log_Actions__Insert", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Log_Actions__Insert(ByVal sCode As String, ByVal lHeader As Long, ByVal Header_Title As String, ByVal sOwner As String, ByVal Data_Changed As String, ByVal sTarget As String) As Boolean
            ' Six arguments, in declaration order. Moving sOwner or sTarget would send each value
            ' under the wrong element name.
            Dim results() As Object = Me.Invoke("Log_Actions__Insert", New Object() {sCode, lHeader, Header_Title, sOwner, Data_Changed, sTarget})
            ' CType turns Nothing into False in Visual Basic, so a missing return element reads
            ' the same as a False reply instead of raising an error.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends six request values with no userState, so the reply reaches
        ''' Log_Actions__InsertCompleted with UserState set to Nothing.
        ''' </summary>
        Public Overloads Sub Log_Actions__InsertAsync(ByVal sCode As String, ByVal lHeader As Long, ByVal Header_Title As String, ByVal sOwner As String, ByVal Data_Changed As String, ByVal sTarget As String)
            ' Appends Nothing and forwards. The argument order here must stay identical to that of
            ' the seven-argument overload.
            Me.Log_Actions__InsertAsync(sCode, lHeader, Header_Title, sOwner, Data_Changed, sTarget, Nothing)
        End Sub
        
        ''' <summary>
        ''' A handler can only tell overlapping log inserts apart by the userState passed here.
        ''' </summary>
        Public Overloads Sub Log_Actions__InsertAsync(ByVal sCode As String, ByVal lHeader As Long, ByVal Header_Title As String, ByVal sOwner As String, ByVal Data_Changed As String, ByVal sTarget As String, ByVal userState As Object)
            ' True only on the first asynchronous call; afterwards the field already holds the
            ' delegate and this branch is skipped.
            If (Me.Log_Actions__InsertOperationCompleted Is Nothing) Then
                Me.Log_Actions__InsertOperationCompleted = AddressOf Me.OnLog_Actions__InsertOperationCompleted
            End If
            ' The array follows the same order as in Log_Actions__Insert. A value such as lHeader
            ' = 42 is boxed as a Long and written as a 64-bit element, not a 32-bit one.
            Me.InvokeAsync("Log_Actions__Insert", New Object() {sCode, lHeader, Header_Title, sOwner, Data_Changed, sTarget}, Me.Log_Actions__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnLog_Actions__InsertOperationCompleted(ByVal arg As Object)
            ' Tested when the reply arrives, not when the call starts. A handler attached in
            ' between therefore still receives the result.
            If (Not (Me.Log_Actions__InsertCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException for any other argument type. This method is
                ' reached only through the delegate passed to InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values pass through unchanged. A failed insert shows up as Error being
                ' set, not as a False reply.
                RaiseEvent Log_Actions__InsertCompleted(Me, New Log_Actions__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sData and iAcc are sent with their current values and overwritten from the reply.
        ''' Whatever the caller puts in them is part of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/CSS__Login", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CSS__Login(ByVal sCode As String, ByVal sPW As String, ByRef sData As String, ByRef iAcc As Integer) As Boolean
            ' ByRef parameters are still sent as request elements, in declaration order alongside
            ' the by-value ones.
            Dim results() As Object = Me.Invoke("CSS__Login", New Object() {sCode, sPW, sData, iAcc})
            ' The reply order is the return value at index 0, then the ByRef parameters in
            ' declaration order. sData is index 1 and iAcc is index 2; swapping these indexes
            ' would assign each value to the wrong parameter.
            sData = CType(results(1),String)
            ' A missing iAcc element converts to 0 rather than failing.
            iAcc = CType(results(2),Integer)
            ' The return value is read last, after both ByRef parameters have already been
            ' overwritten. They change even when the call reports False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' These overloads take sData and iAcc by value, so the caller's variables are never
        ''' updated. The values the service returns are available only through the results passed to
        ''' CSS__LoginCompleted.
        ''' </summary>
        Public Overloads Sub CSS__LoginAsync(ByVal sCode As String, ByVal sPW As String, ByVal sData As String, ByVal iAcc As Integer)
            ' sData and iAcc are copied into the request by value, exactly as the blocking call
            ' would send them.
            Me.CSS__LoginAsync(sCode, sPW, sData, iAcc, Nothing)
        End Sub
        
        ''' <summary>
        ''' For example, sData = "abc" and iAcc = 7 are sent as given. If the service answers True,
        ''' "xyz", 9, the caller's own variables still hold "abc" and 7 afterwards.
        ''' </summary>
        Public Overloads Sub CSS__LoginAsync(ByVal sCode As String, ByVal sPW As String, ByVal sData As String, ByVal iAcc As Integer, ByVal userState As Object)
            ' Creates the shared delegate once; every later login call reuses it.
            If (Me.CSS__LoginOperationCompleted Is Nothing) Then
                Me.CSS__LoginOperationCompleted = AddressOf Me.OnCSS__LoginOperationCompleted
            End If
            ' The in/out values are sent as given, just as in the blocking call.
            Me.InvokeAsync("CSS__Login", New Object() {sCode, sPW, sData, iAcc}, Me.CSS__LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs for both CSS__LoginAsync overloads. The blocking CSS__Login instead unpacks indexes
        ''' 1 and 2 itself.
        ''' </summary>
        Private Sub OnCSS__LoginOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the returned sData and iAcc are lost, because these
            ' overloads have no other way to hand them back.
            If (Not (Me.CSS__LoginCompletedEvent) Is Nothing) Then
                ' The cast relies on the base class passing an InvokeCompletedEventArgs; any other
                ' argument type would throw here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full results array, including the two returned in/out values, goes into the
                ' event arguments.
                RaiseEvent CSS__LoginCompleted(Me, New CSS__LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iAction is an Integer and lProject_ID a Long; each is serialized by its declared type.
        ''' Widening or narrowing either changes the request element the service reads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/CSS__Insert", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CSS__Insert(ByVal sCode As String, ByVal sName As String, ByVal iAction As Integer, ByVal sProject_Name As String, ByVal lProject_ID As Long) As Boolean
            ' iAction is boxed as an Integer and lProject_ID as a Long, so each is written with
            ' its declared XML type.
            Dim results() As Object = Me.Invoke("CSS__Insert", New Object() {sCode, sName, iAction, sProject_Name, lProject_ID})
            ' A False reply and a missing return element both end up as False here.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. CancelAsync takes the userState of the call to
        ''' cancel, and this overload supplies none.
        ''' </summary>
        Public Overloads Sub CSS__InsertAsync(ByVal sCode As String, ByVal sName As String, ByVal iAction As Integer, ByVal sProject_Name As String, ByVal lProject_ID As Long)
            Me.CSS__InsertAsync(sCode, sName, iAction, sProject_Name, lProject_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same five values as CSS__Insert, plus the userState that the base class keeps
        ''' for the pending call.
        ''' </summary>
        Public Overloads Sub CSS__InsertAsync(ByVal sCode As String, ByVal sName As String, ByVal iAction As Integer, ByVal sProject_Name As String, ByVal lProject_ID As Long, ByVal userState As Object)
            If (Me.CSS__InsertOperationCompleted Is Nothing) Then
                Me.CSS__InsertOperationCompleted = AddressOf Me.OnCSS__InsertOperationCompleted
            End If
            ' The values are boxed into the array now. Changing the caller's variables after this
            ' line does not alter what is sent.
            Me.InvokeAsync("CSS__Insert", New Object() {sCode, sName, iAction, sProject_Name, lProject_ID}, Me.CSS__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnCSS__InsertOperationCompleted(ByVal arg As Object)
            ' A handler added after the call began is still honoured, because the test happens at
            ' completion.
            If (Not (Me.CSS__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries the Boolean reply in the results array. A transport failure or
                ' SOAP fault arrives in Error instead.
                RaiseEvent CSS__InsertCompleted(Me, New CSS__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sData travels as a single string element. Any structure inside it is not checked by this
        ''' class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Lanrilix_D_AddNew", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Lanrilix_D_AddNew(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Two string elements, sCode then sData, are written in that order inside the request
            ' wrapper.
            Dim results() As Object = Me.Invoke("Lanrilix_D_AddNew", New Object() {sCode, sData})
            ' CType turns a missing result into False, not an error.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Shorthand for the three-argument overload with no userState.
        ''' </summary>
        Public Overloads Sub Lanrilix_D_AddNewAsync(ByVal sCode As String, ByVal sData As String)
            Me.Lanrilix_D_AddNewAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate and the argument array are the only per-call work before the request is
        ''' started.
        ''' </summary>
        Public Overloads Sub Lanrilix_D_AddNewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Lanrilix_D_AddNewOperationCompleted Is Nothing) Then
                Me.Lanrilix_D_AddNewOperationCompleted = AddressOf Me.OnLanrilix_D_AddNewOperationCompleted
            End If
            ' Returns before the reply arrives; the outcome is reported only through
            ' Lanrilix_D_AddNewCompleted.
            Me.InvokeAsync("Lanrilix_D_AddNew", New Object() {sCode, sData}, Me.Lanrilix_D_AddNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnLanrilix_D_AddNewOperationCompleted(ByVal arg As Object)
            ' No handler means no event, and any Error from this call is then never observed.
            If (Not (Me.Lanrilix_D_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply stays boxed in the results array passed to the event
                ' arguments.
                RaiseEvent Lanrilix_D_AddNewCompleted(Me, New Lanrilix_D_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a string, so callers must handle Nothing as well as an empty reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/SubArea_AddNew", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubArea_AddNew(ByVal sCode As String, ByVal sState As String, ByVal sCity As String) As String
            ' sState comes before sCity on the wire; swapping the arguments would send each value
            ' under the other element name.
            Dim results() As Object = Me.Invoke("SubArea_AddNew", New Object() {sCode, sState, sCity})
            ' The string is returned as deserialized, with no trimming or check for an empty
            ' reply.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, leaving the three request values unchanged.
        ''' </summary>
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String)
            Me.SubArea_AddNewAsync(sCode, sState, sCity, Nothing)
        End Sub
        
        ''' <summary>
        ''' sState and sCity keep the same order here as in the blocking SubArea_AddNew.
        ''' </summary>
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String, ByVal userState As Object)
            If (Me.SubArea_AddNewOperationCompleted Is Nothing) Then
                Me.SubArea_AddNewOperationCompleted = AddressOf Me.OnSubArea_AddNewOperationCompleted
            End If
            ' Starts the request and returns at once; the string reply comes back through
            ' SubArea_AddNewCompleted.
            Me.InvokeAsync("SubArea_AddNew", New Object() {sCode, sState, sCity}, Me.SubArea_AddNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubArea_AddNewOperationCompleted(ByVal arg As Object)
            ' The handler list is read when the reply arrives, so attaching a handler late is
            ' still honoured.
            If (Not (Me.SubArea_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four InvokeCompletedEventArgs values are copied into the operation's own
                ' event arguments without change.
                RaiseEvent SubArea_AddNewCompleted(Me, New SubArea_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares its signature with Dispatch_Center__Load_v3. Only the action name decides which
        ''' service operation runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Dispatch_Center__Load", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Load(ByVal sCode As String, ByVal sData As String) As String
            ' The operation name given to Invoke must equal both the method name and the action in
            ' the attribute above.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Load", New Object() {sCode, sData})
            ' The string reply is returned as it came, so an empty reply and Nothing remain
            ' different values.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState to the overload below.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String)
            Me.Dispatch_Center__LoadAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same two strings as the blocking call, plus userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Dispatch_Center__LoadOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__LoadOperationCompleted = AddressOf Me.OnDispatch_Center__LoadOperationCompleted
            End If
            ' The request starts here with the action for Dispatch_Center__Load, not the v3
            ' action.
            Me.InvokeAsync("Dispatch_Center__Load", New Object() {sCode, sData}, Me.Dispatch_Center__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__LoadOperationCompleted(ByVal arg As Object)
            ' Checks for handlers on Dispatch_Center__LoadCompleted only; handlers on the v3 event
            ' are not consulted.
            If (Not (Me.Dispatch_Center__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the non-v3 event with the untouched results array.
                RaiseEvent Dispatch_Center__LoadCompleted(Me, New Dispatch_Center__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate service operation from Dispatch_Center__Load, with the same parameter names.
        ''' Switching a caller between the two changes only the action that is invoked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Dispatch_Center__Load_v3", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Load_v3(ByVal sCode As String, ByVal sData As String) As String
            ' The name passed to Invoke must match this method's name, because the base class
            ' finds the SOAP metadata through it.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Load_v3", New Object() {sCode, sData})
            ' The string reply is handed back unchanged, and may be Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Load_v3Async(ByVal sCode As String, ByVal sData As String)
            Me.Dispatch_Center__Load_v3Async(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the same two-value request as the non-v3 call; only the action and the completion
        ''' event differ.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Load_v3Async(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Load_v3OperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Load_v3OperationCompleted = AddressOf Me.OnDispatch_Center__Load_v3OperationCompleted
            End If
            ' Uses the v3 operation name, so the SOAP action and the reply element are those of
            ' Dispatch_Center__Load_v3.
            Me.InvokeAsync("Dispatch_Center__Load_v3", New Object() {sCode, sData}, Me.Dispatch_Center__Load_v3OperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Load_v3OperationCompleted(ByVal arg As Object)
            ' The v3 handlers are looked up at completion time.
            If (Not (Me.Dispatch_Center__Load_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only Dispatch_Center__Load_v3Completed.
                RaiseEvent Dispatch_Center__Load_v3Completed(Me, New Dispatch_Center__Load_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter DLocs is named in mixed case, and that spelling is the element name on the
        ''' wire. Normalising its case would break the contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Dispatch_Center__Update_DLocs", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_DLocs(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String) As String
            ' The three strings are written in the order sCode, sLoc, DLocs, matching the
            ' parameter list.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs})
            ' The reply is a string, not a Boolean like the FLocs update, so success has to be
            ' read from its content.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' No userState is passed on, so overlapping calls cannot be told apart in the event.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String)
            Me.Dispatch_Center__Update_DLocsAsync(sCode, sLoc, DLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState given here must be unique among this client's pending calls.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_DLocsOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_DLocsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_DLocsOperationCompleted
            End If
            ' The argument array repeats the blocking call's order exactly; reordering it here
            ' alone would make the two forms send different requests.
            Me.InvokeAsync("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs}, Me.Dispatch_Center__Update_DLocsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_DLocsOperationCompleted(ByVal arg As Object)
            ' The event is skipped when no handler is attached at the moment the reply arrives.
            If (Not (Me.Dispatch_Center__Update_DLocsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply is passed on inside the results array.
                RaiseEvent Dispatch_Center__Update_DLocsCompleted(Me, New Dispatch_Center__Update_DLocsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same DLocs element name as the DLocs update, but it takes sCenter and sWho instead of
        ''' sLoc and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Dispatch_Center__Update_FLocs", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_FLocs(ByVal sCode As String, ByVal sCenter As String, ByVal DLocs As String, ByVal sWho As String) As Boolean
            ' Four arguments in declaration order; sWho is last.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_FLocs", New Object() {sCode, sCenter, DLocs, sWho})
            ' CType gives False for a missing result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState; sWho still goes last.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_FLocsAsync(ByVal sCode As String, ByVal sCenter As String, ByVal DLocs As String, ByVal sWho As String)
            Me.Dispatch_Center__Update_FLocsAsync(sCode, sCenter, DLocs, sWho, Nothing)
        End Sub
        
        ''' <summary>
        ''' Four request values plus userState, with the same order as the blocking FLocs update.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_FLocsAsync(ByVal sCode As String, ByVal sCenter As String, ByVal DLocs As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_FLocsOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_FLocsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_FLocsOperationCompleted
            End If
            ' The DLocs value goes third here, not last as it does in the DLocs update.
            Me.InvokeAsync("Dispatch_Center__Update_FLocs", New Object() {sCode, sCenter, DLocs, sWho}, Me.Dispatch_Center__Update_FLocsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_FLocsOperationCompleted(ByVal arg As Object)
            ' Checked at completion, not at the start of the call.
            If (Not (Me.Dispatch_Center__Update_FLocsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches the event inside the results array.
                RaiseEvent Dispatch_Center__Update_FLocsCompleted(Me, New Dispatch_Center__Update_FLocsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes sLoc, while the v2 operation below takes sID. The two are not interchangeable on
        ''' the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Dispatch_Center__Update_Settings", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_Settings(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String) As String
            ' Argument order sCode, sLoc, sSettings is fixed by the service.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings})
            ' The string reply passes through unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String)
            Me.Dispatch_Center__Update_SettingsAsync(sCode, sLoc, sSettings, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three strings as the blocking settings update, plus userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_SettingsOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_SettingsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_SettingsOperationCompleted
            End If
            ' Uses the sLoc-based operation. Passing an sID value here would still be sent under
            ' the sLoc element name.
            Me.InvokeAsync("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings}, Me.Dispatch_Center__Update_SettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_SettingsOperationCompleted(ByVal arg As Object)
            ' Handlers are read when the reply comes back.
            If (Not (Me.Dispatch_Center__Update_SettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the settings event, not the v2 event.
                RaiseEvent Dispatch_Center__Update_SettingsCompleted(Me, New Dispatch_Center__Update_SettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oFlagged_Active is a Boolean and is serialized as an xsd:boolean element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Dispatch_Center__Update_Settings_v2", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_Settings_v2(ByVal sCode As String, ByVal sID As String, ByVal sSettings As String, ByVal oFlagged_Active As Boolean, ByVal sFlagged_Profiles As String) As String
            ' Five arguments; the Boolean sits between the two string settings values.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_Settings_v2", New Object() {sCode, sID, sSettings, oFlagged_Active, sFlagged_Profiles})
            ' Returns a string, which may be Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the five values with no userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_Settings_v2Async(ByVal sCode As String, ByVal sID As String, ByVal sSettings As String, ByVal oFlagged_Active As Boolean, ByVal sFlagged_Profiles As String)
            ' The Boolean stays in fourth position, matching the blocking v2 call.
            Me.Dispatch_Center__Update_Settings_v2Async(sCode, sID, sSettings, oFlagged_Active, sFlagged_Profiles, Nothing)
        End Sub
        
        ''' <summary>
        ''' oFlagged_Active is boxed as a Boolean, so it is sent as true or false, not as a number.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_Settings_v2Async(ByVal sCode As String, ByVal sID As String, ByVal sSettings As String, ByVal oFlagged_Active As Boolean, ByVal sFlagged_Profiles As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_Settings_v2OperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_Settings_v2OperationCompleted = AddressOf Me.OnDispatch_Center__Update_Settings_v2OperationCompleted
            End If
            ' Uses the v2 operation name and the five-value argument array.
            Me.InvokeAsync("Dispatch_Center__Update_Settings_v2", New Object() {sCode, sID, sSettings, oFlagged_Active, sFlagged_Profiles}, Me.Dispatch_Center__Update_Settings_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_Settings_v2OperationCompleted(ByVal arg As Object)
            ' Tested at completion time.
            If (Not (Me.Dispatch_Center__Update_Settings_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only the v2 event, with its string reply in the results array.
                RaiseEvent Dispatch_Center__Update_Settings_v2Completed(Me, New Dispatch_Center__Update_Settings_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode and sEmail.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Lost_Username_Password", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Lost_Username_Password(ByVal sCode As String, ByVal sEmail As String) As String
            ' Two string elements, sCode then sEmail.
            Dim results() As Object = Me.Invoke("Lost_Username_Password", New Object() {sCode, sEmail})
            ' Nothing is possible if the reply has no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Lost_Username_PasswordAsync(ByVal sCode As String, ByVal sEmail As String)
            Me.Lost_Username_PasswordAsync(sCode, sEmail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same two strings as the blocking call, plus userState.
        ''' </summary>
        Public Overloads Sub Lost_Username_PasswordAsync(ByVal sCode As String, ByVal sEmail As String, ByVal userState As Object)
            If (Me.Lost_Username_PasswordOperationCompleted Is Nothing) Then
                Me.Lost_Username_PasswordOperationCompleted = AddressOf Me.OnLost_Username_PasswordOperationCompleted
            End If
            ' Returns at once; the reply arrives through Lost_Username_PasswordCompleted.
            Me.InvokeAsync("Lost_Username_Password", New Object() {sCode, sEmail}, Me.Lost_Username_PasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnLost_Username_PasswordOperationCompleted(ByVal arg As Object)
            ' With no handler, the string reply and any Error are dropped.
            If (Not (Me.Lost_Username_PasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply is passed on untouched.
                RaiseEvent Lost_Username_PasswordCompleted(Me, New Lost_Username_PasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long; a missing result converts to 0 instead of throwing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__New_File", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__New_File(ByVal sCode As String, ByVal sFile As String) As Long
            ' sFile is written as a single string element after sCode.
            Dim results() As Object = Me.Invoke("Franminder__New_File", New Object() {sCode, sFile})
            ' A result of 0 cannot be told apart from a missing value.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__New_FileAsync(ByVal sCode As String, ByVal sFile As String)
            Me.Franminder__New_FileAsync(sCode, sFile, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same request as the blocking call, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__New_FileAsync(ByVal sCode As String, ByVal sFile As String, ByVal userState As Object)
            If (Me.Franminder__New_FileOperationCompleted Is Nothing) Then
                Me.Franminder__New_FileOperationCompleted = AddressOf Me.OnFranminder__New_FileOperationCompleted
            End If
            ' The Long reply comes back later, boxed inside the results array of the event.
            Me.InvokeAsync("Franminder__New_File", New Object() {sCode, sFile}, Me.Franminder__New_FileOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__New_FileOperationCompleted(ByVal arg As Object)
            ' Handlers are read at completion time.
            If (Not (Me.Franminder__New_FileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Franminder__New_FileCompleted with the four values unchanged.
                RaiseEvent Franminder__New_FileCompleted(Me, New Franminder__New_FileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sData is a single string element for the whole record.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__WS__Update", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Two elements, sCode and then the record string.
            Dim results() As Object = Me.Invoke("Franminder__WS__Update", New Object() {sCode, sData})
            ' A missing result reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.Franminder__WS__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking WS update, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__WS__UpdateOperationCompleted Is Nothing) Then
                Me.Franminder__WS__UpdateOperationCompleted = AddressOf Me.OnFranminder__WS__UpdateOperationCompleted
            End If
            ' Starts the update and returns; a False reply and a failure are told apart only
            ' through Error in the event.
            Me.InvokeAsync("Franminder__WS__Update", New Object() {sCode, sData}, Me.Franminder__WS__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__UpdateOperationCompleted(ByVal arg As Object)
            ' The handler check runs when the reply arrives.
            If (Not (Me.Franminder__WS__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply is passed on in the results array.
                RaiseEvent Franminder__WS__UpdateCompleted(Me, New Franminder__WS__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long where the WS update returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__WS__Insert", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' The same two strings as the WS update, but under the insert action.
            Dim results() As Object = Me.Invoke("Franminder__WS__Insert", New Object() {sCode, sData})
            ' A missing result becomes 0.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__InsertAsync(ByVal sCode As String, ByVal sData As String)
            Me.Franminder__WS__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same request as the blocking insert, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__WS__InsertOperationCompleted Is Nothing) Then
                Me.Franminder__WS__InsertOperationCompleted = AddressOf Me.OnFranminder__WS__InsertOperationCompleted
            End If
            ' The Long reply arrives boxed in the results array of the event.
            Me.InvokeAsync("Franminder__WS__Insert", New Object() {sCode, sData}, Me.Franminder__WS__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__InsertOperationCompleted(ByVal arg As Object)
            ' Handlers are looked up at completion.
            If (Not (Me.Franminder__WS__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the insert event, not the update event.
                RaiseEvent Franminder__WS__InsertCompleted(Me, New Franminder__WS__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lAutoNum is sent as a Long, and the reply is an Integer, not a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__WS__Check_Out", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Check_Out(ByVal sCode As String, ByVal lAutoNum As Long) As Integer
            ' lAutoNum is boxed as a Long; for example 12345 is written as a 64-bit element.
            Dim results() As Object = Me.Invoke("Franminder__WS__Check_Out", New Object() {sCode, lAutoNum})
            ' CType gives 0 for a missing result; the meaning of other values is set by the
            ' service.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__Check_OutAsync(ByVal sCode As String, ByVal lAutoNum As Long)
            Me.Franminder__WS__Check_OutAsync(sCode, lAutoNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same two values as the blocking check-out, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__Check_OutAsync(ByVal sCode As String, ByVal lAutoNum As Long, ByVal userState As Object)
            If (Me.Franminder__WS__Check_OutOperationCompleted Is Nothing) Then
                Me.Franminder__WS__Check_OutOperationCompleted = AddressOf Me.OnFranminder__WS__Check_OutOperationCompleted
            End If
            ' The Integer reply is delivered later through Franminder__WS__Check_OutCompleted.
            Me.InvokeAsync("Franminder__WS__Check_Out", New Object() {sCode, lAutoNum}, Me.Franminder__WS__Check_OutOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__Check_OutOperationCompleted(ByVal arg As Object)
            ' Tested when the reply arrives.
            If (Not (Me.Franminder__WS__Check_OutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer reply passes through unchanged in the results array.
                RaiseEvent Franminder__WS__Check_OutCompleted(Me, New Franminder__WS__Check_OutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Keyed by the same Long lAutoNum as the check-out operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__WS__Load__Single", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Load__Single(ByVal sCode As String, ByVal lAutoNum As Long) As String
            ' The request matches the check-out call exactly, so only the action decides which
            ' operation runs.
            Dim results() As Object = Me.Invoke("Franminder__WS__Load__Single", New Object() {sCode, lAutoNum})
            ' Returns a string, which may be Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__Load__SingleAsync(ByVal sCode As String, ByVal lAutoNum As Long)
            Me.Franminder__WS__Load__SingleAsync(sCode, lAutoNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same sCode and lAutoNum as the blocking load, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__Load__SingleAsync(ByVal sCode As String, ByVal lAutoNum As Long, ByVal userState As Object)
            If (Me.Franminder__WS__Load__SingleOperationCompleted Is Nothing) Then
                Me.Franminder__WS__Load__SingleOperationCompleted = AddressOf Me.OnFranminder__WS__Load__SingleOperationCompleted
            End If
            ' The string reply comes back through Franminder__WS__Load__SingleCompleted.
            Me.InvokeAsync("Franminder__WS__Load__Single", New Object() {sCode, lAutoNum}, Me.Franminder__WS__Load__SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__Load__SingleOperationCompleted(ByVal arg As Object)
            ' Handlers are read at completion time.
            If (Not (Me.Franminder__WS__Load__SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the single-record event with the four values unchanged.
                RaiseEvent Franminder__WS__Load__SingleCompleted(Me, New Franminder__WS__Load__SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Argument order sCode, sID, sDept; all three are strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__WS__Load", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Load(ByVal sCode As String, ByVal sID As String, ByVal sDept As String) As String
            ' Three string elements in the order sCode, sID, sDept.
            Dim results() As Object = Me.Invoke("Franminder__WS__Load", New Object() {sCode, sID, sDept})
            ' The reply is a string, which may be Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__LoadAsync(ByVal sCode As String, ByVal sID As String, ByVal sDept As String)
            Me.Franminder__WS__LoadAsync(sCode, sID, sDept, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three strings as the blocking WS load, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__LoadAsync(ByVal sCode As String, ByVal sID As String, ByVal sDept As String, ByVal userState As Object)
            If (Me.Franminder__WS__LoadOperationCompleted Is Nothing) Then
                Me.Franminder__WS__LoadOperationCompleted = AddressOf Me.OnFranminder__WS__LoadOperationCompleted
            End If
            ' Uses the WS load action; the group load below sends an identical array under another
            ' action.
            Me.InvokeAsync("Franminder__WS__Load", New Object() {sCode, sID, sDept}, Me.Franminder__WS__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__LoadOperationCompleted(ByVal arg As Object)
            ' Checked at completion.
            If (Not (Me.Franminder__WS__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Franminder__WS__LoadCompleted only.
                RaiseEvent Franminder__WS__LoadCompleted(Me, New Franminder__WS__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as Franminder__WS__Load; only the action name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Group__Load", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Group__Load(ByVal sCode As String, ByVal sID As String, ByVal sDept As String) As String
            ' Identical values to the WS load; the operation name selects the group action
            ' instead.
            Dim results() As Object = Me.Invoke("Franminder__Group__Load", New Object() {sCode, sID, sDept})
            ' A string reply, which may be Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__LoadAsync(ByVal sCode As String, ByVal sID As String, ByVal sDept As String)
            Me.Franminder__Group__LoadAsync(sCode, sID, sDept, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three strings as the blocking group load, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__LoadAsync(ByVal sCode As String, ByVal sID As String, ByVal sDept As String, ByVal userState As Object)
            If (Me.Franminder__Group__LoadOperationCompleted Is Nothing) Then
                Me.Franminder__Group__LoadOperationCompleted = AddressOf Me.OnFranminder__Group__LoadOperationCompleted
            End If
            ' Starts the group load; its reply is reported only through the group event.
            Me.InvokeAsync("Franminder__Group__Load", New Object() {sCode, sID, sDept}, Me.Franminder__Group__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Group__LoadOperationCompleted(ByVal arg As Object)
            ' Handlers are read when the reply arrives.
            If (Not (Me.Franminder__Group__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Franminder__Group__LoadCompleted with the string reply.
                RaiseEvent Franminder__Group__LoadCompleted(Me, New Franminder__Group__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID here is a String, while other operations declare lID as Long. The element is written
        ''' as xsd:string, and changing the type would alter the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Group__Remove", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Group__Remove(ByVal sCode As String, ByVal lID As String) As Boolean
            ' The value is passed as given, with no conversion to a number.
            Dim results() As Object = Me.Invoke("Franminder__Group__Remove", New Object() {sCode, lID})
            ' False for a missing result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState; lID remains a string.
        ''' </summary>
        Public Overloads Sub Franminder__Group__RemoveAsync(ByVal sCode As String, ByVal lID As String)
            Me.Franminder__Group__RemoveAsync(sCode, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The string lID is sent as given, exactly as in the blocking removal.
        ''' </summary>
        Public Overloads Sub Franminder__Group__RemoveAsync(ByVal sCode As String, ByVal lID As String, ByVal userState As Object)
            If (Me.Franminder__Group__RemoveOperationCompleted Is Nothing) Then
                Me.Franminder__Group__RemoveOperationCompleted = AddressOf Me.OnFranminder__Group__RemoveOperationCompleted
            End If
            ' The Boolean reply comes back through Franminder__Group__RemoveCompleted.
            Me.InvokeAsync("Franminder__Group__Remove", New Object() {sCode, lID}, Me.Franminder__Group__RemoveOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Group__RemoveOperationCompleted(ByVal arg As Object)
            ' Checked at completion time.
            If (Not (Me.Franminder__Group__RemoveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four values on unchanged.
                RaiseEvent Franminder__Group__RemoveCompleted(Me, New Franminder__Group__RemoveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long; the matching update returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Group__Insert", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Group__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' The record string follows sCode in the request.
            Dim results() As Object = Me.Invoke("Franminder__Group__Insert", New Object() {sCode, sData})
            ' 0 when the reply has no value.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__InsertAsync(ByVal sCode As String, ByVal sData As String)
            Me.Franminder__Group__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking group insert, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__Group__InsertOperationCompleted Is Nothing) Then
                Me.Franminder__Group__InsertOperationCompleted = AddressOf Me.OnFranminder__Group__InsertOperationCompleted
            End If
            ' The Long reply arrives boxed in the results array of the event.
            Me.InvokeAsync("Franminder__Group__Insert", New Object() {sCode, sData}, Me.Franminder__Group__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Group__InsertOperationCompleted(ByVal arg As Object)
            ' Handlers are looked up at completion.
            If (Not (Me.Franminder__Group__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the group insert event.
                RaiseEvent Franminder__Group__InsertCompleted(Me, New Franminder__Group__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The whole group record travels in sData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Group__Update", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Group__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Two strings, sCode and then the record, under the group update action.
            Dim results() As Object = Me.Invoke("Franminder__Group__Update", New Object() {sCode, sData})
            ' False for a missing result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.Franminder__Group__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same request as the blocking group update, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__Group__UpdateOperationCompleted Is Nothing) Then
                Me.Franminder__Group__UpdateOperationCompleted = AddressOf Me.OnFranminder__Group__UpdateOperationCompleted
            End If
            ' Returns immediately; the Boolean reply arrives later.
            Me.InvokeAsync("Franminder__Group__Update", New Object() {sCode, sData}, Me.Franminder__Group__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Group__UpdateOperationCompleted(ByVal arg As Object)
            ' Tested when the reply arrives.
            If (Not (Me.Franminder__Group__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the group update event with the untouched results array.
                RaiseEvent Franminder__Group__UpdateCompleted(Me, New Franminder__Group__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sID is a String and lID a Long, and they are sent in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Update_WebVisit", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Update_WebVisit(ByVal sCode As String, ByVal sID As String, ByVal lID As Long) As Boolean
            ' Three arguments; lID goes last as a 64-bit integer element.
            Dim results() As Object = Me.Invoke("Franminder__Update_WebVisit", New Object() {sCode, sID, lID})
            ' False for a missing result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState; lID stays a Long in third place.
        ''' </summary>
        Public Overloads Sub Franminder__Update_WebVisitAsync(ByVal sCode As String, ByVal sID As String, ByVal lID As Long)
            Me.Franminder__Update_WebVisitAsync(sCode, sID, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three values as the blocking WebVisit update, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Update_WebVisitAsync(ByVal sCode As String, ByVal sID As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.Franminder__Update_WebVisitOperationCompleted Is Nothing) Then
                Me.Franminder__Update_WebVisitOperationCompleted = AddressOf Me.OnFranminder__Update_WebVisitOperationCompleted
            End If
            ' lID is boxed as a Long here too, so the async request matches the blocking one.
            Me.InvokeAsync("Franminder__Update_WebVisit", New Object() {sCode, sID, lID}, Me.Franminder__Update_WebVisitOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Update_WebVisitOperationCompleted(ByVal arg As Object)
            ' Handlers are read at completion.
            If (Not (Me.Franminder__Update_WebVisitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only the WebVisit event.
                RaiseEvent Franminder__Update_WebVisitCompleted(Me, New Franminder__Update_WebVisitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A different operation from Franminder__Update_WebVisit despite the shared prefix.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Update", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Two strings under the plain update action, not the WebVisit action.
            Dim results() As Object = Me.Invoke("Franminder__Update", New Object() {sCode, sData})
            ' A missing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.Franminder__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking update, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__UpdateOperationCompleted Is Nothing) Then
                Me.Franminder__UpdateOperationCompleted = AddressOf Me.OnFranminder__UpdateOperationCompleted
            End If
            ' The Boolean reply comes back through Franminder__UpdateCompleted.
            Me.InvokeAsync("Franminder__Update", New Object() {sCode, sData}, Me.Franminder__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__UpdateOperationCompleted(ByVal arg As Object)
            ' Checked at completion time.
            If (Not (Me.Franminder__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four values on unchanged.
                RaiseEvent Franminder__UpdateCompleted(Me, New Franminder__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter my_id keeps its underscore spelling as the element name on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Reminders__Load", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Reminders__Load(ByVal sCode As String, ByVal my_id As String) As String
            ' Two string elements, sCode then my_id.
            Dim results() As Object = Me.Invoke("Franminder__Reminders__Load", New Object() {sCode, my_id})
            ' A string reply, possibly Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Reminders__LoadAsync(ByVal sCode As String, ByVal my_id As String)
            Me.Franminder__Reminders__LoadAsync(sCode, my_id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking reminders load, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Reminders__LoadAsync(ByVal sCode As String, ByVal my_id As String, ByVal userState As Object)
            If (Me.Franminder__Reminders__LoadOperationCompleted Is Nothing) Then
                Me.Franminder__Reminders__LoadOperationCompleted = AddressOf Me.OnFranminder__Reminders__LoadOperationCompleted
            End If
            ' The string reply arrives later through the reminders load event.
            Me.InvokeAsync("Franminder__Reminders__Load", New Object() {sCode, my_id}, Me.Franminder__Reminders__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Reminders__LoadOperationCompleted(ByVal arg As Object)
            ' Handlers are looked up when the reply comes back.
            If (Not (Me.Franminder__Reminders__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Franminder__Reminders__LoadCompleted.
                RaiseEvent Franminder__Reminders__LoadCompleted(Me, New Franminder__Reminders__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode and my_id; no reminder text is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Reminders__Insert", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Reminders__Insert(ByVal sCode As String, ByVal my_id As String) As Boolean
            ' The request has the same shape as the reminders load; only the action differs.
            Dim results() As Object = Me.Invoke("Franminder__Reminders__Insert", New Object() {sCode, my_id})
            ' A missing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Reminders__InsertAsync(ByVal sCode As String, ByVal my_id As String)
            Me.Franminder__Reminders__InsertAsync(sCode, my_id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking insert, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Reminders__InsertAsync(ByVal sCode As String, ByVal my_id As String, ByVal userState As Object)
            If (Me.Franminder__Reminders__InsertOperationCompleted Is Nothing) Then
                Me.Franminder__Reminders__InsertOperationCompleted = AddressOf Me.OnFranminder__Reminders__InsertOperationCompleted
            End If
            ' The Boolean reply comes back through the reminders insert event.
            Me.InvokeAsync("Franminder__Reminders__Insert", New Object() {sCode, my_id}, Me.Franminder__Reminders__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Reminders__InsertOperationCompleted(ByVal arg As Object)
            ' Checked at completion.
            If (Not (Me.Franminder__Reminders__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the reminders insert event with the four values unchanged.
                RaiseEvent Franminder__Reminders__InsertCompleted(Me, New Franminder__Reminders__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds sReminder after my_id; the order is fixed by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Reminders__Update", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Reminders__Update(ByVal sCode As String, ByVal my_id As String, ByVal sReminder As String) As Boolean
            ' Three strings in the order sCode, my_id, sReminder.
            Dim results() As Object = Me.Invoke("Franminder__Reminders__Update", New Object() {sCode, my_id, sReminder})
            ' A missing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Reminders__UpdateAsync(ByVal sCode As String, ByVal my_id As String, ByVal sReminder As String)
            Me.Franminder__Reminders__UpdateAsync(sCode, my_id, sReminder, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three strings as the blocking reminders update, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Reminders__UpdateAsync(ByVal sCode As String, ByVal my_id As String, ByVal sReminder As String, ByVal userState As Object)
            If (Me.Franminder__Reminders__UpdateOperationCompleted Is Nothing) Then
                Me.Franminder__Reminders__UpdateOperationCompleted = AddressOf Me.OnFranminder__Reminders__UpdateOperationCompleted
            End If
            ' Starts the update; the Boolean reply is reported through the event only.
            Me.InvokeAsync("Franminder__Reminders__Update", New Object() {sCode, my_id, sReminder}, Me.Franminder__Reminders__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Reminders__UpdateOperationCompleted(ByVal arg As Object)
            ' Handlers are read at completion time.
            If (Not (Me.Franminder__Reminders__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the reminders update event.
                RaiseEvent Franminder__Reminders__UpdateCompleted(Me, New Franminder__Reminders__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Insert", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sCode then the record string, under the Franminder__Insert action.
            Dim results() As Object = Me.Invoke("Franminder__Insert", New Object() {sCode, sData})
            ' A missing result gives 0.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__InsertAsync(ByVal sCode As String, ByVal sData As String)
            Me.Franminder__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking insert, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__InsertOperationCompleted Is Nothing) Then
                Me.Franminder__InsertOperationCompleted = AddressOf Me.OnFranminder__InsertOperationCompleted
            End If
            ' The Long reply arrives boxed inside the results array.
            Me.InvokeAsync("Franminder__Insert", New Object() {sCode, sData}, Me.Franminder__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__InsertOperationCompleted(ByVal arg As Object)
            ' Checked when the reply arrives.
            If (Not (Me.Franminder__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Franminder__InsertCompleted.
                RaiseEvent Franminder__InsertCompleted(Me, New Franminder__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single personnel id string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Personnel__GetData_Secure", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__GetData_Secure(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' Two string elements, sCode then sPer_Id.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__GetData_Secure", New Object() {sCode, sPer_Id})
            ' A string reply, possibly Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String)
            Me.Franminder__Personnel__GetData_SecureAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking request, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Franminder__Personnel__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Franminder__Personnel__GetData_SecureOperationCompleted = AddressOf Me.OnFranminder__Personnel__GetData_SecureOperationCompleted
            End If
            ' The string reply comes back through the personnel data event.
            Me.InvokeAsync("Franminder__Personnel__GetData_Secure", New Object() {sCode, sPer_Id}, Me.Franminder__Personnel__GetData_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__GetData_SecureOperationCompleted(ByVal arg As Object)
            ' Handlers are looked up at completion.
            If (Not (Me.Franminder__Personnel__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four values on unchanged.
                RaiseEvent Franminder__Personnel__GetData_SecureCompleted(Me, New Franminder__Personnel__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as the operation above; only the action differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Personnel__GetData_Secure__New", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__GetData_Secure__New(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' Identical values to the request above, sent under the __New action.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__GetData_Secure__New", New Object() {sCode, sPer_Id})
            ' A string reply, possibly Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__GetData_Secure__NewAsync(ByVal sCode As String, ByVal sPer_Id As String)
            Me.Franminder__Personnel__GetData_Secure__NewAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking __New request, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__GetData_Secure__NewAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Franminder__Personnel__GetData_Secure__NewOperationCompleted Is Nothing) Then
                Me.Franminder__Personnel__GetData_Secure__NewOperationCompleted = AddressOf Me.OnFranminder__Personnel__GetData_Secure__NewOperationCompleted
            End If
            ' Uses the __New operation name, so the reply raises the __New event.
            Me.InvokeAsync("Franminder__Personnel__GetData_Secure__New", New Object() {sCode, sPer_Id}, Me.Franminder__Personnel__GetData_Secure__NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__GetData_Secure__NewOperationCompleted(ByVal arg As Object)
            ' Checked at completion time.
            If (Not (Me.Franminder__Personnel__GetData_Secure__NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only Franminder__Personnel__GetData_Secure__NewCompleted.
                RaiseEvent Franminder__Personnel__GetData_Secure__NewCompleted(Me, New Franminder__Personnel__GetData_Secure__NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sDept follows sPer_Id on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Personnel__Update_Department", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__Update_Department(ByVal sCode As String, ByVal sPer_Id As String, ByVal sDept As String) As Boolean
            ' Three strings in the order sCode, sPer_Id, sDept.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__Update_Department", New Object() {sCode, sPer_Id, sDept})
            ' A missing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__Update_DepartmentAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal sDept As String)
            Me.Franminder__Personnel__Update_DepartmentAsync(sCode, sPer_Id, sDept, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three strings as the blocking department update, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__Update_DepartmentAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal sDept As String, ByVal userState As Object)
            If (Me.Franminder__Personnel__Update_DepartmentOperationCompleted Is Nothing) Then
                Me.Franminder__Personnel__Update_DepartmentOperationCompleted = AddressOf Me.OnFranminder__Personnel__Update_DepartmentOperationCompleted
            End If
            ' The Boolean reply arrives through the department update event.
            Me.InvokeAsync("Franminder__Personnel__Update_Department", New Object() {sCode, sPer_Id, sDept}, Me.Franminder__Personnel__Update_DepartmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__Update_DepartmentOperationCompleted(ByVal arg As Object)
            ' Handlers are read when the reply arrives.
            If (Not (Me.Franminder__Personnel__Update_DepartmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the department update event.
                RaiseEvent Franminder__Personnel__Update_DepartmentCompleted(Me, New Franminder__Personnel__Update_DepartmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Is_Fran is sent as an xsd:boolean element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Personnel__Update_Franchisee", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__Update_Franchisee(ByVal sCode As String, ByVal sPer_Id As String, ByVal Is_Fran As Boolean) As Boolean
            ' Is_Fran is boxed as a Boolean and written as true or false.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__Update_Franchisee", New Object() {sCode, sPer_Id, Is_Fran})
            ' A missing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__Update_FranchiseeAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal Is_Fran As Boolean)
            Me.Franminder__Personnel__Update_FranchiseeAsync(sCode, sPer_Id, Is_Fran, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three values as the blocking franchisee update, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__Update_FranchiseeAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal Is_Fran As Boolean, ByVal userState As Object)
            If (Me.Franminder__Personnel__Update_FranchiseeOperationCompleted Is Nothing) Then
                Me.Franminder__Personnel__Update_FranchiseeOperationCompleted = AddressOf Me.OnFranminder__Personnel__Update_FranchiseeOperationCompleted
            End If
            ' Starts the update; the Boolean reply comes back through the event.
            Me.InvokeAsync("Franminder__Personnel__Update_Franchisee", New Object() {sCode, sPer_Id, Is_Fran}, Me.Franminder__Personnel__Update_FranchiseeOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__Update_FranchiseeOperationCompleted(ByVal arg As Object)
            ' Checked at completion.
            If (Not (Me.Franminder__Personnel__Update_FranchiseeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four values on unchanged.
                RaiseEvent Franminder__Personnel__Update_FranchiseeCompleted(Me, New Franminder__Personnel__Update_FranchiseeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sInfo is one string element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Personnel__Update_Franchisee_Info", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__Update_Franchisee_Info(ByVal sCode As String, ByVal sPer_Id As String, ByVal sInfo As String) As Boolean
            ' Three strings in the order sCode, sPer_Id, sInfo.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__Update_Franchisee_Info", New Object() {sCode, sPer_Id, sInfo})
            ' A missing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__Update_Franchisee_InfoAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal sInfo As String)
            Me.Franminder__Personnel__Update_Franchisee_InfoAsync(sCode, sPer_Id, sInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three strings as the blocking info update, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__Update_Franchisee_InfoAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal sInfo As String, ByVal userState As Object)
            If (Me.Franminder__Personnel__Update_Franchisee_InfoOperationCompleted Is Nothing) Then
                Me.Franminder__Personnel__Update_Franchisee_InfoOperationCompleted = AddressOf Me.OnFranminder__Personnel__Update_Franchisee_InfoOperationCompleted
            End If
            ' The Boolean reply is reported through the info update event.
            Me.InvokeAsync("Franminder__Personnel__Update_Franchisee_Info", New Object() {sCode, sPer_Id, sInfo}, Me.Franminder__Personnel__Update_Franchisee_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__Update_Franchisee_InfoOperationCompleted(ByVal arg As Object)
            ' Handlers are looked up at completion time.
            If (Not (Me.Franminder__Personnel__Update_Franchisee_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Franminder__Personnel__Update_Franchisee_InfoCompleted.
                RaiseEvent Franminder__Personnel__Update_Franchisee_InfoCompleted(Me, New Franminder__Personnel__Update_Franchisee_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID is a Long here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Broadcast", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Broadcast(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' lID is boxed as a Long and written as a 64-bit element after sCode.
            Dim results() As Object = Me.Invoke("Franminder__Broadcast", New Object() {sCode, lID})
            ' A missing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__BroadcastAsync(ByVal sCode As String, ByVal lID As Long)
            Me.Franminder__BroadcastAsync(sCode, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two values as the blocking broadcast, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__BroadcastAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.Franminder__BroadcastOperationCompleted Is Nothing) Then
                Me.Franminder__BroadcastOperationCompleted = AddressOf Me.OnFranminder__BroadcastOperationCompleted
            End If
            ' The Boolean reply arrives through Franminder__BroadcastCompleted.
            Me.InvokeAsync("Franminder__Broadcast", New Object() {sCode, lID}, Me.Franminder__BroadcastOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__BroadcastOperationCompleted(ByVal arg As Object)
            ' Checked when the reply comes back.
            If (Not (Me.Franminder__BroadcastCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the broadcast event with the four values unchanged.
                RaiseEvent Franminder__BroadcastCompleted(Me, New Franminder__BroadcastCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oFrom is serialized by XmlSerializer according to its declared type Companys. Changing
        ''' that type's members changes the request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Broadcast_ByCo", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Broadcast_ByCo(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys) As Boolean
            ' Three arguments, with oFrom last.
            Dim results() As Object = Me.Invoke("Franminder__Broadcast_ByCo", New Object() {sCode, lID, oFrom})
            ' A False reply and an absent return element both produce False here.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState; oFrom is passed on as the same object reference.
        ''' </summary>
        Public Overloads Sub Franminder__Broadcast_ByCoAsync(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys)
            Me.Franminder__Broadcast_ByCoAsync(sCode, lID, oFrom, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same three values as the blocking broadcast, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Broadcast_ByCoAsync(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys, ByVal userState As Object)
            If (Me.Franminder__Broadcast_ByCoOperationCompleted Is Nothing) Then
                Me.Franminder__Broadcast_ByCoOperationCompleted = AddressOf Me.OnFranminder__Broadcast_ByCoOperationCompleted
            End If
            ' The array holds a reference to oFrom, not a copy, and the serializer writes that
            ' object when the request is built.
            Me.InvokeAsync("Franminder__Broadcast_ByCo", New Object() {sCode, lID, oFrom}, Me.Franminder__Broadcast_ByCoOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Broadcast_ByCoOperationCompleted(ByVal arg As Object)
            ' Handlers are read at completion.
            If (Not (Me.Franminder__Broadcast_ByCoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the Companys broadcast event.
                RaiseEvent Franminder__Broadcast_ByCoCompleted(Me, New Franminder__Broadcast_ByCoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds sPer after oFrom, so the order is sCode, lID, oFrom, sPer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Broadcast_ByCo__New", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Broadcast_ByCo__New(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys, ByVal sPer As String) As Boolean
            ' Four arguments in declaration order.
            Dim results() As Object = Me.Invoke("Franminder__Broadcast_ByCo__New", New Object() {sCode, lID, oFrom, sPer})
            ' As in the broadcast above, a missing result and a False reply cannot be told apart.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState; sPer still goes last.
        ''' </summary>
        Public Overloads Sub Franminder__Broadcast_ByCo__NewAsync(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys, ByVal sPer As String)
            Me.Franminder__Broadcast_ByCo__NewAsync(sCode, lID, oFrom, sPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same four values as the blocking __New broadcast, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Broadcast_ByCo__NewAsync(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys, ByVal sPer As String, ByVal userState As Object)
            If (Me.Franminder__Broadcast_ByCo__NewOperationCompleted Is Nothing) Then
                Me.Franminder__Broadcast_ByCo__NewOperationCompleted = AddressOf Me.OnFranminder__Broadcast_ByCo__NewOperationCompleted
            End If
            ' Uses the __New action with the four-value array.
            Me.InvokeAsync("Franminder__Broadcast_ByCo__New", New Object() {sCode, lID, oFrom, sPer}, Me.Franminder__Broadcast_ByCo__NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Broadcast_ByCo__NewOperationCompleted(ByVal arg As Object)
            ' Checked at completion time.
            If (Not (Me.Franminder__Broadcast_ByCo__NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises only the __New broadcast event.
                RaiseEvent Franminder__Broadcast_ByCo__NewCompleted(Me, New Franminder__Broadcast_ByCo__NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sCodes and sPerInfo are sent with their current values and overwritten from the reply.
        ''' The string return value comes separately, in results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Login__Secure", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Login__Secure(ByVal sUsername As String, ByVal sPassword As String, ByRef sCodes As String, ByRef sPerInfo As String) As String
            ' The credentials go in the request body as plain string elements, followed by the two
            ' ByRef values.
            Dim results() As Object = Me.Invoke("Franminder__Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo})
            ' Index 1 is sCodes and index 2 is sPerInfo, in declaration order. Swapping them would
            ' mix up the two returned strings.
            sCodes = CType(results(1),String)
            ' A missing sPerInfo element leaves Nothing in this slot, and that overwrites whatever
            ' the caller passed in.
            sPerInfo = CType(results(2),String)
            ' Read after both ByRef parameters have been overwritten, so they change whatever the
            ' return value is.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' These overloads take sCodes and sPerInfo by value, so the caller's variables are never
        ''' updated. The returned values are available only through the results passed to
        ''' Franminder__Login__SecureCompleted.
        ''' </summary>
        Public Overloads Sub Franminder__Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String)
            ' sCodes and sPerInfo are copied into the request by value, so the caller's variables
            ' keep their values after the reply.
            Me.Franminder__Login__SecureAsync(sUsername, sPassword, sCodes, sPerInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' For example, passing sCodes = "a" and sPerInfo = "b" sends those values. Even if the
        ''' service returns other strings, the caller's variables still hold "a" and "b".
        ''' </summary>
        Public Overloads Sub Franminder__Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String, ByVal userState As Object)
            If (Me.Franminder__Login__SecureOperationCompleted Is Nothing) Then
                Me.Franminder__Login__SecureOperationCompleted = AddressOf Me.OnFranminder__Login__SecureOperationCompleted
            End If
            ' The username and password strings are placed in the argument array now and sent
            ' after this method returns.
            Me.InvokeAsync("Franminder__Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo}, Me.Franminder__Login__SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Login__SecureOperationCompleted(ByVal arg As Object)
            ' Without a handler, the returned sCodes and sPerInfo values are never seen by the
            ' caller.
            If (Not (Me.Franminder__Login__SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full results array, with the string reply and both in/out values, goes into
                ' the event arguments.
                RaiseEvent Franminder__Login__SecureCompleted(Me, New Franminder__Login__SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same in/out shape as Franminder__Login__Secure; only the action name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Login__Secure_New", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Login__Secure_New(ByVal sUsername As String, ByVal sPassword As String, ByRef sCodes As String, ByRef sPerInfo As String) As String
            ' The same four-value request as Franminder__Login__Secure, sent under the _New
            ' action.
            Dim results() As Object = Me.Invoke("Franminder__Login__Secure_New", New Object() {sUsername, sPassword, sCodes, sPerInfo})
            ' results(1) and results(2) map to sCodes and sPerInfo, in that order.
            sCodes = CType(results(1),String)
            ' The caller's sPerInfo is replaced by the reply's value, which is Nothing if the
            ' reply has none.
            sPerInfo = CType(results(2),String)
            ' The return value is read after both ByRef parameters have already been replaced.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' By-value overloads; the returned in/out values reach the caller only through
        ''' Franminder__Login__Secure_NewCompleted.
        ''' </summary>
        Public Overloads Sub Franminder__Login__Secure_NewAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String)
            ' sCodes and sPerInfo go into the request as given and are not written back to the
            ' caller.
            Me.Franminder__Login__Secure_NewAsync(sUsername, sPassword, sCodes, sPerInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same four values as the blocking _New login, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Login__Secure_NewAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String, ByVal userState As Object)
            If (Me.Franminder__Login__Secure_NewOperationCompleted Is Nothing) Then
                Me.Franminder__Login__Secure_NewOperationCompleted = AddressOf Me.OnFranminder__Login__Secure_NewOperationCompleted
            End If
            ' Uses the _New operation name, so the reply raises the _New event.
            Me.InvokeAsync("Franminder__Login__Secure_New", New Object() {sUsername, sPassword, sCodes, sPerInfo}, Me.Franminder__Login__Secure_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Login__Secure_NewOperationCompleted(ByVal arg As Object)
            ' Handlers are read when the reply arrives.
            If (Not (Me.Franminder__Login__Secure_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the three-slot results array to the event arguments.
                RaiseEvent Franminder__Login__Secure_NewCompleted(Me, New Franminder__Login__Secure_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oCompleted is a Boolean sent after sDept.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Projects__Load", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Projects__Load(ByVal sCode As String, ByVal my_id As String, ByVal sDept As String, ByVal oCompleted As Boolean) As String
            ' oCompleted is boxed as a Boolean in fourth place, after the three strings.
            Dim results() As Object = Me.Invoke("Franminder__Projects__Load", New Object() {sCode, my_id, sDept, oCompleted})
            ' A string reply, possibly Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Projects__LoadAsync(ByVal sCode As String, ByVal my_id As String, ByVal sDept As String, ByVal oCompleted As Boolean)
            Me.Franminder__Projects__LoadAsync(sCode, my_id, sDept, oCompleted, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same four values as the blocking projects load, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Projects__LoadAsync(ByVal sCode As String, ByVal my_id As String, ByVal sDept As String, ByVal oCompleted As Boolean, ByVal userState As Object)
            If (Me.Franminder__Projects__LoadOperationCompleted Is Nothing) Then
                Me.Franminder__Projects__LoadOperationCompleted = AddressOf Me.OnFranminder__Projects__LoadOperationCompleted
            End If
            ' The string reply arrives through Franminder__Projects__LoadCompleted.
            Me.InvokeAsync("Franminder__Projects__Load", New Object() {sCode, my_id, sDept, oCompleted}, Me.Franminder__Projects__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Projects__LoadOperationCompleted(ByVal arg As Object)
            ' Checked at completion.
            If (Not (Me.Franminder__Projects__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the projects load event with the four values unchanged.
                RaiseEvent Franminder__Projects__LoadCompleted(Me, New Franminder__Projects__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' project_ID is a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Projects__Load__Single", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Projects__Load__Single(ByVal sCode As String, ByVal project_ID As Long) As String
            ' project_ID is boxed as a Long and written as a 64-bit element after sCode.
            Dim results() As Object = Me.Invoke("Franminder__Projects__Load__Single", New Object() {sCode, project_ID})
            ' A missing reply gives Nothing, which callers must allow for before using string
            ' members.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Projects__Load__SingleAsync(ByVal sCode As String, ByVal project_ID As Long)
            Me.Franminder__Projects__Load__SingleAsync(sCode, project_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two values as the blocking single-project load, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Projects__Load__SingleAsync(ByVal sCode As String, ByVal project_ID As Long, ByVal userState As Object)
            If (Me.Franminder__Projects__Load__SingleOperationCompleted Is Nothing) Then
                Me.Franminder__Projects__Load__SingleOperationCompleted = AddressOf Me.OnFranminder__Projects__Load__SingleOperationCompleted
            End If
            ' The string reply comes back through the single-project event.
            Me.InvokeAsync("Franminder__Projects__Load__Single", New Object() {sCode, project_ID}, Me.Franminder__Projects__Load__SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Projects__Load__SingleOperationCompleted(ByVal arg As Object)
            ' Handlers are looked up at completion time.
            If (Not (Me.Franminder__Projects__Load__SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Franminder__Projects__Load__SingleCompleted.
                RaiseEvent Franminder__Projects__Load__SingleCompleted(Me, New Franminder__Projects__Load__SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI must match the service's action for the progress check exactly, because
        ''' the SOAPAction header of each request is taken from it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Projects__Check_Progress", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Projects__Check_Progress(ByVal sCode As String, ByVal project_ID As Long) As String
            ' Same key as the single-project load, but a different operation.
            Dim results() As Object = Me.Invoke("Franminder__Projects__Check_Progress", New Object() {sCode, project_ID})
            ' The string is returned as received, which may be Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Projects__Check_ProgressAsync(ByVal sCode As String, ByVal project_ID As Long)
            Me.Franminder__Projects__Check_ProgressAsync(sCode, project_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two values as the blocking progress check, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Projects__Check_ProgressAsync(ByVal sCode As String, ByVal project_ID As Long, ByVal userState As Object)
            If (Me.Franminder__Projects__Check_ProgressOperationCompleted Is Nothing) Then
                Me.Franminder__Projects__Check_ProgressOperationCompleted = AddressOf Me.OnFranminder__Projects__Check_ProgressOperationCompleted
            End If
            ' Uses the progress-check operation name, so the reply raises the progress event, not
            ' the single-project one.
            Me.InvokeAsync("Franminder__Projects__Check_Progress", New Object() {sCode, project_ID}, Me.Franminder__Projects__Check_ProgressOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Projects__Check_ProgressOperationCompleted(ByVal arg As Object)
            ' Checked when the reply arrives.
            If (Not (Me.Franminder__Projects__Check_ProgressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the four values on unchanged.
                RaiseEvent Franminder__Projects__Check_ProgressCompleted(Me, New Franminder__Projects__Check_ProgressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sLocs is a single string element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Franminder__Load__Personnel__GetHeaders_Secure", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Load__Personnel__GetHeaders_Secure(ByVal sCode As String, ByVal sLocs As String) As String
            ' Two string elements, sCode then sLocs.
            Dim results() As Object = Me.Invoke("Franminder__Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs})
            ' The string reply passes through unchanged and may be Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Franminder__Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Franminder__Load__Personnel__GetHeaders_SecureAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking headers request, plus userState.
        ''' </summary>
        Public Overloads Sub Franminder__Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Franminder__Load__Personnel__GetHeaders_SecureOperationCompleted Is Nothing) Then
                Me.Franminder__Load__Personnel__GetHeaders_SecureOperationCompleted = AddressOf Me.OnFranminder__Load__Personnel__GetHeaders_SecureOperationCompleted
            End If
            ' The string reply arrives through the headers event.
            Me.InvokeAsync("Franminder__Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs}, Me.Franminder__Load__Personnel__GetHeaders_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Load__Personnel__GetHeaders_SecureOperationCompleted(ByVal arg As Object)
            ' Handlers are read at completion time.
            If (Not (Me.Franminder__Load__Personnel__GetHeaders_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Franminder__Load__Personnel__GetHeaders_SecureCompleted.
                RaiseEvent Franminder__Load__Personnel__GetHeaders_SecureCompleted(Me, New Franminder__Load__Personnel__GetHeaders_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long; a missing result gives 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/Complaints__Insert", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaints__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sCode then the record string, under the Complaints__Insert action.
            Dim results() As Object = Me.Invoke("Complaints__Insert", New Object() {sCode, sData})
            ' CType turns an absent result into 0, so a reply of 0 and a missing reply look the
            ' same.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub Complaints__InsertAsync(ByVal sCode As String, ByVal sData As String)
            Me.Complaints__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking complaint insert, plus userState.
        ''' </summary>
        Public Overloads Sub Complaints__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Complaints__InsertOperationCompleted Is Nothing) Then
                Me.Complaints__InsertOperationCompleted = AddressOf Me.OnComplaints__InsertOperationCompleted
            End If
            ' The Long reply arrives boxed in the results array of the event.
            Me.InvokeAsync("Complaints__Insert", New Object() {sCode, sData}, Me.Complaints__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnComplaints__InsertOperationCompleted(ByVal arg As Object)
            ' Checked at completion.
            If (Not (Me.Complaints__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Complaints__InsertCompleted with the four values unchanged.
                RaiseEvent Complaints__InsertCompleted(Me, New Complaints__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the request element is empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/This_Version", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function This_Version() As String
            ' New Object(-1) {} is an array of length zero, because -1 is the upper bound. Passing
            ' Nothing instead of an empty array would not be the same thing.
            Dim results() As Object = Me.Invoke("This_Version", New Object(-1) {})
            ' If the reply has no return element this is Nothing, and callers must handle that
            ' before calling string members on it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The only Async overload in the class that takes no request values at all.
        ''' </summary>
        Public Overloads Sub This_VersionAsync()
            ' Forwards with Nothing as userState.
            Me.This_VersionAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the only argument, because the operation sends nothing.
        ''' </summary>
        Public Overloads Sub This_VersionAsync(ByVal userState As Object)
            ' Creates the delegate on the first asynchronous version request only.
            If (Me.This_VersionOperationCompleted Is Nothing) Then
                ' Points at OnThis_VersionOperationCompleted, which raises This_VersionCompleted.
                Me.This_VersionOperationCompleted = AddressOf Me.OnThis_VersionOperationCompleted
            End If
            ' The same zero-length argument array as the blocking call.
            Me.InvokeAsync("This_Version", New Object(-1) {}, Me.This_VersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reached only through the delegate handed to InvokeAsync.
        ''' </summary>
        Private Sub OnThis_VersionOperationCompleted(ByVal arg As Object)
            ' Handlers are read when the reply arrives.
            If (Not (Me.This_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply passes through in the results array.
                RaiseEvent This_VersionCompleted(Me, New This_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long, while SOP__Update returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/SOP__Insert", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SOP__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' Two strings under the SOP__Insert action.
            Dim results() As Object = Me.Invoke("SOP__Insert", New Object() {sCode, sData})
            ' A missing result gives 0.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub SOP__InsertAsync(ByVal sCode As String, ByVal sData As String)
            Me.SOP__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking SOP insert, plus userState.
        ''' </summary>
        Public Overloads Sub SOP__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.SOP__InsertOperationCompleted Is Nothing) Then
                Me.SOP__InsertOperationCompleted = AddressOf Me.OnSOP__InsertOperationCompleted
            End If
            ' The Long reply arrives boxed in the results array of the event.
            Me.InvokeAsync("SOP__Insert", New Object() {sCode, sData}, Me.SOP__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOP__InsertOperationCompleted(ByVal arg As Object)
            ' Checked at completion time.
            If (Not (Me.SOP__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SOP__InsertCompleted.
                RaiseEvent SOP__InsertCompleted(Me, New SOP__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The whole record travels in sData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.servicehost.example/pulsar/actions/SOP__Update", RequestNamespace:="http://wser.servicehost.example/pulsar/actions/", ResponseNamespace:="http://wser.servicehost.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SOP__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' The same two-string request as SOP__Insert, sent under the update action.
            Dim results() As Object = Me.Invoke("SOP__Update", New Object() {sCode, sData})
            ' A missing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub SOP__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.SOP__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two strings as the blocking SOP update, plus userState.
        ''' </summary>
        Public Overloads Sub SOP__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.SOP__UpdateOperationCompleted Is Nothing) Then
                Me.SOP__UpdateOperationCompleted = AddressOf Me.OnSOP__UpdateOperationCompleted
            End If
            ' The Boolean reply comes back through SOP__UpdateCompleted.
            Me.InvokeAsync("SOP__Update", New Object() {sCode, sData}, Me.SOP__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOP__UpdateOperationCompleted(ByVal arg As Object)
            ' Handlers are read when the reply arrives.
            If (Not (Me.SOP__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the last per-operation event with the four values unchanged.
                RaiseEvent SOP__UpdateCompleted(Me, New SOP__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call that was started with this same userState object. The
        ''' matching Completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Declared Public here and forwards unchanged to the base method, which finds the
            ' pending call by the userState it was started with.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing counts as not local, so an unset URL never switches on default credentials.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning here lets the constructor and the Url setter handle an unset URL
                ' without building a System.Uri.
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed string. The
            ' constructor and the Url setter pass that exception on to their caller.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' When the URL names no port, Port is the scheme default (80 for http, 443 for https),
            ' so such a URL is never treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both tests must pass. For example, localhost:1023 fails the port test and falls
                ' through to False.
                Return true
            End If
            ' Any other host, including a numeric loopback address or a machine name, reaches this
            ' line. Only the host text is compared, and no name lookup is done.
            Return false
        End Function
    End Class
    
End Namespace
