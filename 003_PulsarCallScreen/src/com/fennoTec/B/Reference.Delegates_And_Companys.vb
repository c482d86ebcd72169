' Declares event-handler delegates, emitted by the System.Web.Services tooling, in com.fennoTec.B,
' com.pReports and com.pReports.B, plus the Companys enum marked for XML serialization. Nothing
' here runs by itself. Every delegate is a Sub that takes the raising object as sender and a
' matching ...CompletedEventArgs object as e, so it only fixes the shape a handler must have.
' Control reaches a handler only when code owning an event of that type raises it, so handlers
' must be attached before then. No state is shared, and the same-named delegates in com.pReports
' and com.pReports.B are separate types.
Option Strict On
Option Explicit On


Namespace com.fennoTec.B
    
    ''' <summary>
    ''' With Option Strict On in force, a handler that wants members of the raising object must
    ''' convert sender explicitly with DirectCast or CType, since Object never narrows implicitly.
    ''' Members of e need no cast because this declaration fixes its type.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub CSS__LoginCompletedEventHandler(ByVal sender As Object, ByVal e As CSS__LoginCompletedEventArgs)
    
    ''' <summary>
    ''' VB relaxed delegate conversion lets a Sub with wider parameters, such as (sender As Object,
    ''' e As Object), be attached to an event of this type. A Sub with no parameters at all can be
    ''' attached too, but it simply cannot read e.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub CSS__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As CSS__InsertCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' This block reopens the fennoTec.B namespace from the block above. Visual Basic merges every
    ''' block with the same name into one namespace, so two delegates with the same name anywhere
    ''' under fennoTec.B are a compile-time clash.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Complaints__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Complaints__InsertCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Attaching the same method twice puts it twice in the invocation list, so it runs twice per
    ''' raise. One RemoveHandler call takes out only one of those occurrences.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Dispatch_Center__Update_DLocsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_DLocsCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' This has the same shape as the Update_DLocs delegate above yet is a different type, so a
    ''' variable of one cannot hold an instance of the other. Converting needs a wrapper like New
    ''' Dispatch_Center__Update_FLocsCompletedEventHandler(AddressOf other.Invoke).
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Dispatch_Center__Update_FLocsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_FLocsCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' With several handlers attached, they run one after another in the order they were added, on
    ''' the thread that raises the event. If one throws, the later ones are skipped and the
    ''' exception goes back to the raiser.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Dispatch_Center__Update_SettingsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_SettingsCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' The _v2 suffix is only part of the name; nothing ties this type to Update_Settings above. A
    ''' handler attached for one is not called for the other's completions.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Dispatch_Center__Update_Settings_v2CompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_Settings_v2CompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' As a Sub, the delegate returns nothing, so a handler cannot pass a value back to the raiser.
    ''' What it learns comes through e, and what it produces must be stored elsewhere.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__InsertCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' The compiler turns this declaration into a sealed class with Invoke, BeginInvoke and
    ''' EndInvoke. BeginInvoke throws ArgumentException when the instance has more than one target,
    ''' so it fits only a single attached handler.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Load__Personnel__GetHeaders_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Load__Personnel__GetHeaders_SecureCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' A handler written as a lambda cannot be removed by passing a second, identical lambda,
    ''' because each lambda yields a new delegate. Keep the instance in a variable of this type and
    ''' give that variable to RemoveHandler.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Reminders__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Reminders__InsertCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' An attached instance method keeps its object reachable for as long as the raiser holds the
    ''' invocation list. A subscriber that should be freed earlier has to detach first.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Reminders__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Reminders__LoadCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Delegate.Combine throws ArgumentException when asked to merge an instance of this type with
    ''' one of the Reminders__Insert or Reminders__Load types, because combining needs both to be
    ''' exactly the same delegate type.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Reminders__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Reminders__UpdateCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' VB names are case-insensitive, so another declaration in com.fennoTec.B spelled
    ''' franminder__updatecompletedeventhandler would clash with this one at compile time, even
    ''' though the letters differ in case.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__UpdateCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' The parameter names sender and e count in calls like Invoke(sender:=x, e:=y). Renaming them
    ''' breaks such named-argument calls, but not positional calls or handlers, whose own parameter
    ''' names are independent.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Update_WebVisitCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Update_WebVisitCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Being Public, the type can be named from other assemblies. Renaming it or moving it to
    ''' another namespace breaks any such reference at compile time.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Log_Actions__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Log_Actions__InsertCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' RaiseEvent on an event of this type does nothing when no handler is attached. Calling Invoke
    ''' on a variable of this type that holds Nothing, by contrast, throws NullReferenceException.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SOP__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As SOP__UpdateCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' The args type name here is looked up first in com.fennoTec.B, then in com.fennoTec, com and
    ''' the root. A same-named type in an outer namespace is used only if com.fennoTec.B has none.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Dispatch_Center__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__LoadCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' A handler attached to an event of this type is not called for events typed with
    ''' Dispatch_Center__LoadCompletedEventHandler. Moving code between the two means changing both
    ''' the attachment and the e type it reads.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Dispatch_Center__Load_v3CompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Load_v3CompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' A Shared method attached here gives a delegate whose Target is Nothing, while an instance
    ''' method gives a Target equal to that object. RemoveHandler matches on the target together
    ''' with the method.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Lanrilix_D_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As Lanrilix_D_AddNewCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' A Handles or AddHandler target must have parameters the same as these or wider. A method
    ''' declared for the Broadcast_ByCo args below therefore fits here only if that args class is a
    ''' base of this one's.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Broadcast_ByCo__NewCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Broadcast_ByCo__NewCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' If the args type is a class, all handlers in the list get the same instance. Changes one
    ''' handler makes to its settable members are then seen by the handlers after it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Broadcast_ByCoCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Broadcast_ByCoCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' GeneratedCodeAttribute is metadata only and changes nothing at run time. Analyzers commonly
    ''' use it to tell generated members like this one from hand-written code.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__BroadcastCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__BroadcastCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' In a project with a root namespace set, these Namespace blocks nest under it. The full name
    ''' of this delegate is then that root followed by .com.fennoTec.B and the type name.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Group__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Group__InsertCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Invoke runs the handlers synchronously on the calling thread and returns only after the last
    ''' one finishes. A slow handler therefore holds up the raiser and every handler added after it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Group__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Group__LoadCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Because e is ByVal, assigning e = Nothing inside a handler changes only that handler's copy
    ''' of the reference. Later handlers still receive the original object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Group__RemoveCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Group__RemoveCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Group__Insert, Group__Load, Group__Remove and this Group__Update are four separate types.
    ''' One method serving all four must be attached to each event on its own, with e declared wide
    ''' enough for all of them, such as Object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Group__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Group__UpdateCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Under Option Strict On, a handler that declares e As Object must cast it with DirectCast(e,
    ''' Franminder__Personnel__GetData_SecureCompletedEventArgs) before reading members, since
    ''' late-bound access is rejected at compile time.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Personnel__GetData_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__GetData_SecureCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' The __New suffix makes this an independent type. Moving a caller from GetData_Secure to this
    ''' one changes the e type its handler must accept.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Personnel__GetData_Secure__NewCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__GetData_Secure__NewCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Projects__Check_ProgressCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Projects__Check_ProgressCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Projects__Load and the Load__Single delegate below share a shape but not a type. Which
    ''' operation a delegate serves is set by the event declared with it, not by anything here.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Projects__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Projects__LoadCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Projects__Load__SingleCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Projects__Load__SingleCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' A handler may declare e as a base type of its args class. One method can then serve
    ''' Update_Department and the two Update_Franchisee delegates below, provided all three args
    ''' classes derive from that base.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Personnel__Update_DepartmentCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__Update_DepartmentCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Update_Franchisee_Info and the Update_Franchisee below are different identifiers. Their
    ''' order in the file has no effect, because the compiler resolves types by full name wherever
    ''' the block sits.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Personnel__Update_Franchisee_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__Update_Franchisee_InfoCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Personnel__Update_FranchiseeCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Personnel__Update_FranchiseeCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' A method shared by Login__Secure and Login__Secure_New receives sender only as Object. It
    ''' can tell the raisers apart only by comparing sender with known instances or testing its type
    ''' with TypeOf.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Login__SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Login__SecureCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Though it reads the same as Login__Secure above, this type is not assignable from it. When h
    ''' is a Login__Secure instance, a wrapper such as New
    ''' Franminder__Login__Secure_NewCompletedEventHandler(AddressOf h.Invoke) is needed.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__Login__Secure_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__Login__Secure_NewCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' An exception thrown in a handler surfaces at the RaiseEvent or Invoke call that ran the
    ''' list, not where the handler was attached. The raiser's error handling is what sees it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__New_FileCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__New_FileCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' The WS__ delegates from here down are five distinct types. A handler for WS__Check_Out is
    ''' not called for WS__Insert, WS__Load, WS__Load__Single or WS__Update completions unless it is
    ''' attached to those events too.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__WS__Check_OutCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__Check_OutCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__WS__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__InsertCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' A WithEvents field plus a Handles clause can bind a method to an event of this type without
    ''' AddHandler. The binding follows the field, so assigning a new object to the field moves the
    ''' handler to that object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__WS__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__LoadCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__WS__Load__SingleCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__Load__SingleCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' One Handles clause can list several events, for example WS__Insert and WS__Update, as long
    ''' as the method's e parameter is wide enough for both args types, such as Object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Franminder__WS__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As Franminder__WS__UpdateCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Unlike its neighbours, this name has no Franminder__ prefix, but it is still unique only
    ''' inside com.fennoTec.B. A same-named delegate in another namespace would be a separate type.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Lost_Username_PasswordCompletedEventHandler(ByVal sender As Object, ByVal e As Lost_Username_PasswordCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' SOP__Insert, SOP__Load and the SOP__Update declared further up are three separate types. The
    ''' order of their blocks in the file does not matter to the compiler.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SOP__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As SOP__InsertCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' Assigning a handler to a field of this type with = replaces what the field held instead of
    ''' adding to it. Use [Delegate].Combine, or an event with AddHandler, to keep several handlers.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SOP__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As SOP__LoadCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' SubArea_AddNew and Lanrilix_D_AddNew above share the AddNew ending but are unrelated types.
    ''' Neither converts to the other without a wrapper delegate.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SubArea_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As SubArea_AddNewCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' A handler can detach itself from inside its own body with RemoveHandler. Delegates are
    ''' immutable, so the list already being run still reaches the handlers after it during the
    ''' current raise.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub This_VersionCompletedEventHandler(ByVal sender As Object, ByVal e As This_VersionCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' com.pReports is a sibling of com.fennoTec, not a child, so its names are not visible from
    ''' com.fennoTec.B without Imports com.pReports or a qualified name.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Event_Log__By_Tech_ID__E2ECompletedEventHandler(ByVal sender As Object, ByVal e As Event_Log__By_Tech_ID__E2ECompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' Event_Log__Tech_Data and Event_Log__By_Tech_ID__E2E above are separate types. Each is
    ''' declared again with identical text in com.pReports.B further down, and the twins do not
    ''' convert to each other.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Event_Log__Tech_DataCompletedEventHandler(ByVal sender As Object, ByVal e As Event_Log__Tech_DataCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Invoiced__PartsCompletedEventHandler(ByVal sender As Object, ByVal e As Invoiced__PartsCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SFA_Analysis__Page1CompletedEventHandler(ByVal sender As Object, ByVal e As SFA_Analysis__Page1CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' Stored__Parts and Invoiced__Parts above have the same shape. A method with e As Object can
    ''' serve both through relaxed conversion, but it has to test e with TypeOf before casting to
    ''' the right args class.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Stored__PartsCompletedEventHandler(ByVal sender As Object, ByVal e As Stored__PartsCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report_Dispatcher__Request has a single underscore after report, unlike the report__ names
    ''' that follow. Since names must match exactly apart from case, that spelling must be used
    ''' wherever the type is named.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report_Dispatcher__RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report_Dispatcher__RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Account_CompareCompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_CompareCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report__Account_Compare, _v2 and _v3 are three types. A field of one cannot be assigned from
    ''' another, and an event typed with one accepts only handlers convertible to that one.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Account_Compare_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_Compare_v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Account_Compare_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_Compare_v3CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Accounting_ToDo_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Accounting_ToDo_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__BCM_DetailCompletedEventHandler(ByVal sender As Object, ByVal e As report__BCM_DetailCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' The trailing underscore in report__Billing_800_ is part of the identifier, and the args
    ''' class report__Billing_800_CompletedEventArgs carries it too. Dropping it names a different
    ''' type.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_800_CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_800_CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report__Billing_Breakdown has four variants here: __Lon, __Special, __Web and _v2. A handler
    ''' for the plain one is not called for any of them unless it is attached to their events as
    ''' well.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_BreakdownCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_BreakdownCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_Breakdown__LonCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__LonCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_Breakdown__SpecialCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__SpecialCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' Changing the second parameter type of this delegate changes which args class handlers
    ''' receive. Handlers declared with the old args type then stop compiling unless that type is
    ''' wider than the new one.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_Breakdown__WebCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__WebCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_Breakdown_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown_v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CS_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' This name has a double underscore before v2, report__CS_Request__v2, where
    ''' report__Billing_Breakdown_v2 has a single one. The exact spelling, apart from case, is
    ''' required wherever the type is named.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CS_Request__v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_Request__v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CS_Request__v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_Request__v3CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Commissions_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Commissions_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' The five report__CycleTime_ delegates, Delete, Insert, Load, Request and Update, are
    ''' distinct types. Code that tracks several of these attaches a separate handler to each event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_DeleteCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_InsertCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_InsertCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' Delegates are immutable, so AddHandler on an event builds a new combined instance and stores
    ''' it. A copy taken earlier into a local variable still holds the old list.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_LoadCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_UpdateCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Dispatch_CHourlyCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_CHourlyCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Dispatch_Count_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_Count_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Dispatch_DVCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_DVCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report__Dispatch_Hourly and report__Dispatch_CHourly above differ by one letter and are
    ''' separate types. VB's case-insensitivity does not merge them, because the letters differ and
    ''' not only their case.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Dispatch_HourlyCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_HourlyCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Dispatch_RankingCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_RankingCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__DisputesCompletedEventHandler(ByVal sender As Object, ByVal e As report__DisputesCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Dts_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dts_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Event_LogCompletedEventHandler(ByVal sender As Object, ByVal e As report__Event_LogCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report__Event_Log__By_Tech_ID differs from Event_Log__By_Tech_ID__E2E, declared earlier in
    ''' com.pReports, in both prefix and suffix. The two are unrelated types despite the shared
    ''' middle.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Event_Log__By_Tech_IDCompletedEventHandler(ByVal sender As Object, ByVal e As report__Event_Log__By_Tech_IDCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Event_Log__By_Tech_ID_2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Event_Log__By_Tech_ID_2CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report__Excel_Detail and report__Excel_Detail_PP below are separate types. A method meant
    ''' for both needs e declared wide enough for both args classes, and one attachment per event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Excel_DetailCompletedEventHandler(ByVal sender As Object, ByVal e As report__Excel_DetailCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Excel_Detail_PPCompletedEventHandler(ByVal sender As Object, ByVal e As report__Excel_Detail_PPCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report__LS_Shift_v2 and report__TechLS_Shift further down are unrelated types despite
    ''' similar names. Which one an event uses is fixed where that event is declared.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__LS_Shift_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__LS_Shift_v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Location__TotalsCompletedEventHandler(ByVal sender As Object, ByVal e As report__Location__TotalsCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' Equals on two instances of this delegate returns True when their invocation lists hold the
    ''' same methods on the same targets in the same order.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__MarketingCompletedEventHandler(ByVal sender As Object, ByVal e As report__MarketingCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Marketing_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Marketing_v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Marketing_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Marketing_v3CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Quote_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Quote_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' When AddressOf names an overloaded method, the overload picked is the one whose parameters
    ''' fit this delegate. Changing the args type here can therefore silently switch which overload
    ''' gets attached.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Tax_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tax_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__TechLS_ShiftCompletedEventHandler(ByVal sender As Object, ByVal e As report__TechLS_ShiftCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Tech_EventsCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_EventsCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report__Tech_Events_Collect_Call_Info extends the report__Tech_Events name but not its type.
    ''' Delegates are sealed and cannot inherit from one another, so no handler attached to one
    ''' event reaches the other.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Tech_Events_Collect_Call_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Events_Collect_Call_InfoCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report__Tech_Shift has three siblings here: __Total, _v2 and _v3, each its own type. Code
    ''' moving between them must change both the event it attaches to and the e type it reads.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Tech_ShiftCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_ShiftCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Tech_Shift__TotalCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift__TotalCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Tech_Shift_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift_v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Tech_Shift_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift_v3CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Techc_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' The Techc_Request names mix two patterns: __Detailed followed by _v2 or _v3, and _v2 or _v3
    ''' directly after Request. All six types are distinct, so the exact spelling decides which one
    ''' is meant.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Techc_Request__DetailedCompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request__DetailedCompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Techc_Request__Detailed_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request__Detailed_v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Techc_Request__Detailed_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request__Detailed_v3CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Techc_Request_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request_v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Techc_Request_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_Request_v3CompletedEventArgs)
    
End Namespace

Namespace com.pReports
    
    ''' <summary>
    ''' report__paysummary_Request starts with a lowercase word. Because case is ignored in names,
    ''' writing Report__PaySummary_Request elsewhere still refers to this same type.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__paysummary_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__paysummary_RequestCompletedEventArgs)
    
End Namespace

Namespace com.fennoTec.B
    
    ''' <summary>
    ''' With no TypeName in XmlTypeAttribute, the enum's own name "Companys" is its XML type name.
    ''' Its spelling has to stay as it is, and its Namespace value has to stay identical to the
    ''' service's namespace for this type. XmlSerializer writes each member by its name, JalroTix or
    ''' Garsarel, and not by its number. Renaming a member therefore changes the text sent and
    ''' accepted, while renumbering affects only in-process code and any stored integers. A Companys
    ''' variable that is never assigned holds 0, which is JalroTix, so an unset value reads as that
    ''' company rather than as "none". If the service returns a name that matches neither member,
    ''' XmlSerializer throws while deserializing, so a company added on the service side needs a
    ''' matching member here. Under Option Strict On, turning an Integer into Companys needs an
    ''' explicit CType. CType(2, Companys) succeeds but has no name, and XmlSerializer throws
    ''' InvalidOperationException when asked to write it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wser.telsania.com/pulsar/actions/")>  _
    Public Enum Companys
        
        '''<remarks/>
        JalroTix = 0
        
        '''<remarks/>
        Garsarel = 1
    End Enum
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' com.pReports.B repeats names already declared in com.pReports. Because the namespaces
    ''' differ, these are separate types, and a file importing both must qualify this name or the
    ''' compiler reports an ambiguous name.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Event_Log__By_Tech_ID__E2ECompletedEventHandler(ByVal sender As Object, ByVal e As Event_Log__By_Tech_ID__E2ECompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' Code written inside com.pReports.B that names Event_Log__Tech_DataCompletedEventHandler gets
    ''' this type, since the innermost namespace is searched first. Code inside com.pReports gets
    ''' the outer one.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Event_Log__Tech_DataCompletedEventHandler(ByVal sender As Object, ByVal e As Event_Log__Tech_DataCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' An instance of com.pReports.Invoiced__PartsCompletedEventHandler cannot be attached to an
    ''' event typed with this one without wrapping it, even though both declarations read the same.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Invoiced__PartsCompletedEventHandler(ByVal sender As Object, ByVal e As Invoiced__PartsCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' The e type named here is resolved in com.pReports.B first. If it exists only in
    ''' com.pReports, this delegate and its com.pReports twin share that args class; otherwise each
    ''' uses its own.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SFA_Analysis__Page1CompletedEventHandler(ByVal sender As Object, ByVal e As SFA_Analysis__Page1CompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Stored__PartsCompletedEventHandler(ByVal sender As Object, ByVal e As Stored__PartsCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' Imports com.pReports.B at file level lets this name be used unqualified, but together with
    ''' Imports com.pReports it makes any unqualified use ambiguous. An Imports alias such as RB =
    ''' com.pReports.B avoids that.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report_Dispatcher__RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report_Dispatcher__RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Account_CompareCompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_CompareCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' The Account_Compare trio is repeated here apart from its twins in com.pReports. Three types
    ''' there and three here make six distinct delegates, none convertible to another without a
    ''' wrapper.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Account_Compare_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_Compare_v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Account_Compare_v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__Account_Compare_v3CompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Accounting_ToDo_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Accounting_ToDo_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__BCM_DetailCompletedEventHandler(ByVal sender As Object, ByVal e As report__BCM_DetailCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_800_CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_800_CompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_BreakdownCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_BreakdownCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_Breakdown__LonCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__LonCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' Inside com.pReports.B, TypeOf d Is report__Billing_Breakdown__SpecialCompletedEventHandler
    ''' tests for this type and returns False for an instance of the com.pReports twin.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_Breakdown__SpecialCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__SpecialCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_Breakdown__WebCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__WebCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Billing_Breakdown_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown_v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CS_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' Reflection sees the twins apart too.
    ''' GetType(report__CS_Request__v2CompletedEventHandler).FullName ends in
    ''' com.pReports.B.report__CS_Request__v2CompletedEventHandler here, which matters to code that
    ''' looks types up by string.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CS_Request__v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_Request__v2CompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CS_Request__v3CompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_Request__v3CompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__Commissions_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Commissions_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_DeleteCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_InsertCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_InsertCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' The CycleTime group here has the same five names as in com.pReports. A handler attached to
    ''' an event typed with one of these is not called for an event typed with its com.pReports
    ''' twin.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_LoadCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_RequestCompletedEventArgs)
    
End Namespace

Namespace com.pReports.B
    
    ''' <summary>
    ''' A delegate added after this one, in a new Namespace block or an existing one, must have a
    ''' name that is new within com.pReports.B, with case ignored.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub report__CycleTime_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_UpdateCompletedEventArgs)
    
End Namespace
