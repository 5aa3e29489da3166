' Wraps the outcome of asynchronous web-service calls in typed event arguments. Each class derives
' from AsyncCompletedEventArgs, keeps the raw Object array given to its Friend constructor, and
' exposes read-only properties that take one slot of that array and convert it to a fixed type.
' Every property first calls RaiseExceptionIfNecessary, so a failed or cancelled call raises an
' exception before any slot is read. Result is read from slot 0 in every class, any DataSet
' property reads slot 1, and one class also reads a Double from slot 2. The Public Delegate
' declarations pair each arguments class with a handler whose parameters are a sender and an
' instance of that class.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' HelloWorldCompletedEventArgs is the one class shown whose Result is a String rather than a
''' Boolean, and it has no other payload. The attributes mark the class as generated, keep designers
''' from opening it as a visual component, and make the debugger step over its members instead of
''' into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class HelloWorldCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the result array exactly as the constructor received it. Arrays are reference types,
    ''' so the field shares the caller's array rather than copying it. The properties below index
    ''' into it by fixed position.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend allows only code in the same assembly to construct instances. The exception,
    ''' cancelled and userState arguments go to the base class, which exposes them as Error,
    ''' Cancelled and UserState and uses the first two to decide whether RaiseExceptionIfNecessary
    ''' throws.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' VB requires the base constructor call to come first, so the error and cancel state are
        ' recorded before the array is stored.
        MyBase.New(exception, cancelled, userState)
        ' results may be Nothing. That causes no error as long as every reader calls
        ' RaiseExceptionIfNecessary before indexing, which each property here does.
        Me.results = results
    End Sub

    ''' <summary>
    ''' A failed call becomes visible to the handler only when this property is read. Raising the
    ''' event does not throw; reading Result after an error does.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            ' Throws TargetInvocationException wrapping Error if an error was recorded, otherwise
            ' throws InvalidOperationException if Cancelled is True. Only when neither holds does
            ' execution reach the array access below.
            Me.RaiseExceptionIfNecessary
            ' CType from Object to String uses the VB runtime conversion. A boxed String comes
            ' back unchanged, Nothing stays Nothing, and another primitive becomes text, so a
            ' boxed Integer 5 yields "5".
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' DataFillCompletedEventArgs has two slots: a Boolean in slot 0 and a DataSet in slot 1. Each
''' property repeats the error and cancel check on every read, so a handler can read them in either
''' order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class DataFillCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Needs at least two elements. With a one-element array, Result succeeds but dataset throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Nothing is validated here. The state goes to the base class and the payload to the array
    ''' field.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Example: with results = {True, ds} and no error, Result returns True and dataset returns ds.
    ''' If Error is set, both properties throw before they touch the array.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' CType from Object to Boolean uses the VB runtime conversion: Nothing yields False, a
            ' boxed String "True" yields True, and a boxed Double 0 yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Returns the DataSet in slot 1 after the same check that Result makes.
    ''' </summary>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' This is a reference cast. Nothing passes through as Nothing, and any other object
            ' that is not a DataSet raises InvalidCastException.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' DataFillPageCompletedEventArgs has the same two-slot layout as DataFillCompletedEventArgs but is
''' a separate type, so a DataFillPageCompletedEventHandler cannot receive the other class even
''' though their members match.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class DataFillPageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' One array per completed call. The instance never writes to it after construction.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Slot 0 Boolean, read through the runtime conversion after the error and cancel check.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Slot 1 DataSet. A handler that does not first look at Error and Cancelled must be ready for
    ''' the exception the check below can throw.
    ''' </summary>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' The check runs again even if Result was already read. Every access pays for it, and
            ' none can skip it.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' DataFillLimitCompletedEventArgs uses the DataFill layout: a Boolean in slot 0 and a DataSet in
''' slot 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class DataFillLimitCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slots after 1 are never read by this class, so extra elements are ignored.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' The userState passed here returns to the handler through the base UserState property. A
    ''' caller can use it to match a completion to the call that started it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: a boxed False in slot 0 gives False, and Nothing also gives False. A False
            ' Result alone therefore cannot tell a missing value from a stored False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' The DataSet in slot 1 is returned by reference, so the handler gets the same object
            ' the array holds.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' DataFillUserParamCompletedEventArgs adds a third slot that the other classes shown lack. Besides
