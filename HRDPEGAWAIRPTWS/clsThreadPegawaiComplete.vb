''' <summary>
''' Fetches the employees on a thread of its own, so the screen stays responsive:
''' it calls RetrieveReportPegawaiComplete of the wsPegawai service at the given URL and hands the
''' DataSet back through the screen's ReceiveThread, exactly once: Nothing when the call failed.
''' </summary>
Public Class clsThreadPegawaiComplete
    Private mDataset As DataSet
    Private mUrl As String
    Private mMonth As String
    Private mYear As String
    Private mCriteria As String
    Private mFrm As uiRptEmployeeComplete
    Private mProcedure As String
    Private mChannel As String
    Private mFlag As Integer
    Private mProxy As Boolean
    Private mProxyIp As String
    Private mProxyPort As Integer
    Private mUserNameweb As String
    Private mUserPassword As String

    ''' <summary>
    ''' month is the month's code and year its text; criteria is the WHERE fragment of the screen's
    ''' filters. The screen passes "" for procedure and channel_id and 0 for flag. With proxy set,
    ''' the call goes through proxyip:proxyport with the given user and password.
    ''' </summary>
    Public Sub New(ByVal ds As DataSet, ByVal url As String, ByVal month As String, ByVal year As String, ByVal criteria As String, ByVal frm As uiRptEmployeeComplete, ByVal procedure As String, ByVal channel_id As String, ByVal flag As Integer, ByVal proxy As Boolean, ByVal proxyip As String, ByVal proxyport As Integer, ByVal UserNameweb As String, ByVal UserPassword As String)
        mDataset = ds
        mUrl = url
        mMonth = month
        mYear = year
        mCriteria = criteria
        mFrm = frm
        mProcedure = procedure
        mChannel = channel_id
        mFlag = flag
        mProxy = proxy
        mProxyIp = proxyip
        mProxyPort = proxyport
        mUserNameweb = UserNameweb
        mUserPassword = UserPassword
    End Sub

    Public Sub RetrieveReport()
        Dim result As DataSet = Nothing
        Try
            Dim ws As New wsReport.wsPegawai
            ws.Url = mUrl
            If mProxy Then
                ws.Proxy = New System.Net.WebProxy(mProxyIp, mProxyPort)
                ws.Proxy.Credentials = New System.Net.NetworkCredential(mUserNameweb, mUserPassword)
            End If
            If ws.RetrieveReportPegawaiComplete(mDataset, mMonth, mYear, mCriteria) Then result = mDataset
        Catch ex As Exception
            result = Nothing
        Finally
            mFrm.ReceiveThread(result, True, False)
        End Try
    End Sub
End Class
