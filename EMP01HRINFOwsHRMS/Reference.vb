' Defines the argument types that carry the outcome of asynchronous web-service calls to their
' completion handlers, and the delegate signatures those handlers must match. Each argument class
' keeps the call's raw results array and hands the error, cancellation flag and user state to
' AsyncCompletedEventArgs, then exposes slot 0 as a Boolean Result and slot 1 as a DataSet. Both
' properties first call RaiseExceptionIfNecessary, so a failed or cancelled call throws on read
' instead of reaching the results array. Construction is limited to this assembly by Friend
' constructors, and each delegate pairs a sender with one specific argument type. Option Strict
' Off permits late binding and implicit narrowing, while Option Explicit On still requires every
' variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowWorkExpCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Raw return values of the call in positional order: index 0 is read as the Boolean outcome
    ''' and index 1 as the DataSet. The array reference is stored as passed, not copied, so any
    ''' later change to its elements shows through both properties.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Takes the results array alongside the three values the base class tracks. Nothing is
    ''' validated here, so an empty or Nothing array is accepted and only fails later, when a
    ''' property indexes it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' VB requires MyBase.New as the first statement. It records exception as Error, cancelled
        ' as Cancelled and userState as UserState on AsyncCompletedEventArgs.
        MyBase.New(exception, cancelled, userState)
        ' The results are kept even when an exception or cancellation is also supplied. The
        ' properties, not the constructor, decide whether they may be read.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws before any indexing. A non-null Error is rethrown wrapped in a
            ' TargetInvocationException with the original as InnerException; otherwise Cancelled =
            ' True raises InvalidOperationException. Error is tested first, so an exception
            ' combined with cancelled True yields the TargetInvocationException.
            Me.RaiseExceptionIfNecessary
            ' VB's CType from Object to Boolean is a runtime conversion, not a plain unbox. A
            ' boxed True returns True, Nothing returns False, a nonzero number returns True, and
            ' the string "False" returns False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' The same check runs on every read and nothing is cached, so reading dataset after
            ' Result on a failed call throws a second time.
            Me.RaiseExceptionIfNecessary
            ' A reference cast. Nothing in slot 1 comes back as Nothing, an object of another type
            ' throws InvalidCastException, and each read returns the same instance rather than a
            ' copy.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowMutationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Shared by Result and dataset. The array must have at least two elements for dataset to work,
    ''' while Result needs only one.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend scope keeps construction inside this assembly. Code elsewhere can only read the
    ''' finished arguments through the public properties and the base members.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Passing userState through lets a handler match this completion to the request that
        ' supplied the same token, via the base UserState property.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Without this guard a cancelled call would go straight to results(0) and could fail
            ' with an unrelated NullReferenceException or IndexOutOfRangeException instead of the
            ' cancellation error.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {True, ds}, exception Nothing, cancelled False gives Result =
            ' True. With results = {0, ds} the conversion gives False instead.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {False, Nothing} returns Nothing here with no error, so a
            ' handler must null-check the DataSet even when nothing was raised.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowrekeningCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Index 0 is the Boolean slot and index 1 the DataSet slot. Swapping their order where the
    ''' array is built would make both casts fail at read time.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base stores these three values and exposes them read-only, so a handler can test
        ' e.Error or e.Cancelled itself and avoid the exception the properties would throw.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Cancellation reaches the handler as an InvalidOperationException from this call, not
            ' as a False Result.
            Me.RaiseExceptionIfNecessary
            ' A one-element array is enough here because only index 0 is touched. For example,
            ' {True} yields True even though dataset would then throw IndexOutOfRangeException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Reading dataset does not depend on having read Result first. Each property runs its
            ' own guard.
            Me.RaiseExceptionIfNecessary
            ' The DataSet is handed out by reference, so edits a handler makes to its tables are
            ' visible to any later reader of this same argument object.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowMutationdetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Typed as Object so one array can carry both the Boolean and the DataSet. Each property
    ''' narrows its own slot with CType.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' The constructor performs no work beyond storing, so building the arguments cannot throw. Any
    ''' failure is deferred to the property getters.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Only the reference is kept. Replacing elements of the caller's array after construction
        ' changes what Result and dataset return.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Guard order matters: the error check happens before results is indexed, so a call
            ' that failed and supplied no array reports its real exception.
            Me.RaiseExceptionIfNecessary
            ' If slot 0 holds a string, VB parses it: "True" gives True, while text that is not a
            ' Boolean throws InvalidCastException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Throws TargetInvocationException when Error is set. Catching it and reading
            ' InnerException recovers the exception that was passed to the constructor.
            Me.RaiseExceptionIfNecessary
            ' Slot 1 is only cast, never checked for tables. A DataSet with zero tables passes
            ' through unchanged.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeReminder_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Friend constructor with the standard four parameters. The last three go straight to
    ''' AsyncCompletedEventArgs unchanged.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' After this call Error, Cancelled and UserState are fixed; the base class offers no
        ' setters for them.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' If both exception is Nothing and cancelled is False, this returns quietly and the
            ' cast below runs.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results(0) = 1 (boxed Integer) converts to True, and results(0) = 0
            ' converts to False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' The error check does not look at results at all. A successful call with a Nothing
            ' array still throws, but only at the index below, as NullReferenceException.
            Me.RaiseExceptionIfNecessary
            ' Returns exactly the object stored in slot 1, with no wrapping.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRecruitment_OpenRowTrainingExpCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two-slot array of return values. Its length is never checked, so indexing past its end
    ''' surfaces only when a property is read.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Accepts its arguments in the order results, exception, cancelled, userState. The last three
    ''' are forwarded in base-class order.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Must come first in the constructor under VB rules, so the base state exists before the
        ' results field is set.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' A failed call makes every property read throw. A handler that wants to branch on
            ' failure should test e.Error before touching Result.
            Me.RaiseExceptionIfNecessary
            ' The Boolean is converted on each read, so a changed element in the shared array
            ' changes the next answer.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Wraps any stored exception rather than rethrowing it directly, so the caller sees
            ' TargetInvocationException at the top with the original inside.
            Me.RaiseExceptionIfNecessary
            ' The result is typed as DataSet, so a handler can use its Tables collection without a
            ' further cast.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowTrainingExpCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Filled by the constructor and read by both properties; nothing else writes it.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Construction is assembly-internal, so outside code obtains these arguments only as the e
    ''' parameter of the matching delegate.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stored after the base call. The base does not see or check the results array.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error takes priority over cancellation. For example, exception = ex and cancelled =
            ' True throws TargetInvocationException wrapping ex, not InvalidOperationException.
            Me.RaiseExceptionIfNecessary
            ' Reads index 0 only. Extra elements beyond index 1 are never looked at by this class.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' The guard runs before the index, so a cancelled call with an empty array reports
            ' cancellation, not IndexOutOfRangeException.
            Me.RaiseExceptionIfNecessary
            ' A slot 1 holding a DataTable or other object throws InvalidCastException here, since
            ' CType to a class is a checked reference conversion.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRecruitment_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Object array indexed 0 and 1. Result reads the first element and dataset the second.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Holds no logic beyond storing, so its cost is constant whatever the size of the DataSet
    ''' being carried.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Hands cancellation and error state to the base, whose RaiseExceptionIfNecessary consults
        ' them on every property read.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Stops the read with an exception if the call failed or was cancelled. Only a clean
            ' completion lets the cast below run.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {"True", ds} returns True, because the VB conversion parses
            ' the string.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Because nothing is cached, a handler reading dataset in a loop pays for the guard
            ' and cast on each pass. Holding the value in a local avoids that.
            Me.RaiseExceptionIfNecessary
            ' Nothing is a legal value here and is returned as is. Only a wrong type or a
            ' too-short array makes this line throw.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Kept private, so handlers reach the values only through the typed, guarded properties.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' userState may be Nothing. The base stores it as given and returns it from UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' No copy of the array is taken, so holding this argument keeps the DataSet in slot 1
        ' reachable for as long as the argument lives.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' For cancelled = True with no error, this throws InvalidOperationException, so Result
            ' never reports a value from a cancelled call.
            Me.RaiseExceptionIfNecessary
            ' Worked case: slot 0 holding a boxed False returns False with no exception, which a
            ' handler must not confuse with a failed call; failures throw instead.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same guard as Result. Both properties enforce it independently, so neither can be
            ' used to bypass it.
            Me.RaiseExceptionIfNecessary
            ' A DataSet in slot 1 is returned directly, while slot 1 set to a boxed Boolean throws
            ' InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployee_OpenRowContractCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Positional results: 0 for the Boolean, 1 for the DataSet. The class names no other
    ''' positions.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' The three trailing parameters follow the base constructor's order exactly, which is why they
    ''' can be forwarded one to one.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stored last. Before this line the field is Nothing, and no property is reachable until
        ' construction ends.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' The guard reads only base state, so its outcome for a given argument object never
            ' changes between reads.
            Me.RaiseExceptionIfNecessary
            ' Under the VB conversion, Nothing in slot 0 becomes False, which makes a missing
            ' value indistinguishable from a real False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' A handler receiving a cancelled completion gets InvalidOperationException here as
            ' well as from Result.
            Me.RaiseExceptionIfNecessary
            ' The cast is checked. Slot 1 must hold a DataSet or a derived type, or be Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeTraining_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Fixed two-slot layout, read by index only. There are no names or keys inside the array.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Callers inside the assembly pass the array built from the call's return values. The class
    ''' trusts its length and order without checking.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Assigning the parameter to the same-named field needs Me to tell them apart, since the
        ' parameter shadows the field inside the constructor.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' On a clean completion this is a no-op, so reading Result costs just the conversion
            ' below.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results(0) = -1 converts to True, since any nonzero numeric converts to
            ' True in VB.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Raises before the index so the exception type tells the handler why no DataSet is
            ' available: TargetInvocationException for failure, InvalidOperationException for
            ' cancellation.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored reference, so two handlers reading this property on the same
            ' argument object get the identical DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeShift_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Shared state between the two properties. Neither property writes to it, so reads never
    ''' change it.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Builds the argument in one step, with no separate initialisation call needed before the
    ''' properties work.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Reference assignment: the array and the DataSet inside it remain shared with whoever
        ' built them.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Checks Error before Cancelled. Supplying only exception is enough to make this
            ' throw, whatever the results hold.
            Me.RaiseExceptionIfNecessary
            ' Only this slot is converted. A bad value in slot 1 does not stop Result from
            ' succeeding.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' The check is repeated here, not shared with Result, so reading only dataset is still
            ' guarded.
            Me.RaiseExceptionIfNecessary
            ' An InvalidCastException here points at the contents of slot 1, because the guard
            ' above already ruled out error and cancellation.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeShift_OpenRowFindCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the values returned by the call. The class does not interpret them beyond the two
    ''' typed casts.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' The four values are captured exactly once, at construction. The class has no setters, so
    ''' they cannot be swapped afterwards.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' From here on the array is read through index 0 and index 1 only.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' A cancelled call raises InvalidOperationException from this line, so Result can only
            ' be read after a successful completion.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {True, Nothing} returns True here even though dataset will
            ' return Nothing, since the two slots are independent.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Guards the DataSet the same way as the Boolean. There is no path to slot 1 that
            ' skips the error check.
            Me.RaiseExceptionIfNecessary
            ' For results = {True, ds}, this returns ds itself, and any later change to the ds
            ' tables shows in every reference.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeShift_OpenRowDetilTempCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two-element object array produced by the call. Element types are fixed only by the casts in
    ''' the properties below.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' No defaulting is applied. A Nothing exception and cancelled False mark a normal completion
    ''' to the base class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Completes construction. Both properties are usable from this point, subject to the
        ' guard.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' When Error is set, the thrown TargetInvocationException keeps the stored exception
            ' as InnerException, so its type and message stay available to the handler.
            Me.RaiseExceptionIfNecessary
            ' Converting a Date or an unrelated object throws InvalidCastException. Only Boolean,
            ' numeric, string and Nothing values convert cleanly.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' The guard does not clear Error or Cancelled, so every subsequent read throws the
            ' same kind of exception.
            Me.RaiseExceptionIfNecessary
            ' Nothing is checked about the DataSet contents. Empty or missing tables reach the
            ' handler as they are.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeSalary_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The results array whose first two elements back Result and dataset.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend, so only this assembly builds these arguments. The public surface is the two
    ''' properties plus the base members.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Lets the base hold Error, Cancelled and UserState. RaiseExceptionIfNecessary is a base
        ' method that reads them.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' A handler that ignores e.Error and reads Result directly still learns of the
            ' failure, because this throws.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {False, ds} returns False without exception, so the DataSet
            ' can still be read even when the Boolean is False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same rule as Result: failure or cancellation throws before the array is touched.
            Me.RaiseExceptionIfNecessary
            ' The DataSet is returned uncopied, so disposing it or clearing its tables affects
            ' every other reader of this argument.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeSalary_OpenRowRekeningCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Order-sensitive storage: slot 0 is cast to Boolean and slot 1 to DataSet on each read.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Parameters are stored, not checked, so this constructor cannot fail on bad input; errors
    ''' appear only on property reads.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the caller's array reference for later reads by the properties.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws InvalidOperationException when Cancelled is True and Error is Nothing, and
            ' TargetInvocationException when Error is set.
            Me.RaiseExceptionIfNecessary
            ' A boxed Boolean passes straight through the conversion. Other types go through VB's
            ' conversion rules, as in the other Result getters.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Runs the guard again instead of relying on an earlier Result read, since the
            ' properties may be read in either order.
            Me.RaiseExceptionIfNecessary
            ' A too-short array, such as one element, throws IndexOutOfRangeException here even
            ' when the call succeeded.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeExit_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Private storage for the raw values. The field name matches the constructor parameter, so Me
    ''' is needed when assigning.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Takes results first and the base's three values after, in the same order as every other
    ''' constructor here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the reference. A Nothing array is kept as Nothing and causes
        ' NullReferenceException only on a guarded read that passes.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' The guard ensures no value is returned from a failed or cancelled call, only an
            ' exception.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results(0) = "false" returns False, since the VB string conversion
            ' ignores case.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' A second property read after a failure throws again. Exceptions from this guard are
            ' not one-shot.
            Me.RaiseExceptionIfNecessary
            ' The returned DataSet is the one in slot 1 at read time, not at construction time,
            ' because the array is shared.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstEmployeeType_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Internal-only constructor. All four inputs are required, with no optional parameters or
    ''' overloads.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Forwards cancellation state. With cancelled True, both properties refuse to return
        ' values.
        MyBase.New(exception, cancelled, userState)
        ' After this line the arguments are complete; nothing else initialises the class.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Stops a faulted completion before the conversion so the handler sees the fault, not
            ' a conversion error.
            Me.RaiseExceptionIfNecessary
            ' Nothing in slot 0 yields False, not an exception, under VB's Object-to-Boolean
            ' conversion.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Both properties throw identical exceptions for the same failure, since both call the
            ' same base method.
            Me.RaiseExceptionIfNecessary
            ' Returns Nothing when slot 1 is Nothing. Only the guard and a wrong element type make
            ' this getter throw.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstgroupschema_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Same two-slot layout as every completed-event argument in this file.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Assembly-only construction. Handlers never need to build these themselves; they receive them
    ''' through the matching delegate.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Sets up Error, Cancelled and UserState before the array is stored, as VB requires the
        ' base call to come first.
        MyBase.New(exception, cancelled, userState)
        ' Only the reference is stored. The array contents remain shared with the code that built
        ' it.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a faulted or cancelled call before the index, so the reason for failure
            ' is never masked by an index error.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results(0) = 2.5 (Double) converts to True; any nonzero number counts
            ' as True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Independent of Result, and re-evaluated on each read.
            Me.RaiseExceptionIfNecessary
            ' Checked cast to DataSet. A mismatched type throws InvalidCastException, while
            ' Nothing is passed back as Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstGrade_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two-slot results array read by index in the getters below.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Stores inputs without checking them, so malformed results are only noticed when a property
    ''' is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Array kept by reference for later reads.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Raises TargetInvocationException when an exception was supplied, which takes
            ' priority over a True cancelled flag.
            Me.RaiseExceptionIfNecessary
            ' Returns the converted value of slot 0. A boxed True yields True and Nothing yields
            ' False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Guards the DataSet read with the same base check, so failed calls never hand out a
            ' DataSet.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {True, ds} returns ds, and results = {True} throws
            ' IndexOutOfRangeException here.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstGrade_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the call's return values in fixed positions, 0 and 1.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend scope: only this assembly can supply the results array and completion state.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class keeps the three completion values. This class adds only the results
        ' array.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' If this throws, the handler learns the call did not complete cleanly, and the
            ' Boolean is never produced.
            Me.RaiseExceptionIfNecessary
            ' The conversion runs on every read, so the value follows whatever slot 0 holds at
            ' that moment.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same guard as Result. Reading the DataSet from a cancelled call raises
            ' InvalidOperationException.
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet reference unchanged, or Nothing if slot 1 is empty.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstLocation_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Index 0 is the Boolean, index 1 the DataSet. Nothing else is stored here.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Four-argument constructor with the results array first. The rest map onto
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' No defensive copy is made, so the field and the caller's array are the same object.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error first, then cancellation: exception = ex throws TargetInvocationException
            ' wrapping ex; otherwise cancelled = True throws InvalidOperationException.
            Me.RaiseExceptionIfNecessary
            ' Converts slot 0 with VB rules, so "True" and 1 both give True, and Nothing gives
            ' False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Re-runs the base guard, so this getter cannot return a DataSet from a failed or
            ' cancelled completion.
            Me.RaiseExceptionIfNecessary
            ' Yields the DataSet in slot 1, Nothing if it is empty, and InvalidCastException for
            ' any other type.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstOvertime_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Raw results array, indexed 0 for the Boolean and 1 for the DataSet.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Only this assembly can build these arguments. Values cannot be changed afterwards.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stored as the final step of construction, after the base state is set.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' The guard reads only Error and Cancelled, so the array's contents play no part in
            ' whether this throws.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {True, ds} returns True, and results = {Nothing, ds} returns
            ' False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' The guard applies on each access. A handler must read Error first if it wants to
            ' avoid the exception.
            Me.RaiseExceptionIfNecessary
            ' Slot 1 must be a DataSet or Nothing. Anything else throws InvalidCastException on
            ' this line.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstOvertime_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Shared backing array for both properties. It is never resized or replaced after
    ''' construction.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend constructor. The results array and completion state come from code inside this
    ''' assembly.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the results reference. Values are converted lazily, on each property read.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for failure or cancellation, so the Boolean below is only ever read from a
            ' clean completion.
            Me.RaiseExceptionIfNecessary
            ' A string that is not a Boolean literal or number, such as "yes", makes this
            ' conversion throw InvalidCastException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same rule as Result. The DataSet is withheld by an exception whenever Error is set
            ' or Cancelled is True.
            Me.RaiseExceptionIfNecessary
            ' Returns the identical DataSet object on each read, with no clone.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstPKP_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Fixed two-position array holding the call's return values.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Constructor visible only to this assembly. Handlers elsewhere receive the arguments already
    ''' built.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Assignment only: no check on the array's length or element types.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Raises TargetInvocationException when Error is set. The stored exception is
            ' reachable through its InnerException.
            Me.RaiseExceptionIfNecessary
            ' Conversion of slot 0. A boxed Boolean is returned as is, and Nothing becomes False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' A cancelled completion throws InvalidOperationException here rather than returning a
            ' partial DataSet.
            Me.RaiseExceptionIfNecessary
            ' Checked reference cast. Nothing returns Nothing, a DataSet returns itself, and any
            ' other type throws.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstShift_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the results the properties read. The positions are fixed at 0 and 1.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' No validation is done here, so the constructor always succeeds and defers errors to reads.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The shared array reference means later edits by its owner are seen by the next property
        ' read.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' On a clean completion this returns immediately. Otherwise it throws before the array
            ' is used.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results(0) = 0 gives False, while results(0) = 7 gives True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Independent guard for the DataSet read, so either property may be read first.
            Me.RaiseExceptionIfNecessary
            ' Returns slot 1 as a DataSet, passing Nothing through unchanged.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstplaceofbirth_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Results array in fixed order: Boolean first, DataSet second.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Assembly-internal construction with results plus the three base values.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference for use by both getters.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error outranks cancellation, so supplying both makes this throw
            ' TargetInvocationException.
            Me.RaiseExceptionIfNecessary
            ' VB conversion of slot 0. A non-convertible object, such as a DataSet placed here by
            ' mistake, throws InvalidCastException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Refuses to return data from a failed or cancelled call by throwing here.
            Me.RaiseExceptionIfNecessary
            ' Hands back the same DataSet instance on each read, or Nothing when slot 1 is empty.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstPTKP_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The two-slot array the getters read, never written after construction.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend constructor. It only records its four inputs.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the caller's array without copying it.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws InvalidOperationException for cancellation and TargetInvocationException for
            ' a stored error. Otherwise it does nothing.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {"False", ds} returns False, parsed from the string.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Repeats the guard, since the getters share no state beyond the base flags and the
            ' array.
            Me.RaiseExceptionIfNecessary
            ' A wrong type in slot 1 throws InvalidCastException. A DataSet or Nothing returns
            ' normally.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstRace_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Storage for the call's return values, read by position.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Only this assembly creates these arguments, and it passes all four values at once.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Reference kept as given. A Nothing array fails only on a guarded read that gets past the
        ' check.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' The check comes before indexing, so failures are reported with their real cause.
            Me.RaiseExceptionIfNecessary
            ' Converts on each read, with Nothing treated as False by the VB runtime.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Throws on failure or cancellation, so the DataSet below is returned only after a
            ' clean completion.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {True, Nothing} returns Nothing without error, so a handler
            ' should test for Nothing before using Tables.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstSalaryPeriod_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Fixed-position array: the Boolean at 0, the DataSet at 1.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Stores its inputs and does nothing else, so constructing the arguments has no side effects.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is shared, not copied, with the code that built the arguments.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' A stored exception surfaces here wrapped in TargetInvocationException, which takes
            ' priority over a cancelled flag.
            Me.RaiseExceptionIfNecessary
            ' Returns slot 0 as Boolean via VB conversion. A numeric zero gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' The same guard as Result, evaluated again on this read.
            Me.RaiseExceptionIfNecessary
            ' Reference cast of slot 1. The same object comes back on each read.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstAbsencePeriod_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two-slot array of return values.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Internal constructor. Its three trailing values are forwarded to the base class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference for the getters.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws when the call failed or was cancelled, before the array is read.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {True, ds} returns True. An empty array would throw
            ' IndexOutOfRangeException here once the guard passes.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Separate guard, so a handler reading only the DataSet is still protected from
            ' faulted completions.
            Me.RaiseExceptionIfNecessary
            ' Returns Nothing, a DataSet, or throws InvalidCastException, depending on what slot 1
            ' holds.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class uiMstTHR_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the raw values the properties convert.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend scope limits construction to this assembly.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array as the last step. No copy is made.
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error is checked before Cancelled. Either one set makes this read throw.
            Me.RaiseExceptionIfNecessary
            ' VB conversion: "True" gives True, Nothing gives False, and an unconvertible type
            ' throws.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Guard repeated per read, with no caching between properties.
            Me.RaiseExceptionIfNecessary
            ' Slot 1 returned as the same DataSet instance, or Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class


'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class uiMstDepartement_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two-slot results array, read by index only.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Internal constructor. It records results and forwards the completion state.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array reference is kept as passed.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws on failure or cancellation, so no Boolean is reported for an incomplete call.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results(0) = 1 returns True, and results(0) = Nothing returns False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same base guard as Result, checked again here.
            Me.RaiseExceptionIfNecessary
            ' The checked cast throws InvalidCastException if slot 1 holds anything other than a
            ' DataSet or Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class uiMstDivision_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Positional array: Boolean at 0, DataSet at 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can build these arguments. Handlers
    ''' get a finished instance.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Records exception, cancelled and userState on the base so RaiseExceptionIfNecessary can
        ' consult them later.
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference. No copy or length check is made.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error outranks Cancelled. With both set, the handler sees TargetInvocationException.
            Me.RaiseExceptionIfNecessary
            ' Converted on each read by VB rules, with Nothing treated as False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Guarded independently of Result, so the read order does not matter.
            Me.RaiseExceptionIfNecessary
            ' Returns slot 1 unchanged: a DataSet, Nothing, or an InvalidCastException for any
            ' other type.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class uiMstDivision_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the values read by Result and dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Only code inside this assembly can construct this. The four arguments reach
    ''' subscribers unchanged.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Base state set first, as VB requires, before the results field is touched.
        MyBase.New(exception, cancelled, userState)
        ' The reference is shared with the builder of the arguments.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Faulted or cancelled calls throw here instead of returning a Boolean.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {False, ds} returns False with no exception, so the DataSet
            ' may still be read.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Same guard again. Each property enforces it by itself.
            Me.RaiseExceptionIfNecessary
            ' The same DataSet object is returned on every read.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class uiMstEmployee_OpenRowHeader1CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw results in fixed positions 0 and 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor. It records its inputs and performs no checks.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Shared reference to the results array, kept for the getters.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws TargetInvocationException for a stored error, or InvalidOperationException
            ' for cancellation.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results(0) = "True" returns True, and results(0) = "abc" throws
            ' InvalidCastException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Re-checks completion state so the DataSet is never returned from a failed call.
            Me.RaiseExceptionIfNecessary
            ' A checked cast of slot 1. Nothing is returned as Nothing.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowHeader1CompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowHeader1CompletedEventArgs)

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class uiMstRecruitment_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Two-element array backing the getters.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Only this assembly constructs the arguments, passing results and completion state together.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference. The array's later contents decide what the getters return.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Failure or cancellation raises an exception here, before any index is read.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 is converted with VB rules on each read.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Independent guard for the DataSet read.
            Me.RaiseExceptionIfNecessary
            ' Worked case: results = {True, ds} returns ds itself, not a copy.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRecruitment_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class uiMstEmployee_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Fixed-order array: index 0 is read as Boolean, index 1 as DataSet.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Only code in this assembly can create these arguments. Handlers receive them
    ''' read-only.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base keeps Error, Cancelled and UserState, which the guard in each getter reads.
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference after the base call, as the last step of construction.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws if the call failed or was cancelled; Error takes priority when both are set.
            Me.RaiseExceptionIfNecessary
            ' Worked case: Nothing in slot 0 returns False, and a boxed True returns True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Repeats the completion check on each read, with no caching.
            Me.RaiseExceptionIfNecessary
            ' Returns the DataSet in slot 1 as is. Nothing passes through, and any other type
            ' throws InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstOvertime_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstOvertime_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstOvertime_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstOvertime_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstOvertime_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstOvertime_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstOvertime_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstOvertime_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeShift_OpenRowDetilTempCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_OpenRowDetilTempCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeShift_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeShift_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeShift_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeShift_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeShift_OpenRowFindCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_OpenRowFindCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowFamilyCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowFamilyCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowContractCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowContractCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowWorkExpCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowWorkExpCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowTrainingExpCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowTrainingExpCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowRelationCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowRelationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowrekeningCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowrekeningCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_SaveSalCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_SaveSalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowMutationCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowMutationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowMutationdetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowMutationdetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_OpenRowHeaderMutationCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowHeaderMutationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_MutationSaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_MutationSaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployee_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub GetpostingCompletedEventHandler(ByVal sender As Object, ByVal e As GetpostingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub GetpayrollCompletedEventHandler(ByVal sender As Object, ByVal e As GetpayrollCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstGrade_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGrade_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstGrade_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGrade_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstGrade_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGrade_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstGrade_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGrade_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstArea_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstArea_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstArea_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstArea_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstArea_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstArea_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstLocation_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstLocation_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstLocation_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstLocation_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstLocation_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstLocation_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstComponent_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstComponent_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstComponent_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstComponent_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstComponent_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstComponent_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstAllowance_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAllowance_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstAllowance_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAllowance_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstAllowance_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAllowance_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub RetrieveAbsensiPOSCompletedEventHandler(ByVal sender As Object, ByVal e As RetrieveAbsensiPOSCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstDepartement_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstDepartement_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstDepartement_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstDepartement_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstDepartement_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstDepartement_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstDepartement_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstDepartement_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstDivision_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstDivision_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstDivision_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstDivision_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstDivision_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstDivision_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstDivision_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstDivision_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeType_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeType_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeType_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeType_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeType_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeType_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeType_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeType_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRecruitment_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRecruitment_OpenRowFamilyCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowFamilyCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRecruitment_OpenRowWorkExpCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowWorkExpCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRecruitment_OpenRowTrainingExpCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowTrainingExpCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRecruitment_OpenRowRelationCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowRelationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRecruitment_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRecruitment_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeReminder_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeReminder_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeTraining_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeTraining_OpenRowHeader1CompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_OpenRowHeader1CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeTraining_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeTraining_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeTraining_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeExit_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeExit_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeExit_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeExit_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeExit_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeExit_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeExit_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeExit_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeSalary_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeSalary_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeSalary_OpenRowRekeningCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeSalary_OpenRowRekeningCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeSalary_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeSalary_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeSalary_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeSalary_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstEmployeeSalary_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeSalary_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstPKP_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPKP_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstPKP_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPKP_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstPKP_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPKP_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstPTKP_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPTKP_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstPTKP_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPTKP_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstPTKP_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPTKP_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstAbsencePeriod_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAbsencePeriod_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstAbsencePeriod_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAbsencePeriod_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstAbsencePeriod_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAbsencePeriod_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstGroupSchema_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGroupSchema_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstGroupSchema_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGroupSchema_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstGroupSchema_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGroupSchema_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRace_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRace_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRace_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRace_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub uiMstRace_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRace_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub DataFillCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub DataFillLimitCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillLimitCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub DataFillPageCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillPageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.8745")>  _
Public Delegate Sub DataFillUserParamCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillUserParamCompletedEventArgs)
