' Declares the callback signatures that code uses to receive completion notices for remote
' operations, one Public delegate per operation, named as prefix, operation and
' CompletedEventHandler. Every delegate takes the raising object as an untyped sender and an
' argument of the matching CompletedEventArgs type whose name ties it to that one operation. The
' delegates share no state and need no call order among themselves; they only fix the shape a
' handler must have. Prefixes group the operations by screen, such as uiMstEmployee, uiMstGrade or
' uiTrnPayroll, and many prefixes repeat the same operation names with types that are still
' distinct.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' GeneratedCodeAttribute, repeated on every delegate here, tags the type as tool-produced so code
''' analysis tools can treat it as generated; it has no effect on how the delegate is created or
''' invoked. A handler for this DeleteRow notice must accept an Object sender and a
''' uiMstEmployeeShift_DeleteRowCompletedEventArgs, or match through Visual Basic's relaxed delegate
''' conversion.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeShift_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_DeleteRowCompletedEventArgs)

''' <summary>
''' Each delegate names its own argument type, so a method written for the DeleteRow delegate above
''' cannot be passed where this OpenRowDetil handler is expected: AddressOf fails to convert unless
''' the method's e parameter is typed as a base both argument types widen to, such as Object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeShift_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_OpenRowDetilCompletedEventArgs)

''' <summary>
''' OpenRowDetilTemp is a separate operation from OpenRowDetil on the same prefix, with its own
''' argument type; covering both with one method needs an e parameter of a common base type, or else
''' two methods.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeShift_OpenRowDetilTempCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_OpenRowDetilTempCompletedEventArgs)

''' <summary>
''' A lambda such as Sub(s, a) can serve as this handler; when it is assigned to this delegate type
''' its parameter types are inferred from the signature, so a is already a
''' uiMstEmployeeShift_OpenRowFindCompletedEventArgs inside the lambda and needs no cast.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeShift_OpenRowFindCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_OpenRowFindCompletedEventArgs)

''' <summary>
''' sender is declared As Object, so a handler that needs the raising object's members has to cast
''' it with DirectCast or TryCast; TryCast yields Nothing when sender is of another type, which the
''' handler must check before use.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeShift_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_OpenRowHeaderCompletedEventArgs)

''' <summary>
''' The delegate is a Sub, so handlers hand nothing back to the raiser; any outcome a Save handler
''' produces has to be recorded in fields or on the sender rather than returned.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeShift_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeShift_SaveCompletedEventArgs)

''' <summary>
''' When an event of this type has several handlers, they run one after another in the order they
''' were added, and an exception thrown by one stops the remaining handlers and propagates to the
''' code that raised the event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeTraining_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_DeleteRowCompletedEventArgs)

''' <summary>
''' uiMstEmployeeTraining_OpenRowDetil and uiMstEmployeeShift_OpenRowDetil share an operation name
''' but are unrelated types; code working with several screens must subscribe with the delegate of
''' the prefix it is actually calling.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeTraining_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_OpenRowDetilCompletedEventArgs)

''' <summary>
''' OpenRowHeader1 and the OpenRowHeader delegate below are separate types with separate argument
''' types; the digit is part of the name, so a handler attached for one is not called when the other
''' completes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeTraining_OpenRowHeader1CompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_OpenRowHeader1CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeTraining_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_OpenRowHeaderCompletedEventArgs)

''' <summary>
''' RemoveHandler with AddressOf removes a handler only when the method matches this signature
''' exactly; with a relaxed match, such as a method with no parameters, Visual Basic builds a new
''' wrapper each time and the removal finds nothing, so keep the delegate in a variable and remove
''' that same instance.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeTraining_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeTraining_SaveCompletedEventArgs)

''' <summary>
''' A method with no parameters at all may be attached to this delegate through relaxed conversion,
''' which suits code that only needs to know the delete finished and reads neither sender nor e.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeType_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeType_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeType_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeType_OpenRowDetilCompletedEventArgs)

''' <summary>
''' uiMstEmployeeType has four delegates here, DeleteRow, OpenRowDetil, OpenRowHeader and Save, one
''' per operation; none of them can stand in for another because each carries a different argument
''' type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeType_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeType_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployeeType_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployeeType_SaveCompletedEventArgs)

''' <summary>
''' uiMstEmployee has the most delegates of any prefix here, sixteen from DeleteRow to SaveSal; the
''' underscore after the prefix keeps them apart from uiMstEmployeeShift, uiMstEmployeeTraining and
''' uiMstEmployeeType, so a search for uiMstEmployee_ finds only this group.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_DeleteRowCompletedEventArgs)

''' <summary>
''' MutationSave and Save are different operations with different argument types; a handler written
''' for uiMstEmployee_Save is not called when the mutation save completes unless it is also attached
''' to an event of this type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_MutationSaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_MutationSaveCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowContractCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowContractCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowDetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowFamilyCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowFamilyCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowHeader1CompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowHeader1CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowHeaderCompletedEventArgs)

''' <summary>
''' OpenRowHeaderMutation, OpenRowMutation and OpenRowMutationdetil each have their own delegate, so
''' a screen that loads all three receives three separate notices and must handle each one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowHeaderMutationCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowHeaderMutationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowMutationCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowMutationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowMutationdetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowMutationdetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowRelationCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowRelationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowTrainingExpCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowTrainingExpCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowWorkExpCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowWorkExpCompletedEventArgs)

