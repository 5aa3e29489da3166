''' <summary>
''' Fetches the incentives of a year on a thread of its own, as clsThreadRekap does, through
''' RetrieveReportInsentif of the wsSalsummary service.
''' </summary>
Public Class clsThreadRekapInsentif
    Inherits clsThreadRekap

    Public Sub New(ByVal ds As DataSet, ByVal url As String, ByVal frm As Object, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String, ByVal flag As Integer, ByVal proxy As Boolean, ByVal proxyip As String, ByVal proxyport As Integer, ByVal UserNameweb As String, ByVal UserPassword As String)
        MyBase.New(ds, url, frm, criteria, month, year, channel_id, flag, proxy, proxyip, proxyport, UserNameweb, UserPassword)
    End Sub

    Protected Overrides Function Retrieve(ByVal ws As wsSalsummary.wsSalsummary, ByRef ds As DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
        Return ws.RetrieveReportInsentif(ds, criteria, month, year, channel_id)
    End Function
End Class
