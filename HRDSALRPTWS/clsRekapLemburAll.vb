''' <summary>
''' Fetches the overtime recap of a month on a thread of its own, as clsThreadRekap does, through
''' RetrieveReportLemburAll of the wsSalsummary service.
''' </summary>
Public Class clsRekapLemburAll
    Inherits clsThreadRekap

    Public Sub New(ByVal ds As DataSet, ByVal url As String, ByVal frm As Object, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String, ByVal flag As Integer, ByVal proxy As Boolean, ByVal proxyip As String, ByVal proxyport As Integer, ByVal UserNameweb As String, ByVal UserPassword As String)
        MyBase.New(ds, url, frm, criteria, month, year, channel_id, flag, proxy, proxyip, proxyport, UserNameweb, UserPassword)
    End Sub

    Protected Overrides Function Retrieve(ByVal ws As wsSalsummary.wsSalsummary, ByRef ds As DataSet, ByVal criteria As String, ByVal month As String, ByVal year As String, ByVal channel_id As String) As Boolean
        Return ws.RetrieveReportLemburAll(ds, criteria, month, year, channel_id)
    End Function
End Class