''' the Boolean and the DataSet it exposes slength, a Double read from slot 2, so its array needs at
''' least three elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class DataFillUserParamCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Needs length three or more. With only two elements, Result and dataset work but slength
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' No length check happens here. A short array is detected only when a missing slot is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean, where Nothing converts to False as in the other Boolean results.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet, returned as stored.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property

    ''' <summary>
    ''' slength makes its own error and cancel check, so it can be read without reading Result
    ''' first.
    ''' </summary>
    Public ReadOnly Property slength() As Double
        Get
            Me.RaiseExceptionIfNecessary
            ' CType from Object to Double uses the VB runtime conversion. A boxed Integer 3 yields
            ' 3.0, a boxed Double 12.5 yields 12.5, and Nothing yields 0, so a zero cannot be told
            ' from an absent value.
            Return CType(Me.results(2),Double)
        End Get
    End Property
End Class

''' <summary>
''' uiMstUpload_SaveAbsenCompletedEventArgs carries only the Boolean in slot 0 and has no DataSet
''' property. Apart from that value, a handler has only the base Error, Cancelled and UserState.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstUpload_SaveAbsenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Only slot 0 is read, so a one-element array is enough.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' The array is stored without inspection, as in the other constructors.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Converts slot 0. If the base class recorded an Error, this line is never reached.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' uiMstUpload_SavecutiCompletedEventArgs has the same single-Boolean layout as
''' uiMstUpload_SaveAbsenCompletedEventArgs. It is a separate type so that it matches its own
''' handler delegate.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstUpload_SavecutiCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Read-only after construction. No setter or method replaces it.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Result is this class's only payload property.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: results = {True} gives True, and results = {"False"} gives False through
            ' the runtime string conversion.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' uiMstAbsen_OpenRowHeaderCompletedEventArgs returns a Boolean and a DataSet, in the two-slot
''' layout that the other OpenRowHeader classes here share.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstAbsen_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds the Boolean and slot 1 the DataSet.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' If cancellation is recorded here, every property throws InvalidOperationException, even when
    ''' the array holds values.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean, converted by the runtime after the check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns whatever DataSet reference slot 1 holds. Nothing here means the slot was
            ' empty, because a recorded error would already have thrown in the line above.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstinsentif_OpenRowHeaderCompletedEventArgs has the same Boolean-plus-DataSet layout as
''' uiMstAbsen_OpenRowHeaderCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstinsentif_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Once the constructor stores the array, nothing else in the class changes it.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            ' The base check tests Error before Cancelled. A call with both set therefore surfaces
            ' as TargetInvocationException.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' A slot-1 object that is not a DataSet raises InvalidCastException here rather than
            ' TargetInvocationException, because the base check has already passed.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstrapel_OpenRowHeaderCompletedEventArgs exposes the same Result and dataset pair as the other
''' OpenRowHeader arguments.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstrapel_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two slots are read: the Boolean at 0 and the DataSet at 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            ' The check sits in each getter, not in the constructor. Building an instance with an
            ' Error never throws; reading a payload property does.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet, returned by reference.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstPremi_OpenRowHeaderCompletedEventArgs uses the Boolean-plus-DataSet layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstPremi_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The field is Private, so outside code can reach the raw values only through the checked
    ''' properties.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            ' A handler can read the base Error and Cancelled properties to inspect a failure
            ' without triggering an exception. Reading Result is what throws.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 cast to DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstlembur_SaveCompletedEventArgs is the first of the Save classes. Their DataSet property is