''' <summary>
''' Visual Basic ignores case in identifiers, so code may write this type with a capital R in
''' rekening and still bind to it; a text search for the name should be case-insensitive for the
''' same reason.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_OpenRowrekeningCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_OpenRowrekeningCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_SaveCompletedEventArgs)

''' <summary>
''' SaveSal completes through its own delegate, separate from Save above; a handler for Save learns
''' nothing of SaveSal finishing, because the two use different delegate and argument types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstEmployee_SaveSalCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstEmployee_SaveSalCompletedEventArgs)

''' <summary>
''' uiMstGrade follows the same four-operation set as uiMstEmployeeType, yet generic code treating
''' both screens alike cannot use one delegate type for them; it needs a handler per type or one
''' whose e parameter is a shared base.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstGrade_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGrade_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstGrade_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGrade_OpenRowDetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstGrade_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGrade_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstGrade_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGrade_SaveCompletedEventArgs)

''' <summary>
''' uiMstGroupSchema has DeleteRow, OpenRowHeader and Save here, while its OpenRowDetil delegate is
''' declared further down as uiMstgroupschema_OpenRowDetil; Visual Basic reads both spellings alike,
''' but a name-sorted listing places them apart.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstGroupSchema_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGroupSchema_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstGroupSchema_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGroupSchema_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstGroupSchema_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstGroupSchema_SaveCompletedEventArgs)

''' <summary>
''' uiMstLocation, uiMstPKP, uiMstPTKP, uiMstRace, uiMstSalaryPeriod, uiMstShift, uiMstTHR,
''' uiMstTrainingType, uiMstUMR and uiMstplaceofbirth each declare exactly DeleteRow, OpenRowHeader
''' and Save here, with no OpenRowDetil delegate.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstLocation_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstLocation_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstLocation_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstLocation_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstLocation_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstLocation_SaveCompletedEventArgs)

''' <summary>
''' uiMstOvertime and uiTrnOvertime further down both have OpenRowDetil, OpenRowHeader and Save
''' delegates, yet every one is a distinct type; only uiMstOvertime has a DeleteRow delegate here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstOvertime_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstOvertime_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstOvertime_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstOvertime_OpenRowDetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstOvertime_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstOvertime_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstOvertime_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstOvertime_SaveCompletedEventArgs)

''' <summary>
''' A handler can also be hooked through a WithEvents field and a Handles clause on an event
''' declared with this delegate type; its parameter list must then be compatible with this
''' signature, or the compiler rejects the Handles clause.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstPKP_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPKP_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstPKP_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPKP_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstPKP_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPKP_SaveCompletedEventArgs)

''' <summary>
''' Two delegates of this type compare equal when they refer to the same method on the same target
''' object, which is how RemoveHandler finds the one to drop; adding the same method twice makes it
''' run twice per notice.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstPTKP_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPTKP_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstPTKP_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPTKP_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstPTKP_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstPTKP_SaveCompletedEventArgs)

''' <summary>
''' RaiseEvent does nothing when no handler of this type is attached, but directly invoking a
''' delegate variable of this type that holds Nothing throws a NullReferenceException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRace_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRace_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRace_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRace_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRace_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRace_SaveCompletedEventArgs)

''' <summary>
''' uiMstRecruitment has OpenRowFamily, OpenRowRelation, OpenRowTrainingExp and OpenRowWorkExp like
''' uiMstEmployee, but each is its own type here, so a handler shared across both screens must be
''' attached to each event separately with an e parameter both argument types convert to.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRecruitment_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRecruitment_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowDetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRecruitment_OpenRowFamilyCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowFamilyCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRecruitment_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRecruitment_OpenRowRelationCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowRelationCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRecruitment_OpenRowTrainingExpCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowTrainingExpCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRecruitment_OpenRowWorkExpCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_OpenRowWorkExpCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstRecruitment_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstRecruitment_SaveCompletedEventArgs)

''' <summary>
''' A delegate of this type holds a reference to the handler's target object, so a subscribed form
''' or control stays reachable and keeps receiving notices after it closes until RemoveHandler
''' detaches it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstSalaryPeriod_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstSalaryPeriod_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstSalaryPeriod_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstSalaryPeriod_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstSalaryPeriod_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstSalaryPeriod_SaveCompletedEventArgs)

''' <summary>
''' uiMstShift and uiMstEmployeeShift are separate prefixes; their DeleteRow, OpenRowHeader and Save
''' delegates share operation names but cannot be swapped.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstShift_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstShift_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstShift_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstShift_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstShift_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstShift_SaveCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstTHR_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTHR_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstTHR_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTHR_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstTHR_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTHR_SaveCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstTrainingType_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTrainingType_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstTrainingType_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTrainingType_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstTrainingType_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTrainingType_SaveCompletedEventArgs)

