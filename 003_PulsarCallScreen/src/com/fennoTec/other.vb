Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.fennoTec
    
    ''' <summary>
    ''' SOAP client for one service binding. Each web method has three parts: a blocking function
    ''' built on Invoke, a pair of ...Async subs built on InvokeAsync, and a private handler that
    ''' turns the completion into a public event. The binding uses document/literal with wrapped
    ''' parameters. Each parameter name therefore becomes an element name in the request, and
    ''' renaming a parameter changes the message the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="otherSoap", [Namespace]:="http://wser.telsania.com/pulsar/actions/")>  _
    Public Class other
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each asynchronous operation keeps its own delegate in a field like this one. The field
        ''' stays Nothing until SOP__LoadAsync first runs. From then on it points at
        ''' OnSOP__LoadOperationCompleted on this same instance.
        ''' </summary>
        Private SOP__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The seven-argument Log_Actions__InsertAsync sets this field on its first run. The
        ''' blocking Log_Actions__Insert never reads it, because Invoke needs no callback.
        ''' </summary>
        Private Log_Actions__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Only the CSS__LoginAsync path uses this field. The blocking CSS__Login with its ByRef
        ''' parameters goes through Invoke and needs no callback.
        ''' </summary>
        Private CSS__LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Every pending CSS__Insert call on this instance shares this one delegate. Only userState
        ''' tells those calls apart when they complete.
        ''' </summary>
        Private CSS__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for BCM__Raw_InsertAsync. The byte payload is never stored on the
        ''' instance; it only passes through the argument array.
        ''' </summary>
        Private BCM__Raw_InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The first BCM__Total_CountAsync call fills this field, and later calls reuse it without
        ''' allocating a new delegate.
        ''' </summary>
        Private BCM__Total_CountOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for Lanrilix_D_AddNewAsync. Once set, it points at
        ''' OnLanrilix_D_AddNewOperationCompleted.
        ''' </summary>
        Private Lanrilix_D_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback slot for SubArea_AddNewAsync. Nothing here means no asynchronous SubArea_AddNew
        ''' has been started on this instance yet.
        ''' </summary>
        Private SubArea_AddNewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field is separate from the v3 field below. Completions of Dispatch_Center__Load and
        ''' Dispatch_Center__Load_v3 therefore reach different events, even though both take the
        ''' same arguments.
        ''' </summary>
        Private Dispatch_Center__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Routes Dispatch_Center__Load_v3Async completions to their own handler and event.
        ''' </summary>
        Private Dispatch_Center__Load_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for the DLocs update. Dispatch_Center__Update_DLocsAsync sets it on
        ''' its first run.
        ''' </summary>
        Private Dispatch_Center__Update_DLocsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for the FLocs update. It is independent of the DLocs field above.
        ''' </summary>
        Private Dispatch_Center__Update_FLocsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Dispatch_Center__Update_SettingsAsync. Its completion carries a String at
        ''' position 0.
        ''' </summary>
        Private Dispatch_Center__Update_SettingsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for the v2 settings update. It has its own field, so each settings operation's
        ''' String reply reaches its own event.
        ''' </summary>
        Private Dispatch_Center__Update_Settings_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Lost_Username_PasswordAsync, set on first use.
        ''' </summary>
        Private Lost_Username_PasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__New_FileAsync. Its completion carries a Long at Results
        ''' position 0.
        ''' </summary>
        Private Franminder__New_FileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__WS__UpdateAsync. Its completion carries a Boolean.
        ''' </summary>
        Private Franminder__WS__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__WS__InsertAsync. Its completion carries a Long.
        ''' </summary>
        Private Franminder__WS__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__WS__Check_OutAsync. Its completion carries an Integer.
        ''' </summary>
        Private Franminder__WS__Check_OutOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__WS__Load__SingleAsync. Its completion carries a String.
        ''' </summary>
        Private Franminder__WS__Load__SingleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__WS__LoadAsync. It is distinct from the Load__Single field
        ''' above.
        ''' </summary>
        Private Franminder__WS__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Group__LoadAsync.
        ''' </summary>
        Private Franminder__Group__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Group__RemoveAsync. Its completion carries a Boolean.
        ''' </summary>
        Private Franminder__Group__RemoveOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Group__InsertAsync. Its completion carries a Long.
        ''' </summary>
        Private Franminder__Group__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Group__UpdateAsync. Its completion carries a Boolean.
        ''' </summary>
        Private Franminder__Group__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Update_WebVisitAsync.
        ''' </summary>
        Private Franminder__Update_WebVisitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__UpdateAsync. It is kept apart from the WS__Update field,
        ''' although both operations take the same two strings.
        ''' </summary>
        Private Franminder__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Reminders__LoadAsync.
        ''' </summary>
        Private Franminder__Reminders__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Reminders__InsertAsync.
        ''' </summary>
        Private Franminder__Reminders__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Reminders__UpdateAsync.
        ''' </summary>
        Private Franminder__Reminders__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__InsertAsync. Its completion carries a Long.
        ''' </summary>
        Private Franminder__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Personnel__GetData_SecureAsync.
        ''' </summary>
        Private Franminder__Personnel__GetData_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for the __New variant. Keeping it apart from the field above routes each reply
        ''' to its own event.
        ''' </summary>
        Private Franminder__Personnel__GetData_Secure__NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Personnel__Update_DepartmentAsync.
        ''' </summary>
        Private Franminder__Personnel__Update_DepartmentOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Personnel__Update_FranchiseeAsync.
        ''' </summary>
        Private Franminder__Personnel__Update_FranchiseeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Personnel__Update_Franchisee_InfoAsync.
        ''' </summary>
        Private Franminder__Personnel__Update_Franchisee_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__BroadcastAsync.
        ''' </summary>
        Private Franminder__BroadcastOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Broadcast_ByCoAsync.
        ''' </summary>
        Private Franminder__Broadcast_ByCoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Broadcast_ByCo__NewAsync.
        ''' </summary>
        Private Franminder__Broadcast_ByCo__NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Login__SecureAsync. The Results in its completion carry the
        ''' returned sCodes and sPerInfo at positions 1 and 2.
        ''' </summary>
        Private Franminder__Login__SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Login__Secure_NewAsync. Its Results have the same layout as
        ''' those of the field above.
        ''' </summary>
        Private Franminder__Login__Secure_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Projects__LoadAsync.
        ''' </summary>
        Private Franminder__Projects__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Projects__Load__SingleAsync.
        ''' </summary>
        Private Franminder__Projects__Load__SingleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Projects__Check_ProgressAsync.
        ''' </summary>
        Private Franminder__Projects__Check_ProgressOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Franminder__Load__Personnel__GetHeaders_SecureAsync.
        ''' </summary>
        Private Franminder__Load__Personnel__GetHeaders_SecureOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for Complaints__InsertAsync. Its completion carries a Long.
        ''' </summary>
        Private Complaints__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for This_VersionAsync, the asynchronous call that sends no arguments.
        ''' </summary>
        Private This_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for SOP__InsertAsync.
        ''' </summary>
        Private SOP__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for SOP__UpdateAsync. With this field there is one callback field for each of
        ''' the forty-nine operations.
        ''' </summary>
        Private SOP__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is False only while default credentials were switched on by the constructor for a
        ''' local address. It becomes True when a caller assigns UseDefaultCredentials, or at
        ''' construction when the starting address is not local.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint comes from the application settings. The assignment goes through the
        ''' shadowed Url setter while useDefaultCredentialsSetExplicitly is still False, so that
        ''' setter compares against the base class's starting Url before this one is stored.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first. When the Url setter below runs, MyBase.Url and
            ' MyBase.UseDefaultCredentials still hold the base class's own starting values.
            MyBase.New
            ' The setting is read only here. Changing it later affects instances created
            ' afterwards, not this one.
            Me.Url = My.MySettings.Default.Pulsar_Call_Screen_com_fennoTec_other
            ' A local address (localhost on port 1024 or above) sends the current Windows
            ' credentials. The flag stays False so a later switch to a remote address can take
            ' them back.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed property, so as a side effect it sets
                ' useDefaultCredentialsSetExplicitly to True, even though no caller made the
                ' choice.
                Me.UseDefaultCredentials = true
                ' This line must come after the previous one, because it undoes the True that the
                ' shadowed setter just stored. With the two lines swapped the flag would stay
                ' True, and a later move to a remote Url would keep sending the Windows
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other address the credentials stay at the base class default. Marking
                ' the choice as explicit means later Url changes never alter them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This property is Shadows, not Overrides. Code that holds this object through a
        ''' SoapHttpClientProtocol or other base-typed reference and sets Url reaches the base
        ''' property directly and skips the credential adjustment below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter adds nothing of its own. Reading Url through this class or through a
                ' base-typed reference gives the same string.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are switched off only when all three hold: the current
                ' address is local, no caller has assigned UseDefaultCredentials, and the new
                ' address is not local. Example: moving from localhost on port 8080 to another
                ' host clears them. Moving from another host to localhost never turns them on,
                ' because nothing in this setter sets them to True.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly so the flag stays False. Going through the
                    ' shadowed UseDefaultCredentials property would record the change as a
                    ' caller's own choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the test above, because that test has to
                ' read the previous address from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here, True or False, records that a caller chose the credentials. After
        ''' that the Url setter leaves them alone. Like Url, this logic runs only when the object is
        ''' reached through a reference typed as this class.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads behave the same through either reference type; only assignments differ.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag. If the base setter threw, the flag
                ' would keep its old value.
                MyBase.UseDefaultCredentials = value
                ' From here on the Url setter's test fails at its second condition, whatever the
                ' old and new addresses are.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event is raised from its matching private On...OperationCompleted handler, once per
        ''' finished ...Async call, and only if a handler is attached at that moment.
        ''' </summary>
        Public Event SOP__LoadCompleted As SOP__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Fires with the Boolean reply of Log_Actions__Insert at position 0 of the Results that
        ''' OnLog_Actions__InsertOperationCompleted passes on.
        ''' </summary>
        Public Event Log_Actions__InsertCompleted As Log_Actions__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Fires for CSS__Login. Besides the Boolean at position 0, the Results it carries hold the
        ''' returned sData and iAcc at positions 1 and 2.
        ''' </summary>
        Public Event CSS__LoginCompleted As CSS__LoginCompletedEventHandler
        
        ''' <summary>
        ''' Fires when CSS__InsertAsync finishes. The reply is a Boolean.
        ''' </summary>
        Public Event CSS__InsertCompleted As CSS__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Fires when BCM__Raw_InsertAsync finishes. The reply is a Boolean.
        ''' </summary>
        Public Event BCM__Raw_InsertCompleted As BCM__Raw_InsertCompletedEventHandler
        
        ''' <summary>
        ''' Fires when BCM__Total_CountAsync finishes. The reply is a String.
        ''' </summary>
        Public Event BCM__Total_CountCompleted As BCM__Total_CountCompletedEventHandler
        
        ''' <summary>
        ''' Fires when Lanrilix_D_AddNewAsync finishes. The reply is a Boolean.
        ''' </summary>
        Public Event Lanrilix_D_AddNewCompleted As Lanrilix_D_AddNewCompletedEventHandler
        
        ''' <summary>
        ''' Fires when SubArea_AddNewAsync finishes. The reply is a String.
        ''' </summary>
        Public Event SubArea_AddNewCompleted As SubArea_AddNewCompletedEventHandler
        
        ''' <summary>
        ''' Fires only for Dispatch_Center__Load calls. Calls to the v3 operation never raise this
        ''' event.
        ''' </summary>
        Public Event Dispatch_Center__LoadCompleted As Dispatch_Center__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Fires only for Dispatch_Center__Load_v3 calls.
        ''' </summary>
        Public Event Dispatch_Center__Load_v3Completed As Dispatch_Center__Load_v3CompletedEventHandler
        
        ''' <summary>
        ''' Fires for the DLocs update. The reply is a String.
        ''' </summary>
        Public Event Dispatch_Center__Update_DLocsCompleted As Dispatch_Center__Update_DLocsCompletedEventHandler
        
        ''' <summary>
        ''' Fires for the FLocs update. The reply is a Boolean.
        ''' </summary>
        Public Event Dispatch_Center__Update_FLocsCompleted As Dispatch_Center__Update_FLocsCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Dispatch_Center__Update_Settings. The reply is a String.
        ''' </summary>
        Public Event Dispatch_Center__Update_SettingsCompleted As Dispatch_Center__Update_SettingsCompletedEventHandler
        
        ''' <summary>
        ''' Fires for the v2 settings update. The reply is a String.
        ''' </summary>
        Public Event Dispatch_Center__Update_Settings_v2Completed As Dispatch_Center__Update_Settings_v2CompletedEventHandler
        
        ''' <summary>
        ''' Fires for Lost_Username_Password. The reply is a String.
        ''' </summary>
        Public Event Lost_Username_PasswordCompleted As Lost_Username_PasswordCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__New_File. The reply is a Long.
        ''' </summary>
        Public Event Franminder__New_FileCompleted As Franminder__New_FileCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__WS__Update. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__WS__UpdateCompleted As Franminder__WS__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__WS__Insert. The reply is a Long.
        ''' </summary>
        Public Event Franminder__WS__InsertCompleted As Franminder__WS__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__WS__Check_Out. The reply is an Integer.
        ''' </summary>
        Public Event Franminder__WS__Check_OutCompleted As Franminder__WS__Check_OutCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__WS__Load__Single. The reply is a String.
        ''' </summary>
        Public Event Franminder__WS__Load__SingleCompleted As Franminder__WS__Load__SingleCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__WS__Load. The reply is a String.
        ''' </summary>
        Public Event Franminder__WS__LoadCompleted As Franminder__WS__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Group__Load. The reply is a String.
        ''' </summary>
        Public Event Franminder__Group__LoadCompleted As Franminder__Group__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Group__Remove. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Group__RemoveCompleted As Franminder__Group__RemoveCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Group__Insert. The reply is a Long.
        ''' </summary>
        Public Event Franminder__Group__InsertCompleted As Franminder__Group__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Group__Update. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Group__UpdateCompleted As Franminder__Group__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Update_WebVisit. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Update_WebVisitCompleted As Franminder__Update_WebVisitCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Update. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__UpdateCompleted As Franminder__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Reminders__Load. The reply is a String.
        ''' </summary>
        Public Event Franminder__Reminders__LoadCompleted As Franminder__Reminders__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Reminders__Insert. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Reminders__InsertCompleted As Franminder__Reminders__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Reminders__Update. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Reminders__UpdateCompleted As Franminder__Reminders__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Insert. The reply is a Long.
        ''' </summary>
        Public Event Franminder__InsertCompleted As Franminder__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Personnel__GetData_Secure. The reply is a String.
        ''' </summary>
        Public Event Franminder__Personnel__GetData_SecureCompleted As Franminder__Personnel__GetData_SecureCompletedEventHandler
        
        ''' <summary>
        ''' Fires for the __New personnel read only, never for the operation above.
        ''' </summary>
        Public Event Franminder__Personnel__GetData_Secure__NewCompleted As Franminder__Personnel__GetData_Secure__NewCompletedEventHandler
        
        ''' <summary>
        ''' Fires for the department update. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Personnel__Update_DepartmentCompleted As Franminder__Personnel__Update_DepartmentCompletedEventHandler
        
        ''' <summary>
        ''' Fires for the franchisee flag update. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Personnel__Update_FranchiseeCompleted As Franminder__Personnel__Update_FranchiseeCompletedEventHandler
        
        ''' <summary>
        ''' Fires for the franchisee info update. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Personnel__Update_Franchisee_InfoCompleted As Franminder__Personnel__Update_Franchisee_InfoCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Broadcast. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__BroadcastCompleted As Franminder__BroadcastCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Broadcast_ByCo. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Broadcast_ByCoCompleted As Franminder__Broadcast_ByCoCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Broadcast_ByCo__New. The reply is a Boolean.
        ''' </summary>
        Public Event Franminder__Broadcast_ByCo__NewCompleted As Franminder__Broadcast_ByCo__NewCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Login__Secure. Its Results hold the String reply at position 0,
        ''' then the returned sCodes and sPerInfo.
        ''' </summary>
        Public Event Franminder__Login__SecureCompleted As Franminder__Login__SecureCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Login__Secure_New, with the same three-position Results layout as
        ''' the event above.
        ''' </summary>
        Public Event Franminder__Login__Secure_NewCompleted As Franminder__Login__Secure_NewCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Projects__Load. The reply is a String.
        ''' </summary>
        Public Event Franminder__Projects__LoadCompleted As Franminder__Projects__LoadCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Projects__Load__Single. The reply is a String.
        ''' </summary>
        Public Event Franminder__Projects__Load__SingleCompleted As Franminder__Projects__Load__SingleCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Franminder__Projects__Check_Progress. The reply is a String.
        ''' </summary>
        Public Event Franminder__Projects__Check_ProgressCompleted As Franminder__Projects__Check_ProgressCompletedEventHandler
        
        ''' <summary>
        ''' Fires for the personnel header read. The reply is a String.
        ''' </summary>
        Public Event Franminder__Load__Personnel__GetHeaders_SecureCompleted As Franminder__Load__Personnel__GetHeaders_SecureCompletedEventHandler
        
        ''' <summary>
        ''' Fires for Complaints__Insert. The reply is a Long.
        ''' </summary>
        Public Event Complaints__InsertCompleted As Complaints__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Fires for This_Version. The reply is a String.
        ''' </summary>
        Public Event This_VersionCompleted As This_VersionCompletedEventHandler
        
        ''' <summary>
        ''' Fires for SOP__Insert. The reply is a Long.
        ''' </summary>
        Public Event SOP__InsertCompleted As SOP__InsertCompletedEventHandler
        
        ''' <summary>
        ''' Fires for SOP__Update. The reply is a Boolean.
        ''' </summary>
        Public Event SOP__UpdateCompleted As SOP__UpdateCompletedEventHandler
        
        ''' <summary>
        ''' This is a blocking call. Invoke finds the method by the name passed to it and serializes
        ''' the array in the order of the parameters declared below, so the array and the signature
        ''' must stay in step. The action string in the attribute must match the one the service
        ''' expects. The calling thread waits until the reply arrives or the inherited Timeout runs
        ''' out. Called from a form, that freezes the window for the whole round trip.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SOP__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SOP__Load(ByVal sCode As String) As String
            ' A SOAP fault from the service surfaces here as SoapException, and a network or HTTP
            ' failure as WebException. Nothing is caught in this class, so both reach the caller.
            Dim results() As Object = Me.Invoke("SOP__Load", New Object() {sCode})
            ' results(0) always holds the return value. Option Strict is Off, so this CType
            ' converts at run time; a reply of the wrong type fails here with
            ' InvalidCastException.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, which leaves the call with no token to hand
        ''' to CancelAsync later.
        ''' </summary>
        Public Overloads Sub SOP__LoadAsync(ByVal sCode As String)
            ' Nothing is passed as userState, so this call's completion reports UserState as
            ' Nothing and cannot be matched to its request by that value.
            Me.SOP__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' This starts the request and returns at once. The reply arrives through
        ''' SOP__LoadCompleted, raised on the synchronization context that was current when this sub
        ''' ran, which is the UI thread when it is called from a form.
        ''' </summary>
        Public Overloads Sub SOP__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and reused for every later
            ' call of this operation.
            If (Me.SOP__LoadOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance. Completions always reach this
                ' object's own events, even when the program holds several clients.
                Me.SOP__LoadOperationCompleted = AddressOf Me.OnSOP__LoadOperationCompleted
            End If
            ' The string "SOP__Load" makes InvokeAsync use the blocking function's attribute and
            ' parameter names. This array must therefore mirror SOP__Load's parameters, even
            ' though that function itself is never called.
            Me.InvokeAsync("SOP__Load", New Object() {sCode}, Me.SOP__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs when the asynchronous call finishes, whether it succeeded or failed.
        ''' SOP__LoadCompletedEvent is the backing field Visual Basic creates for the event. When
        ''' nobody has subscribed, the result and any error are discarded without notice.
        ''' </summary>
        Private Sub OnSOP__LoadOperationCompleted(ByVal arg As Object)
            ' The check runs when the reply is delivered, not when the request starts. A handler
            ' attached in between still receives it.
            If (Not (Me.SOP__LoadCompletedEvent) Is Nothing) Then
                ' The base class hands over InvokeCompletedEventArgs. Its Results array has the
                ' same layout the blocking call reads: the return value first, then any ByRef
                ' values.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on together with the results, so a handler should
                ' check them before reading the returned value.
                RaiseEvent SOP__LoadCompleted(Me, New SOP__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six values go out in this order. lHeader is a Long and is written as an xsd:long; the
        ''' rest are strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Log_Actions__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Log_Actions__Insert(ByVal sCode As String, ByVal lHeader As Long, ByVal Header_Title As String, ByVal sOwner As String, ByVal Data_Changed As String, ByVal sTarget As String) As Boolean
            ' The XML elements are named after this function's parameters, so Header_Title and
            ' Data_Changed keep their exact spelling and underscores in the request. The service
            ' matches the values by those names.
            Dim results() As Object = Me.Invoke("Log_Actions__Insert", New Object() {sCode, lHeader, Header_Title, sOwner, Data_Changed, sTarget})
            ' If results(0) were Nothing, CType would return False instead of throwing, so an
            ' empty value and a failure reply look the same here.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes the six values without a userState, so CancelAsync can never single out
        ''' the call it starts.
        ''' </summary>
        Public Overloads Sub Log_Actions__InsertAsync(ByVal sCode As String, ByVal lHeader As Long, ByVal Header_Title As String, ByVal sOwner As String, ByVal Data_Changed As String, ByVal sTarget As String)
            ' Forwards the six values unchanged and appends Nothing as the seventh argument,
            ' userState.
            Me.Log_Actions__InsertAsync(sCode, lHeader, Header_Title, sOwner, Data_Changed, sTarget, Nothing)
        End Sub
        
        ''' <summary>
        ''' This sends the same six values in the same order as the blocking form. The Boolean reply
        ''' reaches Log_Actions__InsertCompleted.
        ''' </summary>
        Public Overloads Sub Log_Actions__InsertAsync(ByVal sCode As String, ByVal lHeader As Long, ByVal Header_Title As String, ByVal sOwner As String, ByVal Data_Changed As String, ByVal sTarget As String, ByVal userState As Object)
            If (Me.Log_Actions__InsertOperationCompleted Is Nothing) Then
                ' Created once. Every later Log_Actions__InsertAsync reuses this delegate instead
                ' of building a new one.
                Me.Log_Actions__InsertOperationCompleted = AddressOf Me.OnLog_Actions__InsertOperationCompleted
            End If
            ' The array must keep the exact order of the blocking function's parameters. Swapping
            ' sOwner and sTarget here would still compile, but each value would go out under the
            ' other's element name.
            Me.InvokeAsync("Log_Actions__Insert", New Object() {sCode, lHeader, Header_Title, sOwner, Data_Changed, sTarget}, Me.Log_Actions__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnLog_Actions__InsertOperationCompleted(ByVal arg As Object)
            ' If no handler is attached when the reply is delivered, the Boolean reply is dropped.
            If (Not (Me.Log_Actions__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' RaiseEvent calls the attached handlers one after another on this thread. An
                ' exception thrown in one of them stops the rest and leaves this sub.
                RaiseEvent Log_Actions__InsertCompleted(Me, New Log_Actions__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sData and iAcc are in/out. Their current values go out with the request and are then
        ''' replaced by what the service returns. Passing an expression instead of a variable
        ''' compiles, but the returned values are then lost.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CSS__Login", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CSS__Login(ByVal sCode As String, ByVal sPW As String, ByRef sData As String, ByRef iAcc As Integer) As Boolean
            ' The ByRef arguments sit in the array by value, so the service sees what sData and
            ' iAcc held before the call.
            Dim results() As Object = Me.Invoke("CSS__Login", New Object() {sCode, sPW, sData, iAcc})
            ' After the return value, the results follow the ByRef parameters in declaration
            ' order: index 1 is sData and index 2 is iAcc. Adding or reordering ByRef parameters
            ' shifts these indexes.
            sData = CType(results(1),String)
            ' Under Option Strict Off this CType is a run-time conversion. results(2) already
            ' holds an Integer deserialized from the int element, so it unboxes without parsing
            ' text.
            iAcc = CType(results(2),Integer)
            ' The Boolean reply is read last, after both ByRef variables have already been
            ' overwritten.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This is the same as the five-argument form with no userState. The values passed for
        ''' sData and iAcc are sent only as inputs.
        ''' </summary>
        Public Overloads Sub CSS__LoginAsync(ByVal sCode As String, ByVal sPW As String, ByVal sData As String, ByVal iAcc As Integer)
            ' Every call through this short form reports UserState as Nothing. Two overlapping
            ' logins started here cannot be told apart in CSS__LoginCompleted.
            Me.CSS__LoginAsync(sCode, sPW, sData, iAcc, Nothing)
        End Sub
        
        ''' <summary>
        ''' sData and iAcc are ByVal here. The values the service returns are not written back to
        ''' the caller and can be read only from the completed event's data.
        ''' </summary>
        Public Overloads Sub CSS__LoginAsync(ByVal sCode As String, ByVal sPW As String, ByVal sData As String, ByVal iAcc As Integer, ByVal userState As Object)
            If (Me.CSS__LoginOperationCompleted Is Nothing) Then
                ' Bound once to OnCSS__LoginOperationCompleted and reused for later logins on this
                ' instance.
                Me.CSS__LoginOperationCompleted = AddressOf Me.OnCSS__LoginOperationCompleted
            End If
            ' The values sit in the same slots as in the blocking form. The completion's Results
            ' hold the Boolean at 0, the returned sData at 1 and the returned iAcc at 2.
            Me.InvokeAsync("CSS__Login", New Object() {sCode, sPW, sData, iAcc}, Me.CSS__LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnCSS__LoginOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned sData and iAcc are lost together with the
            ' Boolean, because this sub is the only place they surface.
            If (Not (Me.CSS__LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is handed over whole. Positions 1 and 2, with the ByRef values, travel
                ' to the event data together with the Boolean at position 0.
                RaiseEvent CSS__LoginCompleted(Me, New CSS__LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iAction is an Integer and lProject_ID a Long. They serialize as xsd:int and xsd:long,
        ''' and the service's declared types must accept those ranges.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CSS__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CSS__Insert(ByVal sCode As String, ByVal sName As String, ByVal iAction As Integer, ByVal sProject_Name As String, ByVal lProject_ID As Long) As Boolean
            ' The array follows the parameter order exactly: code, name, action, project name,
            ' project id.
            Dim results() As Object = Me.Invoke("CSS__Insert", New Object() {sCode, sName, iAction, sProject_Name, lProject_ID})
            ' With no ByRef parameters, position 0 is the only entry read from the reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes the five values without a userState.
        ''' </summary>
        Public Overloads Sub CSS__InsertAsync(ByVal sCode As String, ByVal sName As String, ByVal iAction As Integer, ByVal sProject_Name As String, ByVal lProject_ID As Long)
            Me.CSS__InsertAsync(sCode, sName, iAction, sProject_Name, lProject_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' In the full form, the userState given here lets CancelAsync and the completed event
        ''' identify this call.
        ''' </summary>
        Public Overloads Sub CSS__InsertAsync(ByVal sCode As String, ByVal sName As String, ByVal iAction As Integer, ByVal sProject_Name As String, ByVal lProject_ID As Long, ByVal userState As Object)
            If (Me.CSS__InsertOperationCompleted Is Nothing) Then
                Me.CSS__InsertOperationCompleted = AddressOf Me.OnCSS__InsertOperationCompleted
            End If
            ' The parameters here have the same types as the blocking function's. Each boxed value
            ' already has the type the serializer expects: Integer for iAction and Long for
            ' lProject_ID.
            Me.InvokeAsync("CSS__Insert", New Object() {sCode, sName, iAction, sProject_Name, lProject_ID}, Me.CSS__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnCSS__InsertOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the Boolean reply is discarded.
            If (Not (Me.CSS__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised for a call stopped through CancelAsync too, and Cancelled is
                ' then True.
                RaiseEvent CSS__InsertCompleted(Me, New CSS__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute sends data as base64 text inside one element. Every 3 bytes become 4
        ''' characters, so 3,000 bytes travel as 4,000 characters and the request grows by about a
        ''' third.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BCM__Raw_Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BCM__Raw_Insert(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal data() As Byte) As Boolean
            ' data is placed into the array as the same array instance the caller passed in.
            Dim results() As Object = Me.Invoke("BCM__Raw_Insert", New Object() {sCode, data})
            ' With no ByRef parameter, the reply array carries just the Boolean at position 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes the two values without a userState.
        ''' </summary>
        Public Overloads Sub BCM__Raw_InsertAsync(ByVal sCode As String, ByVal data() As Byte)
            ' Passes the caller's array reference on unchanged, with Nothing as userState.
            Me.BCM__Raw_InsertAsync(sCode, data, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form has no base64 attribute on its parameter. Encoding is decided by
        ''' the blocking method's declaration, which InvokeAsync looks up by the name
        ''' "BCM__Raw_Insert".
        ''' </summary>
        Public Overloads Sub BCM__Raw_InsertAsync(ByVal sCode As String, ByVal data() As Byte, ByVal userState As Object)
            If (Me.BCM__Raw_InsertOperationCompleted Is Nothing) Then
                ' Bound once to OnBCM__Raw_InsertOperationCompleted.
                Me.BCM__Raw_InsertOperationCompleted = AddressOf Me.OnBCM__Raw_InsertOperationCompleted
            End If
            ' Base64 pads to whole groups of four characters. For example, 10 bytes round up to
            ' 12, four groups of three, and travel as 16 characters. An empty array encodes to no
            ' characters at all.
            Me.InvokeAsync("BCM__Raw_Insert", New Object() {sCode, data}, Me.BCM__Raw_InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnBCM__Raw_InsertOperationCompleted(ByVal arg As Object)
            ' Nobody attached means the Boolean reply is not seen.
            If (Not (Me.BCM__Raw_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handlers run on the context captured when BCM__Raw_InsertAsync was called.
                ' On a form they may touch controls directly.
                RaiseEvent BCM__Raw_InsertCompleted(Me, New BCM__Raw_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oStart and oEnd are written as xsd:dateTime values. The Kind of each Date decides
        ''' whether a UTC offset is included, so the same clock time can reach the service as
        ''' different instants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BCM__Total_Count", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BCM__Total_Count(ByVal sCode As String, ByVal SkillSet As String, ByVal oStart As Date, ByVal oEnd As Date) As String
            ' The four values go out in signature order. SkillSet is a plain string element.
            Dim results() As Object = Me.Invoke("BCM__Total_Count", New Object() {sCode, SkillSet, oStart, oEnd})
            ' If results(0) is Nothing, this CType returns Nothing rather than an empty string. A
            ' caller that calls string methods on the reply must test for Nothing first.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form sends the four values without a userState.
        ''' </summary>
        Public Overloads Sub BCM__Total_CountAsync(ByVal sCode As String, ByVal SkillSet As String, ByVal oStart As Date, ByVal oEnd As Date)
            Me.BCM__Total_CountAsync(sCode, SkillSet, oStart, oEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' The dates are serialized with the same rules as in the blocking form, so their Kind
        ''' matters here too.
        ''' </summary>
        Public Overloads Sub BCM__Total_CountAsync(ByVal sCode As String, ByVal SkillSet As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.BCM__Total_CountOperationCompleted Is Nothing) Then
                ' Bound once to OnBCM__Total_CountOperationCompleted.
                Me.BCM__Total_CountOperationCompleted = AddressOf Me.OnBCM__Total_CountOperationCompleted
            End If
            ' Nothing here checks that oStart comes before oEnd. Both Dates go out as given, and
            ' any such check is left to the service.
            Me.InvokeAsync("BCM__Total_Count", New Object() {sCode, SkillSet, oStart, oEnd}, Me.BCM__Total_CountOperationCompleted, userState)
        End Sub
        
        Private Sub OnBCM__Total_CountOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when no handler is attached.
            If (Not (Me.BCM__Total_CountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply at position 0 reaches the handlers as the service sent it, with
                ' no trimming or parsing in between.
                RaiseEvent BCM__Total_CountCompleted(Me, New BCM__Total_CountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sData is one string element. Any structure inside it is left for the service to parse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Lanrilix_D_AddNew", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Lanrilix_D_AddNew(ByVal sCode As String, ByVal sData As String) As Boolean
            ' sData goes out as element text. The serializer escapes characters such as < and &,
            ' so markup inside the string arrives as text, not as XML structure.
            Dim results() As Object = Me.Invoke("Lanrilix_D_AddNew", New Object() {sCode, sData})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes both strings without a userState.
        ''' </summary>
        Public Overloads Sub Lanrilix_D_AddNewAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Lanrilix_D_AddNewAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Lanrilix_D_AddNewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Lanrilix_D_AddNewOperationCompleted Is Nothing) Then
                ' The delegate is created once per instance and kept in
                ' Lanrilix_D_AddNewOperationCompleted.
                Me.Lanrilix_D_AddNewOperationCompleted = AddressOf Me.OnLanrilix_D_AddNewOperationCompleted
            End If
            ' The array matches Lanrilix_D_AddNew: sCode first, then sData.
            Me.InvokeAsync("Lanrilix_D_AddNew", New Object() {sCode, sData}, Me.Lanrilix_D_AddNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnLanrilix_D_AddNewOperationCompleted(ByVal arg As Object)
            ' The reply is discarded if no handler is attached.
            If (Not (Me.Lanrilix_D_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run in the order they were attached, all with the same event data
                ' object.
                RaiseEvent Lanrilix_D_AddNewCompleted(Me, New Lanrilix_D_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This returns a String where Lanrilix_D_AddNew returns a Boolean, so callers get text back
        ''' rather than a success flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SubArea_AddNew", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubArea_AddNew(ByVal sCode As String, ByVal sState As String, ByVal sCity As String) As String
            ' sState and sCity are sent as separate elements, in that order.
            Dim results() As Object = Me.Invoke("SubArea_AddNew", New Object() {sCode, sState, sCity})
            ' A Nothing reply stays Nothing after this CType; it does not become an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes the three strings without a userState.
        ''' </summary>
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String)
            ' Forwards sState and sCity in the same order and adds Nothing as userState.
            Me.SubArea_AddNewAsync(sCode, sState, sCity, Nothing)
        End Sub
        
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String, ByVal userState As Object)
            If (Me.SubArea_AddNewOperationCompleted Is Nothing) Then
                ' Bound once to OnSubArea_AddNewOperationCompleted.
                Me.SubArea_AddNewOperationCompleted = AddressOf Me.OnSubArea_AddNewOperationCompleted
            End If
            ' Swapping sState and sCity in this array would compile but send each value under the
            ' other's element name.
            Me.InvokeAsync("SubArea_AddNew", New Object() {sCode, sState, sCity}, Me.SubArea_AddNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubArea_AddNewOperationCompleted(ByVal arg As Object)
            ' The reply is lost when nobody is subscribed.
            If (Not (Me.SubArea_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set instead of throwing when the request fails, so handlers see
                ' failures only through the event data.
                RaiseEvent SubArea_AddNewCompleted(Me, New SubArea_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a separate operation from Dispatch_Center__Load_v3, with its own action and
        ''' event, although both take the same two strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Load(ByVal sCode As String, ByVal sData As String) As String
            ' The name "Dispatch_Center__Load" is what selects this operation's metadata. A typo
            ' in the string compiles but fails when the call runs.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Load", New Object() {sCode, sData})
            ' The String reply is returned without change.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Dispatch_Center__LoadAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Dispatch_Center__LoadOperationCompleted Is Nothing) Then
                ' Bound once to OnDispatch_Center__LoadOperationCompleted.
                Me.Dispatch_Center__LoadOperationCompleted = AddressOf Me.OnDispatch_Center__LoadOperationCompleted
            End If
            ' This goes to the original Load operation. Callers that want v3 must call
            ' Dispatch_Center__Load_v3Async instead, because the arguments alone do not choose
            ' between the two.
            Me.InvokeAsync("Dispatch_Center__Load", New Object() {sCode, sData}, Me.Dispatch_Center__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__LoadOperationCompleted(ByVal arg As Object)
            ' The reply is discarded without a subscriber.
            If (Not (Me.Dispatch_Center__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler thread is the one whose context was current at the ...Async call,
                ' not a network thread.
                RaiseEvent Dispatch_Center__LoadCompleted(Me, New Dispatch_Center__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as Dispatch_Center__Load. Only the method name and action string select
        ''' the other operation on the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Load_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Load_v3(ByVal sCode As String, ByVal sData As String) As String
            ' "Dispatch_Center__Load_v3" must match this function's name exactly for Invoke to
            ' find its attribute.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Load_v3", New Object() {sCode, sData})
            ' If the reply is Nothing, the caller gets Nothing back.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Load_v3Async(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Dispatch_Center__Load_v3Async(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Dispatch_Center__Load_v3Async(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Load_v3OperationCompleted Is Nothing) Then
                ' Bound once to OnDispatch_Center__Load_v3OperationCompleted.
                Me.Dispatch_Center__Load_v3OperationCompleted = AddressOf Me.OnDispatch_Center__Load_v3OperationCompleted
            End If
            ' The array layout is the same as for Dispatch_Center__Load; only the operation name
            ' differs.
            Me.InvokeAsync("Dispatch_Center__Load_v3", New Object() {sCode, sData}, Me.Dispatch_Center__Load_v3OperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Load_v3OperationCompleted(ByVal arg As Object)
            ' The reply is dropped when no handler is attached.
            If (Not (Me.Dispatch_Center__Load_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event data carries Cancelled along with the reply, so a handler can ignore
                ' replies for calls it stopped.
                RaiseEvent Dispatch_Center__Load_v3Completed(Me, New Dispatch_Center__Load_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This returns a String rather than a Boolean; the reply is text for the caller to read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Update_DLocs", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_DLocs(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String) As String
            ' sLoc and DLocs go out as the second and third elements, in that order.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs})
            ' The reply is returned exactly as received.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes three strings without a userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String)
            ' Adds Nothing as userState.
            Me.Dispatch_Center__Update_DLocsAsync(sCode, sLoc, DLocs, Nothing)
        End Sub
        
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_DLocsOperationCompleted Is Nothing) Then
                ' Bound once to OnDispatch_Center__Update_DLocsOperationCompleted.
                Me.Dispatch_Center__Update_DLocsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_DLocsOperationCompleted
            End If
            ' The array holds sCode, sLoc and DLocs in the blocking function's order.
            Me.InvokeAsync("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs}, Me.Dispatch_Center__Update_DLocsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_DLocsOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.Dispatch_Center__Update_DLocsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply reaches the handlers through position 0 of Results.
                RaiseEvent Dispatch_Center__Update_DLocsCompleted(Me, New Dispatch_Center__Update_DLocsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The third parameter is named DLocs here as in Dispatch_Center__Update_DLocs. Its name is
        ''' its element name in the request, so it must stay as it is. The reply is a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Update_FLocs", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_FLocs(ByVal sCode As String, ByVal sCenter As String, ByVal DLocs As String, ByVal sWho As String) As Boolean
            ' The four values go in signature order, with sWho last.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_FLocs", New Object() {sCode, sCenter, DLocs, sWho})
            ' Position 0 holds the Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes four strings without a userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_FLocsAsync(ByVal sCode As String, ByVal sCenter As String, ByVal DLocs As String, ByVal sWho As String)
            ' Forwards all four values and adds Nothing as userState.
            Me.Dispatch_Center__Update_FLocsAsync(sCode, sCenter, DLocs, sWho, Nothing)
        End Sub
        
        Public Overloads Sub Dispatch_Center__Update_FLocsAsync(ByVal sCode As String, ByVal sCenter As String, ByVal DLocs As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_FLocsOperationCompleted Is Nothing) Then
                ' Bound once to OnDispatch_Center__Update_FLocsOperationCompleted.
                Me.Dispatch_Center__Update_FLocsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_FLocsOperationCompleted
            End If
            ' The parameter names here do not shape the XML. Only the blocking function's names
            ' do, so renaming a parameter of this sub changes nothing on the wire.
            Me.InvokeAsync("Dispatch_Center__Update_FLocs", New Object() {sCode, sCenter, DLocs, sWho}, Me.Dispatch_Center__Update_FLocsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_FLocsOperationCompleted(ByVal arg As Object)
            ' The reply is dropped without a subscriber.
            If (Not (Me.Dispatch_Center__Update_FLocsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Every handler attached at this moment is called, in the order it was attached.
                RaiseEvent Dispatch_Center__Update_FLocsCompleted(Me, New Dispatch_Center__Update_FLocsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sLoc picks the center and sSettings carries the settings as one string. The String reply
        ''' comes back unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Update_Settings", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_Settings(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String) As String
            ' sLoc comes second and sSettings third. The service receives them under those element
            ' names.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes three strings without a userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String)
            ' Adds Nothing as userState.
            Me.Dispatch_Center__Update_SettingsAsync(sCode, sLoc, sSettings, Nothing)
        End Sub
        
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_SettingsOperationCompleted Is Nothing) Then
                ' Bound once to OnDispatch_Center__Update_SettingsOperationCompleted.
                Me.Dispatch_Center__Update_SettingsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_SettingsOperationCompleted
            End If
            ' This sends to the original settings operation, not to the v2 one.
            Me.InvokeAsync("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings}, Me.Dispatch_Center__Update_SettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_SettingsOperationCompleted(ByVal arg As Object)
            ' The String reply is lost when no handler is attached.
            If (Not (Me.Dispatch_Center__Update_SettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply is forwarded in Results with no change.
                RaiseEvent Dispatch_Center__Update_SettingsCompleted(Me, New Dispatch_Center__Update_SettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike Dispatch_Center__Update_Settings, this takes sID instead of sLoc and adds two
        ''' flag values. oFlagged_Active is written as the text true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Update_Settings_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_Settings_v2(ByVal sCode As String, ByVal sID As String, ByVal sSettings As String, ByVal oFlagged_Active As Boolean, ByVal sFlagged_Profiles As String) As String
            ' The five values keep the signature order, with the Boolean fourth.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_Settings_v2", New Object() {sCode, sID, sSettings, oFlagged_Active, sFlagged_Profiles})
            ' If results(0) is Nothing, the caller receives Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes the five values without a userState.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_Settings_v2Async(ByVal sCode As String, ByVal sID As String, ByVal sSettings As String, ByVal oFlagged_Active As Boolean, ByVal sFlagged_Profiles As String)
            ' Forwards the five values in order and adds Nothing as userState.
            Me.Dispatch_Center__Update_Settings_v2Async(sCode, sID, sSettings, oFlagged_Active, sFlagged_Profiles, Nothing)
        End Sub
        
        Public Overloads Sub Dispatch_Center__Update_Settings_v2Async(ByVal sCode As String, ByVal sID As String, ByVal sSettings As String, ByVal oFlagged_Active As Boolean, ByVal sFlagged_Profiles As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_Settings_v2OperationCompleted Is Nothing) Then
                ' Bound once to OnDispatch_Center__Update_Settings_v2OperationCompleted.
                Me.Dispatch_Center__Update_Settings_v2OperationCompleted = AddressOf Me.OnDispatch_Center__Update_Settings_v2OperationCompleted
            End If
            ' oFlagged_Active is boxed as a Boolean in the fourth slot, matching the blocking
            ' function's fourth parameter.
            Me.InvokeAsync("Dispatch_Center__Update_Settings_v2", New Object() {sCode, sID, sSettings, oFlagged_Active, sFlagged_Profiles}, Me.Dispatch_Center__Update_Settings_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_Settings_v2OperationCompleted(ByVal arg As Object)
            ' The reply is discarded without a subscriber.
            If (Not (Me.Dispatch_Center__Update_Settings_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers see the String reply together with Error and Cancelled.
                RaiseEvent Dispatch_Center__Update_Settings_v2Completed(Me, New Dispatch_Center__Update_Settings_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sEmail is sent as plain text inside the SOAP body. The String reply is returned as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Lost_Username_Password", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Lost_Username_Password(ByVal sCode As String, ByVal sEmail As String) As String
            ' Both values go out as string elements, sCode first, then sEmail.
            Dim results() As Object = Me.Invoke("Lost_Username_Password", New Object() {sCode, sEmail})
            ' The String reply passes through unchanged; this code does not inspect it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Lost_Username_PasswordAsync(ByVal sCode As String, ByVal sEmail As String)
            ' Adds Nothing as userState.
            Me.Lost_Username_PasswordAsync(sCode, sEmail, Nothing)
        End Sub
        
        Public Overloads Sub Lost_Username_PasswordAsync(ByVal sCode As String, ByVal sEmail As String, ByVal userState As Object)
            If (Me.Lost_Username_PasswordOperationCompleted Is Nothing) Then
                ' Bound once to OnLost_Username_PasswordOperationCompleted.
                Me.Lost_Username_PasswordOperationCompleted = AddressOf Me.OnLost_Username_PasswordOperationCompleted
            End If
            ' The array order follows Lost_Username_Password: sCode, then sEmail.
            Me.InvokeAsync("Lost_Username_Password", New Object() {sCode, sEmail}, Me.Lost_Username_PasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnLost_Username_PasswordOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when nobody is subscribed.
            If (Not (Me.Lost_Username_PasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler's own exceptions are not caught here.
                RaiseEvent Lost_Username_PasswordCompleted(Me, New Lost_Username_PasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is a Long. A Nothing result would convert to 0 in the CType below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__New_File", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__New_File(ByVal sCode As String, ByVal sFile As String) As Long
            ' sFile is sent as one string element after sCode.
            Dim results() As Object = Me.Invoke("Franminder__New_File", New Object() {sCode, sFile})
            ' A Long covers replies up to 9,223,372,036,854,775,807, the same range as xsd:long,
            ' so any valid long reply fits.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__New_FileAsync(ByVal sCode As String, ByVal sFile As String)
            ' Adds Nothing as userState.
            Me.Franminder__New_FileAsync(sCode, sFile, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__New_FileAsync(ByVal sCode As String, ByVal sFile As String, ByVal userState As Object)
            If (Me.Franminder__New_FileOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__New_FileOperationCompleted.
                Me.Franminder__New_FileOperationCompleted = AddressOf Me.OnFranminder__New_FileOperationCompleted
            End If
            ' The Long reply arrives later at position 0 of the completion's Results.
            Me.InvokeAsync("Franminder__New_File", New Object() {sCode, sFile}, Me.Franminder__New_FileOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__New_FileOperationCompleted(ByVal arg As Object)
            ' The reply is discarded without a subscriber.
            If (Not (Me.Franminder__New_FileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the Long in the event data, not as a return value.
                RaiseEvent Franminder__New_FileCompleted(Me, New Franminder__New_FileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sData is a single string. The reply is only a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__WS__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' "Franminder__WS__Update" picks this operation. The Franminder__Update operation has
            ' the same parameters under another name.
            Dim results() As Object = Me.Invoke("Franminder__WS__Update", New Object() {sCode, sData})
            ' The reply is read from position 0 as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Franminder__WS__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__WS__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__WS__UpdateOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__WS__UpdateOperationCompleted.
                Me.Franminder__WS__UpdateOperationCompleted = AddressOf Me.OnFranminder__WS__UpdateOperationCompleted
            End If
            ' The array holds sCode and sData in signature order.
            Me.InvokeAsync("Franminder__WS__Update", New Object() {sCode, sData}, Me.Franminder__WS__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__UpdateOperationCompleted(ByVal arg As Object)
            ' The reply is dropped if no handler is attached.
            If (Not (Me.Franminder__WS__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers inside Results.
                RaiseEvent Franminder__WS__UpdateCompleted(Me, New Franminder__WS__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This returns a Long where Franminder__WS__Update returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__WS__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' Same inputs as Franminder__WS__Update, but this call targets the insert operation.
            Dim results() As Object = Me.Invoke("Franminder__WS__Insert", New Object() {sCode, sData})
            ' If results(0) were Nothing, this CType would give 0.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Franminder__WS__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__WS__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__WS__InsertOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__WS__InsertOperationCompleted.
                Me.Franminder__WS__InsertOperationCompleted = AddressOf Me.OnFranminder__WS__InsertOperationCompleted
            End If
            ' The Long reply comes back at position 0 of the completion's Results.
            Me.InvokeAsync("Franminder__WS__Insert", New Object() {sCode, sData}, Me.Franminder__WS__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__InsertOperationCompleted(ByVal arg As Object)
            ' The reply is lost without a subscriber.
            If (Not (Me.Franminder__WS__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Long through the event data.
                RaiseEvent Franminder__WS__InsertCompleted(Me, New Franminder__WS__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lAutoNum goes out as a Long, and the reply is narrowed to Integer by CType. A reply
        ''' outside the Integer range would throw OverflowException here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__WS__Check_Out", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Check_Out(ByVal sCode As String, ByVal lAutoNum As Long) As Integer
            ' lAutoNum is boxed as a Long. Any Long value the caller holds is accepted here; the
            ' range up to 9,223,372,036,854,775,807 is checked only by what the service accepts.
            Dim results() As Object = Me.Invoke("Franminder__WS__Check_Out", New Object() {sCode, lAutoNum})
            ' Position 0 is read as an Integer, the declared reply type.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' This form takes the two values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__Check_OutAsync(ByVal sCode As String, ByVal lAutoNum As Long)
            ' Adds Nothing as userState.
            Me.Franminder__WS__Check_OutAsync(sCode, lAutoNum, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__WS__Check_OutAsync(ByVal sCode As String, ByVal lAutoNum As Long, ByVal userState As Object)
            If (Me.Franminder__WS__Check_OutOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__WS__Check_OutOperationCompleted.
                Me.Franminder__WS__Check_OutOperationCompleted = AddressOf Me.OnFranminder__WS__Check_OutOperationCompleted
            End If
            ' lAutoNum sits in the second slot as a Long, the same type as in the blocking
            ' function.
            Me.InvokeAsync("Franminder__WS__Check_Out", New Object() {sCode, lAutoNum}, Me.Franminder__WS__Check_OutOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__Check_OutOperationCompleted(ByVal arg As Object)
            ' The Integer reply is dropped without a subscriber.
            If (Not (Me.Franminder__WS__Check_OutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer reply reaches handlers at position 0 of Results.
                RaiseEvent Franminder__WS__Check_OutCompleted(Me, New Franminder__WS__Check_OutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes the same lAutoNum Long as Franminder__WS__Check_Out and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__WS__Load__Single", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Load__Single(ByVal sCode As String, ByVal lAutoNum As Long) As String
            ' The same two values as Franminder__WS__Check_Out, sent under this operation's own
            ' action.
            Dim results() As Object = Me.Invoke("Franminder__WS__Load__Single", New Object() {sCode, lAutoNum})
            ' A Nothing reply gives the caller Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes the two values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__Load__SingleAsync(ByVal sCode As String, ByVal lAutoNum As Long)
            ' Adds Nothing as userState.
            Me.Franminder__WS__Load__SingleAsync(sCode, lAutoNum, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__WS__Load__SingleAsync(ByVal sCode As String, ByVal lAutoNum As Long, ByVal userState As Object)
            If (Me.Franminder__WS__Load__SingleOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__WS__Load__SingleOperationCompleted.
                Me.Franminder__WS__Load__SingleOperationCompleted = AddressOf Me.OnFranminder__WS__Load__SingleOperationCompleted
            End If
            ' The array holds sCode and the Long lAutoNum, in that order.
            Me.InvokeAsync("Franminder__WS__Load__Single", New Object() {sCode, lAutoNum}, Me.Franminder__WS__Load__SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__Load__SingleOperationCompleted(ByVal arg As Object)
            ' The reply is discarded when no handler is attached.
            If (Not (Me.Franminder__WS__Load__SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply is passed on in Results as received.
                RaiseEvent Franminder__WS__Load__SingleCompleted(Me, New Franminder__WS__Load__SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sID and sDept are both strings and go out in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__WS__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__WS__Load(ByVal sCode As String, ByVal sID As String, ByVal sDept As String) As String
            ' All three values are strings and are sent as element text.
            Dim results() As Object = Me.Invoke("Franminder__WS__Load", New Object() {sCode, sID, sDept})
            ' The reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes three strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__WS__LoadAsync(ByVal sCode As String, ByVal sID As String, ByVal sDept As String)
            ' Adds Nothing as userState.
            Me.Franminder__WS__LoadAsync(sCode, sID, sDept, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__WS__LoadAsync(ByVal sCode As String, ByVal sID As String, ByVal sDept As String, ByVal userState As Object)
            If (Me.Franminder__WS__LoadOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__WS__LoadOperationCompleted.
                Me.Franminder__WS__LoadOperationCompleted = AddressOf Me.OnFranminder__WS__LoadOperationCompleted
            End If
            ' The array follows the blocking order: sCode, sID, sDept.
            Me.InvokeAsync("Franminder__WS__Load", New Object() {sCode, sID, sDept}, Me.Franminder__WS__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__WS__LoadOperationCompleted(ByVal arg As Object)
            ' The reply is dropped without a subscriber.
            If (Not (Me.Franminder__WS__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the String reply from the event data.
                RaiseEvent Franminder__WS__LoadCompleted(Me, New Franminder__WS__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same parameter names and order as Franminder__WS__Load, but it is a
        ''' different operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Group__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Group__Load(ByVal sCode As String, ByVal sID As String, ByVal sDept As String) As String
            ' Only the name "Franminder__Group__Load" separates this request from the WS__Load
            ' one.
            Dim results() As Object = Me.Invoke("Franminder__Group__Load", New Object() {sCode, sID, sDept})
            ' A Nothing reply stays Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes three strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__LoadAsync(ByVal sCode As String, ByVal sID As String, ByVal sDept As String)
            ' Adds Nothing as userState.
            Me.Franminder__Group__LoadAsync(sCode, sID, sDept, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Group__LoadAsync(ByVal sCode As String, ByVal sID As String, ByVal sDept As String, ByVal userState As Object)
            If (Me.Franminder__Group__LoadOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Group__LoadOperationCompleted.
                Me.Franminder__Group__LoadOperationCompleted = AddressOf Me.OnFranminder__Group__LoadOperationCompleted
            End If
            ' Same array layout as Franminder__WS__LoadAsync, under a different operation name.
            Me.InvokeAsync("Franminder__Group__Load", New Object() {sCode, sID, sDept}, Me.Franminder__Group__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Group__LoadOperationCompleted(ByVal arg As Object)
            ' The reply is discarded when nobody is subscribed.
            If (Not (Me.Franminder__Group__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply reaches handlers through Results.
                RaiseEvent Franminder__Group__LoadCompleted(Me, New Franminder__Group__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID is a String here, while Franminder__Update_WebVisit and Franminder__Broadcast send
        ''' lID as a Long. Its element carries text, not an xsd:long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Group__Remove", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Group__Remove(ByVal sCode As String, ByVal lID As String) As Boolean
            ' lID is boxed as a String, so any text the caller passes, numeric or not, goes out
            ' unchanged.
            Dim results() As Object = Me.Invoke("Franminder__Group__Remove", New Object() {sCode, lID})
            ' The reply is read as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__RemoveAsync(ByVal sCode As String, ByVal lID As String)
            ' Adds Nothing as userState.
            Me.Franminder__Group__RemoveAsync(sCode, lID, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Group__RemoveAsync(ByVal sCode As String, ByVal lID As String, ByVal userState As Object)
            If (Me.Franminder__Group__RemoveOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Group__RemoveOperationCompleted.
                Me.Franminder__Group__RemoveOperationCompleted = AddressOf Me.OnFranminder__Group__RemoveOperationCompleted
            End If
            ' lID stays a String in this array, the same type as in the blocking function.
            Me.InvokeAsync("Franminder__Group__Remove", New Object() {sCode, lID}, Me.Franminder__Group__RemoveOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Group__RemoveOperationCompleted(ByVal arg As Object)
            ' The reply is dropped if no handler is attached.
            If (Not (Me.Franminder__Group__RemoveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the Boolean in the event data.
                RaiseEvent Franminder__Group__RemoveCompleted(Me, New Franminder__Group__RemoveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is a Long. CType of a Nothing result would give 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Group__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Group__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sData is the only content besides sCode.
            Dim results() As Object = Me.Invoke("Franminder__Group__Insert", New Object() {sCode, sData})
            ' Position 0 is read as a Long.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Franminder__Group__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Group__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__Group__InsertOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Group__InsertOperationCompleted.
                Me.Franminder__Group__InsertOperationCompleted = AddressOf Me.OnFranminder__Group__InsertOperationCompleted
            End If
            ' The Long reply comes back at position 0 of the completion's Results.
            Me.InvokeAsync("Franminder__Group__Insert", New Object() {sCode, sData}, Me.Franminder__Group__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Group__InsertOperationCompleted(ByVal arg As Object)
            ' The reply is lost without a subscriber.
            If (Not (Me.Franminder__Group__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Long through the event data.
                RaiseEvent Franminder__Group__InsertCompleted(Me, New Franminder__Group__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same inputs as Franminder__Group__Insert but returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Group__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Group__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Same two strings as Franminder__Group__Insert, sent to the update operation.
            Dim results() As Object = Me.Invoke("Franminder__Group__Update", New Object() {sCode, sData})
            ' The reply is read as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Group__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Franminder__Group__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Group__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__Group__UpdateOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Group__UpdateOperationCompleted.
                Me.Franminder__Group__UpdateOperationCompleted = AddressOf Me.OnFranminder__Group__UpdateOperationCompleted
            End If
            ' The array order is sCode, then sData.
            Me.InvokeAsync("Franminder__Group__Update", New Object() {sCode, sData}, Me.Franminder__Group__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Group__UpdateOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when no handler is attached.
            If (Not (Me.Franminder__Group__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers at position 0 of Results.
                RaiseEvent Franminder__Group__UpdateCompleted(Me, New Franminder__Group__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sID is a string and lID a Long; both are sent, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Update_WebVisit", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Update_WebVisit(ByVal sCode As String, ByVal sID As String, ByVal lID As Long) As Boolean
            ' Three values go out: two string elements and the Long lID last.
            Dim results() As Object = Me.Invoke("Franminder__Update_WebVisit", New Object() {sCode, sID, lID})
            ' Position 0 holds the Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes the three values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Update_WebVisitAsync(ByVal sCode As String, ByVal sID As String, ByVal lID As Long)
            ' Adds Nothing as userState.
            Me.Franminder__Update_WebVisitAsync(sCode, sID, lID, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Update_WebVisitAsync(ByVal sCode As String, ByVal sID As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.Franminder__Update_WebVisitOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Update_WebVisitOperationCompleted.
                Me.Franminder__Update_WebVisitOperationCompleted = AddressOf Me.OnFranminder__Update_WebVisitOperationCompleted
            End If
            ' sID stays a String and lID a Long here, matching the blocking function.
            Me.InvokeAsync("Franminder__Update_WebVisit", New Object() {sCode, sID, lID}, Me.Franminder__Update_WebVisitOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Update_WebVisitOperationCompleted(ByVal arg As Object)
            ' The reply is discarded without a subscriber.
            If (Not (Me.Franminder__Update_WebVisitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the Boolean from the event data.
                RaiseEvent Franminder__Update_WebVisitCompleted(Me, New Franminder__Update_WebVisitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes one data string and returns a Boolean, the same as Franminder__WS__Update but
        ''' under a different action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' The action string and the name in this call are the only things that keep this
            ' request apart from Franminder__WS__Update.
            Dim results() As Object = Me.Invoke("Franminder__Update", New Object() {sCode, sData})
            ' Position 0 is read as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Franminder__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__UpdateOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__UpdateOperationCompleted.
                Me.Franminder__UpdateOperationCompleted = AddressOf Me.OnFranminder__UpdateOperationCompleted
            End If
            ' The array holds sCode and sData.
            Me.InvokeAsync("Franminder__Update", New Object() {sCode, sData}, Me.Franminder__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__UpdateOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when no handler is attached.
            If (Not (Me.Franminder__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers in Results.
                RaiseEvent Franminder__UpdateCompleted(Me, New Franminder__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' my_id is the only key sent besides sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Reminders__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Reminders__Load(ByVal sCode As String, ByVal my_id As String) As String
            ' my_id goes out under the element name my_id, underscore included.
            Dim results() As Object = Me.Invoke("Franminder__Reminders__Load", New Object() {sCode, my_id})
            ' A Nothing reply gives Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Reminders__LoadAsync(ByVal sCode As String, ByVal my_id As String)
            ' Adds Nothing as userState.
            Me.Franminder__Reminders__LoadAsync(sCode, my_id, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Reminders__LoadAsync(ByVal sCode As String, ByVal my_id As String, ByVal userState As Object)
            If (Me.Franminder__Reminders__LoadOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Reminders__LoadOperationCompleted.
                Me.Franminder__Reminders__LoadOperationCompleted = AddressOf Me.OnFranminder__Reminders__LoadOperationCompleted
            End If
            ' The array holds sCode and my_id, in that order.
            Me.InvokeAsync("Franminder__Reminders__Load", New Object() {sCode, my_id}, Me.Franminder__Reminders__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Reminders__LoadOperationCompleted(ByVal arg As Object)
            ' The reply is discarded when nobody is subscribed.
            If (Not (Me.Franminder__Reminders__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the String reply from the event data.
                RaiseEvent Franminder__Reminders__LoadCompleted(Me, New Franminder__Reminders__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same inputs as Franminder__Reminders__Load and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Reminders__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Reminders__Insert(ByVal sCode As String, ByVal my_id As String) As Boolean
            ' Same two values as Franminder__Reminders__Load, sent to the insert operation.
            Dim results() As Object = Me.Invoke("Franminder__Reminders__Insert", New Object() {sCode, my_id})
            ' The reply is read as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Reminders__InsertAsync(ByVal sCode As String, ByVal my_id As String)
            ' Adds Nothing as userState.
            Me.Franminder__Reminders__InsertAsync(sCode, my_id, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Reminders__InsertAsync(ByVal sCode As String, ByVal my_id As String, ByVal userState As Object)
            If (Me.Franminder__Reminders__InsertOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Reminders__InsertOperationCompleted.
                Me.Franminder__Reminders__InsertOperationCompleted = AddressOf Me.OnFranminder__Reminders__InsertOperationCompleted
            End If
            ' The array order is sCode, then my_id.
            Me.InvokeAsync("Franminder__Reminders__Insert", New Object() {sCode, my_id}, Me.Franminder__Reminders__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Reminders__InsertOperationCompleted(ByVal arg As Object)
            ' The reply is dropped without a subscriber.
            If (Not (Me.Franminder__Reminders__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers through Results.
                RaiseEvent Franminder__Reminders__InsertCompleted(Me, New Franminder__Reminders__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sReminder is sent third, after my_id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Reminders__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Reminders__Update(ByVal sCode As String, ByVal my_id As String, ByVal sReminder As String) As Boolean
            ' The three strings go out in signature order.
            Dim results() As Object = Me.Invoke("Franminder__Reminders__Update", New Object() {sCode, my_id, sReminder})
            ' Position 0 holds the Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes three strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Reminders__UpdateAsync(ByVal sCode As String, ByVal my_id As String, ByVal sReminder As String)
            ' Adds Nothing as userState.
            Me.Franminder__Reminders__UpdateAsync(sCode, my_id, sReminder, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Reminders__UpdateAsync(ByVal sCode As String, ByVal my_id As String, ByVal sReminder As String, ByVal userState As Object)
            If (Me.Franminder__Reminders__UpdateOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Reminders__UpdateOperationCompleted.
                Me.Franminder__Reminders__UpdateOperationCompleted = AddressOf Me.OnFranminder__Reminders__UpdateOperationCompleted
            End If
            ' sReminder takes the third slot, matching the blocking function.
            Me.InvokeAsync("Franminder__Reminders__Update", New Object() {sCode, my_id, sReminder}, Me.Franminder__Reminders__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Reminders__UpdateOperationCompleted(ByVal arg As Object)
            ' The reply is discarded when no handler is attached.
            If (Not (Me.Franminder__Reminders__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Boolean reply in the event data.
                RaiseEvent Franminder__Reminders__UpdateCompleted(Me, New Franminder__Reminders__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This returns a Long, like Franminder__WS__Insert and Franminder__Group__Insert.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sData goes out as one string element after sCode.
            Dim results() As Object = Me.Invoke("Franminder__Insert", New Object() {sCode, sData})
            ' If results(0) were Nothing, this would give 0.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Franminder__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Franminder__InsertOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__InsertOperationCompleted.
                Me.Franminder__InsertOperationCompleted = AddressOf Me.OnFranminder__InsertOperationCompleted
            End If
            ' The Long reply comes back at position 0 of the completion's Results.
            Me.InvokeAsync("Franminder__Insert", New Object() {sCode, sData}, Me.Franminder__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__InsertOperationCompleted(ByVal arg As Object)
            ' The reply is lost without a subscriber.
            If (Not (Me.Franminder__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the Long through the event data.
                RaiseEvent Franminder__InsertCompleted(Me, New Franminder__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sPer_Id is a string. The reply is a single String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Personnel__GetData_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__GetData_Secure(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' The element for the second value is named sPer_Id, exactly as the parameter is
            ' spelled.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__GetData_Secure", New Object() {sCode, sPer_Id})
            ' A Nothing reply stays Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String)
            ' Adds Nothing as userState.
            Me.Franminder__Personnel__GetData_SecureAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Franminder__Personnel__GetData_SecureOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Personnel__GetData_SecureOperationCompleted.
                Me.Franminder__Personnel__GetData_SecureOperationCompleted = AddressOf Me.OnFranminder__Personnel__GetData_SecureOperationCompleted
            End If
            ' The array holds sCode and sPer_Id.
            Me.InvokeAsync("Franminder__Personnel__GetData_Secure", New Object() {sCode, sPer_Id}, Me.Franminder__Personnel__GetData_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__GetData_SecureOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when nobody is subscribed.
            If (Not (Me.Franminder__Personnel__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply reaches handlers at position 0 of Results.
                RaiseEvent Franminder__Personnel__GetData_SecureCompleted(Me, New Franminder__Personnel__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same inputs as Franminder__Personnel__GetData_Secure but is a separate
        ''' operation with its own event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Personnel__GetData_Secure__New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__GetData_Secure__New(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' Only the operation name differs from Franminder__Personnel__GetData_Secure, so a
            ' mistyped name here would send the request to the wrong operation or fail.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__GetData_Secure__New", New Object() {sCode, sPer_Id})
            ' The reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__GetData_Secure__NewAsync(ByVal sCode As String, ByVal sPer_Id As String)
            ' Adds Nothing as userState.
            Me.Franminder__Personnel__GetData_Secure__NewAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Personnel__GetData_Secure__NewAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Franminder__Personnel__GetData_Secure__NewOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Personnel__GetData_Secure__NewOperationCompleted.
                Me.Franminder__Personnel__GetData_Secure__NewOperationCompleted = AddressOf Me.OnFranminder__Personnel__GetData_Secure__NewOperationCompleted
            End If
            ' Same layout as the older personnel read, under the __New operation name.
            Me.InvokeAsync("Franminder__Personnel__GetData_Secure__New", New Object() {sCode, sPer_Id}, Me.Franminder__Personnel__GetData_Secure__NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__GetData_Secure__NewOperationCompleted(ByVal arg As Object)
            ' The reply is discarded without a subscriber.
            If (Not (Me.Franminder__Personnel__GetData_Secure__NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the String reply in the event data.
                RaiseEvent Franminder__Personnel__GetData_Secure__NewCompleted(Me, New Franminder__Personnel__GetData_Secure__NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sDept is sent third. The reply is a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Personnel__Update_Department", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__Update_Department(ByVal sCode As String, ByVal sPer_Id As String, ByVal sDept As String) As Boolean
            ' sPer_Id comes second and sDept third.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__Update_Department", New Object() {sCode, sPer_Id, sDept})
            ' Position 0 is read as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes three strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__Update_DepartmentAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal sDept As String)
            ' Adds Nothing as userState.
            Me.Franminder__Personnel__Update_DepartmentAsync(sCode, sPer_Id, sDept, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Personnel__Update_DepartmentAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal sDept As String, ByVal userState As Object)
            If (Me.Franminder__Personnel__Update_DepartmentOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Personnel__Update_DepartmentOperationCompleted.
                Me.Franminder__Personnel__Update_DepartmentOperationCompleted = AddressOf Me.OnFranminder__Personnel__Update_DepartmentOperationCompleted
            End If
            ' The array follows the blocking order: sCode, sPer_Id, sDept.
            Me.InvokeAsync("Franminder__Personnel__Update_Department", New Object() {sCode, sPer_Id, sDept}, Me.Franminder__Personnel__Update_DepartmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__Update_DepartmentOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when no handler is attached.
            If (Not (Me.Franminder__Personnel__Update_DepartmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers through Results.
                RaiseEvent Franminder__Personnel__Update_DepartmentCompleted(Me, New Franminder__Personnel__Update_DepartmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Is_Fran is written as the text true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Personnel__Update_Franchisee", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__Update_Franchisee(ByVal sCode As String, ByVal sPer_Id As String, ByVal Is_Fran As Boolean) As Boolean
            ' Is_Fran is boxed as a Boolean in the third slot.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__Update_Franchisee", New Object() {sCode, sPer_Id, Is_Fran})
            ' The reply is read as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes the three values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__Update_FranchiseeAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal Is_Fran As Boolean)
            ' Adds Nothing as userState.
            Me.Franminder__Personnel__Update_FranchiseeAsync(sCode, sPer_Id, Is_Fran, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Personnel__Update_FranchiseeAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal Is_Fran As Boolean, ByVal userState As Object)
            If (Me.Franminder__Personnel__Update_FranchiseeOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Personnel__Update_FranchiseeOperationCompleted.
                Me.Franminder__Personnel__Update_FranchiseeOperationCompleted = AddressOf Me.OnFranminder__Personnel__Update_FranchiseeOperationCompleted
            End If
            ' Is_Fran stays a Boolean here, the same type as in the blocking function.
            Me.InvokeAsync("Franminder__Personnel__Update_Franchisee", New Object() {sCode, sPer_Id, Is_Fran}, Me.Franminder__Personnel__Update_FranchiseeOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__Update_FranchiseeOperationCompleted(ByVal arg As Object)
            ' The reply is discarded when nobody is subscribed.
            If (Not (Me.Franminder__Personnel__Update_FranchiseeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the Boolean from the event data.
                RaiseEvent Franminder__Personnel__Update_FranchiseeCompleted(Me, New Franminder__Personnel__Update_FranchiseeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sInfo is sent as one string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Personnel__Update_Franchisee_Info", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Personnel__Update_Franchisee_Info(ByVal sCode As String, ByVal sPer_Id As String, ByVal sInfo As String) As Boolean
            ' The three strings go out in signature order, sInfo last.
            Dim results() As Object = Me.Invoke("Franminder__Personnel__Update_Franchisee_Info", New Object() {sCode, sPer_Id, sInfo})
            ' Position 0 holds the Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes three strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Personnel__Update_Franchisee_InfoAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal sInfo As String)
            ' Adds Nothing as userState.
            Me.Franminder__Personnel__Update_Franchisee_InfoAsync(sCode, sPer_Id, sInfo, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Personnel__Update_Franchisee_InfoAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal sInfo As String, ByVal userState As Object)
            If (Me.Franminder__Personnel__Update_Franchisee_InfoOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Personnel__Update_Franchisee_InfoOperationCompleted.
                Me.Franminder__Personnel__Update_Franchisee_InfoOperationCompleted = AddressOf Me.OnFranminder__Personnel__Update_Franchisee_InfoOperationCompleted
            End If
            ' The array holds sCode, sPer_Id and sInfo.
            Me.InvokeAsync("Franminder__Personnel__Update_Franchisee_Info", New Object() {sCode, sPer_Id, sInfo}, Me.Franminder__Personnel__Update_Franchisee_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Personnel__Update_Franchisee_InfoOperationCompleted(ByVal arg As Object)
            ' The reply is dropped without a subscriber.
            If (Not (Me.Franminder__Personnel__Update_Franchisee_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers at position 0 of Results.
                RaiseEvent Franminder__Personnel__Update_Franchisee_InfoCompleted(Me, New Franminder__Personnel__Update_Franchisee_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID is a Long here, unlike the String lID of Franminder__Group__Remove.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Broadcast", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Broadcast(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' lID is boxed as a Long and written as a number, not as text.
            Dim results() As Object = Me.Invoke("Franminder__Broadcast", New Object() {sCode, lID})
            ' The reply is read as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes the two values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__BroadcastAsync(ByVal sCode As String, ByVal lID As Long)
            ' Adds Nothing as userState.
            Me.Franminder__BroadcastAsync(sCode, lID, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__BroadcastAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.Franminder__BroadcastOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__BroadcastOperationCompleted.
                Me.Franminder__BroadcastOperationCompleted = AddressOf Me.OnFranminder__BroadcastOperationCompleted
            End If
            ' lID keeps its Long type in this array.
            Me.InvokeAsync("Franminder__Broadcast", New Object() {sCode, lID}, Me.Franminder__BroadcastOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__BroadcastOperationCompleted(ByVal arg As Object)
            ' The reply is discarded when no handler is attached.
            If (Not (Me.Franminder__BroadcastCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Boolean in the event data.
                RaiseEvent Franminder__BroadcastCompleted(Me, New Franminder__BroadcastCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oFrom of type Companys is serialized with the rest of the message, so it has to be
        ''' something XmlSerializer can write.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Broadcast_ByCo", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Broadcast_ByCo(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys) As Boolean
            ' oFrom is placed into the array as the object the caller passed. Its contents are
            ' written when the request is serialized.
            Dim results() As Object = Me.Invoke("Franminder__Broadcast_ByCo", New Object() {sCode, lID, oFrom})
            ' Position 0 holds the Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes the three values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Broadcast_ByCoAsync(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys)
            ' Adds Nothing as userState.
            Me.Franminder__Broadcast_ByCoAsync(sCode, lID, oFrom, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Broadcast_ByCoAsync(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys, ByVal userState As Object)
            If (Me.Franminder__Broadcast_ByCoOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Broadcast_ByCoOperationCompleted.
                Me.Franminder__Broadcast_ByCoOperationCompleted = AddressOf Me.OnFranminder__Broadcast_ByCoOperationCompleted
            End If
            ' oFrom takes the third slot, typed as Companys, as in the blocking function.
            Me.InvokeAsync("Franminder__Broadcast_ByCo", New Object() {sCode, lID, oFrom}, Me.Franminder__Broadcast_ByCoOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Broadcast_ByCoOperationCompleted(ByVal arg As Object)
            ' The reply is dropped without a subscriber.
            If (Not (Me.Franminder__Broadcast_ByCoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers through Results.
                RaiseEvent Franminder__Broadcast_ByCoCompleted(Me, New Franminder__Broadcast_ByCoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the same as Franminder__Broadcast_ByCo plus sPer as a fourth element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Broadcast_ByCo__New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Broadcast_ByCo__New(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys, ByVal sPer As String) As Boolean
            ' sPer is appended after oFrom. Otherwise the array matches
            ' Franminder__Broadcast_ByCo.
            Dim results() As Object = Me.Invoke("Franminder__Broadcast_ByCo__New", New Object() {sCode, lID, oFrom, sPer})
            ' The reply is read as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes the four values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Broadcast_ByCo__NewAsync(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys, ByVal sPer As String)
            ' Adds Nothing as userState.
            Me.Franminder__Broadcast_ByCo__NewAsync(sCode, lID, oFrom, sPer, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Broadcast_ByCo__NewAsync(ByVal sCode As String, ByVal lID As Long, ByVal oFrom As Companys, ByVal sPer As String, ByVal userState As Object)
            If (Me.Franminder__Broadcast_ByCo__NewOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Broadcast_ByCo__NewOperationCompleted.
                Me.Franminder__Broadcast_ByCo__NewOperationCompleted = AddressOf Me.OnFranminder__Broadcast_ByCo__NewOperationCompleted
            End If
            ' The four values keep the blocking order: sCode, lID, oFrom, sPer.
            Me.InvokeAsync("Franminder__Broadcast_ByCo__New", New Object() {sCode, lID, oFrom, sPer}, Me.Franminder__Broadcast_ByCo__NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Broadcast_ByCo__NewOperationCompleted(ByVal arg As Object)
            ' The reply is discarded when nobody is subscribed.
            If (Not (Me.Franminder__Broadcast_ByCo__NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the Boolean from the event data.
                RaiseEvent Franminder__Broadcast_ByCo__NewCompleted(Me, New Franminder__Broadcast_ByCo__NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sCodes and sPerInfo go out with their current values and come back replaced. The String
        ''' return is a separate value, read from index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Login__Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Login__Secure(ByVal sUsername As String, ByVal sPassword As String, ByRef sCodes As String, ByRef sPerInfo As String) As String
            ' This operation and Franminder__Login__Secure_New are the only ones that start with
            ' sUsername and sPassword instead of sCode. Both values go out as plain string
            ' elements in the body.
            Dim results() As Object = Me.Invoke("Franminder__Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo})
            ' Index 1 is sCodes and index 2 is sPerInfo, matching their order in the signature.
            sCodes = CType(results(1),String)
            ' If results(2) is Nothing, sPerInfo becomes Nothing too, and whatever the caller sent
            ' in it is replaced.
            sPerInfo = CType(results(2),String)
            ' The return value is read after both ByRef variables have been set, so they change
            ' even though the caller only sees the string afterwards.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes the four strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String)
            ' Adds Nothing as userState.
            Me.Franminder__Login__SecureAsync(sUsername, sPassword, sCodes, sPerInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' In this form sCodes and sPerInfo are ByVal. The values the service sends back reach only
        ''' the Franminder__Login__SecureCompleted handler, never the caller's variables.
        ''' </summary>
        Public Overloads Sub Franminder__Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String, ByVal userState As Object)
            If (Me.Franminder__Login__SecureOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Login__SecureOperationCompleted.
                Me.Franminder__Login__SecureOperationCompleted = AddressOf Me.OnFranminder__Login__SecureOperationCompleted
            End If
            ' Positions 1 and 2 of the completion's Results correspond to the sCodes and sPerInfo
            ' slots in this array.
            Me.InvokeAsync("Franminder__Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo}, Me.Franminder__Login__SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Login__SecureOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the String reply and both returned strings are lost.
            If (Not (Me.Franminder__Login__SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed whole, so the returned sCodes and sPerInfo travel along with
                ' the reply.
                RaiseEvent Franminder__Login__SecureCompleted(Me, New Franminder__Login__SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same shape as Franminder__Login__Secure but is a distinct operation with
        ''' its own action and event. Both ByRef strings are sent and then overwritten.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Login__Secure_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Login__Secure_New(ByVal sUsername As String, ByVal sPassword As String, ByRef sCodes As String, ByRef sPerInfo As String) As String
            ' Same four slots as Franminder__Login__Secure, sent under the _New operation name.
            Dim results() As Object = Me.Invoke("Franminder__Login__Secure_New", New Object() {sUsername, sPassword, sCodes, sPerInfo})
            ' Results 1 and 2 map to sCodes and sPerInfo, in the same order as in
            ' Franminder__Login__Secure.
            sCodes = CType(results(1),String)
            ' As with sCodes, a Nothing result replaces the caller's sPerInfo with Nothing.
            sPerInfo = CType(results(2),String)
            ' The String reply is read last, after both ByRef variables are set.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes the four strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Login__Secure_NewAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String)
            ' Adds Nothing as userState.
            Me.Franminder__Login__Secure_NewAsync(sUsername, sPassword, sCodes, sPerInfo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The ByRef values returned by the service are available here only through
        ''' Franminder__Login__Secure_NewCompleted.
        ''' </summary>
        Public Overloads Sub Franminder__Login__Secure_NewAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String, ByVal userState As Object)
            If (Me.Franminder__Login__Secure_NewOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Login__Secure_NewOperationCompleted.
                Me.Franminder__Login__Secure_NewOperationCompleted = AddressOf Me.OnFranminder__Login__Secure_NewOperationCompleted
            End If
            ' The array holds the same four values in the same order as the blocking form.
            Me.InvokeAsync("Franminder__Login__Secure_New", New Object() {sUsername, sPassword, sCodes, sPerInfo}, Me.Franminder__Login__Secure_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Login__Secure_NewOperationCompleted(ByVal arg As Object)
            ' The reply and returned strings are dropped when no handler is attached.
            If (Not (Me.Franminder__Login__Secure_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Positions 0 to 2 of Results reach the handlers together.
                RaiseEvent Franminder__Login__Secure_NewCompleted(Me, New Franminder__Login__Secure_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oCompleted is a Boolean filter value sent fourth.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Projects__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Projects__Load(ByVal sCode As String, ByVal my_id As String, ByVal sDept As String, ByVal oCompleted As Boolean) As String
            ' oCompleted is boxed as a Boolean in the fourth slot, after the three strings.
            Dim results() As Object = Me.Invoke("Franminder__Projects__Load", New Object() {sCode, my_id, sDept, oCompleted})
            ' A Nothing reply stays Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes the four values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Projects__LoadAsync(ByVal sCode As String, ByVal my_id As String, ByVal sDept As String, ByVal oCompleted As Boolean)
            ' Adds Nothing as userState.
            Me.Franminder__Projects__LoadAsync(sCode, my_id, sDept, oCompleted, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Projects__LoadAsync(ByVal sCode As String, ByVal my_id As String, ByVal sDept As String, ByVal oCompleted As Boolean, ByVal userState As Object)
            If (Me.Franminder__Projects__LoadOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Projects__LoadOperationCompleted.
                Me.Franminder__Projects__LoadOperationCompleted = AddressOf Me.OnFranminder__Projects__LoadOperationCompleted
            End If
            ' The array follows the blocking order: sCode, my_id, sDept, oCompleted.
            Me.InvokeAsync("Franminder__Projects__Load", New Object() {sCode, my_id, sDept, oCompleted}, Me.Franminder__Projects__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Projects__LoadOperationCompleted(ByVal arg As Object)
            ' The reply is discarded without a subscriber.
            If (Not (Me.Franminder__Projects__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the String reply through Results.
                RaiseEvent Franminder__Projects__LoadCompleted(Me, New Franminder__Projects__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' project_ID is a Long. The reply is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Projects__Load__Single", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Projects__Load__Single(ByVal sCode As String, ByVal project_ID As Long) As String
            ' project_ID is boxed as a Long in the second slot.
            Dim results() As Object = Me.Invoke("Franminder__Projects__Load__Single", New Object() {sCode, project_ID})
            ' The reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes the two values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Projects__Load__SingleAsync(ByVal sCode As String, ByVal project_ID As Long)
            ' Adds Nothing as userState.
            Me.Franminder__Projects__Load__SingleAsync(sCode, project_ID, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Projects__Load__SingleAsync(ByVal sCode As String, ByVal project_ID As Long, ByVal userState As Object)
            If (Me.Franminder__Projects__Load__SingleOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Projects__Load__SingleOperationCompleted.
                Me.Franminder__Projects__Load__SingleOperationCompleted = AddressOf Me.OnFranminder__Projects__Load__SingleOperationCompleted
            End If
            ' The array holds sCode and the Long project_ID.
            Me.InvokeAsync("Franminder__Projects__Load__Single", New Object() {sCode, project_ID}, Me.Franminder__Projects__Load__SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Projects__Load__SingleOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when nobody is subscribed.
            If (Not (Me.Franminder__Projects__Load__SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply reaches handlers at position 0 of Results.
                RaiseEvent Franminder__Projects__Load__SingleCompleted(Me, New Franminder__Projects__Load__SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same inputs as Franminder__Projects__Load__Single and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Projects__Check_Progress", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Projects__Check_Progress(ByVal sCode As String, ByVal project_ID As Long) As String
            ' Only the operation name separates this request from
            ' Franminder__Projects__Load__Single.
            Dim results() As Object = Me.Invoke("Franminder__Projects__Check_Progress", New Object() {sCode, project_ID})
            ' A Nothing reply gives Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes the two values without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Projects__Check_ProgressAsync(ByVal sCode As String, ByVal project_ID As Long)
            ' Adds Nothing as userState.
            Me.Franminder__Projects__Check_ProgressAsync(sCode, project_ID, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Projects__Check_ProgressAsync(ByVal sCode As String, ByVal project_ID As Long, ByVal userState As Object)
            If (Me.Franminder__Projects__Check_ProgressOperationCompleted Is Nothing) Then
                ' Bound once to OnFranminder__Projects__Check_ProgressOperationCompleted.
                Me.Franminder__Projects__Check_ProgressOperationCompleted = AddressOf Me.OnFranminder__Projects__Check_ProgressOperationCompleted
            End If
            ' Same layout as the single-project load, under this operation's name.
            Me.InvokeAsync("Franminder__Projects__Check_Progress", New Object() {sCode, project_ID}, Me.Franminder__Projects__Check_ProgressOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Projects__Check_ProgressOperationCompleted(ByVal arg As Object)
            ' The reply is discarded when no handler is attached.
            If (Not (Me.Franminder__Projects__Check_ProgressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the String reply from the event data.
                RaiseEvent Franminder__Projects__Check_ProgressCompleted(Me, New Franminder__Projects__Check_ProgressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sLocs is one string however many locations it names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Franminder__Load__Personnel__GetHeaders_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Franminder__Load__Personnel__GetHeaders_Secure(ByVal sCode As String, ByVal sLocs As String) As String
            ' sLocs is sent as a single element. This code neither splits nor counts what it
            ' contains.
            Dim results() As Object = Me.Invoke("Franminder__Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs})
            ' The reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Franminder__Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Adds Nothing as userState.
            Me.Franminder__Load__Personnel__GetHeaders_SecureAsync(sCode, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub Franminder__Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Franminder__Load__Personnel__GetHeaders_SecureOperationCompleted Is Nothing) Then
                ' Bound once to
                ' OnFranminder__Load__Personnel__GetHeaders_SecureOperationCompleted.
                Me.Franminder__Load__Personnel__GetHeaders_SecureOperationCompleted = AddressOf Me.OnFranminder__Load__Personnel__GetHeaders_SecureOperationCompleted
            End If
            ' The array holds sCode and sLocs.
            Me.InvokeAsync("Franminder__Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs}, Me.Franminder__Load__Personnel__GetHeaders_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnFranminder__Load__Personnel__GetHeaders_SecureOperationCompleted(ByVal arg As Object)
            ' The reply is dropped without a subscriber.
            If (Not (Me.Franminder__Load__Personnel__GetHeaders_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply reaches handlers through Results.
                RaiseEvent Franminder__Load__Personnel__GetHeaders_SecureCompleted(Me, New Franminder__Load__Personnel__GetHeaders_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is a Long. CType of Nothing would give 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Complaints__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaints__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sData goes out as one string element after sCode.
            Dim results() As Object = Me.Invoke("Complaints__Insert", New Object() {sCode, sData})
            ' Position 0 is read as a Long.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub Complaints__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.Complaints__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Complaints__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Complaints__InsertOperationCompleted Is Nothing) Then
                ' Bound once to OnComplaints__InsertOperationCompleted.
                Me.Complaints__InsertOperationCompleted = AddressOf Me.OnComplaints__InsertOperationCompleted
            End If
            ' The Long reply comes back at position 0 of the completion's Results.
            Me.InvokeAsync("Complaints__Insert", New Object() {sCode, sData}, Me.Complaints__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnComplaints__InsertOperationCompleted(ByVal arg As Object)
            ' The reply is lost when nobody is subscribed.
            If (Not (Me.Complaints__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Long in the event data.
                RaiseEvent Complaints__InsertCompleted(Me, New Complaints__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the only operation with no parameters, so it can be called before any code value
        ''' is known.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/This_Version", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function This_Version() As String
            ' New Object(-1) {} is a zero-length array: an upper bound of -1 means no elements,
            ' and the request carries an empty wrapper element.
            Dim results() As Object = Me.Invoke("This_Version", New Object(-1) {})
            ' Position 0 holds the String reply. A Nothing result stays Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This asynchronous entry point takes no operation arguments.
        ''' </summary>
        Public Overloads Sub This_VersionAsync()
            ' Adds only Nothing as userState.
            Me.This_VersionAsync(Nothing)
        End Sub
        
        Public Overloads Sub This_VersionAsync(ByVal userState As Object)
            If (Me.This_VersionOperationCompleted Is Nothing) Then
                ' Bound once to OnThis_VersionOperationCompleted.
                Me.This_VersionOperationCompleted = AddressOf Me.OnThis_VersionOperationCompleted
            End If
            ' The same empty argument array as the blocking form; only userState distinguishes one
            ' call from another.
            Me.InvokeAsync("This_Version", New Object(-1) {}, Me.This_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnThis_VersionOperationCompleted(ByVal arg As Object)
            ' The reply is discarded without a subscriber.
            If (Not (Me.This_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the String reply from the event data.
                RaiseEvent This_VersionCompleted(Me, New This_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This returns a Long, while SOP__Update returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SOP__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SOP__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sData goes out as one string element after sCode.
            Dim results() As Object = Me.Invoke("SOP__Insert", New Object() {sCode, sData})
            ' If results(0) were Nothing, this CType would give 0.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub SOP__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.SOP__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub SOP__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.SOP__InsertOperationCompleted Is Nothing) Then
                ' Bound once to OnSOP__InsertOperationCompleted.
                Me.SOP__InsertOperationCompleted = AddressOf Me.OnSOP__InsertOperationCompleted
            End If
            ' The Long reply comes back at position 0 of the completion's Results.
            Me.InvokeAsync("SOP__Insert", New Object() {sCode, sData}, Me.SOP__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOP__InsertOperationCompleted(ByVal arg As Object)
            ' The reply is dropped when no handler is attached.
            If (Not (Me.SOP__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the Long through Results.
                RaiseEvent SOP__InsertCompleted(Me, New SOP__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same two strings as SOP__Insert but returns only a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SOP__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SOP__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Same two values as SOP__Insert, sent to the update operation.
            Dim results() As Object = Me.Invoke("SOP__Update", New Object() {sCode, sData})
            ' Position 0 is read as a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This form takes two strings without a userState.
        ''' </summary>
        Public Overloads Sub SOP__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Adds Nothing as userState.
            Me.SOP__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub SOP__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.SOP__UpdateOperationCompleted Is Nothing) Then
                ' Bound once to OnSOP__UpdateOperationCompleted.
                Me.SOP__UpdateOperationCompleted = AddressOf Me.OnSOP__UpdateOperationCompleted
            End If
            ' The array holds sCode and sData.
            Me.InvokeAsync("SOP__Update", New Object() {sCode, sData}, Me.SOP__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnSOP__UpdateOperationCompleted(ByVal arg As Object)
            ' The reply is discarded when nobody is subscribed.
            If (Not (Me.SOP__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers at position 0 of Results.
                RaiseEvent SOP__UpdateCompleted(Me, New SOP__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' HttpWebClientProtocol.CancelAsync is protected, and this makes it callable from outside.
        ''' Pass the same userState object that was given to the ...Async call. Calls started
        ''' through the overloads without userState cannot be named here.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This sub is Shadows, like Url, so it can be called from outside only through a
            ' reference typed as this class.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Feeds the credential rules in the constructor and the Url setter. An http address on
        ''' host localhost with port 8080 gives True. The same host with no port gives False,
        ''' because the http default is 80, and a numeric loopback address gives False, because only
        ''' the host name is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string return False before reaching the Uri constructor, which
            ' would throw on either. Any other text that is not an absolute URI still throws
            ' UriFormatException from the next line, and that exception escapes from the
            ' constructor or the Url setter.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' The constructor treats a False result as a remote address and marks the
                ' credential choice as explicit.
                Return false
            End If
            ' The address is parsed again on every call, so the constructor and each Url
            ' assignment each parse it separately.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port, or the scheme default when none is written. So an address
            ' without a port can pass this test only if its scheme's default is 1024 or more.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both conditions must hold. Host localhost passes on port 1024, since the test is
                ' 1024 or more, and fails on port 1023. LOCALHOST on port 8080 passes, because the
                ' comparison ignores case. A machine name on port 8080 fails.
                Return true
            End If
            ' Reached for any port below 1024 and for any host other than localhost, whatever its
            ' port.
            Return false
        End Function
    End Class
End Namespace