''' named objdst instead of dataset, but it still reads slot 1.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstlembur_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds the Boolean. Slot 1 holds the DataSet that objdst returns.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Same-assembly constructor with the same contract as the rest.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: results = {Nothing, ds} gives False here, while objdst still returns ds,
            ' because the two slots are converted independently.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Code that handles both Save and OpenRowHeader arguments must use objdst here and dataset
    ''' there, even though both read slot 1.
    ''' </summary>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' A reference cast, so Nothing in slot 1 returns Nothing without error.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstAbsen_SaveCompletedEventArgs has the Save layout: a Boolean Result and the objdst DataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstAbsen_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Supplies the values for both properties.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            ' Every read repeats the check. No cached flag records that it already passed.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1, returned as objdst.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstinsentif_SaveCompletedEventArgs has the Save layout with objdst.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstinsentif_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Expects a two-slot array.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 converted by the runtime after the error and cancel check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' An IndexOutOfRangeException here means the array had fewer than two elements.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstrapel_SaveCompletedEventArgs exposes the same Result and objdst pair.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstrapel_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Not validated when the instance is built.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0, read after the check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 cast to DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstPremi_SaveCompletedEventArgs has the Save layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstPremi_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds a reference to the caller's array, not a copy.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Runtime Boolean conversion: a boxed Integer 1 yields True and 0 yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' objdst from slot 1.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' RetrieveReportAbsenCompletedEventArgs is the first of the RetrieveReport classes. Each exposes
''' Result and a slot-1 DataSet under the name dataset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class RetrieveReportAbsenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two slots are read.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean after the check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet. Nothing here reflects an empty slot rather than an error.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' RetrieveReportInsentifCompletedEventArgs has the same Result and dataset layout as
''' RetrieveReportAbsenCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class RetrieveReportInsentifCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The Boolean sits at index 0 and the DataSet at index 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns False when slot 0 holds Nothing.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Throws InvalidCastException if slot 1 holds something other than a DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' RetrieveReportnonAbsenCompletedEventArgs follows the RetrieveReport layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class RetrieveReportnonAbsenCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Array supplied at construction and never replaced.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Raises the stored Error, wrapped, before any conversion.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet, by reference.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' RetrieveReportnonsalaryCompletedEventArgs follows the RetrieveReport layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class RetrieveReportnonsalaryCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Needs two elements for both properties to succeed.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 converted with the Nothing-to-False rule.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1, returned as stored.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstSalary_SaveCompletedEventArgs has the Save layout, with the DataSet under objdst.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstSalary_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds the Boolean and slot 1 the DataSet.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Reading this after cancellation throws InvalidOperationException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' objdst from slot 1.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstAsuransi_SaveCompletedEventArgs has the Save layout. Its name differs in case from
''' uiMstasuransi_OpenRowHeaderCompletedEventArgs, and VB names ignore case, so the two stay
''' distinct only through their different suffixes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstAsuransi_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two-slot payload.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 after the check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet exposed as objdst.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstMpp_SaveCompletedEventArgs has the Save layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstMpp_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Stored unchanged from the constructor.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Runtime Boolean conversion of slot 0.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' objdst reads slot 1.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstSalary_DeleteRowCompletedEventArgs carries only a Boolean, like the other DeleteRow
''' classes, so no DataSet comes back with it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstSalary_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Only slot 0 is read.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Example: results = {True} returns True. With Error set, this throws
            ' TargetInvocationException instead.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' uiMstAsuransi_DeleteRowCompletedEventArgs has the same single-Boolean layout as
