Namespace wsHRMS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTrainingType_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTrainingType_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTrainingType_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTrainingType_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTrainingType_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTrainingType_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstcompany_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstcompany_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstcompany_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstcompany_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstcompany_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstcompany_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstgroupcompany_OpenRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgroupcompany_OpenRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstgroupcompany_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgroupcompany_OpenRowDetilCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstgroupschema_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstgroupschema_OpenRowDetilCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstoffice_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstoffice_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstoffice_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstoffice_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstoffice_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstoffice_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstplaceofbirth_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstplaceofbirth_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstplaceofbirth_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstplaceofbirth_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstplaceofbirth_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstplaceofbirth_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_GetWorkschemaMonthNewCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_GetWorkschemaMonthNewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_OpenRowDetilCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstworkschemamonth_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstworkschemamonth_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrn03Payroll_PostingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrn03Payroll_PostingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrn03Payroll_unPostingAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrn03Payroll_unPostingAllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrn03Payroll_PostingAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrn03Payroll_PostingAllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_OpenRowDetilCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_OpenRowDetilAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowDetilAllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowDetilCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_unClosingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_unClosingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_ClosingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_ClosingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_PostingInsertCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_PostingInsertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_PostingCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_PostingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_OpenRowHeaderAllCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowHeaderAllCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnPayroll_PostingResultCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnPayroll_PostingResultCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnUploadMapping_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUploadMapping_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnUpload_SaveoOutletCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUpload_SaveoOutletCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnUpload_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUpload_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnUpload_Save2CompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnUpload_Save2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnOvertime_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnOvertime_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnOvertime_OpenRowDetilCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnOvertime_OpenRowDetilCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnOvertime_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnOvertime_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiTrnAbsence02_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiTrnAbsence02_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstUMR_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUMR_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstUMR_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUMR_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstUMR_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstUMR_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTHR_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTHR_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTHR_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTHR_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstTHR_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstTHR_DeleteRowCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstShift_OpenRowHeaderCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstShift_OpenRowHeaderCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstShift_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstShift_SaveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.9149")>  _
    Public Delegate Sub uiMstShift_DeleteRowCompletedEventHandler(ByVal sender As Object, ByVal e As uiMstShift_DeleteRowCompletedEventArgs)
    
End Namespace
