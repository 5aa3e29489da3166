' Stand-ins for the four HRMS web services the screens call (wsHRMS02.asmx, wsSalsummary.asmx,
' wsSlipGaji02.asmx, wsPegawai.asmx). A report screen sends its fills to its own service's URL, so each
' answers the fill operations of FillService. The record operations of wsHRMS02 are in wsHRMS02.vb
' (company, office) and wsHRMS02Employee.vb (employee), the reports in wsSalsummary.vb, wsSlipGaji02.vb
' and wsPegawai.vb.

<WebService(Namespace:="http://tempuri.org/")> _
Partial Public Class wsHRMS02
    Inherits FillService
End Class

<WebService(Namespace:="http://tempuri.org/")> _
Partial Public Class wsSalsummary
    Inherits FillService
End Class

<WebService(Namespace:="http://tempuri.org/")> _
Partial Public Class wsSlipGaji02
    Inherits FillService
End Class

<WebService(Namespace:="http://tempuri.org/")> _
Partial Public Class wsPegawai
    Inherits FillService
End Class
