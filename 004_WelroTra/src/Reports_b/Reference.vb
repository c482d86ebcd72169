' Defines part of reports, a SOAP client proxy that derives from SoapHttpClientProtocol and so
' sends web service calls over HTTP to the endpoint held in its Url. The constructor reads that
' endpoint from the application settings and decides whether default Windows credentials are sent,
' based on whether the endpoint is on the local file system. The shadowed Url and
' UseDefaultCredentials properties share the private useDefaultCredentialsSetExplicitly flag.
' Setting credentials marks them as the caller's choice, while moving Url away from a local
' file-system address switches default credentials off only when no one chose them.
' SendOrPostCallback fields and completion events are declared for the report operations.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_b
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="reportsSoap", [Namespace]:="http://wser.telsania.com/pulsar/actions/")>  _
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each OperationCompleted field has type SendOrPostCallback, the delegate type a
        ''' SynchronizationContext accepts when posting work back to a captured thread. Keeping one
        ''' field per operation name means the callbacks of different operations never share
        ''' storage.
        ''' </summary>
        Private report__DisputesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Stored__PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Invoiced__PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SFA_Analysis__Page1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Digital_ReportOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__MarketingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The _v2 and _v3 suffixes make these separate fields, so each versioned Marketing
        ''' operation keeps its own callback apart from the unversioned one.
        ''' </summary>
        Private report__Marketing_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Marketing_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__TechLS_ShiftOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift_v4OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Run_Test follows the same pattern as the report fields even though its name lacks the
        ''' report prefix.
        ''' </summary>
        Private Run_TestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift__TotalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Shift__Total_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__LS_Shift_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report_Dispatcher__RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request_v4OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request__DetailedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request__Detailed_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Techc_Request__Detailed_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CS_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CS_Request__v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CS_Request__v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dts_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Account_CompareOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Account_Compare_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Account_Compare_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Commissions_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__paysummary_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The CycleTime Update, Insert, Delete, Load and Request names each get their own callback
        ''' field, in the same way as the read-style reports above.
        ''' </summary>
        Private report__CycleTime_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__CycleTime_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Locations_by_Dispatch_CenterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Event_LogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Event_Log__By_Tech_IDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Event_Log__By_Tech_ID_2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Event_Log__Tech_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Event_Log__By_Tech_ID__E2EOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Quote_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Accounting_ToDo_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__BCM_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Excel_DetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Excel_Detail_PPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tax_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_Count_RequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_RankingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_BreakdownOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown_v3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown_v4OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__LonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__SpecialOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__Special_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__WebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Billing_Breakdown__Web_v2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The trailing underscore in report__Billing_800_ is part of the operation name, so the
        ''' field name keeps it before the OperationCompleted suffix.
        ''' </summary>
        Private report__Billing_800_OperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Location__TotalsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_EventsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Tech_Events_Collect_Call_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_DVOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_HourlyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private report__Dispatch_CHourlyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False means the current UseDefaultCredentials value came from the constructor's
        ''' local-file check and may still be reversed by the Url setter. True means a caller set
        ''' it, or the endpoint was remote at construction, so the Url setter leaves credentials
        ''' alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' MyBase.New runs first so the SoapHttpClientProtocol base is set up before its Url
            ' and credentials are assigned.
            MyBase.New
            ' Assigning through Me.Url routes the settings value through the shadowed setter below
            ' rather than straight to the base property.
            Me.Url = My.MySettings.Default.TPop_Reports_b_reports
            ' For an endpoint on the local file system, default credentials are turned on
            ' automatically and the flag stays False, so a later move to a remote Url can undo
            ' that choice.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint the credentials are left as they are, but the flag becomes
                ' True. From then on the Url setter's condition can never hold, so it never
                ' touches credentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url, so every assignment made through a reports reference passes
        ''' through the credential check. Code that holds the object as SoapHttpClientProtocol
        ''' reaches the base property directly and skips the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old Url is local, credentials were not
                ' chosen explicitly, and the new Url is not local. For example, if the object is
                ' built with a local file path and Url is then set to an http address, default
                ' credentials are dropped. If Url is set to another local path instead, they stay
                ' on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' MyBase is used here so the shadowed UseDefaultCredentials setter is bypassed
                    ' and the flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored only after the check, because the check must compare
                ' against the old base Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows hides the base property so that any assignment made through this type also
        ''' records that the caller chose the value.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value is passed straight to the base, so reading the property back always
                ' returns what the base holds.
                MyBase.UseDefaultCredentials = value
                ' Nothing here sets the flag back to False, so later Url changes leave the
                ' credentials as assigned here. This holds even when the value assigned matches
                ' the one already in effect.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event report__DisputesCompleted As report__DisputesCompletedEventHandler
        
        '''<remarks/>
        Public Event Stored__PartsCompleted As Stored__PartsCompletedEventHandler
        
        '''<remarks/>
        Public Event Invoiced__PartsCompleted As Invoiced__PartsCompletedEventHandler
        
        '''<remarks/>
        Public Event SFA_Analysis__Page1Completed As SFA_Analysis__Page1CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Digital_ReportCompleted As report__Digital_ReportCompletedEventHandler
        
        '''<remarks/>
        Public Event report__MarketingCompleted As report__MarketingCompletedEventHandler
        
        '''<remarks/>
        Public Event report__Marketing_v2Completed As report__Marketing_v2CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Marketing_v3Completed As report__Marketing_v3CompletedEventHandler
        
        '''<remarks/>
        Public Event report__Tech_ShiftCompleted As report__Tech_ShiftCompletedEventHandler
        
    End Class
    
End Namespace
