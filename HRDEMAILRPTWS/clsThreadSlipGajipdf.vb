''' <summary>
''' Fetches the payslip lines of a month for the PDFs on a thread of its own, as
''' clsThreadSlipGajiJt does for the view, through RetrieveReportSlipGajiPdf of the wsSlipGaji02
''' service.
''' </summary>
Public Class clsThreadSlipGajipdf
    Inherits clsThreadSlipGajiJt

    Public Sub New(ByVal ds As DataSet, ByVal url As String, ByVal frm As uiRptSlipGajiJt, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String, ByVal flag As Integer, ByVal proxy As Boolean, ByVal proxyip As String, ByVal proxyport As Integer, ByVal UserNameweb As String, ByVal UserPassword As String)
        MyBase.New(ds, url, frm, criteria, month, year, channel_id, flag, proxy, proxyip, proxyport, UserNameweb, UserPassword)
    End Sub

    Protected Overrides Function Retrieve(ByVal ws As wsSlipGaji02.wsSlipGaji02, ByRef ds As DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
        Return ws.RetrieveReportSlipGajiPdf(ds, criteria, month, year, channel_id)
    End Function
End Class
