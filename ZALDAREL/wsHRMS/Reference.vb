' Declares the callback signatures for asynchronous completion notifications in the wsHRMS
' namespace. There is one delegate per remote operation, covering master-data screens (group
' company, company, office, work schema month, shift and others) and transaction screens (absence,
' overtime, payroll, uploads). Every delegate follows the sender-plus-arguments event shape. The
' second parameter is always the `CompletedEventArgs` type whose name matches the delegate's
' prefix and operation. The delegates carry no state and impose no call order; they only fix which
' handler methods may be attached to each completion event.
Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsHRMS
    
    ''' <summary>
    ''' The group company prefix has only the `OpenRow` and `OpenRowDetil` completion delegates; no
    ''' `Save` or `DeleteRow` delegate is declared for it, so adding such an operation needs a new
    ''' delegate and a new arguments type with the same naming.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstgroupcompany_OpenRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgroupcompany_OpenRowCompletedEventArgs)
    
    ''' <summary>
    ''' The two group company signatures differ only in their arguments type. A handler written with
    ''' the specific `OpenRow` arguments type therefore cannot be attached where this delegate is
    ''' expected, while one whose second parameter is `Object` can bind to both through VB relaxed
    ''' delegate conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstgroupcompany_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgroupcompany_OpenRowDetilCompletedEventArgs)
    
    ''' <summary>
    ''' The group schema prefix has a single delegate, for the detail open.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstgroupschema_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgroupschema_OpenRowDetilCompletedEventArgs)
    
    ''' <summary>
    ''' `DeleteRow`, `OpenRowHeader` and `Save` form the trio declared here for company. The same
    ''' trio recurs unchanged for office, UMR, THR, TrainingType, placeofbirth and Shift.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstcompany_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstcompany_DeleteRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstcompany_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstcompany_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstcompany_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstcompany_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' The sender is typed `Object`, so a handler shared between the office and company events must
    ''' cast it before use. The signature alone says nothing about the raising object's runtime
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstoffice_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstoffice_DeleteRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstoffice_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstoffice_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstoffice_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstoffice_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' Work schema month has five delegates: the usual trio plus `OpenRowDetil` and
    ''' `GetWorkschemaMonthNew`, making it the only master prefix here with both header and detail
    ''' opens.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_OpenRowDetilCompletedEventArgs)
    
    ''' <summary>
    ''' `GetWorkschemaMonthNew` breaks the `OpenRow`/`Save`/`DeleteRow` naming pattern. Its
    ''' arguments type still mirrors the delegate name exactly, so renaming one side without the
    ''' other stops the declaration from compiling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_GetWorkschemaMonthNewCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_GetWorkschemaMonthNewCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_DeleteRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' UMR follows the same trio as company. Each delegate is a distinct type, so a UMR handler
    ''' variable cannot be assigned to a company event even though the shapes match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstUMR_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUMR_DeleteRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstUMR_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUMR_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstUMR_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUMR_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' THR repeats the trio. A method with a matching parameter list can be bound with `AddressOf`
    ''' to any of these types, but a delegate instance already created for one type is not
    ''' assignable to another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTHR_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTHR_DeleteRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTHR_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTHR_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTHR_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTHR_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' The training type prefix declares the same three completion signatures as the other master
    ''' screens above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTrainingType_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTrainingType_DeleteRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTrainingType_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTrainingType_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTrainingType_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTrainingType_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' The place of birth prefix repeats the trio. Parameters are `ByVal`, so a handler reassigning
    ''' `e` does not affect what the raiser holds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstplaceofbirth_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstplaceofbirth_DeleteRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstplaceofbirth_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstplaceofbirth_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstplaceofbirth_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstplaceofbirth_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' The shift prefix closes the run of master-data trios. Transaction screens start below with
    ''' header and detail pairs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstShift_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstShift_DeleteRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstShift_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstShift_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstShift_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstShift_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' Absence has header and detail opens plus `DeleteRow` and `Save`. Handlers for the two opens
    ''' receive different arguments types, so one method cannot read both through the specific
    ''' types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_OpenRowDetilCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_DeleteRowCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' Overtime declares `OpenRowHeader`, `OpenRowDetil` and `Save` but no `DeleteRow` delegate. A
    ''' deletion completion for overtime has no signature in this set to bind to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnOvertime_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnOvertime_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnOvertime_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnOvertime_OpenRowDetilCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnOvertime_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnOvertime_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' Payroll is the largest group, with eleven delegates: header and detail opens, their `All`
    ''' variants, `Save`, `DeleteRow`, and the `Posting`, `Closing`, `PostingInsert`,
    ''' `PostingResult` and `unClosing` operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowHeaderCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowDetilCompletedEventArgs)
    
    ''' <summary>
    ''' The `All` variants are separate types from the plain `OpenRowHeader` and `OpenRowDetil`
    ''' delegates despite the identical parameter shape. An event declared with one accepts handlers
    ''' bound to that exact type only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_OpenRowHeaderAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowHeaderAllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_OpenRowDetilAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowDetilAllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_SaveCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_DeleteRowCompletedEventArgs)
    
    ''' <summary>
    ''' The posting and closing delegates encode no ordering between the operations. Any sequence
    ''' such as posting before closing must be enforced by whatever raises or handles these events,
    ''' not by these declarations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_PostingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_PostingCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_ClosingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_ClosingCompletedEventArgs)
    
    ''' <summary>
    ''' `PostingInsert` and `PostingResult` each get their own arguments type, so a handler cannot
    ''' confuse the two completions at compile time when it uses the specific types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_PostingInsertCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_PostingInsertCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_PostingResultCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_PostingResultCompletedEventArgs)
    
    ''' <summary>
    ''' `unClosing` keeps its lowercase prefix in both the delegate and the arguments type name.
    ''' Code referring to either must use that exact spelling, even though VB identifiers ignore
    ''' case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_unClosingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_unClosingCompletedEventArgs)
    
    ''' <summary>
    ''' `uiTrn03Payroll` is a separate prefix from `uiTrnPayroll`. Its `Posting` delegate takes a
    ''' different arguments type, so handlers written for one payroll posting event do not fit the
    ''' other's signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrn03Payroll_PostingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrn03Payroll_PostingCompletedEventArgs)
    
    ''' <summary>
    ''' `unPostingAll` and `PostingAll` are the only "All" posting delegates, and both sit under the
    ''' `uiTrn03Payroll` prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrn03Payroll_unPostingAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrn03Payroll_unPostingAllCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrn03Payroll_PostingAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrn03Payroll_PostingAllCompletedEventArgs)
    
    ''' <summary>
    ''' `uiTrnAbsence02` declares only a `Save` completion, distinct in type from
    ''' `uiTrnAbsence_Save` above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence02_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence02_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' Upload has three save delegates: `Save`, `Save2` and `SaveoOutlet`. Each is tied to its own
    ''' arguments type, so a handler must be chosen per operation, or written with an `Object`
    ''' second parameter to serve all three.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnUpload_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUpload_SaveCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnUpload_Save2CompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUpload_Save2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnUpload_SaveoOutletCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUpload_SaveoOutletCompletedEventArgs)
    
    ''' <summary>
    ''' The upload mapping prefix ends the set with a single `Save` completion signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnUploadMapping_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUploadMapping_SaveCompletedEventArgs)
    
End Namespace