''' uiMstSalary_DeleteRowCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstAsuransi_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' A one-element array is sufficient.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean after the check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' uiMstMpp_DeleteRowCompletedEventArgs has the single-Boolean layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstMpp_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the slot that Result reads.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Nothing in slot 0 yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' uiMstasuransi_OpenRowHeaderCompletedEventArgs has the Boolean-plus-DataSet layout of the
''' OpenRowHeader classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstasuransi_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds the Boolean and slot 1 the DataSet.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 after the check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstMpp_OpenRowHeaderCompletedEventArgs has the OpenRowHeader layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstMpp_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two slots are read.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Converted by the runtime after the check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the stored DataSet reference.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstsalary_OpenRowHeaderCompletedEventArgs has the OpenRowHeader layout. It is distinct from
''' uiMstSalary_SaveCompletedEventArgs by its suffix, not by the case of its name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstsalary_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The Boolean is at index 0 and the DataSet at index 1.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiInputabsen_SaveCompletedEventArgs has the Save layout, with the DataSet under objdst.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiInputabsen_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two-slot payload.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 after the error and cancel check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' objdst reads slot 1.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiInputAbsen_OpenRowHeaderCompletedEventArgs has the OpenRowHeader layout. Its capital A differs
''' from uiInputabsen in the neighbouring classes, which VB's case-insensitive names allow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiInputAbsen_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Slot 0 holds the Boolean and slot 1 the DataSet.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiInputabsen_OpenRowDetilCompletedEventArgs is the first of the OpenRowDetil classes, which
''' share the Result and dataset layout of the OpenRowHeader classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiInputabsen_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two slots are read.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Converted after the check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1, by reference.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstAbsen_OpenRowDetilCompletedEventArgs has the OpenRowDetil layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstAbsen_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Stored without validation.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' uiMstinsentif_OpenRowDetilCompletedEventArgs has the OpenRowDetil layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class uiMstinsentif_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Two-slot array.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 0 after the check.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property

    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstasuransi_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstasuransi_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstAsuransi_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAsuransi_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstAsuransi_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAsuransi_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstSalary_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstSalary_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstSalary_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstSalary_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstsalary_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstsalary_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstUpload_SavecutiCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUpload_SavecutiCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstUpload_SaveAbsenCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUpload_SaveAbsenCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstinsentif_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstinsentif_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstlembur_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstlembur_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstinsentif_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstinsentif_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub RetrieveReportAbsenCompletedEventHandler(ByVal sender As Object, ByVal e As RetrieveReportAbsenCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub RetrieveReportInsentifCompletedEventHandler(ByVal sender As Object, ByVal e As RetrieveReportInsentifCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub RetrieveReportnonAbsenCompletedEventHandler(ByVal sender As Object, ByVal e As RetrieveReportnonAbsenCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub RetrieveReportnonsalaryCompletedEventHandler(ByVal sender As Object, ByVal e As RetrieveReportnonsalaryCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstMpp_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstMpp_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstrapel_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstrapel_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstrapel_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstrapel_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstrapel_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstrapel_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstlembur_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstlembur_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstinsentif_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstinsentif_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstPremi_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPremi_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstPremi_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPremi_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstPremi_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPremi_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiInputAbsen_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiInputAbsen_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstMpp_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstMpp_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstMpp_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstMpp_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstAbsen_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAbsen_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstAbsen_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAbsen_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiInputabsen_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiInputabsen_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstAbsen_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstAbsen_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiInputabsen_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiInputabsen_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstgaji_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgaji_OpenRowHeaderCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstgaji_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgaji_SaveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstgaji_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgaji_DeleteRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstgaji_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgaji_OpenRowDetilCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class uiMstrapel_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This class is declared Partial, so other declarations of it may add members. The members
    ''' shown read the Boolean from slot 0 and the DataSet from slot 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same-assembly constructor that passes the state to the base class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a recorded error or cancellation before slot 0 is read.
            Me.RaiseExceptionIfNecessary
            ' Nothing gives False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' The check repeats for this property.
            Me.RaiseExceptionIfNecessary
            ' Slot 1 cast to DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class uiMstlembur_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class holding the OpenRowDetil pair: slot 0 Boolean and slot 1 DataSet.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Passes exception, cancelled and userState to the base class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Array kept for the property getters.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error is checked before Cancelled.
            Me.RaiseExceptionIfNecessary
            ' Runtime Boolean conversion.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Rechecked on each read.
            Me.RaiseExceptionIfNecessary
            ' Slot 1, by reference.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class uiMstPremi_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class with the same two-slot layout.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Nothing is validated here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' A short array fails only when the missing slot is read.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Gatekeeper for the Boolean read.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Gatekeeper for the DataSet read.
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class uiMstgaji_OpenRowDetilCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class exposing the Boolean from slot 0 and the DataSet from slot 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same constructor contract as the other classes.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Holds the caller's array, not a copy.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws before indexing, so a Nothing array is never touched.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Check repeated.
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class uiMstgaji_OpenRowHeaderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class with the OpenRowHeader pair of Result and dataset.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The base class records the state that RaiseExceptionIfNecessary tests.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the payload.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Check before the Boolean read.
            Me.RaiseExceptionIfNecessary
            ' Nothing in slot 0 yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property dataset() As System.Data.DataSet
        Get
            ' Check before the DataSet read.
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class uiMstgaji_DeleteRowCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class whose shown payload is only the Boolean in slot 0, matching the other
    ''' DeleteRow classes.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' A one-element array is enough for the members shown.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for an error or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class uiMstgaji_SaveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class with the Save layout: Result from slot 0 and objdst from slot 1.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same-assembly constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the payload for both properties.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Check before the Boolean read.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property objdst() As System.Data.DataSet
        Get
            ' Check before the DataSet read.
            Me.RaiseExceptionIfNecessary
            ' Slot 1 DataSet exposed as objdst.
            Return CType(Me.results(1),System.Data.DataSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub DataFillCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub DataFillLimitCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillLimitCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub DataFillPageCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillPageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub DataFillUserParamCompletedEventHandler(ByVal sender As Object, ByVal e As DataFillUserParamCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub GetGajidtlCompletedEventHandler(ByVal sender As Object, ByVal e As GetGajidtlCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub GetblthCompletedEventHandler(ByVal sender As Object, ByVal e As GetblthCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub GetlemburCompletedEventHandler(ByVal sender As Object, ByVal e As GetlemburCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub GetmppCompletedEventHandler(ByVal sender As Object, ByVal e As GetmppCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub GetpayrollCompletedEventHandler(ByVal sender As Object, ByVal e As GetpayrollCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class GetpayrollCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class whose shown payload is a single Boolean in slot 0, like the other Get classes
    ''' that follow.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Constructor with the same contract as the rest.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws if the call failed or was cancelled.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class GetblthCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class carrying a single Boolean in slot 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Passes the state to the base class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Array kept for Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Check before reading.
            Me.RaiseExceptionIfNecessary
            ' Nothing yields False.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class GetlemburCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class with a single-Boolean payload.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Same-assembly constructor.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Holds the array reference.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Error takes precedence over Cancelled.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class GetmppCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class with a single-Boolean payload.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' No validation happens here.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws before indexing.
            Me.RaiseExceptionIfNecessary
            ' Runtime Boolean conversion.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Partial Class GetGajidtlCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Partial class with a single-Boolean payload read from slot 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Passes exception, cancelled and userState to the base class.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Keeps the array for Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws for a recorded error or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 Boolean. A boxed String "True" yields True.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class
