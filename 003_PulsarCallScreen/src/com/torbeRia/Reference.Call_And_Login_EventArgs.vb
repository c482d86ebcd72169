' Pairs each asynchronous web-service operation with a delegate and an AsyncCompletedEventArgs
' subclass that carries that operation's outcome to a handler. Each args class is built from a
' results array, an exception, a cancelled flag and a user state: the base class keeps the last
' three and the subclass keeps the array. Typed read-only properties read fixed slots of that
' array, with slot 0 as the return value, and the login and fax-pull classes also read slots 1 and
' 2. Every property first calls RaiseExceptionIfNecessary, so reading a value after a failed or
' cancelled call throws instead of returning data. Handlers should check Error and Cancelled
' before reading Result.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia

    ''' <summary>
    ''' Fixes the handler signature for the AccMgr__SubItems__Insert completion: the sender plus the
    ''' typed args below, so a subscriber reads Result directly instead of casting from the base
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub AccMgr__SubItems__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As AccMgr__SubItems__InsertCompletedEventArgs)

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members, and DesignerCategory("code")
    ''' keeps the designer from opening the class as a visual component. Neither attribute changes
    ''' runtime behaviour.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class AccMgr__SubItems__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the reply values in order, with slot 0 as the return value. The assignment in the
        ''' constructor stores the caller's array reference rather than a copy, so later writes to
        ''' that array show through Result.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend means only code in this assembly can build the args. Exception, cancelled and
        ''' userState go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB requires the base constructor call first. It records the error and cancel state
            ' that RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Gives the operation's reply as a Long, read from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                ' If Error is set, this throws TargetInvocationException with Error as the inner
                ' exception. Otherwise, if Cancelled is True, it throws InvalidOperationException.
                ' Only when both are clear does the array read below run.
                Me.RaiseExceptionIfNecessary()
                ' CType from Object uses VB conversion rules: a boxed 42 gives 42, Nothing gives
                ' 0, and the string "42" is parsed to 42. A value that cannot convert throws
                ' InvalidCastException.
                Return CType(Me.results(0), Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Accounting_Payroll__Load_Calls completion, whose reply is a byte
    ''' array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Accounting_Payroll__Load_CallsCompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Load_CallsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Accounting_Payroll__Load_CallsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply slots in order. Only slot 0 is read by this class.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the results array as given, so a Nothing or empty array is not rejected here. It
        ''' fails only when Result indexes it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the reply bytes from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Error is checked before Cancelled. A call that both failed and was cancelled
                ' therefore surfaces as TargetInvocationException.
                Me.RaiseExceptionIfNecessary()
                ' Casting to Byte() is a reference conversion. The same array object is returned
                ' on every read, so a handler that edits the bytes changes what later reads see.
                ' Nothing stays Nothing.
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Accounting_Payroll__Load_Calls__By_Loc completion. Its args have
    ''' the same shape as the Load_Calls args above, and both return bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Accounting_Payroll__Load_Calls__By_LocCompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Load_Calls__By_LocCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Accounting_Payroll__Load_Calls__By_LocCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 carries the byte reply. An empty array makes Result throw
        ''' IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' userState is passed through untouched, so a caller can match this completion to the
        ''' request that started it by reading UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reply bytes for the location-filtered load, read from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Throws before touching results when the call failed or was cancelled, so a
                ' handler never sees a partial array.
                Me.RaiseExceptionIfNecessary()
                ' Returns the array reference itself. Two reads of Result give the same object,
                ' not two copies.
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Accounting_Payroll__Update_Call completion, whose reply is a
    ''' Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Accounting_Payroll__Update_CallCompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Update_CallCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Accounting_Payroll__Update_CallCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 is the only value this class reads.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The constructor does no validation. A bad results array surfaces only when Result is
        ''' read, not when the args are built.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean reply from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result inside a handler without first checking Error rethrows the
                ' failure wrapped in TargetInvocationException.
                Me.RaiseExceptionIfNecessary()
                ' VB conversion: a boxed True gives True, and Nothing gives False, which cannot be
                ' told apart from a real False. The string "True" is parsed, while a string such
                ' as "yes" throws InvalidCastException.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Accounting_Payroll__Update_Call__v2 completion. Its args match
    ''' Update_Call's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Accounting_Payroll__Update_Call__v2CompletedEventHandler(ByVal sender As Object, ByVal e As Accounting_Payroll__Update_Call__v2CompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Accounting_Payroll__Update_Call__v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply slots, where slot 0 is the Boolean reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Base state (error, cancelled, user state) is fixed here and cannot change afterwards,
        ''' since the base class exposes it read-only.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean reply for the v2 update, read from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Guards the read: failure raises TargetInvocationException, and cancellation
                ' raises InvalidOperationException.
                Me.RaiseExceptionIfNecessary()
                ' Converts slot 0 with VB rules. A boxed False gives False, and numeric values
                ' convert too: 0 gives False and any other number gives True.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the SubArea_AddNew completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub SubArea_AddNewCompletedEventHandler(ByVal sender As Object, ByVal e As SubArea_AddNewCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SubArea_AddNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the string reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The results reference is kept as given. Nothing passed here makes Result throw
        ''' NullReferenceException, but only on a call that neither failed nor was cancelled.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Must run before the read so that an errored call does not hand back whatever
                ' happens to sit in slot 0.
                Me.RaiseExceptionIfNecessary()
                ' CType to String: a String passes through unchanged, Nothing stays Nothing, and
                ' other values are turned into text, so a boxed 5 gives "5".
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Dispatch_Center__Load completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Dispatch_Center__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__LoadCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Dispatch_Center__LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply values in order. Only slot 0 is exposed.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Builds args carrying both outcome and payload. The base class decides whether the
        ''' payload may be read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply of the dispatch-center load.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' A cancelled call throws InvalidOperationException here even if slot 0 holds a
                ' value.
                Me.RaiseExceptionIfNecessary()
                ' Returns slot 0 converted to String. Nothing comes back as Nothing, so callers
                ' that use string methods on it must test for Nothing first.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Dispatch_Center__Update_DLocs completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Dispatch_Center__Update_DLocsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_DLocsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Dispatch_Center__Update_DLocsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 is the string reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Exception and cancelled flow to the base class unchanged, so Error holds the original
        ''' failure and Result wraps it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply, read from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on failure or cancellation before the array is touched.
                Me.RaiseExceptionIfNecessary()
                ' VB string conversion of slot 0. A boxed True, for example, becomes "True".
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Dispatch_Center__Update_Settings completion, whose reply is a
    ''' String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Dispatch_Center__Update_SettingsCompletedEventHandler(ByVal sender As Object, ByVal e As Dispatch_Center__Update_SettingsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Dispatch_Center__Update_SettingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply slots. This class reads only slot 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' No copy of results is made. The args share the array the constructor was given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply of the settings update.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Error takes precedence over Cancelled when both are set.
                Me.RaiseExceptionIfNecessary()
                ' Converts slot 0 to String. Nothing stays Nothing rather than becoming an empty
                ' string.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Report_Info completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Report_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As Report_InfoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Report_InfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Follows the same construction pattern as every args class in the namespace: base state
        ''' first, then the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Report_Info.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Prevents reading slot 0 after a failed or cancelled call.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String. An empty results array throws IndexOutOfRangeException here.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Report_This completion, whose reply is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Report_ThisCompletedEventHandler(ByVal sender As Object, ByVal e As Report_ThisCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Report_ThisCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 is the Boolean reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' userState travels unchanged to UserState, which lets one handler tell apart several
        ''' outstanding Report_This calls.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean reply for Report_This.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws TargetInvocationException on error, or InvalidOperationException on
                ' cancel.
                Me.RaiseExceptionIfNecessary()
                ' Nothing in slot 0 reads as False, and a boxed True reads as True.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Send_Alert completion, whose reply is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Send_AlertCompletedEventHandler(ByVal sender As Object, ByVal e As Send_AlertCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Send_AlertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply slots, with the Boolean in slot 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The constructor never throws on its own inputs. Problems with results appear only when
        ''' Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean reply for Send_Alert.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Keeps a failed send from being read as a plain False.
                Me.RaiseExceptionIfNecessary()
                ' VB conversion of slot 0. The string "False" gives False, and a boxed 1 gives
                ' True.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Report_Issue completion, whose reply is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Report_IssueCompletedEventHandler(ByVal sender As Object, ByVal e As Report_IssueCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Report_IssueCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Base state is set first, then the array is kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean reply for Report_Issue.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws before the read when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 converted to Boolean. Nothing gives False.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the DB__GetDate completion. Its reply is typed as String, not as a
    ''' date value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub DB__GetDateCompletedEventHandler(ByVal sender As Object, ByVal e As DB__GetDateCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class DB__GetDateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 carries the reply text.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the array reference as passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the reply as text. Any parsing into a date is left to the caller.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' The failure check runs first, so an error never reaches the conversion below.
                Me.RaiseExceptionIfNecessary()
                ' Plain String conversion with no date parsing. A String in slot 0 is returned
                ' exactly as held.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Changes__Check_New completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Changes__Check_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Changes__Check_NewCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Changes__Check_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 is the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The same pattern as the other args: outcome to the base class, payload kept locally.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Changes__Check_New.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String. Nothing stays Nothing.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Changes__GetNew completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Changes__GetNewCompletedEventHandler(ByVal sender As Object, ByVal e As Changes__GetNewCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Changes__GetNewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The results array is shared, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Changes__GetNew.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Guards the read against error and cancel.
                Me.RaiseExceptionIfNecessary()
                ' Converts slot 0 to String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Changes__GetNew_New completion, whose args match
    ''' Changes__GetNew's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Changes__GetNew_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Changes__GetNew_NewCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Changes__GetNew_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome in the base class and the payload in results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Changes__GetNew_New.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the read on error or cancel.
                Me.RaiseExceptionIfNecessary()
                ' Converts slot 0 to String. Nothing stays Nothing.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Login__Secure completion, whose reply carries three strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Login__SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Login__SecureCompletedEventArgs)

    ''' <summary>
    ''' Unlike most classes here, this one reads three slots: Result from 0, sCodes from 1 and
    ''' sPerInfo from 2. For results {"r","c","p"}, the three properties give "r", "c" and "p".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Login__SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Needs at least three elements for every property to work. A one-element array still
        ''' serves Result but makes sCodes throw IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Slot order in results must match the property indexes below. Reordering either side
        ''' silently swaps the values.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Slot 0 string for Login__Secure.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Each property repeats this check, so every read independently throws on a failed
                ' or cancelled login.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property

        ''' <summary>
        ''' Reads slot 1 as a String.
        ''' </summary>
        Public ReadOnly Property sCodes() As String
            Get
                ' Even after Result has been read, this check runs again, which keeps the throwing
                ' behaviour the same whichever property is read first.
                Me.RaiseExceptionIfNecessary()
                ' Slot 1 as String. Nothing stays Nothing.
                Return CType(Me.results(1), String)
            End Get
        End Property

        ''' <summary>
        ''' Reads slot 2 as a String.
        ''' </summary>
        Public ReadOnly Property sPerInfo() As String
            Get
                ' Throws on error or cancel, just as Result and sCodes do.
                Me.RaiseExceptionIfNecessary()
                ' Slot 2 as String. If the array has only two elements, this throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(2), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Login_Code completion, whose reply is a single String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Login_CodeCompletedEventHandler(ByVal sender As Object, ByVal e As Login_CodeCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Login_CodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Only slot 0 is read, unlike the three-slot Login__Secure args.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Keeps the outcome in the base class and the payload here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Login_Code.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the read on failure or cancellation.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Login_CodeONLY completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Login_CodeONLYCompletedEventHandler(ByVal sender As Object, ByVal e As Login_CodeONLYCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Login_CodeONLYCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the array reference as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Login_CodeONLY.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Guards against reading after error or cancel.
                Me.RaiseExceptionIfNecessary()
                ' Converts slot 0 to String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the remote_checker__New_Secure completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub remote_checker__New_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As remote_checker__New_SecureCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class remote_checker__New_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same construction as the rest: base state first, then results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for remote_checker__New_Secure.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Call__Add_New_Secure completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Call__Add_New_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_New_SecureCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Call__Add_New_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The array is not validated or copied here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Call__Add_New_Secure.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' An errored call throws here, with the original exception as the inner exception.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String. Nothing stays Nothing.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Call__Add_New_Secure__Float completion, whose args match
    ''' Call__Add_New_Secure's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Call__Add_New_Secure__FloatCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_New_Secure__FloatCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Call__Add_New_Secure__FloatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome in the base class and the payload in results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for the __Float variant.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the read on error or cancel.
                Me.RaiseExceptionIfNecessary()
                ' Converts slot 0 to String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Call__Add_New completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Call__Add_NewCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_NewCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Call__Add_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Keeps the caller's array reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Call__Add_New.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Guards the read.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the CallQuote__Add_New completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub CallQuote__Add_NewCompletedEventHandler(ByVal sender As Object, ByVal e As CallQuote__Add_NewCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class CallQuote__Add_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Follows the same base-then-array construction.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for CallQuote__Add_New.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the CallQuote__Add_New__Floater completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub CallQuote__Add_New__FloaterCompletedEventHandler(ByVal sender As Object, ByVal e As CallQuote__Add_New__FloaterCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class CallQuote__Add_New__FloaterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the array as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for the __Floater variant.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Guards the read against failure and cancellation.
                Me.RaiseExceptionIfNecessary()
                ' Converts slot 0 to String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Cal__Add_IntoDB completion, whose reply is a Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Cal__Add_IntoDBCompletedEventHandler(ByVal sender As Object, ByVal e As Cal__Add_IntoDBCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Cal__Add_IntoDBCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the Long reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The constructor accepts any array. Type problems show up only in Result's conversion.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Long reply for Cal__Add_IntoDB.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                ' Throws on failure or cancellation before converting.
                Me.RaiseExceptionIfNecessary()
                ' VB conversion: a boxed Integer 7 widens to 7, Nothing gives 0, and a non-numeric
                ' string throws InvalidCastException.
                Return CType(Me.results(0), Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Cal__Add_IntoDBb completion, whose args match Cal__Add_IntoDB's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Cal__Add_IntoDBbCompletedEventHandler(ByVal sender As Object, ByVal e As Cal__Add_IntoDBbCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Cal__Add_IntoDBbCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the Long reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the outcome in the base class and the payload here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Long reply for Cal__Add_IntoDBb.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                ' Guards the read.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 to Long. A Double such as 2.5 is rounded by VB rules, to even, giving 2.
                Return CType(Me.results(0), Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Call__Add_IntoDB completion, whose reply is a Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Call__Add_IntoDBCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_IntoDBCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Call__Add_IntoDBCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the Long reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The array reference is kept, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Long reply for Call__Add_IntoDB.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                ' Throws on error or cancel.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 to Long. Nothing gives 0, which cannot be told apart from a real zero.
                Return CType(Me.results(0), Long)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Call__Add_Notes completion, whose reply is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Call__Add_NotesCompletedEventHandler(ByVal sender As Object, ByVal e As Call__Add_NotesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Call__Add_NotesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the Boolean reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same construction as the other args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean reply for Call__Add_Notes.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Guards the read.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 to Boolean. Nothing gives False.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Complaint__Send_Secure completion, whose reply is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Complaint__Send_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Complaint__Send_SecureCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Complaint__Send_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the array as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Boolean reply for Complaint__Send_Secure.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 to Boolean.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Complaint__Save_Secure completion. Its reply is a String, unlike
    ''' the Boolean reply of the send variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Complaint__Save_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Complaint__Save_SecureCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Complaint__Save_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Base state first, then the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Complaint__Save_Secure.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Guards the read.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Fax__Save_Fax completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Fax__Save_FaxCompletedEventHandler(ByVal sender As Object, ByVal e As Fax__Save_FaxCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Fax__Save_FaxCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Keeps the array reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Fax__Save_Fax.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Fax__Pull_Faxes_SQL completion, whose reply has a String and a
    ''' DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Fax__Pull_Faxes_SQLCompletedEventHandler(ByVal sender As Object, ByVal e As Fax__Pull_Faxes_SQLCompletedEventArgs)

    ''' <summary>
    ''' Reads two slots: Result from 0 and o from 1. For results {"x", ds}, Result gives "x" and o
    ''' gives ds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Fax__Pull_Faxes_SQLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Needs at least two elements. With only one, o throws IndexOutOfRangeException while
        ''' Result still works.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Slot order must match the indexes used by Result and o.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the read on failure or cancellation.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 1, read as o.
        ''' </summary>
        Public ReadOnly Property o() As System.Data.DataSet
            Get
                ' Checks again so that o also refuses to return data from a failed or cancelled
                ' call.
                Me.RaiseExceptionIfNecessary()
                ' Reference cast: the stored DataSet object itself is returned, and Nothing stays
                ' Nothing. Any other type throws InvalidCastException.
                Return CType(Me.results(1), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Fax__Pull_Faxes_2__SQL completion. Its args have the same two-slot
    ''' shape as Fax__Pull_Faxes_SQL's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Fax__Pull_Faxes_2__SQLCompletedEventHandler(ByVal sender As Object, ByVal e As Fax__Pull_Faxes_2__SQLCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Fax__Pull_Faxes_2__SQLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 is a String and slot 1 a DataSet.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The array is stored without checks. Its length matters only when o is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Guards the read.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property

        ''' <summary>
        ''' DataSet from slot 1.
        ''' </summary>
        Public ReadOnly Property o() As System.Data.DataSet
            Get
                ' Throws on error or cancel before the cast.
                Me.RaiseExceptionIfNecessary()
                ' Returns the same DataSet instance on every read. Changes a handler makes to it
                ' are seen by later readers.
                Return CType(Me.results(1), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Load__Fetch_Call completion, whose reply is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Load__Fetch_CallCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Fetch_CallCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Load__Fetch_CallCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Same construction pattern as the other args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Load__Fetch_Call.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Load__Live_Calls__GetData_Secure completion, whose reply is a
    ''' String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Load__Live_Calls__GetData_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Live_Calls__GetData_SecureCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Load__Live_Calls__GetData_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Keeps the array reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for the secure live-calls load.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Guards the read.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Load__Live_Calls__GetData completion. Its args match the _Secure
    ''' variant's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Load__Live_Calls__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Live_Calls__GetDataCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Load__Live_Calls__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Base state first, then the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for Load__Live_Calls__GetData.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the Load__Closed_Calls__GetData_Secure completion, whose reply is a
    ''' String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")> _
    Public Delegate Sub Load__Closed_Calls__GetData_SecureCompletedEventHandler(ByVal sender As Object, ByVal e As Load__Closed_Calls__GetData_SecureCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Load__Closed_Calls__GetData_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Slot 0 holds the reply.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Stores the array as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String reply for the secure closed-calls load.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Guards the read against failure and cancellation.
                Me.RaiseExceptionIfNecessary()
                ' Slot 0 as String. Nothing stays Nothing.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

End Namespace