''' <summary>
''' A handler runs on whatever thread raises the event, so one that updates UI controls when the
''' notice arrives from another thread must marshal the update to the UI thread.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstUMR_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUMR_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstUMR_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUMR_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstUMR_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUMR_SaveCompletedEventArgs)

''' <summary>
''' This delegate uses the lower-case prefix uiMstgroupschema while its siblings above use
''' uiMstGroupSchema; Visual Basic binds either spelling, but callers in case-sensitive languages
''' see the name exactly as declared.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstgroupschema_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgroupschema_OpenRowDetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstplaceofbirth_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstplaceofbirth_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstplaceofbirth_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstplaceofbirth_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstplaceofbirth_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstplaceofbirth_SaveCompletedEventArgs)

''' <summary>
''' uiMstworkschemamonth is the only prefix here with a GetWorkschemaMonthNew operation; its five
''' delegates are DeleteRow, GetWorkschemaMonthNew, OpenRowDetil, OpenRowHeader and Save.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstworkschemamonth_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstworkschemamonth_GetWorkschemaMonthNewCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_GetWorkschemaMonthNewCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstworkschemamonth_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_OpenRowDetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstworkschemamonth_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiMstworkschemamonth_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_SaveCompletedEventArgs)

''' <summary>
''' uiTrn03Payroll and uiTrnPayroll are separate prefixes: uiTrn03Payroll_Posting and
''' uiTrnPayroll_Posting are unrelated types, so a handler attached to one is not called when the
''' other completes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrn03Payroll_PostingAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrn03Payroll_PostingAllCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrn03Payroll_PostingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrn03Payroll_PostingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrn03Payroll_unPostingAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrn03Payroll_unPostingAllCompletedEventArgs)

''' <summary>
''' The digits in uiTrnAbsence02 make it a different prefix from uiTrnAbsence, so
''' uiTrnAbsence02_SaveCompletedEventHandler and uiTrnAbsence_SaveCompletedEventHandler below are
''' not interchangeable.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnAbsence02_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence02_SaveCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnAbsence_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnAbsence_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_OpenRowDetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnAbsence_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnAbsence_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_SaveCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnOvertime_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnOvertime_OpenRowDetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnOvertime_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnOvertime_OpenRowHeaderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnOvertime_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnOvertime_SaveCompletedEventArgs)

''' <summary>
''' uiTrnPayroll has eleven delegates, including the pairs Closing and unClosing, OpenRowDetil and
''' OpenRowDetilAll, and OpenRowHeader and OpenRowHeaderAll; each member of a pair is its own type,
''' so a Closing handler hears nothing when unClosing completes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_ClosingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_ClosingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_DeleteRowCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_OpenRowDetilAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowDetilAllCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowDetilCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_OpenRowHeaderAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowHeaderAllCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowHeaderCompletedEventArgs)

''' <summary>
''' Posting, PostingInsert and PostingResult each complete through their own delegate and carry no
''' ordering in their signatures, so code that needs one finished before starting another has to
''' start the next from the earlier one's handler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_PostingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_PostingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_PostingInsertCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_PostingInsertCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_PostingResultCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_PostingResultCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_SaveCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnPayroll_unClosingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_unClosingCompletedEventArgs)

''' <summary>
''' uiTrnUploadMapping is a prefix of its own, so its Save delegate is distinct from the three
''' uiTrnUpload save delegates that follow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnUploadMapping_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUploadMapping_SaveCompletedEventArgs)

''' <summary>
''' uiTrnUpload has three save operations here, Save2, Save and SaveoOutlet, each with its own
''' delegate and argument type; a handler meant to react to every upload save must be attached to
''' all three events.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnUpload_Save2CompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUpload_Save2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnUpload_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUpload_SaveCompletedEventArgs)

''' <summary>
''' SaveoOutlet is spelled as declared; Visual Basic forgives only differences in case, so callers
''' must repeat the same letters to bind to this type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
Public Delegate Sub uiTrnUpload_SaveoOutletCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUpload_SaveoOutletCompletedEventArgs)
