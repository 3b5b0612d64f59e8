Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LicenseDNAWebservice
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegisterWebsiteUserWithLicenseDNA_SANDBOXCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values unpacked from the reply. Only element 0, the method's return value, is
        ''' ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these. The base class keeps exception,
        ''' cancelled and userState and exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing cancelled True with exception Nothing still makes Result throw, because the
            ' base class checks Cancelled as well as Error. Passing both makes Result report the
            ' exception, since Error is checked before Cancelled.
            MyBase.New(exception, cancelled, userState)
            ' The array itself is stored, not a copy, so a later change to it by its creator shows
            ' through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' This must run before results(0) is read. On a failed or cancelled call the array
                ' may hold no reply. This call throws first, so the caller sees the real cause
                ' instead of a null reference or index error. Error comes back wrapped in a
                ' TargetInvocationException, and a cancelled call gives an
                ' InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' A Nothing reply stays Nothing. With Option Strict Off, a non-string element is
                ' converted by CType rather than rejected.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AccountStatusForWebProductUser_PRODUCTIONCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is read. Any further elements are kept but never looked at by this class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A null or empty array is accepted with no check. The fault shows only when Result is
        ''' read on a call that neither failed nor was cancelled, as a NullReferenceException or
        ''' IndexOutOfRangeException.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor keeps these three values as read-only state. Error, Cancelled
            ' and UserState can be read even when Result would throw.
            MyBase.New(exception, cancelled, userState)
            ' Assigned after MyBase.New because Visual Basic requires the base constructor call to
            ' be the first statement of a constructor.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result on a failed or cancelled call throws here; check Error and
                ' Cancelled first to avoid it.
                Me.RaiseExceptionIfNecessary
                ' Option Strict Off lets CType turn a non-string into text: a Boolean True element
                ' becomes "True" and an Integer 7 becomes "7". A type with no string conversion,
                ' such as a DataSet, throws InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendRunTimeErrorsToServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Typed Object() so that every class here uses the same constructor shape whatever the
        ''' reply type. The cast to the declared result type happens in Result, not here.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Exception and cancelled are separate inputs. A caller may pass results along with an
        ''' exception, but Result will then throw and never hand those results out.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState is stored untouched and comes back through UserState. This lets a handler
            ' match this completion to the call that started it when several calls are in flight.
            MyBase.New(exception, cancelled, userState)
            ' The stored array is read again on every access to Result, so no converted value is
            ' cached between reads.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws here if the call failed or was cancelled, so a handler reporting errors
                ' should not read Result unguarded.
                Me.RaiseExceptionIfNecessary
                ' Each read runs the check and the conversion again. For a String element the same
                ' string instance comes back every time, so repeated reads agree.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCompanyIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' A numeric reply sits in this array as a boxed value. Unboxing and any numeric conversion
        ''' happen only when Result is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Nothing here checks that exception and results agree. The base class alone decides, from
        ''' exception and cancelled, whether Result may be read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' If exception is Nothing and cancelled is False, the check in Result passes and
            ' element 0 is converted. Any other combination makes every read of Result throw.
            MyBase.New(exception, cancelled, userState)
            ' Later reads of Result depend on this array still holding an element at index 0.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws on error or cancel before the cast, so 0 is never returned for a failed
                ' call.
                Me.RaiseExceptionIfNecessary
                ' CType turns a Nothing element into 0, so a missing reply and a real zero read
                ' the same here.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetAllProductsNamesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be an array itself, so this field is an array whose first slot
        ''' holds another array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' One instance is created per completed call, and its fields are set only here, so each
        ''' instance describes one call's outcome.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' exception becomes the InnerException of the TargetInvocationException that Result
            ' throws. A handler catching at Result must look one level down for the original
            ' fault.
            MyBase.New(exception, cancelled, userState)
            ' Array covariance applies to the later cast: a String() in element 0 passes as
            ' Object(). Writing a non-string into that returned array then throws
            ' ArrayTypeMismatchException.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                ' Throws before the cast on error or cancel, so a Nothing result means the reply
                ' itself was empty.
                Me.RaiseExceptionIfNecessary
                ' No conversion is done here. The element must be an Object() or Nothing, or
                ' InvalidCastException is thrown. The array is handed out itself, so every reader
                ' shares it and can change it.
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReportInstallEventCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Private, and Result is the only member that reads it, so outside code reaches the reply
        ''' only through Result and its checks.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The Boolean cancelled is passed straight through. A True value makes Result raise
        ''' InvalidOperationException even if results holds a usable reply.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Runs first, since a Visual Basic constructor must call the base constructor before
            ' any other statement.
            MyBase.New(exception, cancelled, userState)
            ' The parameter hides the field of the same name, so Me is what selects the field.
            ' Without Me, the parameter would be assigned to itself and the field would stay
            ' Nothing.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws here on error or cancel; Result is only meaningful once both are clear.
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off this becomes a runtime string conversion rather than a
                ' plain cast, so a Char() element becomes a String made of those characters.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReportUnInstallEventCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result treats element 0 as the sole return value and ignores the other slots.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend scope means code outside this assembly can receive these objects but cannot
        ''' create them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: New(arr, Nothing, False, s) gives Error Nothing and Cancelled False, so
            ' Result converts arr(0). New(arr, ex, False, s) makes Result throw a
            ' TargetInvocationException with ex inside.
            MyBase.New(exception, cancelled, userState)
            ' No validation happens at construction, so a malformed array costs nothing until
            ' Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws here on error or cancel; Result is only meaningful once both are clear.
                Me.RaiseExceptionIfNecessary
                ' Numeric elements are turned into their digit text by the runtime conversion. For
                ' example, a Long element 10 becomes "10".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendAlertVisitByUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result never reads its contents when the call failed or was cancelled.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The signature matches every other completed-args constructor in this namespace, so code
        ''' raising completions builds each one from the same four arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' cancelled True with exception Nothing yields Cancelled True and Error Nothing.
            ' Result then throws InvalidOperationException.
            MyBase.New(exception, cancelled, userState)
            ' Only the reference is stored, so the array object is shared with whoever built it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A String element comes back as the same instance, and a Boolean False element
                ' becomes the text "False".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetAlertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to reference a DataSet, which stays reachable for as long as this
        ''' object does.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The DataSet inside results is held by reference, so this object and its creator refer to
        ''' the same tables.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' UserState stays readable even on failure, so a handler can still tell which request
            ' failed.
            MyBase.New(exception, cancelled, userState)
            ' Storing the array delays the DataSet cast to Result, so an element of the wrong type
            ' is found only when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Read Error and Cancelled first in a handler that must not throw, since this
                ' throws for either.
                Me.RaiseExceptionIfNecessary
                ' The DataSet is returned as is, not cloned. Every read yields the same instance,
                ' so a change made by one handler is seen by any later reader.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CheckUpgradesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' No converted value is kept apart from this array. Each read of Result fetches element 0
        ''' again.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception may be Nothing. Any non-Nothing value marks the call failed, whatever results
        ''' holds.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class offers Error, Cancelled and UserState read-only, so they keep the
            ' values given here.
            MyBase.New(exception, cancelled, userState)
            ' Me.results is needed because, inside the constructor, the parameter named results
            ' hides the field.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' Example: element 0 holding Integer 3 gives "3", while holding a DataSet throws
                ' InvalidCastException, since no string conversion exists for it.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendCustomerInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read with no bounds check. Once the base check passes, an empty array
        ''' surfaces in Result as IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Instances are built inside this assembly and handed to handlers of the matching
        ''' completed-event delegate declared below.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps exception as Error. It is not thrown here, only later when
            ' Result is read.
            MyBase.New(exception, cancelled, userState)
            ' Element 0 stays in place, since the conversion in Result does not modify the array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A Nothing reply slot gives a Nothing Result. With Error also Nothing, that is a
                ' completed call that returned no text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GenerateProductCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Shares its layout with every other completed-args class here: one Object array, with the
        ''' return value first.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A Nothing results array causes no failure when exception is set or cancelled is True,
        ''' because Result throws before indexing it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState may be Nothing, and the base class stores it as given.
            MyBase.New(exception, cancelled, userState)
            ' Every later read of Result indexes into the array referenced here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' The conversion runs on each read, so a mutable element changed between reads,
                ' such as a Char() array, yields a different string each time.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GenerateProductCode_SANDBOXCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result reads only element 0 and returns it as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same four inputs and follows the same rules as the product-code class above.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' exception Nothing with cancelled False is the only combination under which Result
            ' returns a value instead of throwing.
            MyBase.New(exception, cancelled, userState)
            ' The field is private, so the conversion in Result is the only typed way to reach the
            ' value.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' Example: element 0 holding Integer 0 returns "0", and element 0 holding a String
                ' returns that same string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateCustomerInformationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply values are held untyped here, and Result gives element 0 its String type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Building this object has no effect beyond storing its four arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' State tracking is left to the base class, and this class adds only the stored
            ' results.
            MyBase.New(exception, cancelled, userState)
            ' No other member of this class writes the field, so Result always reads the array
            ' given here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' Exceptions from the conversion are not wrapped: an InvalidCastException here
                ' reaches the caller as is. Error, by contrast, arrives inside a
                ' TargetInvocationException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetSingleTrialKeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Storage for the reply is untyped, and no type check happens until Result converts
        ''' element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' When exception is Nothing and cancelled is False, results must hold an element at index
        ''' 0. Otherwise Result fails with an index or null error.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error holds exception unchanged, so its type and message reach the handler intact,
            ' either through Error or inside the wrapper that Result throws.
            MyBase.New(exception, cancelled, userState)
            ' The array is referenced here, not cloned.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' If a handler ignores Error and reads Result, the TargetInvocationException
                ' escapes into the code that raised the event.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetSingleTrialKeyAndReportTrialEventCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 is the only position ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Outside code sees these objects only as the argument passed to the matching
        ''' completed-handler delegate.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps cancelled as given, without checking it against exception.
            MyBase.New(exception, cancelled, userState)
            ' Assigned last, and nothing in the constructor reads it afterwards.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' Each call of the getter repeats the base check. A handler reading Result several
                ' times runs that check each time and gets the same outcome.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetMultipleTrialKeysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is itself an array, so this field holds an array inside an array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The contract matches the other classes: results matters only for a call that neither
        ''' failed nor was cancelled.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A failed call keeps its exception in Error, so Result never reaches the Object()
            ' cast.
            MyBase.New(exception, cancelled, userState)
            ' The outer array is referenced, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                ' Throws on error or cancel, so the array below is only read for a completed call.
                Me.RaiseExceptionIfNecessary
                ' Same rules as any Object() result: an element of another type throws
                ' InvalidCastException, and the returned array is shared by all readers.
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActivateProduct_SANDBOXCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This private field is read by Result alone.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built once per completion, the four values fix its state for its lifetime, apart from
        ''' changes to the shared array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Example: New(r, Nothing, True, Nothing) gives Cancelled True and UserState Nothing,
            ' and Result throws InvalidOperationException without reading r.
            MyBase.New(exception, cancelled, userState)
            ' The reference is kept so that the conversion can wait until Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' Result is declared String, so a non-String element is converted by the runtime
                ' at this point rather than checked at compile time.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActivateProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Its first element is the value Result returns.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results, exception, cancelled and userState are all stored as given, with no checks
        ''' between them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A call that both failed and was cancelled reports the failure from Result, because
            ' Error is checked before Cancelled.
            MyBase.New(exception, cancelled, userState)
            ' Storing the array directly keeps construction constant-time whatever its length.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A Boolean True element becomes "True" through the runtime conversion and is not
                ' rejected.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AuthorizeKeyAndUnlockProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the reply; any later slots are unused here.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly, while handlers anywhere can read the
        ''' result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class exposes exception as Error, which a handler can test before reading
            ' Result.
            MyBase.New(exception, cancelled, userState)
            ' The assignment needs Me because the parameter shares the field's name.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A String element is returned without copying, and an Integer element 12 becomes
                ' "12".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CheckForWinAppTrialExtensionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result reads element 0 as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same four arguments as every completed-args class in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' With cancelled True, Result throws InvalidOperationException even when results holds
            ' data.
            MyBase.New(exception, cancelled, userState)
            ' Reads of Result go to this array each time, since the converted value is never
            ' cached.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' An element with no string conversion, such as a DataSet, makes Result throw
                ' InvalidCastException here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 of this array is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Nothing is checked at construction, so problems with results appear only on a successful
        ''' call's Result read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' cancelled and exception fix whether Result may return, and nothing else decides it.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored, not a copy of it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' Each read converts element 0 again, returning the same String instance when the
                ' element already is one.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AccountStatusForWebProductUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply values, with element 0 as the returned value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Created per completion and handed to the matching handler delegate.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' UserState lets a handler tie this completion to the request that started it.
            MyBase.New(exception, cancelled, userState)
            ' Needs Me to reach the field, since the parameter hides it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A numeric element is turned into its digit text, while a Char() element becomes
                ' the string of its characters.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetReceiptNumberCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result reads element 0 as text.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results matters only when exception is Nothing and cancelled is False.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error keeps exception as given, and it is rethrown wrapped only when Result is read.
            MyBase.New(exception, cancelled, userState)
            ' The array is shared by reference with its creator.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A Long element 5 becomes "5". Any type without a string conversion throws
                ' InvalidCastException instead.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class TestHTMLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The first slot holds the text Result returns.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' All four arguments are stored, and none of them is checked here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A True cancelled flag turns every read of Result into an InvalidOperationException.
            MyBase.New(exception, cancelled, userState)
            ' Assigned after the base call, which Visual Basic requires to come first.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A String element returns the same instance, and other convertible types return
                ' their text form.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetProductIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' A numeric reply may be boxed as any numeric type, and Result turns it into Integer.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract as the other classes in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error and Cancelled set here decide whether the Integer is ever produced.
            MyBase.New(exception, cancelled, userState)
            ' The boxed value stays in the array until Result unboxes or converts it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' Option Strict Off makes this a runtime conversion: a String "42" gives 42, a
                ' Double 2.5 gives 2 and 3.5 gives 4 by round-half-to-even, and Nothing gives 0. A
                ' value beyond the Integer range throws OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetDownloadParametersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 carries an array of values, and this outer array is its container.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results is read only when exception is Nothing and cancelled is False.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A failure kept in Error stops Result before the Object() cast.
            MyBase.New(exception, cancelled, userState)
            ' Only the outer array's reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' This is a plain reference cast: an Integer() element fails with
                ' InvalidCastException because value-type arrays are not covariant. A String()
                ' element passes as Object().
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReportDownloadTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is returned as text by Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Nothing is validated here, and every check waits for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Cancelled True or a non-Nothing Error makes Result throw before converting.
            MyBase.New(exception, cancelled, userState)
            ' Me selects the field over the same-named parameter.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' An Integer element 30 becomes "30" through the runtime conversion.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReportDownloadEventCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result reads element 0 only.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built inside this assembly for each completed call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' UserState is kept for the handler to identify the request, even when Result would
            ' throw.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A String element comes back unchanged, while a Boolean becomes "True" or
                ' "False".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetProductPriceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be an array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results matters only for a call that completed without error or cancel.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A failure stored as Error means Result throws before the cast.
            MyBase.New(exception, cancelled, userState)
            ' The outer array is referenced, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element gives a Nothing Result. An array with Length 0 is a separate
                ' case, so a handler testing only for Nothing still needs to check Length.
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetDiscountsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds an array, which Result casts to Object().
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four-argument constructor as the other classes in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class decides from exception and cancelled whether Result returns.
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference, so element 0 is whatever its creator last put there.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' The cast does not look inside the array. Its elements stay Object, and each
                ' needs its own cast by the reader.
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCustomersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to reference a DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The DataSet is handed over by reference with the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error and Cancelled set here decide whether the DataSet can be read.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is kept as given.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A typed DataSet subclass passes this cast, since a cast to a class accepts any
                ' derived instance. A DataTable element on its own throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class IsUpdateAvailableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result reads element 0 as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same four arguments as its sibling classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' A cancelled call makes Result throw InvalidOperationException.
            MyBase.New(exception, cancelled, userState)
            ' Me selects the field, because the parameter hides it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A Boolean element becomes the text "True" or "False" rather than causing an
                ' error.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendURLToDownloadUpdatedVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only element 0 is read by Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Nothing here is validated, and Result performs every check.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error keeps exception as given, for the handler to inspect.
            MyBase.New(exception, cancelled, userState)
            ' The array is kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancel before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' A String element is returned as the same instance, and a numeric element becomes
                ' its digit text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub RegisterWebsiteUserWithLicenseDNA_SANDBOXCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterWebsiteUserWithLicenseDNA_SANDBOXCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub AccountStatusForWebProductUserCompletedEventHandler(ByVal sender As Object, ByVal e As AccountStatusForWebProductUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub AccountStatusForWebProductUser_PRODUCTIONCompletedEventHandler(ByVal sender As Object, ByVal e As AccountStatusForWebProductUser_PRODUCTIONCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SendRunTimeErrorsToServerCompletedEventHandler(ByVal sender As Object, ByVal e As SendRunTimeErrorsToServerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetReceiptNumberCompletedEventHandler(ByVal sender As Object, ByVal e As GetReceiptNumberCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetCompanyIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetCompanyIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub TestHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As TestHTMLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetProductIDCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductIDCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetAllProductsNamesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllProductsNamesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetDownloadParametersCompletedEventHandler(ByVal sender As Object, ByVal e As GetDownloadParametersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ReportDownloadTimeCompletedEventHandler(ByVal sender As Object, ByVal e As ReportDownloadTimeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ReportDownloadEventCompletedEventHandler(ByVal sender As Object, ByVal e As ReportDownloadEventCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ReportInstallEventCompletedEventHandler(ByVal sender As Object, ByVal e As ReportInstallEventCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ReportUnInstallEventCompletedEventHandler(ByVal sender As Object, ByVal e As ReportUnInstallEventCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetProductPriceCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductPriceCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetDiscountsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscountsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetCustomersCompletedEventHandler(ByVal sender As Object, ByVal e As GetCustomersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SendAlertVisitByUserCompletedEventHandler(ByVal sender As Object, ByVal e As SendAlertVisitByUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetAlertCompletedEventHandler(ByVal sender As Object, ByVal e As GetAlertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CheckUpgradesCompletedEventHandler(ByVal sender As Object, ByVal e As CheckUpgradesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub IsUpdateAvailableCompletedEventHandler(ByVal sender As Object, ByVal e As IsUpdateAvailableCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SendURLToDownloadUpdatedVersionCompletedEventHandler(ByVal sender As Object, ByVal e As SendURLToDownloadUpdatedVersionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub SendCustomerInformationCompletedEventHandler(ByVal sender As Object, ByVal e As SendCustomerInformationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GenerateProductCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateProductCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GenerateProductCode_SANDBOXCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateProductCode_SANDBOXCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdateCustomerInformationCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCustomerInformationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetSingleTrialKeyCompletedEventHandler(ByVal sender As Object, ByVal e As GetSingleTrialKeyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetSingleTrialKeyAndReportTrialEventCompletedEventHandler(ByVal sender As Object, ByVal e As GetSingleTrialKeyAndReportTrialEventCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub GetMultipleTrialKeysCompletedEventHandler(ByVal sender As Object, ByVal e As GetMultipleTrialKeysCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ActivateProduct_SANDBOXCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateProduct_SANDBOXCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ActivateProductCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateProductCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub AuthorizeKeyAndUnlockProductCompletedEventHandler(ByVal sender As Object, ByVal e As AuthorizeKeyAndUnlockProductCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub CheckForWinAppTrialExtensionCompletedEventHandler(ByVal sender As Object, ByVal e As CheckForWinAppTrialExtensionCompletedEventArgs)
    
End Namespace
