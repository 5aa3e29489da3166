Option Strict Off
Option Explicit On

' The completed-event arguments of the delegates in Reference.vb that have no class of their
' own in Reference.vb. The DataFill, DataFillLimit, DataFillPage, DataFillUserParam, Getpayroll
' and HelloWorld arguments come from RALNETRO.wsHRMS (project reference and Import item).

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstOvertime_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the reference to the array handed to the constructor, not a copy, so any later change
    ''' the creator makes to its elements shows up in Result and objdst. Index 0 is read as a
    ''' Boolean and index 1 as a DataSet, so whoever builds the array must keep that order.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend limits construction to code in the same assembly, so event handlers only receive
    ''' these objects and never build them. The error, cancel flag and user state go to the base
    ''' class, and only the array is kept here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' VB requires the base constructor call to come first. It records the values that the base
        ' Error, Cancelled and UserState properties expose and that RaiseExceptionIfNecessary
        ' checks later.
        MyBase.New(exception, cancelled, userState)
        ' No check is made here, so a Nothing or too-short array is accepted and only fails when a
        ' property indexes it.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' If Error is set, this throws a TargetInvocationException whose InnerException is
            ' that error; otherwise, if Cancelled is True, it throws an InvalidOperationException.
            ' Handlers should test Error and Cancelled, which never throw, before reading Result.
            Me.RaiseExceptionIfNecessary
            ' With Option Strict Off, CType converts the boxed element at run time. A boxed True
            ' comes back unchanged, Nothing becomes False, a boxed Integer 0 gives False and 7
            ' gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' The guard runs before the array is touched, so a failed or cancelled call reports
            ' its own error instead of a NullReferenceException from a missing array.
            Me.RaiseExceptionIfNecessary
            ' A reference cast: if index 1 holds Nothing, Nothing is returned; any non-DataSet
            ' object throws InvalidCastException. The same instance comes back on every read, so
            ' edits made through one read are visible through the next.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstOvertime_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is ever read, so a one-element array is enough and any further elements are
    ''' ignored.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Construction is limited to the assembly by Friend. The three trailing arguments are passed
    ''' straight to AsyncCompletedEventArgs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Must be the first statement. It fixes Error and Cancelled for the object's lifetime, so
        ' the guard below gives the same outcome on every read.
        MyBase.New(exception, cancelled, userState)
        ' Stores the caller's array by reference; nothing is validated until Result is read.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws a TargetInvocationException that wraps Error when the operation failed, or an
            ' InvalidOperationException when it was cancelled. Error is tested first.
            Me.RaiseExceptionIfNecessary
            ' Nothing is cached: each read repeats the guard and the conversion. For example, a
            ' stored Short 0 yields False on every read.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeShift_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 backs Result and element 1 backs objdst; the array is shared with its creator, not
    ''' copied.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Only code inside the same assembly can call this constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Hands exception, cancelled and userState to the base class, whose Error, Cancelled and
        ' UserState stay readable even when the result properties throw.
        MyBase.New(exception, cancelled, userState)
        ' A Nothing array is stored as is; reading either property after a successful completion
        ' would then raise a NullReferenceException.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Gate on failure or cancellation. It throws before any array access, so the array's
            ' contents are never checked when the call did not succeed.
            Me.RaiseExceptionIfNecessary
            ' Converts the element at run time. Nothing gives False, a boxed Boolean is unboxed,
            ' and a value with no Boolean conversion throws InvalidCastException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' The same gate as Result, so reading objdst on a failed call throws the wrapped error
            ' rather than returning a partial DataSet.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet instance itself. An empty array or one with a single
            ' element throws IndexOutOfRangeException here.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeShift_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Positional store: index 0 is converted to Boolean for Result and index 1 is cast to DataSet
    ''' for the dataset property.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor, so instances come only from code compiled into this assembly.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor call has to precede every other statement, and it captures the
        ' outcome that RaiseExceptionIfNecessary reports.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference, so both properties read whatever the array holds at the
        ' moment of the read.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' When Error is not Nothing this throws TargetInvocationException, and when Cancelled
            ' is True it throws InvalidOperationException. A success flag cannot be read from a
            ' failed call.
            Me.RaiseExceptionIfNecessary
            ' Late-bound conversion under Option Strict Off: for example, a boxed Integer -1
            ' converts to True and a boxed Integer 0 to False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Reading dataset runs the same base check, so it fails in exactly the same cases as
            ' Result.
            Me.RaiseExceptionIfNecessary
            ' Casts index 1 without conversion. A stored Nothing reaches the caller as Nothing, so
            ' handlers that use the DataSet need their own Nothing check.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeShift_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only the first element matters here, since Result is the sole property that reads the array.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Takes the raw results plus completion state; it is reachable only from within the assembly
    ''' because it is Friend.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Records the error, cancel flag and user state in the base before anything else runs, as
        ' VB requires.
        MyBase.New(exception, cancelled, userState)
        ' Assigns the reference without copying or checking length.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a failed or cancelled operation. Error takes precedence, so a call that
            ' both failed and was cancelled raises the wrapped error.
            Me.RaiseExceptionIfNecessary
            ' Nothing at index 0 reads as False, which looks the same as an explicit False result.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowFamilyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The array reference is shared with the creator. Result takes element 0 and dataset takes
    ''' element 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend keeps construction inside the assembly; handlers get ready-made instances.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Passes completion state to AsyncCompletedEventArgs first, as the language demands of a
        ' base constructor call.
        MyBase.New(exception, cancelled, userState)
        ' Stored as given; a Nothing array is only noticed when a property indexes it after a
        ' successful completion.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Checks the stored outcome and throws a TargetInvocationException (failure) or an
            ' InvalidOperationException (cancellation) before touching the array.
            Me.RaiseExceptionIfNecessary
            ' Converts element 0 at run time, for instance a boxed Integer 2 to True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same pre-check as Result; neither property can return data from a failed or
            ' cancelled operation.
            Me.RaiseExceptionIfNecessary
            ' The cast hands back the stored instance; an element of some other type throws
            ' InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowRelationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 holds the value for Result and index 1 the DataSet for dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Construction is restricted to the assembly by the Friend modifier.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Must come first; it sets what Error, Cancelled and UserState report.
        MyBase.New(exception, cancelled, userState)
        ' Keeps a reference to the array; later element changes by its owner are visible here.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Reading Result rethrows the operation's failure wrapped in
            ' TargetInvocationException, or throws InvalidOperationException after cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing converts to False and a boxed Integer 0 converts to False, so a False result
            ' alone cannot tell an empty slot from a false answer.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Gate first, so array problems are never reported on a failed call.
            Me.RaiseExceptionIfNecessary
            ' A one-element array makes this line throw IndexOutOfRangeException even after a
            ' successful completion.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Shared, uncopied array whose element 0 feeds Result and element 1 feeds objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend: only this assembly builds these objects.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Stores exception, cancelled and userState in the base class, whose guard later acts on
        ' them.
        MyBase.New(exception, cancelled, userState)
        ' No validation occurs here; any problem with the array surfaces at property read time.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' If the call failed or was cancelled, this throws, so no result is returned from a
            ' failed call.
            Me.RaiseExceptionIfNecessary
            ' For example, a boxed Boolean True comes back as True, and a boxed Decimal 0 as
            ' False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same failure and cancellation gate as Result.
            Me.RaiseExceptionIfNecessary
            ' Returns Nothing when element 1 is Nothing; otherwise returns the element cast to
            ' DataSet, throwing InvalidCastException if it is another type.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_SaveSalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only element 0 is used, by Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' A Friend constructor, callable only within the assembly.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base call is required to be the first statement and fixes the completion outcome.
        MyBase.New(exception, cancelled, userState)
        ' Reference assignment; the array is not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws TargetInvocationException around Error, or InvalidOperationException on
            ' cancellation, before the conversion runs.
            Me.RaiseExceptionIfNecessary
            ' Element 0 is converted on each read; Nothing yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowHeaderMutationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result reads index 0 and dataset reads index 1; the array stays owned jointly with the
    ''' creator.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Only code within the assembly can create instances, because the constructor is Friend.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Fixes Error, Cancelled and UserState before the array is stored.
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference unvalidated.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Failed or cancelled completions throw here, with the error case taking precedence.
            Me.RaiseExceptionIfNecessary
            ' Late-bound conversion: a boxed Long 0 gives False and any other Long gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Applies the same outcome check before handing out data.
            Me.RaiseExceptionIfNecessary
            ' The DataSet instance is returned as stored, so two reads return the same object.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_MutationSaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' A single element is enough, because only Result reads index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor; handlers only receive instances that the assembly builds.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base initialisation must come first and sets the values RaiseExceptionIfNecessary
        ' inspects.
        MyBase.New(exception, cancelled, userState)
        ' The array is kept by reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws when Error is set or Cancelled is True, so reading Result on a failed call
            ' raises an exception instead of returning False.
            Me.RaiseExceptionIfNecessary
            ' Converts element 0, treating Nothing as False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Backing store for Result, which reads only index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Creation is limited to the assembly.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Completion state goes to the base before the results are kept.
        MyBase.New(exception, cancelled, userState)
        ' Stores the array as given, including Nothing.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error is checked before Cancelled. A failure surfaces as TargetInvocationException
            ' and a cancellation as InvalidOperationException.
            Me.RaiseExceptionIfNecessary
            ' A boxed Integer 1 converts to True and 0 to False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class GetpostingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result takes index 0 of this shared array; other elements are never read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend restricts construction to this assembly.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The first statement must be the base call; it captures error, cancel flag and user
        ' state.
        MyBase.New(exception, cancelled, userState)
        ' Assigns the reference; nothing is checked or copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a failed or cancelled call before the array is read.
            Me.RaiseExceptionIfNecessary
            ' Runtime conversion of element 0; Nothing comes back as False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstGrade_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 feeds Result and element 1 feeds objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-internal constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Sets the base outcome that both property guards rely on.
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference without checks.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws the wrapped error or the cancellation exception, so a result is only returned
            ' for a completed call.
            Me.RaiseExceptionIfNecessary
            ' Boxed numeric zero converts to False and any nonzero value to True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Identical outcome check before the DataSet is read.
            Me.RaiseExceptionIfNecessary
            ' Cast, not conversion: the stored object must be a DataSet or Nothing, or an
            ' InvalidCastException is thrown.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstGrade_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is read, by Result.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Only the assembly can call this Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base captures completion state first, as VB requires.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the caller's array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Failure takes precedence over cancellation when deciding which exception to throw.
            Me.RaiseExceptionIfNecessary
            ' Element 0 converted at run time; Nothing reads as False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstArea_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Positional results: Boolean at 0, DataSet at 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor for in-assembly creation only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Stores exception, cancel flag and user state in the base.
        MyBase.New(exception, cancelled, userState)
        ' Reference assignment; the array's later contents are what the properties see.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation before touching the array.
            Me.RaiseExceptionIfNecessary
            ' For example, a boxed Byte 0 yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same check as Result guards the DataSet read.
            Me.RaiseExceptionIfNecessary
            ' Hands back the stored DataSet instance, or Nothing if that element is Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstArea_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 drives Result and index 1 drives dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Only this assembly constructs these arguments.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base constructor first; Error and Cancelled are fixed from here on.
        MyBase.New(exception, cancelled, userState)
        ' No length check; too short an array fails only when read.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' A failed call throws TargetInvocationException and a cancelled one throws
            ' InvalidOperationException.
            Me.RaiseExceptionIfNecessary
            ' Nothing at index 0 yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same gate as Result.
            Me.RaiseExceptionIfNecessary
            ' Throws IndexOutOfRangeException if the array has fewer than two elements.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstArea_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result is the only reader of this array.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base state set first.
        MyBase.New(exception, cancelled, userState)
        ' Stored by reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for failure first, then for cancellation.
            Me.RaiseExceptionIfNecessary
            ' Runtime Boolean conversion of element 0; a boxed Integer 3 gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstLocation_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds Boolean at index 0 and DataSet at index 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' In-assembly construction only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Records the outcome in the base class.
        MyBase.New(exception, cancelled, userState)
        ' The array is not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Reading Result after a failure or cancellation throws instead of returning a value.
            Me.RaiseExceptionIfNecessary
            ' Nothing converts to False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' The DataSet is guarded exactly like Result.
            Me.RaiseExceptionIfNecessary
            ' Returns the very DataSet object stored at index 1.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstLocation_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Read only at index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor; not callable from other assemblies.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base call first, as required.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws the wrapped error or an InvalidOperationException before any conversion.
            Me.RaiseExceptionIfNecessary
            ' A boxed zero gives False and any other number gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstComponent_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 backs Result and element 1 backs objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Constructed only inside the assembly.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Passes completion state up first.
        MyBase.New(exception, cancelled, userState)
        ' Reference stored without validation.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' A failed or cancelled call throws here.
            Me.RaiseExceptionIfNecessary
            ' Converted at run time under Option Strict Off.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same outcome check as Result.
            Me.RaiseExceptionIfNecessary
            ' A non-DataSet element throws InvalidCastException; Nothing is returned unchanged.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstComponent_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is for Result and index 1 for dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend limits who can build this.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base fields set before storing results.
        MyBase.New(exception, cancelled, userState)
        ' Array kept by reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws when the operation failed or was cancelled.
            Me.RaiseExceptionIfNecessary
            ' Nothing yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same check guards the DataSet.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet, not a copy.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstComponent_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is used.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' In-assembly constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base call comes first.
        MyBase.New(exception, cancelled, userState)
        ' No copy is made.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Failure or cancellation throws before the read.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 converts to False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstAllowance_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean at 0, DataSet at 1, shared with the creator.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Outcome recorded in the base.
        MyBase.New(exception, cancelled, userState)
        ' Stored unchecked.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure (wrapped) or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing converts to False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Guarded like Result.
            Me.RaiseExceptionIfNecessary
            ' Nothing passes through; other non-DataSet types throw InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstAllowance_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Result uses index 0 and dataset uses index 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-only construction.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base state first.
        MyBase.New(exception, cancelled, userState)
        ' Reference kept.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a failed or cancelled operation.
            Me.RaiseExceptionIfNecessary
            ' A boxed Integer 5 converts to True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same gate as Result.
            Me.RaiseExceptionIfNecessary
            ' Fewer than two elements gives IndexOutOfRangeException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstAllowance_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only element 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Array stored by reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error is checked before Cancelled.
            Me.RaiseExceptionIfNecessary
            ' Nothing reads as False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class RetrieveAbsensiPOSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 feeds Result and index 1 feeds dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built only inside the assembly.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Completion state stored in the base.
        MyBase.New(exception, cancelled, userState)
        ' No validation of the array.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws when the operation failed or was cancelled.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False; any other numeric value gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same check as Result.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet instance or Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstDepartement_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean at index 0, DataSet at index 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base call first.
        MyBase.New(exception, cancelled, userState)
        ' Reference assignment.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Guarded like Result.
            Me.RaiseExceptionIfNecessary
            ' A wrong element type throws InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstDepartement_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 goes to Result and element 1 to objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-only constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Records the outcome first.
        MyBase.New(exception, cancelled, userState)
        ' Not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws before reading when Error or Cancelled is set.
            Me.RaiseExceptionIfNecessary
            ' Boolean conversion at run time.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same gate as Result.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored instance.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstDepartement_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Stored by reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstDivision_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' In-assembly construction.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base state first.
        MyBase.New(exception, cancelled, userState)
        ' Reference kept.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same check as Result.
            Me.RaiseExceptionIfNecessary
            ' Nothing or the stored DataSet is returned.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstDivision_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Read only at index 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base call first.
        MyBase.New(exception, cancelled, userState)
        ' Not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error is checked before cancellation.
            Me.RaiseExceptionIfNecessary
            ' Runtime conversion; Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeType_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean at 0 and DataSet at 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference stored.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Gate as for Result.
            Me.RaiseExceptionIfNecessary
            ' Needs at least two elements.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeType_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Outcome stored first.
        MyBase.New(exception, cancelled, userState)
        ' Unchecked reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' A boxed nonzero value gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Cast only, so no conversion is applied.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeType_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only element 0 is used.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference kept.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws before the read when the operation failed or was cancelled.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRecruitment_OpenRowFamilyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built inside the assembly only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet or Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRecruitment_OpenRowWorkExpCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean at 0 and DataSet at 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base call first.
        MyBase.New(exception, cancelled, userState)
        ' Reference stored.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing reads as False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Gate as for Result.
            Me.RaiseExceptionIfNecessary
            ' A wrong type throws InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRecruitment_OpenRowRelationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 feeds Result and index 1 feeds dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-only constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Unchecked.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same check.
            Me.RaiseExceptionIfNecessary
            ' Same instance on each read.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRecruitment_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference kept.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Needs two elements.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRecruitment_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' In-assembly only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error takes precedence over cancellation.
            Me.RaiseExceptionIfNecessary
            ' Runtime conversion.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeTraining_OpenRowHeader1CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean at 0 and DataSet at 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference stored.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet or Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeTraining_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Unchecked reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same check.
            Me.RaiseExceptionIfNecessary
            ' A wrong type throws InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeTraining_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Same instance returned on each read.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeTraining_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only element 0 is used.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' In-assembly only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference kept.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws before reading.
            Me.RaiseExceptionIfNecessary
            ' A boxed nonzero value gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeExit_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean at 0 and DataSet at 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Stored unchecked.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Needs two elements.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeExit_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference stored.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same check.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet or Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeExit_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error is checked before cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeSalary_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' In-assembly only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference kept.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Runtime conversion.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' A wrong type throws InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeSalary_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean at 0 and DataSet at 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Unchecked.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Same instance on each read.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeSalary_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only element 0 is used.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference stored.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws before reading.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstPKP_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same check.
            Me.RaiseExceptionIfNecessary
            ' Needs two elements.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstPKP_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' In-assembly only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference kept.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error takes precedence over cancellation.
            Me.RaiseExceptionIfNecessary
            ' A boxed nonzero value gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstPTKP_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Unchecked.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet or Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstPTKP_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only element 0 is used.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference stored.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws before reading.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstAbsencePeriod_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean at 0 and DataSet at 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Runtime conversion.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same check.
            Me.RaiseExceptionIfNecessary
            ' A wrong type throws InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstAbsencePeriod_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' In-assembly only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference kept.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstGroupSchema_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Unchecked.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Same instance on each read.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstGroupSchema_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 is Result and index 1 is objdst.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Assembly-only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference stored.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws before reading.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same check.
            Me.RaiseExceptionIfNecessary
            ' Needs two elements.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstGroupSchema_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only element 0 is used.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error is checked before cancellation.
            Me.RaiseExceptionIfNecessary
            ' A boxed nonzero value gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRace_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Boolean at 0 and DataSet at 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' In-assembly only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Reference kept.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Same gate.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet or Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRace_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base first.
        MyBase.New(exception, cancelled, userState)
        ' Unchecked reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a failed or cancelled call.
            Me.RaiseExceptionIfNecessary
            ' A boxed 0 gives False and any other number gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class
